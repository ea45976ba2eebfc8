<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.Button1 = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.CheckTip = New System.Windows.Forms.CheckBox
        Me.CheckAutoHide = New System.Windows.Forms.CheckBox
        Me.TextMain = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckAutoCopy = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(220, 229)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 59)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "确定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(231, -4)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(65, 20)
        Me.LinkLabel1.TabIndex = 10
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "官方网站"
        '
        'CheckTip
        '
        Me.CheckTip.AutoSize = True
        Me.CheckTip.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckTip.Location = New System.Drawing.Point(93, 19)
        Me.CheckTip.Name = "CheckTip"
        Me.CheckTip.Size = New System.Drawing.Size(75, 21)
        Me.CheckTip.TabIndex = 2
        Me.CheckTip.Text = "工具提示"
        Me.CheckTip.UseVisualStyleBackColor = True
        '
        'CheckAutoHide
        '
        Me.CheckAutoHide.AutoSize = True
        Me.CheckAutoHide.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckAutoHide.Location = New System.Drawing.Point(12, 19)
        Me.CheckAutoHide.Name = "CheckAutoHide"
        Me.CheckAutoHide.Size = New System.Drawing.Size(75, 21)
        Me.CheckAutoHide.TabIndex = 1
        Me.CheckAutoHide.Text = "自动隐藏"
        Me.CheckAutoHide.UseVisualStyleBackColor = True
        '
        'TextMain
        '
        Me.TextMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextMain.Location = New System.Drawing.Point(3, 17)
        Me.TextMain.Multiline = True
        Me.TextMain.Name = "TextMain"
        Me.TextMain.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextMain.Size = New System.Drawing.Size(290, 201)
        Me.TextMain.TabIndex = 2
        Me.TextMain.Text = resources.GetString("TextMain.Text")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckAutoCopy)
        Me.GroupBox1.Controls.Add(Me.CheckAutoHide)
        Me.GroupBox1.Controls.Add(Me.CheckTip)
        Me.GroupBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 221)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(211, 67)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "设置"
        '
        'CheckAutoCopy
        '
        Me.CheckAutoCopy.AutoSize = True
        Me.CheckAutoCopy.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckAutoCopy.Location = New System.Drawing.Point(12, 39)
        Me.CheckAutoCopy.Name = "CheckAutoCopy"
        Me.CheckAutoCopy.Size = New System.Drawing.Size(75, 21)
        Me.CheckAutoCopy.TabIndex = 3
        Me.CheckAutoCopy.Text = "自动复制"
        Me.CheckAutoCopy.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextMain)
        Me.GroupBox2.Controls.Add(Me.LinkLabel1)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 221)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "关于"
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 291)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "痴心计算器V1.1"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TextMain As System.Windows.Forms.TextBox
    Friend WithEvents CheckTip As System.Windows.Forms.CheckBox
    Friend WithEvents CheckAutoHide As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckAutoCopy As System.Windows.Forms.CheckBox
End Class
