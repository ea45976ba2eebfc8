' Implements a calculator window: buttons type tokens into TextBox1, and Calc turns that text into
' a result in TextAnswer. Calc calls Verify, which copies the text into the shared field niu and
' rewrites random numbers, factorials, stored values and constants into plain numbers.
' ExpressionsEvaluate then hands niu to the VBScript script control, and successful expressions
' enter the ListHis history. ChangeSizeByMode animates the form between three layouts chosen by
' CalcMode, and the mouse handlers swap button images for normal, hover and pressed states. Two
' timers slide the form in and out of a docked screen edge, the first sampling the cursor and the
' second moving the window.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    '位置/

    '大小
    '运算符和表达式及其长度
    '变量
    '按钮背景图片

    Private Sub ChangeSizeByMode()
        Dim a, b As Double
        Dim c As Int32
        ' Going from mode 1 to mode 2 or 3 hides KeyBox, and going from mode 1 or 2 to mode 3 also
        ' hides PanelTool, while the window resizes; both are shown again after the loop.
        If CalcLastMode = 1 And CalcMode = 2 Then KeyBox.Visible = False
        If CalcLastMode = 1 And CalcMode = 3 Then KeyBox.Visible = False
        If (CalcLastMode = 1 Or CalcLastMode = 2) And CalcMode = 3 Then PanelTool.Visible = False
        ' Each case saves the mode in the MainStatus setting and sets a and b to one fifth of the
        ' remaining width and height change, so the five loop steps together cover the whole
        ' distance.
        Select Case CalcMode
            Case 1
                My.Settings.MainStatus = 1
                a = (WidthNormal - Me.Width) / 5
                b = (HeightMini - Me.Height) / 5
            Case 2
                My.Settings.MainStatus = 2
                a = (WidthNormal - Me.Width) / 5
                ' -True is 1 and -False is 0, so HeightMBox is added only while
                ' the memory box is shown.
                b = (HeightNormal + HeightMBox * -IfMBoxVisible - Me.Height) / 5
            Case 3
                My.Settings.MainStatus = 3
                a = (WidthScience - Me.Width) / 5
                b = (HeightNormal + HeightMBox * -IfMBoxVisible - Me.Height) / 5
        End Select
        ' Five equal steps animate the change, for example from width 250 to 400 in steps of 30.
        ' Rounding can leave the size slightly off, so the exact target is set afterwards.
        For c = 1 To 5
            Me.Height = Me.Height + b
            Me.Width = Me.Width + a
        Next
        ' Shows again anything hidden above; KeyBoxMemory is shown only while IfMBoxVisible is
        ' set.
        If Not KeyBox.Visible Then KeyBox.Visible = True
        If Not PanelTool.Visible Then PanelTool.Visible = True
        If IfMBoxVisible And Not KeyBoxMemory.Visible Then KeyBoxMemory.Visible = True
        ' Mode 1 always ends at HeightMini, whether or not the memory box is on; modes 2 and 3
        ' share one height and differ only in width.
        If CalcMode = 1 Then
            Me.Height = HeightMini
        Else
            Me.Height = HeightNormal + HeightMBox * -IfMBoxVisible
        End If
        If CalcMode = 3 Then
            Me.Width = WidthScience
        Else
            Me.Width = WidthNormal
        End If
        ' The answer font depends on TextAnswer's width, so it is refitted once the final size is
        ' set.
        ChangeAnswerSize()
        Paint2(Me, 3, 0)
    End Sub

    Private Sub ButtonCal_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Calc()
    End Sub

    Private Sub Calc()
        ' Verify must run first because only niu is evaluated, not the box text.
        Verify()
        Dim a As Boolean
        Dim b As Double = ExpressionsEvaluate(niu)
        Dim c As Int32
        ' ExpressionsEvaluate returns 0 both for a true zero and for any failure, so only a
        ' nonzero result can be shown directly; it is also kept in LastAnswer for Verify's Ans
        ' substitution.
        If Not (b = 0) Then
            TextAnswer.Text = "=" & b
            LastAnswer = b
        Else
            ' To tell the two zeros apart, the expression is evaluated again with a fixed number
            ' subtracted. A true zero gives exactly minus that number. A failing expression either
            ' still fails and gives 0, or changes meaning: "5+" becomes "5+- 13783815707", which
            ' is valid but gives a different value. Both cases show Error.
            If ExpressionsEvaluate(niu & "- 13783815707") = -13783815707D Then
                TextAnswer.Text = "=0"
            Else
                TextAnswer.Text = "=Error"
            End If
        End If
        If IfAutoCopy Then CopyMyAnswer()
        CopyAnswer.BackColor = Color.FromArgb(255, 128, 255, 255)
        ChangeAnswerSize()
        TextBox1.Focus()
        ' Only a successful, non-empty expression that is not already in ListHis reaches the
        ' history.
        If TextAnswer.Text = "=Error" Then
        Else
            If TextBox1.Text = "" Then Exit Sub
            a = False
            ' Exact text match over every entry, using the list's zero-based index as c - 1.
            For c = 1 To ListHis.Items.Count
                If ListHis.Items(c - 1).ToString = TextBox1.Text Then a = True
            Next
            If a Then Exit Sub
            ' While CountEditNow is 0, the expression is appended and the list is capped at 10 by
            ' removing the oldest entry at index 0. For example, an 11th entry drops the first,
            ' and CountEditNow becomes 10. While CountEditNow is nonzero, the entry at
            ' CountEditNow - 1 is overwritten instead of a new one being added.
            If CountEditNow = 0 Then
                ListHis.Items.Add(TextBox1.Text)
                If ListHis.Items.Count > 10 Then ListHis.Items.Remove(ListHis.Items(0))
                CountEditNow = ListHis.Items.Count
            Else
                ListHis.Items(CountEditNow - 1) = TextBox1.Text
            End If
        End If
    End Sub

    Private Sub ChangeAnswerSize()
        Dim a As Int32
        ' The font size in points is the box width divided by the character count, rounded down by
        ' Int. A 120-pixel box showing "=3.14159" (8 characters) gives 15, which is capped to 12.
        ' An 18-character answer gives Int(6.67) = 6. Empty text uses 12.
        If Len(TextAnswer.Text) > 0 Then
            a = Int(TextAnswer.Width / Len(TextAnswer.Text))
        Else
            a = 12
        End If
        If a > 12 Then a = 12
        TextAnswer.Font = New Font("verdana", a, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Every listed button shows ButtonBitmap(2) while pressed. The property is set late-bound on
    ''' sender, so each control in the list must expose BackgroundImage.
    ''' </summary>
    Private Sub Button0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        Button1.MouseDown, ButtonDot.MouseDown, Button0.MouseDown, Button9.MouseDown, Button8.MouseDown, _
        Button7.MouseDown, Button6.MouseDown, Button5.MouseDown, Button4.MouseDown, Button3.MouseDown, _
        Button2.MouseDown, Button13.MouseDown, Button12.MouseDown, Button11.MouseDown, Button10.MouseDown, _
        ButtonBack.MouseDown, Button22.MouseDown, Button24.MouseDown, Button25.MouseDown, Button27.MouseDown, _
        Button29.MouseDown, Button30.MouseDown, Button33.MouseDown, Button35.MouseDown, Button36.MouseDown, _
        Button37.MouseDown, Button14.MouseDown, ButtonE.MouseDown, ButtonS2.MouseDown, ButtonS1.MouseDown, _
        Buttonkr.MouseDown, Buttonkl.MouseDown, Button20.MouseDown, Button31.MouseDown, Button26.MouseDown, _
        Button21.MouseDown, Button28.MouseDown, Button15.MouseDown, Button16.MouseDown, Button17.MouseDown, _
        btnMSaveto.MouseDown, Button18.MouseDown, ButtonSave5.MouseDown, ButtonSave4.MouseDown, ButtonSave2.MouseDown, _
        ButtonSave1.MouseDown, ButtonSave3.MouseDown, Button19.MouseDown, Button32.MouseDown, ButtonClearM.MouseDown
        sender.backgroundimage = ButtonBitmap(2)
    End Sub

    ''' <summary>
    ''' Function buttons return to ButtonBitmap(0) when the mouse leaves, and any tooltip on the
    ''' button is closed.
    ''' </summary>
    Private Sub ButtonFunc_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Button22.MouseLeave, Button24.MouseLeave, Button25.MouseLeave, Button27.MouseLeave, Button29.MouseLeave, _
        Button30.MouseLeave, Button33.MouseLeave, Button35.MouseLeave, Button36.MouseLeave, Button20.MouseLeave, _
        Button31.MouseLeave, Button26.MouseLeave, Button21.MouseLeave, Button16.MouseLeave, Button19.MouseLeave
        sender.backgroundimage = ButtonBitmap(0)
        Tip.Hide(sender)
    End Sub

    ''' <summary>
    ''' Number buttons return to the fixed green resource image instead of ButtonBitmap(0); the next
    ''' two handlers do the same with red and yellow for their own groups.
    ''' </summary>
    Private Sub ButtonNum_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Button1.MouseLeave, ButtonDot.MouseLeave, Button0.MouseLeave, Button9.MouseLeave, Button8.MouseLeave, _
        Button7.MouseLeave, Button6.MouseLeave, Button5.MouseLeave, Button4.MouseLeave, Button3.MouseLeave, _
        Button2.MouseLeave, ButtonE.MouseLeave
        sender.backgroundimage = My.Resources.Res.b2green
        Tip.Hide(sender)
    End Sub

    Private Sub ButtonClip_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ButtonBack.MouseLeave, Button37.MouseLeave, Button14.MouseLeave, Buttonkr.MouseLeave, Buttonkl.MouseLeave, _
        Button32.MouseLeave
        sender.backgroundimage = My.Resources.Res.b2red
        Tip.Hide(sender)
    End Sub

    Private Sub ButtonCalc_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Button13.MouseLeave, Button12.MouseLeave, Button11.MouseLeave, Button10.MouseLeave, ButtonS2.MouseLeave, _
        ButtonS1.MouseLeave, Button28.MouseLeave, Button15.MouseLeave, Button17.MouseLeave, Button18.MouseLeave, _
        ButtonClearM.MouseLeave
        sender.backgroundimage = My.Resources.Res.b2yellow
        Tip.Hide(sender)
    End Sub

    ''' <summary>
    ''' Sets the hover image on every mouse move, so it also replaces the pressed image while the
    ''' button is held and the mouse moves.
    ''' </summary>
    Private Sub Button0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        Button1.MouseMove, ButtonDot.MouseMove, Button0.MouseMove, Button9.MouseMove, Button8.MouseMove, _
        Button7.MouseMove, Button6.MouseMove, Button5.MouseMove, Button4.MouseMove, Button3.MouseMove, _
        Button2.MouseMove, Button13.MouseMove, Button12.MouseMove, Button11.MouseMove, Button10.MouseMove, _
        ButtonBack.MouseMove, Button22.MouseMove, Button24.MouseMove, Button25.MouseMove, Button27.MouseMove, _
        Button29.MouseMove, Button30.MouseMove, Button33.MouseMove, Button35.MouseMove, Button36.MouseMove, _
        Button37.MouseMove, Button14.MouseMove, ButtonE.MouseMove, ButtonS2.MouseMove, ButtonS1.MouseMove, _
        Buttonkr.MouseMove, Buttonkl.MouseMove, Button20.MouseMove, Button31.MouseMove, Button26.MouseMove, _
        Button21.MouseMove, Button28.MouseMove, Button15.MouseMove, Button16.MouseMove, Button17.MouseMove, _
        btnMSaveto.MouseMove, Button18.MouseMove, ButtonSave5.MouseMove, ButtonSave4.MouseMove, ButtonSave2.MouseMove, _
        ButtonSave1.MouseMove, ButtonSave3.MouseMove, Button19.MouseMove, Button32.MouseMove, ButtonClearM.MouseMove
        sender.backgroundimage = ButtonBitmap(1)
    End Sub

    ''' <summary>
    ''' The same three states for the large calculate button, using ButtonBitmapBig.
    ''' </summary>
    Private Sub ButtonCal_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        sender.backgroundimage = ButtonBitmapBig(2)
    End Sub

    Private Sub ButtonCal_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.backgroundimage = ButtonBitmapBig(0)
    End Sub

    Private Sub ButtonCal_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        sender.backgroundimage = ButtonBitmapBig(1)
    End Sub

    ''' <summary>
    ''' Each button's Tag is sent as keystrokes. Focus has to move to TextBox1 first, because
    ''' SendKeys types into whichever control has focus. SendKeys reads characters such as + ^ % ~ (
    ''' ) as key codes, so Tags for these buttons must avoid them or escape them in braces.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Button1.Click, ButtonDot.Click, Button0.Click, Button9.Click, Button8.Click, Button7.Click, _
        Button6.Click, Button5.Click, Button4.Click, Button3.Click, Button2.Click, Button22.Click, _
        Button24.Click, Button25.Click, Button27.Click, Button29.Click, Button30.Click, Button33.Click, _
        Button35.Click, Button36.Click, ButtonE.Click, ButtonS2.Click, Button20.Click, Button31.Click, _
        Button26.Click, Button21.Click, Button28.Click, Button15.Click, Button16.Click, Button17.Click, _
        Button18.Click, Button19.Click
        TextBox1.Focus()
        SendKeys.Send(sender.tag)
    End Sub

    Private Sub ButtonPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Button13.Click, Button12.Click, Button11.Click, Button10.Click, ButtonS1.Click, Buttonkr.Click, _
        Buttonkl.Click, Button32.Click
        TextBox1.Focus()
        ' Paste puts the Tag text in at the caret literally, replacing any selection, so no
        ' SendKeys escaping is needed for these buttons.
        TextBox1.Paste(sender.tag)
    End Sub

    Private Sub ButtonBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        TextBox1.Focus()
        ' {BS} is the SendKeys code for Backspace, which removes the selection or the character
        ' before the caret.
        SendKeys.Send("{BS}")
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button37.Click
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub Button14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click
        TextBox1.Focus()
        ' Clipboard text longer than 48 characters is ignored; shorter text, including an empty
        ' string when the clipboard holds no text, is pasted at the caret.
        If Len(Clipboard.GetText()) > 48 Then
        Else
            TextBox1.Paste(Clipboard.GetText())
        End If
    End Sub

    Private Sub Verify()
        ' Any runtime error in the steps below skips that statement and continues, so a bad
        ' substitution leaves niu partly rewritten rather than stopping the calculation.
        On Error Resume Next
        niu = TextBox1.Text
        ' Randomize seeds Rnd from the system timer, so each calculation gets different values.
        Randomize()
        Do While InStr(niu, "Rnd") <> 0
            ' The count argument 1 replaces one occurrence per pass, so each Rnd gets its own
            ' number in the range 0 up to but not including 1. The spaces keep it apart from
            ' nearby tokens. Only the exact spellings Rnd and rnd are matched.
            niu = Replace(niu, "Rnd", " " & Rnd() & " ", 1, 1)
        Loop
        Do While InStr(niu, "rnd") <> 0
            niu = Replace(niu, "rnd", " " & Rnd() & " ", 1, 1)
        Loop
        ' Each pass takes the first ! and collects the digits just before it. It then replaces
        ' that "n!" alone with its factorial, so "1!+11!" becomes "1+11!" and then "1+39916800".
        ' A ! with no digit before it counts as 0! and becomes 1.
        Do While InStr(niu, "!") <> 0
            Dim a As Long = InStr(niu, "!")
            If a = 0 Then Exit Sub
            Dim b As Int32
            Dim c As String = ""
            b = a - 1
            Do
                ' Codes 48 to 57 are the ASCII digits 0 to 9; the scan walks left from the ! while
                ' it sees digits.
                If Asc(Mid(niu, b, 1)) >= 48 And Asc(Mid(niu, b, 1)) <= 57 Then
                    c = Mid(niu, b, 1) & c
                    b = b - 1
                End If
            Loop While b > 0 AndAlso (Asc(Mid(niu, b, 1)) >= 48 And Asc(Mid(niu, b, 1)) <= 57)
            Dim d As Double = 1
            Dim e As Double
            ' Val of the collected digits sets the loop bound. The limit keeps the product within
            ' the Decimal that ExpressionsEvaluate returns (about 7.9E+28): 26! is about 4.03E+26
            ' and passes, while 27! is about 1.09E+28 and triggers the message.
            For e = 1 To Val(c)
                d = d * e
                If d > 1.0E+28 Then
                    MsgBox("你的阶乘太大了(超过了1.0E+28)，内存溢出")
                    ' Leaving here keeps the ! in niu and skips every later substitution, so Calc
                    ' goes on to evaluate that partial text.
                    Exit Sub
                End If
            Next
            ' The text before the digits, the factorial value, and the text after the ! are
            ' joined. With "3+4!*2", a is 4 and c is "4", giving "3+" & 24 & "*2".
            niu = Strings.Left(niu, a - 1 - Len(c)) & d & Mid(niu, a + 1)
        Loop
        ' Ans is replaced before the single-letter memory names, and ans further down; the
        ' lookahead on A below also leaves the A of Ans untouched.
        niu = niu.Replace("Ans", CStr(LastAnswer))
        ' Str always uses a period as the decimal separator and puts a leading space before
        ' non-negative values. An A or C before a lowercase letter begins a function such as Abs
        ' or Cos, and stays.
        niu = System.Text.RegularExpressions.Regex.Replace(niu, "A(?![a-z])", Str(Memory(0)))
        ' B, X and Y are replaced wherever they appear, capital letters in function names
        ' included, because they have no lookahead guard like A and C.
        niu = niu.Replace("B", Str(Memory(1)))
        niu = System.Text.RegularExpressions.Regex.Replace(niu, "C(?![a-z])", Str(Memory(2)))
        niu = niu.Replace("X", Str(Memory(3)))
        niu = niu.Replace("Y", Str(Memory(4)))
        ' A percent sign becomes division by 100, so "50%" evaluates as 50/100.
        niu = niu.Replace("%", "/100")
        ' D multiplies the number before it by pi/180, turning degrees into radians: "30D" becomes
        ' 30*3.14159.../180.
        niu = niu.Replace("D", "*" & Math.PI & "/180")
        niu = niu.Replace("pi", CStr(Math.PI))
        niu = niu.Replace("ans", CStr(LastAnswer))
        ' Every lowercase e becomes Euler's number, so this runs after the words that contain no e
        ' have been handled; ln becomes log afterwards, because log contains no e.
        niu = niu.Replace("e", CStr(Math.E))
        niu = niu.Replace("ln", "log")
    End Sub

    ''' <summary>
    ''' A new script control is created late-bound on each call, with VBScript as its language.
    ''' Eval's result is converted to Decimal on return. Any failure jumps to L0 and returns 0: the
    ''' object cannot be created, the syntax is bad, a runtime error occurs, or the result does not
    ''' fit a Decimal. That is why Calc has to check zero results again.
    ''' </summary>
    Public Function ExpressionsEvaluate(ByVal strExpressions As String) As Decimal
        On Error GoTo L0
        Dim b As Object = CreateObject("MSScriptControl.ScriptControl")
        With b
            .Language = "VBScript"
            ExpressionsEvaluate = .Eval(strExpressions)
        End With
        b = Nothing
        Exit Function
L0:
        Err.Clear()
        ExpressionsEvaluate = 0
        b = Nothing
    End Function

    ''' <summary>
    ''' When IfAutoHide is on, each tick stores the cursor position for AutoHideControler and starts
    ''' it; only AutoHideControler ever stops itself.
    ''' </summary>
    Private Sub AutoHideTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoHideTimer.Tick
        If Not IfAutoHide Then
        Else
            MousePointX = Cursor.Position.X
            MousePointY = Cursor.Position.Y
            AutoHideControler.Enabled = True
        End If
    End Sub

    Private Sub AutoHideControler_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoHideControler.Tick
        If Not IfAutoHide2 Then
        Else
            ' Uses the position stored by AutoHideTimer, not the live cursor. The cursor counts as
            ' over the window within a 4-pixel margin around it; inside, the window slides back
            ' into view, and outside, it slides away.
            If MousePointX > Me.Left - 4 And MousePointX < Me.Left + Me.Width + 4 And MousePointY > Me.Top - 4 And MousePointY < Me.Top + Me.Height + 4 Then
                Select Case DockDirection
                    ' With no dock edge, nothing moves and the controller keeps running.
                    Case "None"
                    Case "Top"
                        ' Slides down 50 pixels per tick until within 50 of the top, then snaps to
                        ' 0. With Height 300 and hidden Top -296, Top goes -246, -196, -146, -96,
                        ' -46, 4, then 0, and the timer stops.
                        If 5 - Me.Top > 50 Then
                            Me.Top = Me.Top + 50
                        Else
                            Me.Top = 0
                        End If
                        If Me.Top = 0 Then AutoHideControler.Enabled = False
                        ' A window also hidden past the left or right screen edge is brought fully
                        ' back in that direction.
                        If Me.Left = 0 - Me.Width Then Me.Left = 0
                        If Me.Left = PlatWidth Then Me.Left = PlatWidth - Me.Width
                    Case "Left"
                        If 5 - Me.Left > 50 Then
                            Me.Left = Me.Left + 50
                        Else
                            Me.Left = 0
                        End If
                        If Me.Left = 0 Then AutoHideControler.Enabled = False
                        If Me.Top = 0 - Me.Height Then Me.Top = 0
                    Case "Right"
                        ' Slides left 50 pixels per tick toward the docked position PlatWidth -
                        ' Width, then snaps to it and stops.
                        If Me.Left - (PlatWidth - Me.Width) > 50 Then
                            Me.Left = Me.Left - 50
                        Else
                            Me.Left = PlatWidth - Me.Width
                        End If
                        If Me.Left = PlatWidth - Me.Width Then AutoHideControler.Enabled = False
                End Select
            Else
                Select Case DockDirection
                    Case "None"
                    Case "Top"
                        ' Slides up 35 pixels per tick, then snaps so only a 4-pixel strip stays
                        ' visible. With Height 300 from Top 0, it takes eight steps to -280, where
                        ' 20 pixels remain, and then goes to -296.
                        If Me.Top + Me.Height > 35 Then
                            Me.Top = Me.Top - 35
                        Else
                            Me.Top = 0 - Me.Height + 4
                        End If
                        If Me.Top = 0 - Me.Height + 4 Then AutoHideControler.Enabled = False
                    Case "Left"
                        ' Same as the Top case, applied to the left edge: steps of 35, then the
                        ' window ends with a 4-pixel strip showing.
                        If Me.Left + Me.Width > 35 Then
                            Me.Left = Me.Left - 35
                        Else
                            Me.Left = 0 - Me.Width + 4
                        End If
                        If Me.Left = 0 - Me.Width + 4 Then AutoHideControler.Enabled = False
                    Case "Right"
                        ' Slides right 35 per tick until within 35 of the screen edge, then leaves
                        ' a 4-pixel strip at PlatWidth - 4.
                        If PlatWidth - Me.Left > 35 Then
                            Me.Left = Me.Left + 35
                        Else
                            Me.Left = PlatWidth - 4
                        End If
                        If Me.Left = PlatWidth - 4 Then AutoHideControler.Enabled = False
                End Select
            End If
        End If
    End Sub

    Private Sub Button14_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.MouseHover
        ' Each hover handler shows its text only while IfTipHelp is set. The tip appears one
        ' button height above the button, at y = -height, and disappears after 1000 ms or when a
        ' leave handler hides it.
        If IfTipHelp Then Tip.Show("读取剪切板中的数据", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub btnMSaveto_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMSaveto.MouseHover
        ' The tip describes a two-step save: this button first, then a memory button.
        If IfTipHelp Then Tip.Show("通过先点击该按钮，再点击变量来保存当前答案", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub ButtonClearM_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClearM.MouseHover
        If IfTipHelp Then Tip.Show("清除所有变量中的数据", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button32_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button32.MouseHover
        ' Matches Verify, which swaps Ans and ans for LastAnswer, the last nonzero result Calc
        ' showed.
        If IfTipHelp Then Tip.Show("Ans表示上次计算结果", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button21_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button21.MouseHover
        If IfTipHelp Then Tip.Show("字符的ASCII码", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button37_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button37.MouseHover
        If IfTipHelp Then Tip.Show("清除计算式", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub ButtonS2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonS2.MouseHover
        If IfTipHelp Then Tip.Show("开平方", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub ButtonS1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonS1.MouseHover
        If IfTipHelp Then Tip.Show("幂运算", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button15_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.MouseHover
        ' Random values reach the evaluator through Verify, which swaps each Rnd or rnd for a
        ' fresh number.
        If IfTipHelp Then Tip.Show("随机数", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button16_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button16.MouseHover
        If IfTipHelp Then Tip.Show("弧度转换为【角度】", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button25_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button25.MouseHover
        If IfTipHelp Then Tip.Show("圆周率", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button29_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button29.MouseHover
        If IfTipHelp Then Tip.Show("自然对数", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button20_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button20.MouseHover
        If IfTipHelp Then Tip.Show("取绝对值", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button28_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button28.MouseHover
        If IfTipHelp Then Tip.Show("百分号", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button30_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button30.MouseHover
        If IfTipHelp Then Tip.Show("除法求余", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button35_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button35.MouseHover
        If IfTipHelp Then Tip.Show("取不大于该数的整数", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button19_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button19.MouseHover
        If IfTipHelp Then Tip.Show("取整", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub ButtonBack_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBack.MouseHover
        If IfTipHelp Then Tip.Show("退格", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Buttonkl_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonkl.MouseHover
        If IfTipHelp Then Tip.Show("左括号", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Buttonkr_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonkr.MouseHover
        If IfTipHelp Then Tip.Show("右括号", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button17_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button17.MouseHover
        If IfTipHelp Then Tip.Show("开任意次方", sender, 0, -sender.height, 1000)
    End Sub

    Private Sub Button18_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button18.MouseHover
        ' Factorials typed as n! are expanded by Verify before evaluation, up to the 1.0E+28
        ' limit.
        If IfTipHelp Then Tip.Show("阶乘", sender, 0, -sender.height, 1000)
    End Sub
End Class
