Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.KeyBox = New System.Windows.Forms.Panel
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.ButtonE = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button37 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.ButtonBack = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.ButtonS2 = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.ButtonS1 = New System.Windows.Forms.Button
        Me.ButtonDot = New System.Windows.Forms.Button
        Me.Buttonkr = New System.Windows.Forms.Button
        Me.Button0 = New System.Windows.Forms.Button
        Me.Buttonkl = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TT = New System.Windows.Forms.TextBox
        Me.Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.AutoHideTimer = New System.Windows.Forms.Timer(Me.components)
        Me.AutoHideControler = New System.Windows.Forms.Timer(Me.components)
        Me.Tray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.KeyBoxMemory = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonClearM = New System.Windows.Forms.Button
        Me.ButtonSave1 = New System.Windows.Forms.Button
        Me.btnMSaveto = New System.Windows.Forms.Button
        Me.ButtonSave3 = New System.Windows.Forms.Button
        Me.ButtonSave2 = New System.Windows.Forms.Button
        Me.ButtonSave5 = New System.Windows.Forms.Button
        Me.ButtonSave4 = New System.Windows.Forms.Button
        Me.KeyBoxFormula = New System.Windows.Forms.Panel
        Me.Button39 = New System.Windows.Forms.Button
        Me.Button38 = New System.Windows.Forms.Button
        Me.ListFormula = New System.Windows.Forms.ListBox
        Me.KeyBoxConst = New System.Windows.Forms.Panel
        Me.Button34 = New System.Windows.Forms.Button
        Me.Button41 = New System.Windows.Forms.Button
        Me.Button42 = New System.Windows.Forms.Button
        Me.ListVariable = New System.Windows.Forms.ListBox
        Me.ListHis = New System.Windows.Forms.ListBox
        Me.ListHisBox = New System.Windows.Forms.Panel
        Me.HisListRightDown = New System.Windows.Forms.PictureBox
        Me.HisListRight = New System.Windows.Forms.PictureBox
        Me.HisListTop = New System.Windows.Forms.PictureBox
        Me.HisListDown = New System.Windows.Forms.PictureBox
        Me.SlayHisList = New System.Windows.Forms.Timer(Me.components)
        Me.BorderRightDown = New System.Windows.Forms.PictureBox
        Me.BorderRight = New System.Windows.Forms.PictureBox
        Me.BorderDown = New System.Windows.Forms.PictureBox
        Me.TitleBox = New System.Windows.Forms.Panel
        Me.TitleText = New System.Windows.Forms.Label
        Me.TitleIcon = New System.Windows.Forms.PictureBox
        Me.DisplayBox = New System.Windows.Forms.Panel
        Me.CopyAnswer = New System.Windows.Forms.Label
        Me.btnMenu = New System.Windows.Forms.Label
        Me.PanelTool = New System.Windows.Forms.Panel
        Me.btnMemory = New System.Windows.Forms.Label
        Me.btnVariable = New System.Windows.Forms.Label
        Me.btnFormula = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.IfKuo = New System.Windows.Forms.Label
        Me.TextAnswer = New System.Windows.Forms.Label
        Me.BorderLeft = New System.Windows.Forms.PictureBox
        Me.SlayCopyAnswer = New System.Windows.Forms.Timer(Me.components)
        Me.btnHisDel = New PelvoRio.ButtonNIU
        Me.ButtonMini = New PelvoRio.ButtonNIU
        Me.ButtonClose = New PelvoRio.ButtonNIU
        Me.ButtonHis = New PelvoRio.ButtonNIU
        Me.ButtonCal = New PelvoRio.ButtonNIU
        Me.KeyBox.SuspendLayout()
        Me.KeyBoxMemory.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.KeyBoxFormula.SuspendLayout()
        Me.KeyBoxConst.SuspendLayout()
        Me.ListHisBox.SuspendLayout()
        CType(Me.HisListRightDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HisListRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HisListTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HisListDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderRightDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TitleBox.SuspendLayout()
        CType(Me.TitleIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayBox.SuspendLayout()
        Me.PanelTool.SuspendLayout()
        CType(Me.BorderLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'KeyBox
        Me.KeyBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyBox.Controls.Add(Me.Button19)
        Me.KeyBox.Controls.Add(Me.ButtonCal)
        Me.KeyBox.Controls.Add(Me.Button16)
        Me.KeyBox.Controls.Add(Me.Button22)
        Me.KeyBox.Controls.Add(Me.Button32)
        Me.KeyBox.Controls.Add(Me.Button17)
        Me.KeyBox.Controls.Add(Me.Button20)
        Me.KeyBox.Controls.Add(Me.Button14)
        Me.KeyBox.Controls.Add(Me.Button24)
        Me.KeyBox.Controls.Add(Me.Button18)
        Me.KeyBox.Controls.Add(Me.Button31)
        Me.KeyBox.Controls.Add(Me.ButtonE)
        Me.KeyBox.Controls.Add(Me.Button25)
        Me.KeyBox.Controls.Add(Me.Button37)
        Me.KeyBox.Controls.Add(Me.Button29)
        Me.KeyBox.Controls.Add(Me.Button15)
        Me.KeyBox.Controls.Add(Me.Button27)
        Me.KeyBox.Controls.Add(Me.ButtonBack)
        Me.KeyBox.Controls.Add(Me.Button30)
        Me.KeyBox.Controls.Add(Me.Button13)
        Me.KeyBox.Controls.Add(Me.Button26)
        Me.KeyBox.Controls.Add(Me.ButtonS2)
        Me.KeyBox.Controls.Add(Me.Button33)
        Me.KeyBox.Controls.Add(Me.Button12)
        Me.KeyBox.Controls.Add(Me.Button21)
        Me.KeyBox.Controls.Add(Me.Button11)
        Me.KeyBox.Controls.Add(Me.Button35)
        Me.KeyBox.Controls.Add(Me.Button28)
        Me.KeyBox.Controls.Add(Me.Button36)
        Me.KeyBox.Controls.Add(Me.Button10)
        Me.KeyBox.Controls.Add(Me.ButtonS1)
        Me.KeyBox.Controls.Add(Me.ButtonDot)
        Me.KeyBox.Controls.Add(Me.Buttonkr)
        Me.KeyBox.Controls.Add(Me.Button0)
        Me.KeyBox.Controls.Add(Me.Buttonkl)
        Me.KeyBox.Controls.Add(Me.Button9)
        Me.KeyBox.Controls.Add(Me.Button8)
        Me.KeyBox.Controls.Add(Me.Button7)
        Me.KeyBox.Controls.Add(Me.Button6)
        Me.KeyBox.Controls.Add(Me.Button5)
        Me.KeyBox.Controls.Add(Me.Button4)
        Me.KeyBox.Controls.Add(Me.Button3)
        Me.KeyBox.Controls.Add(Me.Button2)
        Me.KeyBox.Controls.Add(Me.Button1)
        Me.KeyBox.Location = New System.Drawing.Point(3, 117)
        Me.KeyBox.Name = "KeyBox"
        Me.KeyBox.Size = New System.Drawing.Size(402, 165)
        Me.KeyBox.TabIndex = 6
        'Button19
        Me.Button19.BackColor = System.Drawing.Color.Transparent
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button19.FlatAppearance.BorderSize = 0
        Me.Button19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button19.Location = New System.Drawing.Point(279, 127)
        Me.Button19.Margin = New System.Windows.Forms.Padding(0)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(44, 27)
        Me.Button19.TabIndex = 23
        Me.Button19.Tag = "fix{(}{)}{LEFT}"
        Me.Button19.Text = "fix"
        Me.Button19.UseVisualStyleBackColor = False
        'Button16
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button16.Location = New System.Drawing.Point(231, 3)
        Me.Button16.Margin = New System.Windows.Forms.Padding(0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(44, 27)
        Me.Button16.TabIndex = 20
        Me.Button16.Tag = "D"
        Me.Button16.Text = "Deg"
        Me.Button16.UseVisualStyleBackColor = False
        'Button22
        Me.Button22.BackColor = System.Drawing.Color.Transparent
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button22.Location = New System.Drawing.Point(327, 96)
        Me.Button22.Margin = New System.Windows.Forms.Padding(0)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(44, 27)
        Me.Button22.TabIndex = 18
        Me.Button22.Tag = "sgn{(}{)}{LEFT}"
        Me.Button22.Text = "sgn"
        Me.Button22.UseVisualStyleBackColor = False
        'Button32
        Me.Button32.BackColor = System.Drawing.Color.Transparent
        Me.Button32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button32.FlatAppearance.BorderSize = 0
        Me.Button32.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Font = New System.Drawing.Font("方正姚体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button32.Image = My.Resources.Res.ans
        Me.Button32.Location = New System.Drawing.Point(193, 3)
        Me.Button32.Margin = New System.Windows.Forms.Padding(0)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(34, 27)
        Me.Button32.TabIndex = 24
        Me.Button32.Tag = "Ans"
        Me.Button32.UseVisualStyleBackColor = False
        'Button17
        Me.Button17.BackColor = System.Drawing.Color.Transparent
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Image = My.Resources.Res.sqrx
        Me.Button17.Location = New System.Drawing.Point(155, 127)
        Me.Button17.Margin = New System.Windows.Forms.Padding(0)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(34, 27)
        Me.Button17.TabIndex = 21
        Me.Button17.Tag = "{^}{(}1/{)}{LEFT}"
        Me.Button17.UseVisualStyleBackColor = False
        'Button20
        Me.Button20.BackColor = System.Drawing.Color.Transparent
        Me.Button20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button20.FlatAppearance.BorderSize = 0
        Me.Button20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button20.Location = New System.Drawing.Point(279, 65)
        Me.Button20.Margin = New System.Windows.Forms.Padding(0)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(44, 27)
        Me.Button20.TabIndex = 16
        Me.Button20.Tag = "abs{(}{)}{LEFT}"
        Me.Button20.Text = "abs"
        Me.Button20.UseVisualStyleBackColor = False
        'Button14
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("方正姚体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button14.Image = My.Resources.Res.Clip
        Me.Button14.Location = New System.Drawing.Point(155, 3)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(34, 27)
        Me.Button14.TabIndex = 23
        Me.Button14.Tag = ""
        Me.Button14.UseVisualStyleBackColor = False
        'Button24
        Me.Button24.BackColor = System.Drawing.Color.Transparent
        Me.Button24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button24.FlatAppearance.BorderSize = 0
        Me.Button24.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button24.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button24.Location = New System.Drawing.Point(327, 3)
        Me.Button24.Margin = New System.Windows.Forms.Padding(0)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(44, 27)
        Me.Button24.TabIndex = 16
        Me.Button24.Tag = "ln{(}{)}{LEFT}"
        Me.Button24.Text = "ln"
        Me.Button24.UseVisualStyleBackColor = False
        'Button18
        Me.Button18.BackColor = System.Drawing.Color.Transparent
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button18.Location = New System.Drawing.Point(155, 34)
        Me.Button18.Margin = New System.Windows.Forms.Padding(0)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(34, 27)
        Me.Button18.TabIndex = 22
        Me.Button18.Tag = "!"
        Me.Button18.Text = "!"
        Me.Button18.UseVisualStyleBackColor = False
        'Button31
        Me.Button31.BackColor = System.Drawing.Color.Transparent
        Me.Button31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button31.FlatAppearance.BorderSize = 0
        Me.Button31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button31.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button31.Location = New System.Drawing.Point(327, 127)
        Me.Button31.Margin = New System.Windows.Forms.Padding(0)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(44, 27)
        Me.Button31.TabIndex = 14
        Me.Button31.Tag = ""
        Me.Button31.UseVisualStyleBackColor = False
        Me.Button31.Visible = False
        'ButtonE
        Me.ButtonE.BackColor = System.Drawing.Color.Transparent
        Me.ButtonE.FlatAppearance.BorderSize = 0
        Me.ButtonE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonE.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonE.Location = New System.Drawing.Point(79, 127)
        Me.ButtonE.Name = "ButtonE"
        Me.ButtonE.Size = New System.Drawing.Size(34, 27)
        Me.ButtonE.TabIndex = 20
        Me.ButtonE.Tag = "E"
        Me.ButtonE.Text = "E"
        Me.ButtonE.UseVisualStyleBackColor = False
        'Button25
        Me.Button25.BackColor = System.Drawing.Color.Transparent
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button25.FlatAppearance.BorderSize = 0
        Me.Button25.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button25.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(327, 34)
        Me.Button25.Margin = New System.Windows.Forms.Padding(0)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(44, 27)
        Me.Button25.TabIndex = 16
        Me.Button25.Tag = "pi"
        Me.Button25.Text = "π"
        Me.Button25.UseVisualStyleBackColor = False
        'Button37
        Me.Button37.BackColor = System.Drawing.Color.Transparent
        Me.Button37.FlatAppearance.BorderSize = 0
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button37.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.Location = New System.Drawing.Point(3, 3)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(34, 27)
        Me.Button37.TabIndex = 22
        Me.Button37.Tag = ""
        Me.Button37.Text = "C"
        Me.Button37.UseVisualStyleBackColor = False
        'Button29
        Me.Button29.BackColor = System.Drawing.Color.Transparent
        Me.Button29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button29.FlatAppearance.BorderSize = 0
        Me.Button29.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button29.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(327, 65)
        Me.Button29.Margin = New System.Windows.Forms.Padding(0)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(44, 27)
        Me.Button29.TabIndex = 12
        Me.Button29.Tag = "e"
        Me.Button29.Text = "e"
        Me.Button29.UseVisualStyleBackColor = False
        'Button15
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button15.Image = My.Resources.Res.Rnd
        Me.Button15.Location = New System.Drawing.Point(193, 65)
        Me.Button15.Margin = New System.Windows.Forms.Padding(0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(34, 27)
        Me.Button15.TabIndex = 19
        Me.Button15.Tag = "Rnd"
        Me.Button15.UseVisualStyleBackColor = False
        'Button27
        Me.Button27.BackColor = System.Drawing.Color.Transparent
        Me.Button27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button27.FlatAppearance.BorderSize = 0
        Me.Button27.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button27.Location = New System.Drawing.Point(231, 34)
        Me.Button27.Margin = New System.Windows.Forms.Padding(0)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(44, 27)
        Me.Button27.TabIndex = 14
        Me.Button27.Tag = "sin{(}{)}{LEFT}"
        Me.Button27.Text = "sin"
        Me.Button27.UseVisualStyleBackColor = False
        'ButtonBack
        Me.ButtonBack.BackColor = System.Drawing.Color.Transparent
        Me.ButtonBack.FlatAppearance.BorderSize = 0
        Me.ButtonBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBack.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBack.Location = New System.Drawing.Point(117, 3)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Size = New System.Drawing.Size(34, 27)
        Me.ButtonBack.TabIndex = 20
        Me.ButtonBack.Tag = ""
        Me.ButtonBack.Text = "←"
        Me.ButtonBack.UseVisualStyleBackColor = False
        'Button30
        Me.Button30.BackColor = System.Drawing.Color.Transparent
        Me.Button30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button30.FlatAppearance.BorderSize = 0
        Me.Button30.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button30.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button30.Location = New System.Drawing.Point(279, 34)
        Me.Button30.Margin = New System.Windows.Forms.Padding(0)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(44, 27)
        Me.Button30.TabIndex = 11
        Me.Button30.Tag = " mod "
        Me.Button30.Text = "Mod"
        Me.Button30.UseVisualStyleBackColor = False
        'Button13
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(117, 65)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(34, 27)
        Me.Button13.TabIndex = 18
        Me.Button13.Tag = "*"
        Me.Button13.Text = "*"
        Me.Button13.UseVisualStyleBackColor = False
        'Button26
        Me.Button26.BackColor = System.Drawing.Color.Transparent
        Me.Button26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button26.FlatAppearance.BorderSize = 0
        Me.Button26.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button26.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button26.Location = New System.Drawing.Point(231, 127)
        Me.Button26.Margin = New System.Windows.Forms.Padding(0)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(44, 27)
        Me.Button26.TabIndex = 8
        Me.Button26.Tag = "atn{(}{)}{LEFT}"
        Me.Button26.Text = "atan"
        Me.Button26.UseVisualStyleBackColor = False
        'ButtonS2
        Me.ButtonS2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonS2.FlatAppearance.BorderSize = 0
        Me.ButtonS2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonS2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonS2.Image = My.Resources.Res.sqr
        Me.ButtonS2.Location = New System.Drawing.Point(155, 96)
        Me.ButtonS2.Name = "ButtonS2"
        Me.ButtonS2.Size = New System.Drawing.Size(34, 27)
        Me.ButtonS2.TabIndex = 16
        Me.ButtonS2.Tag = "sqr{(}{)}{LEFT}"
        Me.ButtonS2.UseVisualStyleBackColor = False
        'Button33
        Me.Button33.BackColor = System.Drawing.Color.Transparent
        Me.Button33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button33.FlatAppearance.BorderSize = 0
        Me.Button33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button33.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button33.Location = New System.Drawing.Point(231, 96)
        Me.Button33.Margin = New System.Windows.Forms.Padding(0)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(44, 27)
        Me.Button33.TabIndex = 8
        Me.Button33.Tag = "tan{(}{)}{LEFT}"
        Me.Button33.Text = "tan"
        Me.Button33.UseVisualStyleBackColor = False
        'Button12
        Me.Button12.BackColor = System.Drawing.Color.Transparent
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(117, 96)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(34, 27)
        Me.Button12.TabIndex = 17
        Me.Button12.Tag = "-"
        Me.Button12.Text = "-"
        Me.Button12.UseVisualStyleBackColor = False
        'Button21
        Me.Button21.BackColor = System.Drawing.Color.Transparent
        Me.Button21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button21.FlatAppearance.BorderSize = 0
        Me.Button21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button21.Location = New System.Drawing.Point(279, 3)
        Me.Button21.Margin = New System.Windows.Forms.Padding(0)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(44, 27)
        Me.Button21.TabIndex = 5
        Me.Button21.Tag = "asc{(}""""{)}{LEFT}{LEFT}"
        Me.Button21.Text = "Asc"
        Me.Button21.UseVisualStyleBackColor = False
        'Button11
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(117, 127)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(34, 27)
        Me.Button11.TabIndex = 16
        Me.Button11.Tag = "+"
        Me.Button11.Text = "+"
        Me.Button11.UseVisualStyleBackColor = False
        'Button35
        Me.Button35.BackColor = System.Drawing.Color.Transparent
        Me.Button35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button35.FlatAppearance.BorderSize = 0
        Me.Button35.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button35.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button35.Location = New System.Drawing.Point(279, 96)
        Me.Button35.Margin = New System.Windows.Forms.Padding(0)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(44, 27)
        Me.Button35.TabIndex = 6
        Me.Button35.Tag = "int{(}{)}{LEFT}"
        Me.Button35.Text = "int"
        Me.Button35.UseVisualStyleBackColor = False
        'Button28
        Me.Button28.BackColor = System.Drawing.Color.Transparent
        Me.Button28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button28.FlatAppearance.BorderSize = 0
        Me.Button28.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button28.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button28.Location = New System.Drawing.Point(193, 34)
        Me.Button28.Margin = New System.Windows.Forms.Padding(0)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(34, 27)
        Me.Button28.TabIndex = 9
        Me.Button28.Tag = "{%}"
        Me.Button28.Text = "%"
        Me.Button28.UseVisualStyleBackColor = False
        'Button36
        Me.Button36.BackColor = System.Drawing.Color.Transparent
        Me.Button36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button36.FlatAppearance.BorderSize = 0
        Me.Button36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.Button36.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button36.Location = New System.Drawing.Point(231, 65)
        Me.Button36.Margin = New System.Windows.Forms.Padding(0)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(44, 27)
        Me.Button36.TabIndex = 5
        Me.Button36.Tag = "cos{(}{)}{LEFT}"
        Me.Button36.Text = "cos"
        Me.Button36.UseVisualStyleBackColor = False
        'Button10
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(117, 34)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(34, 27)
        Me.Button10.TabIndex = 16
        Me.Button10.Tag = "/"
        Me.Button10.Text = "/"
        Me.Button10.UseVisualStyleBackColor = False
        'ButtonS1
        Me.ButtonS1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonS1.FlatAppearance.BorderSize = 0
        Me.ButtonS1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonS1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonS1.Location = New System.Drawing.Point(155, 65)
        Me.ButtonS1.Name = "ButtonS1"
        Me.ButtonS1.Size = New System.Drawing.Size(34, 27)
        Me.ButtonS1.TabIndex = 13
        Me.ButtonS1.Tag = "^"
        Me.ButtonS1.Text = "^"
        Me.ButtonS1.UseVisualStyleBackColor = False
        'ButtonDot
        Me.ButtonDot.BackColor = System.Drawing.Color.Transparent
        Me.ButtonDot.FlatAppearance.BorderSize = 0
        Me.ButtonDot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDot.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDot.Location = New System.Drawing.Point(41, 127)
        Me.ButtonDot.Name = "ButtonDot"
        Me.ButtonDot.Size = New System.Drawing.Size(34, 27)
        Me.ButtonDot.TabIndex = 15
        Me.ButtonDot.Tag = "."
        Me.ButtonDot.Text = "."
        Me.ButtonDot.UseVisualStyleBackColor = False
        'Buttonkr
        Me.Buttonkr.BackColor = System.Drawing.Color.Transparent
        Me.Buttonkr.FlatAppearance.BorderSize = 0
        Me.Buttonkr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttonkr.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buttonkr.Location = New System.Drawing.Point(79, 3)
        Me.Buttonkr.Name = "Buttonkr"
        Me.Buttonkr.Size = New System.Drawing.Size(34, 27)
        Me.Buttonkr.TabIndex = 12
        Me.Buttonkr.Tag = ")"
        Me.Buttonkr.Text = ")"
        Me.Buttonkr.UseVisualStyleBackColor = False
        'Button0
        Me.Button0.BackColor = System.Drawing.Color.Transparent
        Me.Button0.FlatAppearance.BorderSize = 0
        Me.Button0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button0.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button0.Location = New System.Drawing.Point(3, 127)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(34, 27)
        Me.Button0.TabIndex = 14
        Me.Button0.Tag = "0"
        Me.Button0.Text = "0"
        Me.Button0.UseVisualStyleBackColor = False
        'Buttonkl
        Me.Buttonkl.BackColor = System.Drawing.Color.Transparent
        Me.Buttonkl.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Buttonkl.FlatAppearance.BorderSize = 0
        Me.Buttonkl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttonkl.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buttonkl.Location = New System.Drawing.Point(41, 3)
        Me.Buttonkl.Name = "Buttonkl"
        Me.Buttonkl.Size = New System.Drawing.Size(34, 27)
        Me.Buttonkl.TabIndex = 11
        Me.Buttonkl.Tag = "("
        Me.Buttonkl.Text = "("
        Me.Buttonkl.UseVisualStyleBackColor = False
        'Button9
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(79, 34)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(34, 27)
        Me.Button9.TabIndex = 13
        Me.Button9.Tag = "9"
        Me.Button9.Text = "9"
        Me.Button9.UseVisualStyleBackColor = False
        'Button8
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(41, 34)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(34, 27)
        Me.Button8.TabIndex = 12
        Me.Button8.Tag = "8"
        Me.Button8.Text = "8"
        Me.Button8.UseVisualStyleBackColor = False
        'Button7
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(3, 34)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(34, 27)
        Me.Button7.TabIndex = 11
        Me.Button7.Tag = "7"
        Me.Button7.Text = "7"
        Me.Button7.UseVisualStyleBackColor = False
        'Button6
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(79, 65)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(34, 27)
        Me.Button6.TabIndex = 10
        Me.Button6.Tag = "6"
        Me.Button6.Text = "6"
        Me.Button6.UseVisualStyleBackColor = False
        'Button5
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(41, 65)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(34, 27)
        Me.Button5.TabIndex = 9
        Me.Button5.Tag = "5"
        Me.Button5.Text = "5"
        Me.Button5.UseVisualStyleBackColor = False
        'Button4
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(3, 65)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(34, 27)
        Me.Button4.TabIndex = 8
        Me.Button4.Tag = "4"
        Me.Button4.Text = "4"
        Me.Button4.UseVisualStyleBackColor = False
        'Button3
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(79, 96)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(34, 27)
        Me.Button3.TabIndex = 7
        Me.Button3.Tag = "3"
        Me.Button3.Text = "3"
        Me.Button3.UseVisualStyleBackColor = False
        'Button2
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(41, 96)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(34, 27)
        Me.Button2.TabIndex = 6
        Me.Button2.Tag = "2"
        Me.Button2.Text = "2"
        Me.Button2.UseVisualStyleBackColor = False
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(3, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(34, 27)
        Me.Button1.TabIndex = 5
        Me.Button1.Tag = "1"
        Me.Button1.Text = "1"
        Me.Button1.UseVisualStyleBackColor = False
        'TT
        Me.TT.Location = New System.Drawing.Point(513, 13)
        Me.TT.Name = "TT"
        Me.TT.Size = New System.Drawing.Size(145, 21)
        Me.TT.TabIndex = 25
        Me.TT.Visible = False
        'AutoHideTimer
        Me.AutoHideTimer.Enabled = True
        Me.AutoHideTimer.Interval = 200
        'AutoHideControler
        Me.AutoHideControler.Interval = 15
        'Tray
        Me.Tray.Icon = CType(resources.GetObject("Tray.Icon"), System.Drawing.Icon)
        Me.Tray.Text = "痴心计算器"
        Me.Tray.Visible = True
        'KeyBoxMemory
        Me.KeyBoxMemory.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyBoxMemory.Controls.Add(Me.Panel1)
        Me.KeyBoxMemory.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.KeyBoxMemory.Location = New System.Drawing.Point(3, 289)
        Me.KeyBoxMemory.Name = "KeyBoxMemory"
        Me.KeyBoxMemory.Size = New System.Drawing.Size(402, 50)
        Me.KeyBoxMemory.TabIndex = 26
        Me.KeyBoxMemory.TabStop = False
        Me.KeyBoxMemory.Text = "记忆工具"
        Me.KeyBoxMemory.Visible = False
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel1.Controls.Add(Me.ButtonClearM)
        Me.Panel1.Controls.Add(Me.ButtonSave1)
        Me.Panel1.Controls.Add(Me.btnMSaveto)
        Me.Panel1.Controls.Add(Me.ButtonSave3)
        Me.Panel1.Controls.Add(Me.ButtonSave2)
        Me.Panel1.Controls.Add(Me.ButtonSave5)
        Me.Panel1.Controls.Add(Me.ButtonSave4)
        Me.Panel1.Location = New System.Drawing.Point(2, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(393, 31)
        Me.Panel1.TabIndex = 9
        'ButtonClearM
        Me.ButtonClearM.BackColor = System.Drawing.Color.Transparent
        Me.ButtonClearM.FlatAppearance.BorderSize = 0
        Me.ButtonClearM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClearM.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ButtonClearM.Location = New System.Drawing.Point(229, 0)
        Me.ButtonClearM.Name = "ButtonClearM"
        Me.ButtonClearM.Size = New System.Drawing.Size(34, 27)
        Me.ButtonClearM.TabIndex = 9
        Me.ButtonClearM.Text = "C"
        Me.ButtonClearM.UseVisualStyleBackColor = False
        'ButtonSave1
        Me.ButtonSave1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonSave1.FlatAppearance.BorderSize = 0
        Me.ButtonSave1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave1.Location = New System.Drawing.Point(40, 0)
        Me.ButtonSave1.Margin = New System.Windows.Forms.Padding(1)
        Me.ButtonSave1.Name = "ButtonSave1"
        Me.ButtonSave1.Size = New System.Drawing.Size(34, 27)
        Me.ButtonSave1.TabIndex = 3
        Me.ButtonSave1.Text = "A"
        Me.ButtonSave1.UseVisualStyleBackColor = False
        'btnMSaveto
        Me.btnMSaveto.BackColor = System.Drawing.Color.Transparent
        Me.btnMSaveto.FlatAppearance.BorderSize = 0
        Me.btnMSaveto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMSaveto.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnMSaveto.Location = New System.Drawing.Point(2, 0)
        Me.btnMSaveto.Name = "btnMSaveto"
        Me.btnMSaveto.Size = New System.Drawing.Size(34, 27)
        Me.btnMSaveto.TabIndex = 1
        Me.btnMSaveto.Text = "S"
        Me.btnMSaveto.UseVisualStyleBackColor = False
        'ButtonSave3
        Me.ButtonSave3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonSave3.FlatAppearance.BorderSize = 0
        Me.ButtonSave3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave3.Location = New System.Drawing.Point(116, 0)
        Me.ButtonSave3.Margin = New System.Windows.Forms.Padding(1)
        Me.ButtonSave3.Name = "ButtonSave3"
        Me.ButtonSave3.Size = New System.Drawing.Size(34, 27)
        Me.ButtonSave3.TabIndex = 8
        Me.ButtonSave3.Text = "C"
        Me.ButtonSave3.UseVisualStyleBackColor = False
        'ButtonSave2
        Me.ButtonSave2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonSave2.FlatAppearance.BorderSize = 0
        Me.ButtonSave2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave2.Location = New System.Drawing.Point(78, 0)
        Me.ButtonSave2.Margin = New System.Windows.Forms.Padding(1)
        Me.ButtonSave2.Name = "ButtonSave2"
        Me.ButtonSave2.Size = New System.Drawing.Size(34, 27)
        Me.ButtonSave2.TabIndex = 4
        Me.ButtonSave2.Text = "B"
        Me.ButtonSave2.UseVisualStyleBackColor = False
        'ButtonSave5
        Me.ButtonSave5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonSave5.FlatAppearance.BorderSize = 0
        Me.ButtonSave5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave5.Location = New System.Drawing.Point(191, 0)
        Me.ButtonSave5.Margin = New System.Windows.Forms.Padding(1)
        Me.ButtonSave5.Name = "ButtonSave5"
        Me.ButtonSave5.Size = New System.Drawing.Size(34, 27)
        Me.ButtonSave5.TabIndex = 7
        Me.ButtonSave5.Text = "Y"
        Me.ButtonSave5.UseVisualStyleBackColor = False
        'ButtonSave4
        Me.ButtonSave4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonSave4.FlatAppearance.BorderSize = 0
        Me.ButtonSave4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave4.Location = New System.Drawing.Point(154, 0)
        Me.ButtonSave4.Margin = New System.Windows.Forms.Padding(1)
        Me.ButtonSave4.Name = "ButtonSave4"
        Me.ButtonSave4.Size = New System.Drawing.Size(34, 27)
        Me.ButtonSave4.TabIndex = 6
        Me.ButtonSave4.Text = "X"
        Me.ButtonSave4.UseVisualStyleBackColor = False
        'KeyBoxFormula
        Me.KeyBoxFormula.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KeyBoxFormula.Controls.Add(Me.Button39)
        Me.KeyBoxFormula.Controls.Add(Me.Button38)
        Me.KeyBoxFormula.Controls.Add(Me.ListFormula)
        Me.KeyBoxFormula.Location = New System.Drawing.Point(424, 117)
        Me.KeyBoxFormula.Name = "KeyBoxFormula"
        Me.KeyBoxFormula.Size = New System.Drawing.Size(147, 156)
        Me.KeyBoxFormula.TabIndex = 27
        Me.KeyBoxFormula.Visible = False
        'Button39
        Me.Button39.BackColor = System.Drawing.Color.Transparent
        Me.Button39.FlatAppearance.BorderSize = 0
        Me.Button39.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button39.Location = New System.Drawing.Point(76, 130)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(67, 24)
        Me.Button39.TabIndex = 12
        Me.Button39.Text = "删除"
        Me.Button39.UseVisualStyleBackColor = False
        'Button38
        Me.Button38.BackColor = System.Drawing.Color.Transparent
        Me.Button38.FlatAppearance.BorderSize = 0
        Me.Button38.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button38.Location = New System.Drawing.Point(3, 130)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(67, 24)
        Me.Button38.TabIndex = 11
        Me.Button38.Text = "添加"
        Me.Button38.UseVisualStyleBackColor = False
        'ListFormula
        Me.ListFormula.FormattingEnabled = True
        Me.ListFormula.ItemHeight = 12
        Me.ListFormula.Items.AddRange(New Object() {"(-B+sqr(B^2-4*A*C))/(2*A)"})
        Me.ListFormula.Location = New System.Drawing.Point(3, 3)
        Me.ListFormula.Name = "ListFormula"
        Me.ListFormula.Size = New System.Drawing.Size(140, 124)
        Me.ListFormula.TabIndex = 0
        'KeyBoxConst
        Me.KeyBoxConst.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KeyBoxConst.Controls.Add(Me.Button34)
        Me.KeyBoxConst.Controls.Add(Me.Button41)
        Me.KeyBoxConst.Controls.Add(Me.Button42)
        Me.KeyBoxConst.Controls.Add(Me.ListVariable)
        Me.KeyBoxConst.Location = New System.Drawing.Point(577, 117)
        Me.KeyBoxConst.Name = "KeyBoxConst"
        Me.KeyBoxConst.Size = New System.Drawing.Size(147, 156)
        Me.KeyBoxConst.TabIndex = 28
        Me.KeyBoxConst.Visible = False
        'Button34
        Me.Button34.BackColor = System.Drawing.Color.Transparent
        Me.Button34.FlatAppearance.BorderSize = 0
        Me.Button34.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button34.Location = New System.Drawing.Point(3, 130)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(45, 24)
        Me.Button34.TabIndex = 13
        Me.Button34.Text = "数学"
        Me.Button34.UseVisualStyleBackColor = False
        'Button41
        Me.Button41.BackColor = System.Drawing.Color.Transparent
        Me.Button41.FlatAppearance.BorderSize = 0
        Me.Button41.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button41.Location = New System.Drawing.Point(98, 130)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(45, 24)
        Me.Button41.TabIndex = 12
        Me.Button41.Text = "化学"
        Me.Button41.UseVisualStyleBackColor = False
        'Button42
        Me.Button42.BackColor = System.Drawing.Color.Transparent
        Me.Button42.FlatAppearance.BorderSize = 0
        Me.Button42.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button42.Location = New System.Drawing.Point(50, 130)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(45, 24)
        Me.Button42.TabIndex = 11
        Me.Button42.Text = "物理"
        Me.Button42.UseVisualStyleBackColor = False
        'ListVariable
        Me.ListVariable.FormattingEnabled = True
        Me.ListVariable.ItemHeight = 12
        Me.ListVariable.Location = New System.Drawing.Point(3, 3)
        Me.ListVariable.Name = "ListVariable"
        Me.ListVariable.Size = New System.Drawing.Size(140, 124)
        Me.ListVariable.TabIndex = 0
        'ListHis
        Me.ListHis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListHis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListHis.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListHis.FormattingEnabled = True
        Me.ListHis.ItemHeight = 14
        Me.ListHis.Location = New System.Drawing.Point(4, 4)
        Me.ListHis.Margin = New System.Windows.Forms.Padding(5)
        Me.ListHis.Name = "ListHis"
        Me.ListHis.Size = New System.Drawing.Size(173, 98)
        Me.ListHis.TabIndex = 33
        'ListHisBox
        Me.ListHisBox.Controls.Add(Me.btnHisDel)
        Me.ListHisBox.Controls.Add(Me.ListHis)
        Me.ListHisBox.Controls.Add(Me.HisListRightDown)
        Me.ListHisBox.Controls.Add(Me.HisListRight)
        Me.ListHisBox.Controls.Add(Me.HisListTop)
        Me.ListHisBox.Controls.Add(Me.HisListDown)
        Me.ListHisBox.Location = New System.Drawing.Point(444, 314)
        Me.ListHisBox.Name = "ListHisBox"
        Me.ListHisBox.Padding = New System.Windows.Forms.Padding(4, 4, 3, 4)
        Me.ListHisBox.Size = New System.Drawing.Size(180, 107)
        Me.ListHisBox.TabIndex = 34
        'HisListRightDown
        Me.HisListRightDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HisListRightDown.Location = New System.Drawing.Point(110, 87)
        Me.HisListRightDown.Name = "HisListRightDown"
        Me.HisListRightDown.Size = New System.Drawing.Size(23, 14)
        Me.HisListRightDown.TabIndex = 31
        Me.HisListRightDown.TabStop = False
        'HisListRight
        Me.HisListRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HisListRight.Location = New System.Drawing.Point(81, 87)
        Me.HisListRight.Name = "HisListRight"
        Me.HisListRight.Size = New System.Drawing.Size(23, 14)
        Me.HisListRight.TabIndex = 31
        Me.HisListRight.TabStop = False
        'HisListTop
        Me.HisListTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HisListTop.Location = New System.Drawing.Point(52, 87)
        Me.HisListTop.Name = "HisListTop"
        Me.HisListTop.Size = New System.Drawing.Size(23, 14)
        Me.HisListTop.TabIndex = 31
        Me.HisListTop.TabStop = False
        'HisListDown
        Me.HisListDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HisListDown.Location = New System.Drawing.Point(19, 87)
        Me.HisListDown.Name = "HisListDown"
        Me.HisListDown.Size = New System.Drawing.Size(23, 14)
        Me.HisListDown.TabIndex = 31
        Me.HisListDown.TabStop = False
        'SlayHisList
        Me.SlayHisList.Interval = 500
        'BorderRightDown
        Me.BorderRightDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BorderRightDown.Location = New System.Drawing.Point(47, 396)
        Me.BorderRightDown.Name = "BorderRightDown"
        Me.BorderRightDown.Size = New System.Drawing.Size(22, 14)
        Me.BorderRightDown.TabIndex = 32
        Me.BorderRightDown.TabStop = False
        'BorderRight
        Me.BorderRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BorderRight.Location = New System.Drawing.Point(46, 376)
        Me.BorderRight.Name = "BorderRight"
        Me.BorderRight.Size = New System.Drawing.Size(23, 14)
        Me.BorderRight.TabIndex = 31
        Me.BorderRight.TabStop = False
        'BorderDown
        Me.BorderDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BorderDown.Location = New System.Drawing.Point(21, 396)
        Me.BorderDown.Name = "BorderDown"
        Me.BorderDown.Size = New System.Drawing.Size(20, 14)
        Me.BorderDown.TabIndex = 29
        Me.BorderDown.TabStop = False
        'TitleBox
        Me.TitleBox.BackColor = System.Drawing.Color.Transparent
        Me.TitleBox.BackgroundImage = My.Resources.Res.Bg1
        Me.TitleBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TitleBox.Controls.Add(Me.ButtonMini)
        Me.TitleBox.Controls.Add(Me.TitleText)
        Me.TitleBox.Controls.Add(Me.ButtonClose)
        Me.TitleBox.Controls.Add(Me.TitleIcon)
        Me.TitleBox.Location = New System.Drawing.Point(12, 12)
        Me.TitleBox.Name = "TitleBox"
        Me.TitleBox.Size = New System.Drawing.Size(428, 37)
        Me.TitleBox.TabIndex = 28
        'TitleText
        Me.TitleText.AutoSize = True
        Me.TitleText.Font = New System.Drawing.Font("新宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TitleText.ForeColor = System.Drawing.Color.Black
        Me.TitleText.Location = New System.Drawing.Point(23, 2)
        Me.TitleText.Name = "TitleText"
        Me.TitleText.Size = New System.Drawing.Size(65, 12)
        Me.TitleText.TabIndex = 19
        Me.TitleText.Text = "痴心计算器"
        'TitleIcon
        Me.TitleIcon.BackColor = System.Drawing.Color.Transparent
        Me.TitleIcon.Image = My.Resources.Res.Icon16
        Me.TitleIcon.Location = New System.Drawing.Point(5, 4)
        Me.TitleIcon.Name = "TitleIcon"
        Me.TitleIcon.Size = New System.Drawing.Size(12, 15)
        Me.TitleIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TitleIcon.TabIndex = 16
        Me.TitleIcon.TabStop = False
        'DisplayBox
        Me.DisplayBox.BackColor = System.Drawing.Color.YellowGreen
        Me.DisplayBox.BackgroundImage = My.Resources.Res.BGEdit
        Me.DisplayBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DisplayBox.Controls.Add(Me.CopyAnswer)
        Me.DisplayBox.Controls.Add(Me.btnMenu)
        Me.DisplayBox.Controls.Add(Me.ButtonHis)
        Me.DisplayBox.Controls.Add(Me.PanelTool)
        Me.DisplayBox.Controls.Add(Me.Panel2)
        Me.DisplayBox.Controls.Add(Me.TextBox1)
        Me.DisplayBox.Controls.Add(Me.IfKuo)
        Me.DisplayBox.Controls.Add(Me.TextAnswer)
        Me.DisplayBox.Location = New System.Drawing.Point(3, 59)
        Me.DisplayBox.Name = "DisplayBox"
        Me.DisplayBox.Size = New System.Drawing.Size(447, 55)
        Me.DisplayBox.TabIndex = 24
        'CopyAnswer
        Me.CopyAnswer.BackColor = System.Drawing.Color.Cyan
        Me.CopyAnswer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CopyAnswer.Font = New System.Drawing.Font("Verdana", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyAnswer.Location = New System.Drawing.Point(370, 43)
        Me.CopyAnswer.Margin = New System.Windows.Forms.Padding(0)
        Me.CopyAnswer.Name = "CopyAnswer"
        Me.CopyAnswer.Size = New System.Drawing.Size(22, 9)
        Me.CopyAnswer.TabIndex = 3
        Me.CopyAnswer.Tag = "复制答案"
        Me.CopyAnswer.Text = "Copy"
        'btnMenu
        Me.btnMenu.BackColor = System.Drawing.Color.LimeGreen
        Me.btnMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu.Font = New System.Drawing.Font("Verdana", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu.Location = New System.Drawing.Point(3, 30)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(23, 9)
        Me.btnMenu.TabIndex = 10
        Me.btnMenu.Tag = "切换模式"
        Me.btnMenu.Text = "Mode"
        'PanelTool
        Me.PanelTool.BackColor = System.Drawing.Color.Khaki
        Me.PanelTool.Controls.Add(Me.btnMemory)
        Me.PanelTool.Controls.Add(Me.btnVariable)
        Me.PanelTool.Controls.Add(Me.btnFormula)
        Me.PanelTool.Location = New System.Drawing.Point(244, 30)
        Me.PanelTool.Name = "PanelTool"
        Me.PanelTool.Size = New System.Drawing.Size(104, 10)
        Me.PanelTool.TabIndex = 11
        'btnMemory
        Me.btnMemory.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnMemory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMemory.Font = New System.Drawing.Font("Verdana", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMemory.Location = New System.Drawing.Point(1, 0)
        Me.btnMemory.Name = "btnMemory"
        Me.btnMemory.Size = New System.Drawing.Size(33, 9)
        Me.btnMemory.TabIndex = 8
        Me.btnMemory.Tag = "记忆工具"
        Me.btnMemory.Text = "Memory"
        'btnVariable
        Me.btnVariable.BackColor = System.Drawing.Color.LimeGreen
        Me.btnVariable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVariable.Font = New System.Drawing.Font("Verdana", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVariable.Location = New System.Drawing.Point(36, 0)
        Me.btnVariable.Name = "btnVariable"
        Me.btnVariable.Size = New System.Drawing.Size(25, 9)
        Me.btnVariable.TabIndex = 12
        Me.btnVariable.Tag = "常数列表"
        Me.btnVariable.Text = "Const"
        'btnFormula
        Me.btnFormula.BackColor = System.Drawing.Color.LimeGreen
        Me.btnFormula.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFormula.Font = New System.Drawing.Font("Verdana", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFormula.Location = New System.Drawing.Point(63, 0)
        Me.btnFormula.Name = "btnFormula"
        Me.btnFormula.Size = New System.Drawing.Size(33, 9)
        Me.btnFormula.TabIndex = 11
        Me.btnFormula.Tag = "公式列表"
        Me.btnFormula.Text = "Formula"
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.BackgroundImage = My.Resources.Res.BGEdit2
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(442, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(5, 55)
        Me.Panel2.TabIndex = 9
        'TextBox1
        Me.TextBox1.BackColor = System.Drawing.Color.Khaki
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(3, 9)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(90, 15)
        Me.TextBox1.TabIndex = 1
        'IfKuo
        Me.IfKuo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IfKuo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.IfKuo.Font = New System.Drawing.Font("微软雅黑", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.IfKuo.ForeColor = System.Drawing.Color.Black
        Me.IfKuo.Location = New System.Drawing.Point(30, 30)
        Me.IfKuo.Name = "IfKuo"
        Me.IfKuo.Size = New System.Drawing.Size(7, 9)
        Me.IfKuo.TabIndex = 5
        Me.IfKuo.Text = "("
        'TextAnswer
        Me.TextAnswer.AutoEllipsis = True
        Me.TextAnswer.BackColor = System.Drawing.Color.White
        Me.TextAnswer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextAnswer.Location = New System.Drawing.Point(117, 14)
        Me.TextAnswer.Name = "TextAnswer"
        Me.TextAnswer.Size = New System.Drawing.Size(90, 25)
        Me.TextAnswer.TabIndex = 4
        Me.TextAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BorderLeft
        Me.BorderLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BorderLeft.Location = New System.Drawing.Point(3, 376)
        Me.BorderLeft.Name = "BorderLeft"
        Me.BorderLeft.Size = New System.Drawing.Size(22, 14)
        Me.BorderLeft.TabIndex = 30
        Me.BorderLeft.TabStop = False
        'SlayCopyAnswer
        Me.SlayCopyAnswer.Interval = 1500
        'btnHisDel
        Me.btnHisDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnHisDel.Location = New System.Drawing.Point(115, 5)
        Me.btnHisDel.Name = "btnHisDel"
        Me.btnHisDel.Size = New System.Drawing.Size(12, 12)
        Me.btnHisDel.TabIndex = 25
        'ButtonMini
        Me.ButtonMini.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMini.Location = New System.Drawing.Point(192, 0)
        Me.ButtonMini.Name = "ButtonMini"
        Me.ButtonMini.Size = New System.Drawing.Size(30, 21)
        Me.ButtonMini.TabIndex = 20
        'ButtonClose
        Me.ButtonClose.BackColor = System.Drawing.Color.Transparent
        Me.ButtonClose.Location = New System.Drawing.Point(247, 0)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(49, 21)
        Me.ButtonClose.TabIndex = 18
        'ButtonHis
        Me.ButtonHis.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonHis.Location = New System.Drawing.Point(411, 25)
        Me.ButtonHis.Name = "ButtonHis"
        Me.ButtonHis.Size = New System.Drawing.Size(16, 15)
        Me.ButtonHis.TabIndex = 12
        'ButtonCal
        Me.ButtonCal.BackColor = System.Drawing.Color.Transparent
        Me.ButtonCal.Location = New System.Drawing.Point(193, 96)
        Me.ButtonCal.Name = "ButtonCal"
        Me.ButtonCal.Size = New System.Drawing.Size(34, 58)
        Me.ButtonCal.TabIndex = 25
        'Main
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Menu
        Me.ClientSize = New System.Drawing.Size(742, 433)
        Me.Controls.Add(Me.BorderRightDown)
        Me.Controls.Add(Me.BorderDown)
        Me.Controls.Add(Me.KeyBoxMemory)
        Me.Controls.Add(Me.ListHisBox)
        Me.Controls.Add(Me.BorderRight)
        Me.Controls.Add(Me.KeyBoxConst)
        Me.Controls.Add(Me.KeyBoxFormula)
        Me.Controls.Add(Me.TitleBox)
        Me.Controls.Add(Me.TT)
        Me.Controls.Add(Me.DisplayBox)
        Me.Controls.Add(Me.BorderLeft)
        Me.Controls.Add(Me.KeyBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(210, 50)
        Me.Name = "Main"
        Me.ShowInTaskbar = False
        Me.Text = "痴心计算器"
        Me.KeyBox.ResumeLayout(False)
        Me.KeyBoxMemory.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.KeyBoxFormula.ResumeLayout(False)
        Me.KeyBoxConst.ResumeLayout(False)
        Me.ListHisBox.ResumeLayout(False)
        CType(Me.HisListRightDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HisListRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HisListTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HisListDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderRightDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TitleBox.ResumeLayout(False)
        Me.TitleBox.PerformLayout()
        CType(Me.TitleIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayBox.ResumeLayout(False)
        Me.DisplayBox.PerformLayout()
        Me.PanelTool.ResumeLayout(False)
        CType(Me.BorderLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
