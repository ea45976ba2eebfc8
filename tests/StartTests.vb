''' <summary>
''' The callback given to App sets MainStatus to 3 before the form loads, so the form must come up
''' at the 384-pixel scientific width with its button images, 16 variable rows and an empty answer.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainFormLoadsToTheEndOfForm1Load()
        Using app As New App(Sub() My.Settings.MainStatus = 3)
            app.UI(Sub(f)
                       Assert.Equal("痴心计算器 v1.4", f.TitleText.Text)
                       Assert.Equal(384, f.Width)
                       Assert.Same(My.Resources.Res.b2green.GetType(), f.Button0.BackgroundImage.GetType())
                       Assert.Equal(New Size(34, 27), f.Button20.BackgroundImage.Size)
                       Assert.Equal(New Size(34, 58), f.ButtonCal.BackgroundImage.Size)
                       Assert.Equal(16, f.ListVariable.Items.Count)
                       Assert.Equal("", f.TextAnswer.Text)
                   End Sub)
        End Using
    End Sub
End Class
