' Runs the main calculator window. On load it skins the controls, lays them out relative to one
' another, restores saved state (mode, memory slots, formula and history lists) and fades the
' window in. Shared fields such as CalcMode, CalcLastMode, IfMBoxVisible, IfFormulaVisible and
' IfConstVisible drive both the layout, through ChangeSizeByMode, and the button colours that the
' mouse-leave handlers restore. Moving the window snaps it to screen edges and records a dock
' direction, and resizing re-anchors the title bar, borders and display, while the formula and
' constant panels slide in and out so that opening one pushes the other away. Editing the input
' echoes its trailing number and flags unbalanced brackets, and the copy button sends the answer
' to the clipboard and reports the result in place.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The image helpers run before any Pic or Image property below is assigned.
        DealPics()
        LoadPics()
        ButtonClose.Pic0 = My.Resources.Res.End0
        ButtonClose.Pic1 = My.Resources.Res.End1
        ButtonClose.Pic2 = My.Resources.Res.End2
        ButtonMini.Pic0 = My.Resources.Res.Mini0
        ButtonMini.Pic1 = My.Resources.Res.Mini1
        ButtonMini.Pic2 = My.Resources.Res.Mini2
        ' The saved memory-panel flag sets both the panel's visibility and the colour of its
        ' toggle button, using the same two colours that btnMemory_MouseLeave restores later.
        IfMBoxVisible = My.Settings.IfMemoryVisible
        KeyBoxMemory.Visible = IfMBoxVisible
        If IfMBoxVisible = True Then
            btnMemory.BackColor = Color.LimeGreen
        Else
            btnMemory.BackColor = Color.FromArgb(255, 255, 128, 128)
        End If
        TitleText.Text = "痴心计算器 v" & Version
        TextBox1.BackColor = Color.White
        DisplayBox.BackColor = Color.Gray
        Panel1.BackColor = Color.Transparent
        Me.BackColor = Color.FromArgb(255, 12, 109, 128)
        ' Paint2 receives the same arguments for every control here except btnHisDel, which gets
        ' 4.
        Paint2(TitleIcon, 2, 0)
        Paint2(DisplayBox, 2, 0)
        Paint2(CopyAnswer, 2, 0)
        Paint2(btnMemory, 2, 0)
        Paint2(btnMenu, 2, 0)
        Paint2(btnFormula, 2, 0)
        Paint2(btnVariable, 2, 0)
        Paint2(KeyBox, 2, 0)
        Paint2(KeyBoxMemory, 2, 0)
        Paint2(IfKuo, 2, 0)
        Paint2(btnHisDel, 4, 0)

        ' The four border pictures are 4 px strips. Left and right are docked, while the bottom
        ' and corner pieces are positioned in Main_Resize.
        BorderDown.Height = 4
        BorderDown.Left = 0
        BorderDown.BackColor = Color.Transparent
        BorderDown.Image = My.Resources.Res.BgDown
        BorderLeft.Width = 4
        BorderLeft.Dock = DockStyle.Left
        BorderLeft.BackColor = Color.Transparent
        BorderLeft.Image = My.Resources.Res.BgLeft
        BorderRight.Width = 4
        BorderRight.Dock = DockStyle.Right
        BorderRight.BackColor = Color.Transparent
        BorderRight.Image = My.Resources.Res.BgRight
        BorderRightDown.Width = 4
        BorderRightDown.Height = 4
        BorderRightDown.BackColor = Color.Transparent
        BorderRightDown.Image = My.Resources.Res.BgRightDown


        ' Each control from here on is placed from the position or size of one set just before it,
        ' so reordering these lines shifts later controls.
        TitleText.Top = 5
        TitleText.Left = TitleIcon.Left + TitleIcon.Width + 2
        TextBox1.Top = border + 1
        TextBox1.Left = border + 2
        ButtonHis.BackColor = Color.Transparent
        btnHisDel.BackColor = Color.Transparent
        ButtonHis.Top = TextBox1.Top


        HisListDown.Left = 0
        HisListDown.Height = 6
        HisListDown.Image = My.Resources.Res.HisListDown
        HisListTop.Left = 0
        HisListTop.Top = 0
        HisListTop.Height = 200
        HisListTop.Image = My.Resources.Res.HisListTop
        HisListRight.Top = 0
        HisListRight.Width = 6
        HisListRight.Image = My.Resources.Res.HisListRight
        HisListRightDown.Height = 6
        HisListRightDown.Width = 6
        HisListRightDown.Image = My.Resources.Res.HisListRightDown

        TextAnswer.Left = border - 1
        TextAnswer.Top = TextBox1.Top + TextBox1.Height + border - 2

        btnMenu.Top = TextAnswer.Top + TextAnswer.Height - 1
        btnMenu.Left = TextAnswer.Left + 1
        IfKuo.Top = btnMenu.Top
        IfKuo.Left = btnMenu.Left + btnMenu.Width + 2
        CopyAnswer.Top = IfKuo.Top

        PanelTool.Left = IfKuo.Left + IfKuo.Width + 2
        PanelTool.Top = IfKuo.Top
        PanelTool.BackColor = Color.Transparent
        PanelTool.Width = WidthTool

        TitleBox.Top = 0
        TitleBox.Left = 0
        TitleBox.Height = HeightTitle
        TitleBox.Width = WidthNormal
        DisplayBox.Top = HeightTitle + 1
        DisplayBox.Left = 4
        DisplayBox.Width = WidthNormal

        ' The history list opens just under the answer line, offset by the display's own top
        ' because the two offsets are measured in different containers.
        ListHisBox.Top = TextAnswer.Top + DisplayBox.Top + 1
        ListHisBox.Left = DisplayBox.Left

        KeyBox.Left = 5
        KeyBox.Top = DisplayBox.Top + DisplayBox.Height + 0
        KeyBox.BackColor = Color.LightGray

        KeyBoxFormula.Top = KeyBox.Top
        KeyBoxFormula.BackColor = Color.LightGray
        KeyBoxFormula.Visible = True
        KeyBoxConst.Top = KeyBox.Top
        KeyBoxConst.BackColor = Color.LightGray
        KeyBoxConst.Visible = True
        KeyBoxMemory.Left = KeyBox.Left
        ' Moving the memory panel up by 10 px makes it overlap the bottom of the key panel.
        KeyBoxMemory.Top = KeyBox.Top + KeyBox.Height - 10
        KeyBoxMemory.Height = 47
        KeyBoxMemory.BackColor = Color.LightGray

        TextAnswer.BackColor = Color.Transparent
        Me.TopMost = True
        IfKuo.Visible = False
        ListHisBox.Visible = False
        ' The previous mode is recorded before the saved mode is loaded, so ChangeSizeByMode can
        ' compare the two.
        CalcLastMode = CalcMode
        CalcMode = My.Settings.MainStatus
        ChangeSizeByMode()
        DetectM()
        ' The window is centred on the working area. This must come after ChangeSizeByMode,
        ' because the mode sets the window size used here.
        Me.Left = (My.Computer.Screen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (My.Computer.Screen.WorkingArea.Height - Me.Height) / 2
        ' Fade-in over 11 steps (0.0 to 1.0) with 25 ms pauses, about 275 ms in total. DoEvents
        ' lets each opacity step paint before the next sleep.
        For i = 0 To 10
            Me.Opacity = i / 10
            Application.DoEvents()
            System.Threading.Thread.Sleep(25)
        Next
        Me.Opacity = 1
        ' Memory slots 0 to 4 are restored one by one from their own settings.
        Memory(0) = My.Settings.M0
        Memory(1) = My.Settings.M1
        Memory(2) = My.Settings.M2
        Memory(3) = My.Settings.M3
        Memory(4) = My.Settings.M4
        IfTipHelp = My.Settings.IfTipHelp
        frmAbout.CheckTip.Checked = IfTipHelp
        IfAutoHide2 = My.Settings.IfAutoHide
        frmAbout.CheckAutoHide.Checked = IfAutoHide2
        ListFormula.Items.Clear()
        ' The saved formulas are one string in which each entry ends with "|". For "a|b|", the
        ' loop stores "a" in Formula(1) and leaves "b|". That remainder's only "|" is its last
        ' character, so the loop stops and the line after it stores "b" in Formula(2).
        Formulax = My.Settings.Formulax
        If Len(Formulax) > 0 Then
            Dim i As Integer = 1
            While Len(Formulax) <> InStr(Formulax, "|")
                Formula(i) = Strings.Left(Formulax, InStr(Formulax, "|") - 1)
                i = i + 1
                Formulax = Strings.Right(Formulax, Len(Formulax) - InStr(Formulax, "|"))
            End While
            Formula(i) = Strings.Left(Formulax, InStr(Formulax, "|") - 1)
            i = 1
            ' Filling starts at index 1 and stops at the first empty slot, so the list shows only
            ' the leading run of non-empty entries.
            While Formula(i) <> ""
                ListFormula.Items.Add(Formula(i))
                i = i + 1
            End While
        End If

        ListHis.Items.Clear()
        ' History uses the same "|"-terminated format and the same split-then-fill steps as the
        ' formula list above.
        Historyx = My.Settings.Historyx
        If Len(Historyx) > 0 Then
            Dim i As Integer = 1
            While Len(Historyx) <> InStr(Historyx, "|")
                History(i) = Strings.Left(Historyx, InStr(Historyx, "|") - 1)
                i = i + 1
                Historyx = Strings.Right(Historyx, Len(Historyx) - InStr(Historyx, "|"))
            End While
            History(i) = Strings.Left(Historyx, InStr(Historyx, "|") - 1)
            i = 1
            While History(i) <> ""
                ListHis.Items.Add(History(i))
                i = i + 1
            End While
        End If

        ' Name=value text entries grouped into three rows indexed from 0. The first index picks
        ' the row and the second the entry within it.
        Variablex(0, 0) = "自然常数e=2.71828182845905"
        Variablex(0, 1) = "欧拉常数y=0.5772156649"
        Variablex(0, 2) = "圆周率pi=3.14159265358979"
        Variablex(1, 0) = "真空中光速c=299792458"
        Variablex(1, 1) = "重力加速度g=9.80665"
        Variablex(1, 2) = "万有引力常数G=6.6720E-11"
        Variablex(1, 3) = "法拉第常数F=9.648456"
        Variablex(1, 4) = "基本电荷单位e=1.6021892E-19"
        Variablex(1, 5) = "电子的比电荷e/m(e)=1.7588047E11"
        Variablex(1, 6) = "电子半径r(e)=2.817938E-15"
        Variablex(1, 7) = "普朗克常数h=6.626176E-34"
        Variablex(1, 8) = "真空电容率ε(0)=8.854187818E-12"
        Variablex(1, 9) = "真空磁导率μ(0)=12.5663706144E-7"
        Variablex(1, 10) = "电子磁矩μ(e)=9.284832E-24"
        Variablex(1, 11) = "质子磁矩μ(p)=1.4106171E-23"
        Variablex(1, 12) = "玻尔半径α(0)=5.2917706E-11"
        Variablex(1, 13) = "玻尔磁子μ(B)=9.274078E-26"
        Variablex(1, 14) = "核磁子μ(N)=5.059824E-27"
        Variablex(1, 15) = "里德伯常数R=1.0973731E-7"
        Variablex(2, 0) = "统一原子质量单位U=1.6605655E-27"
        Variablex(2, 1) = "电子的质量m(e)=9.109534E-31"
        Variablex(2, 2) = "质子的质量m(p)=1.6726485E-27"
        Variablex(2, 3) = "中子的质量m(n)=1.6749543E-27"
        Variablex(2, 4) = "阿伏加德罗常数N(0)=6.022045E23"
        Variablex(2, 5) = "普适气体常数R=8.31441"
        Variablex(2, 6) = "玻尔兹曼常数k=1.380662E-23"
        Variablex(2, 7) = "理想气体摩尔体积V(m)=22.41383E-3"
        ' TestKeys runs a backspace and a calculation once, then clears the answer, so the window
        ' starts with an empty result.
        TestKeys()
        IfAutoCopy = My.Settings.IfAutoCopy
        Button42_Click(New Object, New EventArgs)
    End Sub

    Private Sub TestKeys()
        ' Dummy sender and event arguments are passed because only the handler's side effects are
        ' wanted.
        ButtonBack_Click(New Object, New System.EventArgs)
        Calc()
        TextAnswer.Text = ""
    End Sub

    Private Sub Main_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The title bar follows the form's width, and the close and minimise buttons stay anchored
        ' to its right edge, 4 px in.
        TitleBox.Width = Me.Width
        ButtonClose.Left = TitleBox.Width - ButtonClose.Width - 4
        ButtonMini.Left = ButtonClose.Left - ButtonMini.Width
        ' The bottom and corner border strips are moved to the new bottom and right edges. The
        ' bottom strip stops 4 px short so the corner piece fills the gap.
        BorderDown.Top = Me.Height - BorderDown.Height
        BorderDown.Width = Me.Width - 4
        BorderRightDown.Left = Me.Width - BorderRightDown.Width
        BorderRightDown.Top = Me.Height - BorderRightDown.Height
        DisplayBox.Width = Me.Width - 8
        ' The memory panel's width is updated only while it is shown, so a panel that was hidden
        ' keeps its old width until a later resize.
        If KeyBoxMemory.Visible = True Then
            KeyBoxMemory.Width = Me.Width - 9
        End If
    End Sub

    Private Sub Main_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        TextBox1.Focus()
    End Sub

    Private Sub Main_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Whenever the window lies inside the horizontal screen bounds and not above the top edge,
        ' docking is cleared first. The checks below can then set it again.
        If Me.Top > -10 And Me.Left > -10 And Me.Left < PlatWidth - Me.Width Then
            IfAutoHide = False
            DockDirection = "None"
        End If
        ' Edges snap within 18 px. For example, Top = 12 becomes 0 with dock direction "Top". When
        ' several checks match, the last one decides DockDirection.
        If Math.Abs(Me.Top) < 18 Then
            Me.Top = 0
            IfAutoHide = True
            DockDirection = "Top"
        End If
        If Math.Abs(Me.Left) < 18 Then
            Me.Left = 0
            IfAutoHide = True
            DockDirection = "Left"
        End If
        If Math.Abs(Me.Left - PlatWidth + Me.Width) < 18 Then
            Me.Left = PlatWidth - Me.Width
            IfAutoHide = True
            DockDirection = "Right"
        End If
        ' Snapping to the bottom edge moves the window but leaves IfAutoHide and DockDirection as
        ' they were.
        If Math.Abs(Me.Top - PlatHeight + Me.Height) < 18 Then
            Me.Top = PlatHeight - Me.Height
        End If
    End Sub

    Private Sub Tray_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tray.MouseClick
        ' A left click hides the window only while it is visible. Any other button, or any click
        ' while hidden, shows it.
        If e.Button = Windows.Forms.MouseButtons.Left And Me.Visible = True Then
            Me.Visible = False
        Else
            Me.Visible = True
        End If

    End Sub

    Private Sub DisplayBox_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles DisplayBox.Resize
        ' The input box takes the display width minus both borders, the history button and 4 px of
        ' spacing. The history button, history list, delete button, answer line and copy button
        ' are then placed from that width.
        TextBox1.Width = DisplayBox.Width - border * 2 - ButtonHis.Width - 4
        ButtonHis.Left = TextBox1.Left + TextBox1.Width + 2
        ListHisBox.Width = DisplayBox.Width
        btnHisDel.Left = ListHisBox.Width - btnHisDel.Width - 5
        TextAnswer.Width = DisplayBox.Width - border * 2 + 2
        CopyAnswer.Left = TextAnswer.Left + TextAnswer.Width - CopyAnswer.Width
    End Sub

    Private Sub TextBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.DoubleClick
        TextBox1.SelectAll()
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter is the only key that triggers a calculation from the input box.
        If e.KeyCode = Keys.Enter Then
            Calc()
        End If
    End Sub
    Private Sub TextAnswer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextAnswer.KeyDown
        TextBox1.Focus()
    End Sub


    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        CalcLastMode = CalcMode
        ' The mode steps 1→2, 2→3, 3→2, because reaching 4 wraps back to 2. This button never
        ' returns to mode 1, which only ViewMini_Click sets.
        CalcMode = CalcMode + 1
        If CalcMode = 4 Then
            CalcMode = 2
        End If
        ChangeSizeByMode()

    End Sub

    Private Sub btnFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormula.Click


        ' Showing either side panel first forces mode 3 if the window is in another mode.
        If CalcMode <> 3 Then
            CalcMode = 3
            ChangeSizeByMode()
        End If

        If IfFormulaVisible = False Then
            ' The panel starts at x = 390 and moves left by a tenth of its width in each of 10
            ' steps, 15 ms apart. If the constants panel is open, it slides right by the same
            ' steps at the same time.
            KeyBoxFormula.Left = 390
            For i = 1 To 10
                KeyBoxFormula.Left = KeyBoxFormula.Left - KeyBoxFormula.Width / 10
                If IfConstVisible = True Then
                    KeyBoxConst.Left = KeyBoxConst.Left + KeyBoxConst.Width / 10
                End If

                System.Threading.Thread.Sleep(15)
            Next
            ' Opening this panel closes the constants panel and resets that button's colour, then
            ' snaps this panel to WidthKeyMain whatever the stepping reached.
            IfConstVisible = False
            btnVariable.BackColor = Color.LimeGreen
            KeyBoxFormula.Left = WidthKeyMain
        Else
            ' Closing reverses the slide from WidthKeyMain and ends parked at 390.
            KeyBoxFormula.Left = WidthKeyMain
            For i = 1 To 10
                KeyBoxFormula.Left = KeyBoxFormula.Left + KeyBoxFormula.Width / 10
                System.Threading.Thread.Sleep(15)
            Next
            KeyBoxFormula.Left = 390
        End If
        IfFormulaVisible = Not IfFormulaVisible
    End Sub

    Private Sub btnVariable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVariable.Click


        If CalcMode <> 3 Then
            CalcMode = 3
            ChangeSizeByMode()
        End If

        If IfConstVisible = False Then
            ' This mirrors btnFormula_Click with the two panels swapped, so at most one of the two
            ' flags is left True after either click.
            KeyBoxConst.Left = 390
            For i = 1 To 10
                KeyBoxConst.Left = KeyBoxConst.Left - KeyBoxConst.Width / 10
                If IfFormulaVisible = True Then
                    KeyBoxFormula.Left = KeyBoxFormula.Left + KeyBoxFormula.Width / 10
                End If

                System.Threading.Thread.Sleep(15)
            Next
            IfFormulaVisible = False
            btnFormula.BackColor = Color.LimeGreen
            KeyBoxConst.Left = WidthKeyMain
        Else
            KeyBoxConst.Left = WidthKeyMain
            For i = 1 To 10
                KeyBoxConst.Left = KeyBoxConst.Left + KeyBoxConst.Width / 10
                System.Threading.Thread.Sleep(15)
            Next
            KeyBoxConst.Left = 390
        End If
        IfConstVisible = Not IfConstVisible
    End Sub

    Private Sub btnMenu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenu.MouseLeave
        ' The button's alpha shows the mode: 192 in mode 1, 128 in mode 2 and 64 in mode 3. Any
        ' other mode leaves the hover colour in place.
        Select Case CalcMode
            Case 1
                btnMenu.BackColor = Color.FromArgb(192, 0, 255, 0)
            Case 2
                btnMenu.BackColor = Color.FromArgb(128, 0, 255, 0)
            Case 3
                btnMenu.BackColor = Color.FromArgb(64, 0, 255, 0)
        End Select

    End Sub
    Private Sub btnMenu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMenu.MouseMove, btnVariable.MouseMove, btnFormula.MouseMove, btnMemory.MouseMove
        ' The sender is late-bound, so the handler works for any of the four buttons it is
        ' attached to.
        sender.BackColor = Color.FromArgb(255, 255, 255, 128)
    End Sub

    Private Sub btnMenu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMenu.MouseDown, btnVariable.MouseDown, btnFormula.MouseDown
        sender.BackColor = Color.FromArgb(255, 192, 192, 0)
    End Sub
    Private Sub btnMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemory.Click

    End Sub

    Private Sub btnMemory_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMemory.MouseDown
        ' A window shorter than 200 px skips the toggle after the pressed colour is set.
        sender.BackColor = Color.FromArgb(255, 192, 192, 0)

        If Me.Height < 200 Then
            Exit Sub
        End If


        If IfMBoxVisible = False Then

            ' 20 steps of 2 px animate a 40 px change. The line after the toggle then sets the
            ' final height directly.
            For i = 1 To 20
                Me.Height += 2
            Next
        Else

            For i = 1 To 20
                Me.Height -= 2
            Next
        End If
        IfMBoxVisible = Not IfMBoxVisible
        KeyBoxMemory.Visible = IfMBoxVisible
        ' In Visual Basic, True converts to -1, so -IfMBoxVisible is 1 when the panel is shown and
        ' 0 when hidden. The height becomes HeightNormal + HeightMBox or plain HeightNormal.
        Me.Height = HeightNormal + HeightMBox * -IfMBoxVisible
        btnMemory.BackColor = Color.FromArgb(255, 192, 255, 192)
        ' The new state is written to settings at once, and Main_Load reads it back on the next
        ' start.
        My.Settings.IfMemoryVisible = IfMBoxVisible
        Paint2(Me, 3, 0)
    End Sub

    Private Sub btnMemory_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMemory.MouseLeave
        If IfMBoxVisible = True Then
            btnMemory.BackColor = Color.LimeGreen
        Else
            btnMemory.BackColor = Color.FromArgb(255, 255, 128, 128)
        End If
    End Sub

    Private Sub btnFormula_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFormula.MouseLeave
        ' The panel flags are mapped to button colours: pink while the panel is open, lime green
        ' while it is closed.
        If IfFormulaVisible = True Then
            btnFormula.BackColor = Color.FromArgb(255, 255, 192, 255)
        Else
            btnFormula.BackColor = Color.LimeGreen
        End If
    End Sub
    Private Sub btnVariable_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVariable.MouseLeave
        If IfConstVisible = True Then
            btnVariable.BackColor = Color.FromArgb(255, 255, 192, 255)
        Else
            btnVariable.BackColor = Color.LimeGreen
        End If
    End Sub

    Private Sub DisGoLeft_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.BackColor = Color.FromArgb(255, 255, 192, 128)
    End Sub
    Private Sub DisGoLeft_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        sender.BackColor = Color.FromArgb(255, 255, 255, 128)
    End Sub
    Private Sub DisGoLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        sender.BackColor = Color.FromArgb(255, 255, 128, 0)
    End Sub
    Private Sub CopyAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAnswer.Click

    End Sub

    Private Sub CopyAnswer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenu.MouseHover, btnMemory.MouseHover, btnFormula.MouseHover, btnVariable.MouseHover, CopyAnswer.MouseHover
        If IfTipHelp = True Then
            ' Tip text comes from the hovered control's Tag. It is shown above the control, at 2.7
            ' times its height, for 1000 ms, and only when tips are switched on.
            Tip.Show(sender.tag, sender, 0, -2.7 * sender.height, 1000)
        End If
    End Sub

    ''' <summary>
    ''' This hides the tip of whichever listed control the mouse leaves. CopyAnswer also has a
    ''' second MouseLeave handler that resets its colour.
    ''' </summary>
    Private Sub CopyAnswer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyAnswer.MouseLeave, Button37.MouseLeave, ButtonS2.MouseLeave, ButtonS1.MouseLeave, Button14.MouseLeave
        Tip.Hide(sender)
    End Sub

    Private Sub CopyAnswer_MouseMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyAnswer.MouseMove
        sender.backcolor = Color.FromArgb(255, 255, 255, 128)
    End Sub
    Private Sub CopyAnswer_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyAnswer.MouseDown
        ' The copy runs on mouse-down, not on Click.
        CopyMyAnswer()
    End Sub
    Private Sub CopyMyAnswer()
        CopyAnswer.BackColor = Color.LightSeaGreen
        ' An empty answer leaves the highlight colour set but copies nothing.
        If Len(TextAnswer.Text) < 1 Then
            Exit Sub
        End If
        Clipboard.Clear()
        ' The text goes through the TT box's Copy with any "=" removed. Reading the clipboard back
        ' then decides which status suffix is added.
        TT.Text = TextAnswer.Text.Replace("=", "")
        TT.SelectAll()
        TT.Copy()
        ' LastAnswerText keeps the answer as it was before the status suffix is appended.
        LastAnswerText = TextAnswer.Text
        If Clipboard.GetText = TextAnswer.Text.Replace("=", "") Then
            TextAnswer.Text = TextAnswer.Text.Replace("=", "") & "→复制成功"
        Else
            TextAnswer.Text = TextAnswer.Text.Replace("=", "") & "→复制失败"
        End If
        ' CopyAnswer stays disabled from here, and SlayCopyAnswer is enabled.
        CopyAnswer.Enabled = False
        SlayCopyAnswer.Enabled = True
    End Sub

    Private Sub CopyAnswer2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyAnswer.MouseLeave
        sender.backcolor = Color.FromArgb(255, 128, 255, 255)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        ' Clearing the input resets CountEditNow to 0.
        If TextBox1.Text = "" Then
            CountEditNow = 0
        End If

        Dim temp As String = StrReverse(TextBox1.Text)
        Dim solution As String = ""


        ' The reversed text is scanned from its start, which is the end of the input. Digits, "."
        ' and "E" are collected until the first other character. For "3+12.5", the reversed
        ' "5.21+3" gives "5.21", which becomes "12.5" again when reversed.
        For i = 1 To Len(temp)
            If Asc(Mid(temp, i, 1)) > 47 And Asc(Mid(temp, i, 1)) < 58 Or Asc(Mid(temp, i, 1)) = 46 Or Mid(temp, i, 1) = "E" Then
                solution = solution & Mid(temp, i, 1)
            Else
                Exit For
            End If
        Next
        TextAnswer.Text = StrReverse(solution)
        ChangeAnswerSize()

        Dim Kh1 As Integer = 0
        Dim Kh2 As Integer = 0

        ' Brackets are counted over the whole input. More "(" shows "(" as a hint, more ")" shows
        ' ")", and equal counts hide the hint.
        For i = 1 To Len(TextBox1.Text) + 1
            If Mid(TextBox1.Text, i, 1) = "(" Then
                Kh1 = Kh1 + 1
            End If
            If Mid(TextBox1.Text, i, 1) = ")" Then
                Kh2 = Kh2 + 1
            End If
        Next
        If Kh1 > Kh2 Then
            IfKuo.Text = "("
            IfKuo.Visible = True
        End If
        If Kh1 = Kh2 Then
            IfKuo.Visible = False
        End If
        If Kh1 < Kh2 Then
            IfKuo.Text = ")"
            IfKuo.Visible = True
        End If
    End Sub

    Private Sub ViewMini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each view handler records the current mode as the previous one before setting its own
        ' mode and relaying out the window.
        CalcLastMode = CalcMode
        CalcMode = 1
        ChangeSizeByMode()

    End Sub
    Private Sub ViewNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcLastMode = CalcMode
        CalcMode = 2
        ChangeSizeByMode()
    End Sub
    Private Sub ViewScience_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalcLastMode = CalcMode
        CalcMode = 3
        ChangeSizeByMode()
    End Sub

End Class
