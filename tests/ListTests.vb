''' <summary>
''' Checks the history, formula and constants lists: what calculations and keys add, delete or
''' insert, and that the history and the formulas outlast a restart. Items joins a list's entries
''' with | so that a whole list is compared in one assertion.
''' </summary>
Public Class ListTests
    Private Shared ReadOnly DoubleClick As New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)

    Private Shared Function Items(ByVal List As ListBox) As String
        Return String.Join("|", List.Items.Cast(Of Object)())
    End Function

    <Fact>
    Public Sub HistoryAddsEachResultOnceRecallsDeletesAndIsKept()
        Using app As New App()
            app.UI(Sub(f)
                       App.Calc(f, "1+1")
                       App.Raise(f.ButtonHis, "OnClick", EventArgs.Empty)
                       Assert.Equal(0, f.ListHis.SelectedIndex)
                       App.Raise(f.ButtonHis, "OnClick", EventArgs.Empty)
                       Assert.False(f.ListHisBox.Visible)
                       ' Calculating 1+1+1 straight after 1+1 leaves only 1+1+1, so the longer
                       ' expression takes the place of the entry it continues.
                       App.Calc(f, "1+1+1")
                       Assert.Equal("1+1+1", Items(f.ListHis))
                       ' After Button37 empties the input, the same expression again and the error
                       ' from 2+ add nothing.
                       f.Button37.PerformClick()
                       App.Calc(f, "1+1+1")
                       App.Calc(f, "2+")
                       Assert.Equal("1+1+1", Items(f.ListHis))
                       For i = 1 To 10
                           f.Button37.PerformClick()
                           App.Calc(f, i & "*2")
                       Next
                       App.Calc(f, "10*2+1")
                       ' Eleven calculations leave ten entries: 1+1+1 is dropped and 10*2+1 took
                       ' the place of 10*2, so the list keeps the ten newest.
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
                       ' With 1*2 deleted, 3*2+1 is added at the end although the input began as
                       ' the recalled 3*2, giving ten entries again.
                       App.Calc(f, "3*2+1")
                       Assert.Equal("2*2|3*2|4*2|5*2|6*2|7*2|8*2|9*2|10*2+1|3*2+1", Items(f.ListHis))
                       ' The close button shuts the program down. WaitForExit lets the settings be
                       ' saved before the second start reads them with Fresh:=False.
                       App.Raise(f.ButtonClose, "OnMouseClick", App.Click)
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

    <Fact>
    Public Sub FormulaListAddsDeletesInsertsAndIsKept()
        ' The saved formulas are one string, with a | after each entry.
        Using app As New App(Sub() My.Settings.Formulax = "1+1|")
            app.UI(Sub(f)
                       Assert.Equal("1+1", Items(f.ListFormula))
                       App.Raise(f.btnFormula, "OnClick", EventArgs.Empty)
                       Assert.Equal(384, f.Width)
                       Assert.Equal(233, f.KeyBoxFormula.Left)
                       f.TextBox1.Text = "2*3"
                       f.Button38.PerformClick()
                       ' The second press adds nothing, because 2*3 is stored only once.
                       f.Button38.PerformClick()
                       Assert.Equal("1+1|2*3|", My.Settings.Formulax)
                       f.ListFormula.SelectedIndex = 0
                       f.Button39.PerformClick()
                       Assert.Equal("2*3|", My.Settings.Formulax)
                       f.TextBox1.Text = ""
                       ' AppendText leaves the caret at the end, so the double-clicked formula is
                       ' inserted after 1+.
                       f.TextBox1.AppendText("1+")
                       App.Raise(f.ListFormula, "OnMouseDoubleClick", DoubleClick)
                       Assert.Equal("1+2*3", f.TextBox1.Text)
                       f.Button39.PerformClick()
                       Assert.Equal("", My.Settings.Formulax)
                       ' With the list empty, the double click leaves the input unchanged.
                       App.Raise(f.ListFormula, "OnMouseDoubleClick", DoubleClick)
                       Assert.Equal("1+2*3", f.TextBox1.Text)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ConstantsFillTheListAndInsertTheirValue()
        Using app As New App()
            app.UI(Sub(f)
                       App.Raise(f.btnVariable, "OnClick", EventArgs.Empty)
                       Assert.Equal(233, f.KeyBoxConst.Left)
                       f.Button34.PerformClick()
                       ' After Button34, Button41 and Button42 the list holds 3, 8 and 16 entries
                       ' in turn.
                       Assert.Equal(3, f.ListVariable.Items.Count)
                       f.Button41.PerformClick()
                       Assert.Equal(8, f.ListVariable.Items.Count)
                       f.Button42.PerformClick()
                       Assert.Equal(16, f.ListVariable.Items.Count)
                       f.TextBox1.AppendText("2*")
                       f.ListVariable.SelectedIndex = 1
                       ' The entry at index 1 inserts its value, 9.80665, after the 2* typed
                       ' before.
                       App.Raise(f.ListVariable, "OnMouseDoubleClick", DoubleClick)
                       Assert.Equal("2*9.80665", f.TextBox1.Text)
                   End Sub)
        End Using
    End Sub
End Class
