''' <summary>
''' Presses keypad keys and sets the input, then checks the input, the bracket hint, the answer line
''' and the clipboard. Each key is clicked on the UI thread and the result is read in the same call.
''' The copy test also waits outside that call, so that the later change of the answer line can run.
''' </summary>
Public Class KeypadTests
    ''' <summary>Clicks the key and returns the input.</summary>
    Private Shared Function Press(ByVal app As App, ByVal Key As Func(Of Main, Button)) As String
        Return app.UI(Function(f)
                          Key(f).PerformClick()
                          Return f.TextBox1.Text
                      End Function)
    End Function

    <Fact>
    Public Sub KeysTypeIntoTheInput()
        ' Prepare runs on the UI thread before Main starts, so the form loads with MainStatus 3.
        Using app As New App(Sub() My.Settings.MainStatus = 3)
            Assert.Equal("7", Press(app, Function(f) f.Button7))
            Assert.Equal("7*", Press(app, Function(f) f.Button13))
            ' The sin key leaves the caret between its brackets, so the 1 pressed next lands
            ' inside them.
            Assert.Equal("7*sin()", Press(app, Function(f) f.Button27))
            Assert.Equal("7*sin(1)", Press(app, Function(f) f.Button1))
            Assert.Equal("7*sin()", Press(app, Function(f) f.ButtonBack))
            Assert.Equal("", Press(app, Function(f) f.Button37))
            ' The clipboard is used on the UI thread, which App starts in a single-threaded
            ' apartment.
            app.UI(Sub(f) Clipboard.SetText("12+3"))
            Assert.Equal("12+3", Press(app, Function(f) f.Button14))
            app.UI(Sub(f) Clipboard.SetText(New String("1"c, 49)))
            ' Pasting a text of 49 ones leaves the input as it was.
            Assert.Equal("12+3", Press(app, Function(f) f.Button14))
        End Using
    End Sub

    <Fact>
    Public Sub TypingShowsTheLastNumberAndTheOpenBracket()
        Using app As New App()
            app.UI(Sub(f)
                       ' Setting Text raises TextChanged at once, so each assertion sees the
                       ' update it causes.
                       f.TextBox1.Text = "3+12.5"
                       Assert.Equal("12.5", f.TextAnswer.Text)
                       Assert.False(f.IfKuo.Visible)
                       f.TextBox1.Text = "sin("
                       Assert.True(f.IfKuo.Visible)
                       Assert.Equal("(", f.IfKuo.Text)
                       f.TextBox1.Text = "1)"
                       Assert.Equal(")", f.IfKuo.Text)
                       f.TextBox1.Text = "(1)"
                       Assert.False(f.IfKuo.Visible)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub CopyPutsTheNumberOnTheClipboardAndThenRestoresTheAnswer()
        Using app As New App(Sub()
                                 My.Settings.IfAutoCopy = True
                                 Clipboard.SetText("hello")
                             End Sub)
            ' The start leaves the clipboard and the answer line alone.
            App.Wait(2000)
            app.UI(Sub(f)
                       Assert.Equal("hello", Clipboard.GetText())
                       Assert.Equal("", f.TextAnswer.Text)
                       App.Calc(f, "6*7")
                       ' With IfAutoCopy on, the answer goes to the clipboard as a bare number,
                       ' without the leading =.
                       Assert.Equal("42", Clipboard.GetText())
                       Assert.Equal("42→复制成功", f.TextAnswer.Text)
                   End Sub)
            ' After two seconds the answer line is expected back at =42, so the wait runs outside
            ' UI to let the form do this itself.
            App.Wait(2000)
            app.UI(Sub(f)
                       Assert.Equal("=42", f.TextAnswer.Text)
                       Clipboard.SetText("x")
                       App.Raise(f.CopyAnswer, "OnMouseDown", App.Click)
                       Assert.Equal("42", Clipboard.GetText())
                       Assert.Equal("42→复制成功", f.TextAnswer.Text)
                   End Sub)
        End Using
    End Sub
End Class
