' A calculator window form holding its settings flags, stored variables and formulas, history,
' memory registers, panel sizes and the controls its event code acts on. When an instance is
' created, the field initializers run first, so the screen working-area size is read once, and
' then the constructor calls InitializeComponent. Dispose releases the component container before
' the base form disposes itself.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Public Version As Double = 1.4  ''软件版本
    Dim MousePointX, MousePointY As Integer
    Dim DockDirection As String
    Dim IfAutoHide As Boolean = False  ''是否自动隐藏窗口
    Public IfAutoHide2 As Boolean = True
    Public IfAutoCopy As Boolean = False  ''是否自动复制内容
    Public IfTipHelp As Boolean = True  ''是否显示帮助提示
    Dim CountEditNow As Integer = 0   ''CountEdit提示控制
    Dim LastAnswerText As String = ""  ''上一次的计算结果信息
    Dim CalcMode As Integer = 1  ''计算模式
    Dim CalcLastMode As Integer = 1   ''上次计算模式，为了方便将角度值转为弧度值
    ''' <summary>
    ''' Array bounds in VB are inclusive, so this holds 3 rows of 101 entries, indices 0 to 2 by 0
    ''' to 100.
    ''' </summary>
    Dim Variablex(2, 100) As String   ''实际变量，不用储存等号后面的内容
    ''变量内容
    ''公式作为变量处理，只是附带了计算功能，因此另外储存
    ''变量 = 公式
    ''   x = y^5-3 等...
    Dim Formula(100) As String
    ''公式内容
    ''公式的显示
    ''实际的数学公式
    Dim Formulax As String = ""
    ''历史记录
    Dim Historyx As String = ""
    ''' <summary>
    ''' With an upper bound of 16 the array keeps 17 entries, indices 0 through 16.
    ''' </summary>
    Dim History(16) As String   ''历史记录最大表达式为 5+3(->8)
    ''获取屏幕的尺寸
    Dim PlatWidth As Integer = Screen.PrimaryScreen.WorkingArea.Width
    ''' <summary>
    ''' Both sizes come from the primary screen's working area, which excludes the taskbar. They are
    ''' read once when the form instance is created, so a later resolution or taskbar change is not
    ''' reflected.
    ''' </summary>
    Dim PlatHeight As Integer = Screen.PrimaryScreen.WorkingArea.Height
    ''移动窗体
    Dim isMouseDown As Boolean = False
    Dim MouseDownX As Integer = 0
    Dim MouseDownY As Integer = 0
    Private VSum As Long = 1
    ''面板大小
    Dim niu As String
    ''' <summary>
    ''' These are fixed pixel sizes for the panel layouts; the scientific width exceeds the normal
    ''' width by 384 - 239 = 145 pixels.
    ''' </summary>
    Private WidthScience As Integer = 384
    Private WidthNormal As Integer = 239
    Private WidthKeyMain As Integer = 233
    Private WidthTool As Integer = 170
    Private HeightTitle As Integer = 21
    Private HeightMini As Integer = 79
    Private HeightNormal As Integer = 238
    Private HeightMBox As Integer = 42
    Private border As Integer = 3  ''边界值
    ''创建菜单
    Private myMenu As New MainMenu
    ''' <summary>
    ''' The ampersand before V makes Alt+V the access key for this menu item.
    ''' </summary>
    Private myMenuItemView As New MenuItem("查看(&V)")
    Private IfMBoxVisible As Boolean = False
    Private IfIsReadNotSave As Boolean = True  '' 是否已读存储   或者   是否存储过PI F E
    Private IfFormulaVisible As Boolean = False
    Private IfConstVisible As Boolean = False
    Private IfHisListVisible As Boolean = False
    ''储存器的值，M1,M2,M3,M4,M5
    Private Memory(4) As Double
    ''上一次的计算结果
    Private LastAnswer As Double
    ''窗口状态按钮图片
    Private ButtonBitmap(3) As Bitmap
    ''' <summary>
    ''' Like ButtonBitmap, this has an upper bound of 3 and so holds four bitmaps, indices 0 to 3,
    ''' each Nothing until assigned.
    ''' </summary>
    Private ButtonBitmapBig(3) As Bitmap

    ''' <summary>
    ''' Field initializers run before this body, so the arrays and screen sizes already exist when
    ''' InitializeComponent executes; every control field stays Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if releasing the component container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not during finalization.
            ' It stays Nothing unless something assigns it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a control to one attaches every handler that
    ''' names it in a Handles clause, and reassigning it detaches those handlers from the old
    ''' control.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents KeyBox As System.Windows.Forms.Panel
    Friend WithEvents ButtonDot As System.Windows.Forms.Button
    Friend WithEvents Button0 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As PelvoRio.ButtonNIU
    Friend WithEvents TitleText As System.Windows.Forms.Label
    Friend WithEvents ButtonCal As PelvoRio.ButtonNIU
    Friend WithEvents ButtonMini As PelvoRio.ButtonNIU
    Friend WithEvents ButtonHis As PelvoRio.ButtonNIU
    Friend WithEvents ListHis As System.Windows.Forms.ListBox
    Friend WithEvents ListHisBox As System.Windows.Forms.Panel
    Friend WithEvents HisListDown As System.Windows.Forms.PictureBox
    Friend WithEvents HisListTop As System.Windows.Forms.PictureBox
    Friend WithEvents HisListRightDown As System.Windows.Forms.PictureBox
    Friend WithEvents HisListRight As System.Windows.Forms.PictureBox
    Friend WithEvents SlayHisList As System.Windows.Forms.Timer
    Friend WithEvents btnHisDel As PelvoRio.ButtonNIU
    Friend WithEvents SlayCopyAnswer As System.Windows.Forms.Timer
End Class
