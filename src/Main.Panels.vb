' Handles the calculator window's panels: five memory slots, a saved formula list, three variable
' lists, a drop-down history list, window dragging, a fade-out close and a slide-to-corner move.
' Slot values live in the shared Memory array and are mirrored into My.Settings M0 to M4.
' IfIsReadNotSave picks whether a slot button pastes or stores, and DetectM repaints the slot
' colours from Memory after each change. Formula and history lists are joined with "|" into
' Formulax and Historyx and written to settings. The history box opens from ButtonHis and is
' hidden by the SlayHisList timer, whose interval the mouse handlers switch between 3000 and 500
' ms.
Imports System.Drawing.Imaging
Imports System.Threading
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports PelvoRio.My
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    '历史记录菜单

#Region "主界面事件处理"
    ''' <summary>
    ''' Shows the tooltip only when IfTipHelp is on, placed one button-height above the button
    ''' (negative y) for 1000 ms; sender is Object, so height is resolved by late binding.
    ''' </summary>
    Private Sub Button24_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button24.MouseHover
        If IfTipHelp Then
            Tip.Show("自然对数", sender, 0, -sender.height, 1000)
        End If
    End Sub
    '记忆管理

    'Memory:可以写入数据，也可以读取数据，但不能按加减乘除

    Private Sub btnMSaveto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMSaveto.Click
        ' Switches between read mode, where slot buttons paste, and save mode, where they store
        ' the current answer.
        IfIsReadNotSave = Not IfIsReadNotSave
        DetectM()
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' The mode button's image encodes the mode: red for save mode, yellow for read mode.
    ''' </summary>
    Private Sub btnMSaveto_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMSaveto.MouseLeave
        Tip.Hide(sender)
        If IfIsReadNotSave = False Then
            btnMSaveto.BackgroundImage = My.Resources.Res.b2red
        Else
            btnMSaveto.BackgroundImage = My.Resources.Res.b2yellow
        End If
    End Sub
    ''' <summary>
    ''' Paints each slot button green when its Memory value is zero and red otherwise, so a slot
    ''' that stores exactly 0 looks empty; Memory(k) maps to ButtonSave(k+1).
    ''' </summary>
    Private Sub DetectM()
        If Memory(0) = 0 Then
            ButtonSave1.BackgroundImage = My.Resources.Res.b2green
        Else
            ButtonSave1.BackgroundImage = My.Resources.Res.b2red
        End If
        If Memory(1) = 0 Then
            ButtonSave2.BackgroundImage = My.Resources.Res.b2green
        Else
            ButtonSave2.BackgroundImage = My.Resources.Res.b2red
        End If
        If Memory(2) = 0 Then
            ButtonSave3.BackgroundImage = My.Resources.Res.b2green
        Else
            ButtonSave3.BackgroundImage = My.Resources.Res.b2red
        End If
        If Memory(3) = 0 Then
            ButtonSave4.BackgroundImage = My.Resources.Res.b2green
        Else
            ButtonSave4.BackgroundImage = My.Resources.Res.b2red
        End If
        If Memory(4) = 0 Then
            ButtonSave5.BackgroundImage = My.Resources.Res.b2green
        Else
            ButtonSave5.BackgroundImage = My.Resources.Res.b2red
        End If
    End Sub


    ''' <summary>
    ''' The slot index comes from the last character of the button name, e.g. ButtonSave3 gives
    ''' Val("3") - 1 = 2. In read mode the button's Text is pasted at the caret.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSave1.Click, ButtonSave2.Click, ButtonSave3.Click, ButtonSave4.Click, ButtonSave5.Click
        If IfIsReadNotSave Then
            TextBox1.Paste(sender.Text)
        Else
            ' Removes "=" from the answer and reads the number with Val, e.g. "=12.5" becomes
            ' 12.5; text Val cannot read as a number stores 0, which DetectM then shows as empty.
            Memory(Val(Strings.Right(sender.name, 1)) - 1) = Val(Replace(TextAnswer.Text, "=", ""))
            ' The same value goes to the matching setting so the slot survives a restart; only
            ' indices 0 to 4 have a setting.
            Select Case Val(Strings.Right(sender.name, 1)) - 1
                Case 0
                    My.Settings.M0 = Val(Replace(TextAnswer.Text, "=", ""))
                Case 1
                    My.Settings.M1 = Val(Replace(TextAnswer.Text, "=", ""))
                Case 2
                    My.Settings.M2 = Val(Replace(TextAnswer.Text, "=", ""))
                Case 3
                    My.Settings.M3 = Val(Replace(TextAnswer.Text, "=", ""))
                Case 4
                    My.Settings.M4 = Val(Replace(TextAnswer.Text, "=", ""))
            End Select
        End If
        ' Save mode lasts for one click: the mode is reset to read below, so the mode button is
        ' shown yellow here.
        btnMSaveto.BackgroundImage = My.Resources.Res.b2yellow
        DetectM()
        IfIsReadNotSave = True
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Restores the memory label caption that the hover handler replaced.
    ''' </summary>
    Private Sub ButtonSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSave1.MouseLeave, ButtonSave2.MouseLeave, ButtonSave3.MouseLeave, ButtonSave4.MouseLeave, ButtonSave5.MouseLeave
        KeyBoxMemory.Text = "记忆工具"
        DetectM()
    End Sub

    ''' <summary>
    ''' Shows the action the click would take ("读取:" or "写入:") followed by the slot's current value,
    ''' with the slot found from the name as in the click handler.
    ''' </summary>
    Private Sub ButtonSave1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSave1.MouseHover, ButtonSave2.MouseHover, ButtonSave3.MouseHover, ButtonSave4.MouseHover, ButtonSave5.MouseHover
        Dim addText As String = ""
        If IfIsReadNotSave Then
            addText = "读取:"
        Else
            addText = "写入:"
        End If
        KeyBoxMemory.Text = addText & Memory(Val(Strings.Right(sender.name, 1)) - 1)
    End Sub

    ''' <summary>
    ''' Clears all five slots both in Memory and in the stored settings, then repaints them green.
    ''' </summary>
    Private Sub ButtonClearM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearM.Click
        For i = 0 To 4
            Memory(i) = 0
        Next
        My.Settings.M0 = "0"
        My.Settings.M1 = "0"
        My.Settings.M2 = "0"
        My.Settings.M3 = "0"
        My.Settings.M4 = "0"
        DetectM()
        TextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Adds the current input to the formula list unless an identical string is already there;
    ''' empty input is ignored. SaveFormula runs even when nothing was added.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        TextBox1.Focus()
        If TextBox1.Text = "" Then
            Exit Sub
        End If
        Dim bln As Boolean = False
        For i = 1 To ListFormula.Items.Count
            If ListFormula.Items(i - 1).ToString = TextBox1.Text Then
                bln = True
            End If
        Next
        If bln = False Then
            ListFormula.Items.Add(TextBox1.Text)
        End If
        SaveFormula()
    End Sub


    ''' <summary>
    ''' Removes the selected formula and keeps the selection at the same index, or the one before if
    ''' the last row went; e.g. with 3 items and index 2 removed, 2 remain and index 1 is selected.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Dim a As Integer = ListFormula.SelectedIndex
        ListFormula.Items.Remove(ListFormula.SelectedItem)
        SaveFormula()
        ' When the list has become empty there is nothing to select, so the handler exits before
        ' touching SelectedIndex.
        If a <= 0 And ListFormula.Items.Count = 0 Then
            Exit Sub
        End If
        If a < ListFormula.Items.Count Then
            ListFormula.SelectedIndex = a
        Else : ListFormula.SelectedIndex = a - 1
        End If
        TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Each item is followed by "|", so ["a","b"] becomes "a|b|" and an empty list becomes "".
    ''' </summary>
    Private Sub SaveFormula()
        Formulax = ""
        For i = 1 To ListFormula.Items.Count
            Formulax += ListFormula.Items(i - 1).ToString & "|"
        Next
        '存储退出时的公式
        My.Settings.Formulax = Formulax
    End Sub
    ''' <summary>
    ''' Same format as SaveFormula; it runs when the window closes.
    ''' </summary>
    Private Sub SaveHistory()
        Historyx = ""
        For i = 1 To ListHis.Items.Count
            Historyx += ListHis.Items(i - 1).ToString & "|"
        Next
        '存储退出时的历史列表
        My.Settings.Historyx = Historyx
    End Sub
    ''' <summary>
    ''' Inserts the chosen formula at the caret instead of replacing the input.
    ''' </summary>
    Private Sub ListFormula_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListFormula.MouseDoubleClick
        If ListFormula.SelectedItem IsNot Nothing Then TextBox1.Paste(ListFormula.SelectedItem.ToString)
        TextBox1.Focus()
    End Sub
    Private Sub ListFormula_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListFormula.MouseUp
        TextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Lists row 0 of Variablex, stopping at the first empty string; the row needs an empty entry
    ''' before its end because the loop has no bound check. Button42 and Button41 do the same for
    ''' rows 1 and 2.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        TextBox1.Focus()
        Dim i As Integer = 0
        ListVariable.Items.Clear()
        While Not Variablex(0, i) = ""
            ListVariable.Items.Add(Variablex(0, i))
            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Row 1 of Variablex, same rule as Button34.
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        TextBox1.Focus()
        Dim i As Integer = 0
        ListVariable.Items.Clear()
        While Not Variablex(1, i) = ""
            ListVariable.Items.Add(Variablex(1, i))
            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Row 2 of Variablex, same rule as Button34.
    ''' </summary>
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        TextBox1.Focus()
        Dim i As Integer = 0
        ListVariable.Items.Clear()
        While Not Variablex(2, i) = ""
            ListVariable.Items.Add(Variablex(2, i))
            i += 1
        End While
    End Sub

    Private Sub ListVariable_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListVariable.MouseClick
        TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Pastes only the text after the first "=": for "x=3.5", InStr gives 2 and Len 5, so Right
    ''' keeps 3 characters, "3.5". With no "=", InStr is 0 and the whole item is pasted.
    ''' </summary>
    Private Sub ListVariable_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListVariable.MouseDoubleClick
        TextBox1.Paste(Strings.Right(ListVariable.SelectedItem, Len(ListVariable.SelectedItem) - InStr(ListVariable.SelectedItem, "=")))
        TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Drag start: the press point is kept in the pressed control's own coordinates.
    ''' </summary>
    Private Sub TitleBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TitleText.MouseDown, TitleBox.MouseDown, PanelTool.MouseDown, TextAnswer.MouseDown, DisplayBox.MouseDown, KeyBox.MouseDown
        isMouseDown = True
        MouseDownX = e.X
        MouseDownY = e.Y
    End Sub
    ''' <summary>
    ''' Moves the form by the cursor's offset from the press point; since the control moves with the
    ''' form, the offset stays relative and the window follows the cursor.
    ''' </summary>
    Private Sub TitleBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TitleText.MouseMove, TitleBox.MouseMove, PanelTool.MouseMove, TextAnswer.MouseMove, DisplayBox.MouseMove, KeyBox.MouseMove
        If isMouseDown = True Then
            Me.Left = Me.Left + (e.X - MouseDownX)
            Me.Top = Me.Top + (e.Y - MouseDownY)
        End If
    End Sub
    Private Sub TitleBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TitleText.MouseUp, TitleBox.MouseUp, PanelTool.MouseUp, TextAnswer.MouseUp, DisplayBox.MouseUp, KeyBox.MouseUp
        isMouseDown = False
    End Sub
    Private Sub ButtonClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClose.MouseLeave
        TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Fades opacity from 1.0 to 0 in 11 steps of 0.1, about 25 ms each, with DoEvents so each step
    ''' paints. History is saved and the tray icon disposed before Close.
    ''' </summary>
    Private Sub ButtonClose_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonClose.MouseClick
        Dim OpacityStep As Integer
        For OpacityStep = 0 To 10
            Me.Opacity = (10 - OpacityStep) / 10
            Application.DoEvents()
            Thread.Sleep(25)
        Next
        Me.Visible = False
        SaveHistory()
        Tray.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reuses myMenuItemView's click handler; this method has no Handles clause.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        myMenuItemView.PerformClick()
    End Sub

    Private Sub ButtonCal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCal.Load

    End Sub
    Private Sub ButtonCal_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCal.Click
        Calc()
    End Sub
    Private Sub ButtonMini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMini.Click
        ' Distance from the window to the bottom-right corner of the working area, covered in 15
        ' steps of 15 ms.
        Dim intL As Integer = My.Computer.Screen.WorkingArea.Width - Me.Width - Me.Left
        Dim intT As Integer = My.Computer.Screen.WorkingArea.Height - Me.Height - Me.Top
        For i As Integer = 1 To 15
            Me.Top = Me.Top + intT / 15
            Me.Left = Me.Left + intL / 15
            Threading.Thread.Sleep(15)
        Next
        ' Each step rounds a fraction of the distance (e.g. 100 / 15 = 6.67 becomes 7), so the
        ' steps can overshoot or fall short; these lines place the window exactly in the corner.
        Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
        Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
    End Sub

    Private Sub TitleIcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TitleIcon.Click
        frmAbout.Visible = Not frmAbout.Visible
    End Sub

    Private Sub ButtonHis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHis.Load
    End Sub
    ''' <summary>
    ''' The timer is stopped first so a pending tick cannot hide the box during the toggle. Opening
    ''' grows the box one row at a time with 5 ms pauses, then sets its final height, and starts a
    ''' 3000 ms auto-hide.
    ''' </summary>
    Private Sub ButtonHis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHis.Click
        SlayHisList.Enabled = False
        IfHisListVisible = Not IfHisListVisible

        ListHisBox.Height = 0
        ListHisBox.Visible = IfHisListVisible
        If IfHisListVisible Then
            SlayHisList.Interval = 3000
            SlayHisList.Enabled = True
            ListHisBox.Visible = True

            Dim intItemCountHeight As Integer = ListHis.Items.Count * ListHis.ItemHeight '信息高度

            If ListHis.Items.Count = 0 Then '如果没有内容
                ' An empty list still gets one row of height.
                intItemCountHeight = ListHis.ItemHeight
            Else
                ' Puts the delete button beside the first row.
                btnHisDel.Top = 5
            End If
            ListHisBox.Height = 0
            For intLoopX As Integer = 1 To ListHis.Items.Count
                ListHisBox.Height += ListHis.ItemHeight
                Threading.Thread.Sleep(5)
                ListHisBox.Refresh()
            Next
            ' E.g. 4 rows of 16 pixels give a final height of 72.
            ListHisBox.Height = intItemCountHeight + 8 '隐藏滚动条
            ' The first row is selected once the list has its height: Mono's ListBox scrolls past
            ' its last item when a row is selected while it shows none.
            If ListHis.Items.Count > 0 Then ListHis.SelectedIndex = 0 '定位到第一行
            Exit Sub
        End If
        ' Closing path: hide the box, zero its height and return focus to the input.
        IfHisListVisible = False
        ListHisBox.Visible = False
        ListHisBox.Height = 0

        TextBox1.Focus()
    End Sub


    ''' <summary>
    ''' Loads the chosen entry into the input with the caret at the end and closes the box.
    ''' CountEditNow keeps the entry's 1-based position, and the delete handler resets it to 0.
    ''' </summary>
    Private Sub ListHis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListHis.Click
        If ListHis.SelectedItem = Nothing Then
            Exit Sub
        End If
        TextBox1.Text = ListHis.SelectedItem.ToString
        TextBox1.SelectionStart = TextBox1.TextLength
        TextBox1.SelectionLength = 0
        ListHisBox.Visible = False
        ListHisBox.Height = 0
        TextBox1.Focus()
        CountEditNow = ListHis.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' Leaving the list schedules a hide after 500 ms; moving over the list or the delete button
    ''' stops the timer again.
    ''' </summary>
    Private Sub ListHis_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListHis.MouseLeave
        SlayHisList.Interval = 500
        SlayHisList.Enabled = True
    End Sub

    ''' <summary>
    ''' Selects the row under the cursor: with ItemHeight 16 and Y 40, Int(2.5) = 2. Larger indices
    ''' are clamped to the last row, and the delete button moves beside that row. The formula
    ''' assumes the list is not scrolled, which holds while the box is sized to show every row.
    ''' </summary>
    Private Sub ListHis_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListHis.MouseMove
        SlayHisList.Enabled = False
        Dim intItemIndex As Integer = Int(e.Y / sender.ItemHeight)  '计算item下标
        If intItemIndex >= sender.Items.Count Then
            intItemIndex = sender.Items.Count - 1
        End If
        sender.SelectedIndex = intItemIndex
        If intItemIndex > 0 Then
            btnHisDel.Top = ListHis.ItemHeight * intItemIndex + 5
        Else
            btnHisDel.Top = 5
        End If
    End Sub
    Private Sub btnHisDel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHisDel.Load

    End Sub

    ''' <summary>
    ''' Deletes the selected entry, selects the same index or the new last one, and shrinks the box
    ''' by one row while entries remain.
    ''' </summary>
    Private Sub btnHisDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHisDel.Click
        Dim intSelectedIndex As Integer = ListHis.SelectedIndex
        ListHis.Items.Remove(ListHis.SelectedItem)
        ' The entry being edited may have moved or gone, so the next result is added anew.
        CountEditNow = 0
        If ListHis.Items.Count <= intSelectedIndex Then
            intSelectedIndex = ListHis.Items.Count - 1
        End If

        ListHis.SelectedIndex = intSelectedIndex
        If ListHis.Items.Count > 0 Then
            ListHisBox.Height -= ListHis.ItemHeight
        End If

    End Sub

    ''' <summary>
    ''' Keeps the box open while the cursor is over the delete button.
    ''' </summary>
    Private Sub btnHisDel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnHisDel.MouseMove
        SlayHisList.Enabled = False
    End Sub

    ''' <summary>
    ''' Leaving the delete button restarts the 500 ms hide, as leaving the list does.
    ''' </summary>
    Private Sub btnHisDel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHisDel.MouseLeave
        SlayHisList.Interval = 500
        SlayHisList.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps the border pieces on the box edges: the top piece fills the width above the bottom
    ''' strip, the bottom strip is pinned to the bottom edge, the right strip to the right edge, and
    ''' the corner piece to the bottom-right.
    ''' </summary>
    Private Sub ListHisBox_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListHisBox.Resize
        HisListTop.Width = ListHisBox.Width
        HisListTop.Height = ListHisBox.Height - HisListDown.Height
        HisListDown.Width = ListHisBox.Width
        HisListDown.Top = ListHisBox.Height - HisListDown.Height
        HisListRight.Left = ListHisBox.Width - HisListRight.Width
        HisListRight.Height = ListHisBox.Height - HisListRightDown.Height
        HisListRightDown.Left = ListHisBox.Width - HisListRightDown.Width
        HisListRightDown.Top = ListHisBox.Height - HisListRightDown.Height
    End Sub

    ''' <summary>
    ''' Hides the box and disables itself so it fires once per scheduling, resetting the interval to
    ''' 500 ms for the next use.
    ''' </summary>
    Private Sub SlayHisList_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SlayHisList.Tick
        SlayHisList.Interval = 500
        ListHisBox.Height = 0
        ListHisBox.Visible = False

        IfHisListVisible = False
        TextBox1.Focus()
        SlayHisList.Enabled = False
    End Sub



    ''' <summary>
    ''' Fires once: it puts back the answer text kept in LastAnswerText and re-enables CopyAnswer.
    ''' </summary>
    Private Sub SlayCopyAnswer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SlayCopyAnswer.Tick
        TextAnswer.Text = LastAnswerText
        CopyAnswer.Enabled = True
        SlayCopyAnswer.Enabled = False
    End Sub

    Private Sub ButtonMini_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMini.MouseLeave
        TextBox1.Focus()
    End Sub


    Private Sub ListHis_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListHis.SelectedIndexChanged

    End Sub
#End Region
End Class
