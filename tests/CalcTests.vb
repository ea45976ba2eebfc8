''' <summary>
''' Checks what the answer line shows after the = button or the Enter key, and how Ans carries a
''' result into the next calculation. Each test starts the program through App and reads TextAnswer
''' on the UI thread.
''' </summary>
Public Class CalcTests
    ''' <summary>Types the expression, clicks the = button and returns the answer line.</summary>
    Private Shared Function Calc(ByVal app As App, ByVal Expression As String) As String
        ' App.Calc raises the click directly, so its handler has finished and the answer can be
        ' read in the same call.
        Return app.UI(Function(f)
                          App.Calc(f, Expression)
                          Return f.TextAnswer.Text
                      End Function)
    End Function

    <Fact>
    Public Sub EnterShowsTheResultAndKeepsItAsAns()
        Using app As New App()
            app.UI(Sub(f)
                       f.TextBox1.Text = "7*6"
                       f.TextBox1.Focus()
                       ' The qualified name picks the framework's SendKeys, because the SendKeys
                       ' class in this program would type {ENTER} as the letters ENTER.
                       System.Windows.Forms.SendKeys.Send("{ENTER}")
                   End Sub)
            ' Waiting outside UI leaves the UI thread free to handle the queued Enter key.
            App.Wait()
            Assert.Equal("=42", app.UI(Function(f) f.TextAnswer.Text))
            Assert.Equal("=43", Calc(app, "Ans+1"))
        End Using
    End Sub

    <Fact>
    Public Sub AZeroIsToldFromAnErrorAndKeepsTheLastAns()
        Using app As New App()
            Assert.Equal("=12", Calc(app, "3*4"))
            Assert.Equal("=0", Calc(app, "5-5"))
            ' The zero result did not replace Ans, which still holds 12.
            Assert.Equal("=12", Calc(app, "Ans"))
            Assert.Equal("=Error", Calc(app, "1/0"))
            Assert.Equal("=Error", Calc(app, "2+"))
        End Using
    End Sub

    <Fact>
    Public Sub VerifySubstitutesBeforeEvaluating()
        Using app As New App(Sub()
                                 My.Settings.M0 = 1
                                 My.Settings.M1 = 2
                                 My.Settings.M2 = 3
                                 My.Settings.M3 = 4
                                 My.Settings.M4 = -5
                             End Sub)
            Assert.Equal("=120", Calc(app, "5!"))
            Assert.Equal("=39916801", Calc(app, "1!+11!"))
            Assert.Equal("=1", Calc(app, "sin(90D)"))
            Assert.Equal("=0.5", Calc(app, "50%"))
            Assert.Equal("=" & CStr(Math.PI), Calc(app, "pi"))
            Assert.Equal("=1", Calc(app, "ln(e)"))
            ' The five settings sum to 1+2+3+4-5 = 5, and Abs(-3)+Cos(0)+C = 7 below needs C to be
            ' 3.
            Assert.Equal("=5", Calc(app, "A+B+C+X+Y"))
            Assert.Equal("=10", Calc(app, "Ans*2"))
            Assert.Equal("=7", Calc(app, "Abs(-3)+Cos(0)+C"))
        End Using
    End Sub
End Class
