Public Class ListTests
    Private Shared ReadOnly Click As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)

    ''' <summary>Types the expression and clicks the = button.</summary>
    Private Shared Sub Calc(ByVal f As Main, ByVal Expression As String)
        f.TextBox1.Text = Expression
        App.Raise(f.ButtonCal, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Function Items(ByVal List As ListBox) As String
        Return String.Join("|", List.Items.Cast(Of Object)())
    End Function

    <Fact>
    Public Sub HistoryAddsEachResultOnceRecallsDeletesAndIsKept()
        Using app As New App()
            app.UI(Sub(f)
                       Calc(f, "1+1")
                       Calc(f, "1+1+1")
                       Assert.Equal("1+1+1", Items(f.ListHis))
                       f.Button37.PerformClick()
                       Calc(f, "1+1+1")
                       Calc(f, "2+")
                       Assert.Equal("1+1+1", Items(f.ListHis))
                       For i = 1 To 10
                           f.Button37.PerformClick()
                           Calc(f, i & "*2")
                       Next
                       Calc(f, "10*2+1")
                       Assert.Equal("1*2|2*2|3*2|4*2|5*2|6*2|7*2|8*2|9*2|10*2+1", Items(f.ListHis))

                       App.Raise(f.ButtonHis, "OnClick", EventArgs.Empty)
                       Assert.True(f.ListHisBox.Visible)
                       f.ListHis.SelectedIndex = 2
                       App.Raise(f.ListHis, "OnClick", EventArgs.Empty)
                       Assert.Equal("3*2", f.TextBox1.Text)
                       Assert.False(f.ListHisBox.Visible)

                       App.Raise(f.ButtonHis, "OnClick", EventArgs.Empty)
                       f.ListHis.SelectedIndex = 0
                       App.Raise(f.btnHisDel, "OnClick", EventArgs.Empty)
                       Calc(f, "3*2+1")
                       Assert.Equal("2*2|3*2|4*2|5*2|6*2|7*2|8*2|9*2|10*2+1|3*2+1", Items(f.ListHis))
                       App.Raise(f.ButtonClose, "OnMouseClick", Click)
                   End Sub)
            app.WaitForExit()
        End Using
        Using app As New App(Fresh:=False)
            app.UI(Sub(f)
                       Assert.Equal("2*2|3*2|4*2|5*2|6*2|7*2|8*2|9*2|10*2+1|3*2+1", Items(f.ListHis))
                       App.Raise(f.ButtonHis, "OnClick", EventArgs.Empty)
                       Assert.Equal(0, f.ListHis.SelectedIndex)
                   End Sub)
        End Using
    End Sub
End Class
