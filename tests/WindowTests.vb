''' <summary>
''' Tests raise mouse and click handlers on the title bar, buttons and tray, then use App.Wait so
''' the form's timed slides can run while the cursor sits away from or beside the window.
''' </summary>
Public Class WindowTests
    Private Shared Function Mouse(ByVal Clicks As Integer, ByVal X As Integer, ByVal Y As Integer) As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, Clicks, X, Y, 0)
    End Function

    <Fact>
    Public Sub TitleDragMovesTheFormWhichSnapsAndHidesAtTheEdges()
        Using app As New App()
            app.UI(Sub(f)
                       ' The press at (10,5) and move to (40,25) should shift the form by the
                       ' pointer's offset, 30 right and 20 down.
                       Dim Left As Integer = f.Left, Top As Integer = f.Top
                       App.Raise(f.TitleBox, "OnMouseDown", Mouse(1, 10, 5))
                       App.Raise(f.TitleBox, "OnMouseMove", Mouse(0, 40, 25))
                       App.Raise(f.TitleBox, "OnMouseUp", Mouse(1, 40, 25))
                       Assert.Equal(Left + 30, f.Left)
                       Assert.Equal(Top + 20, f.Top)
                       ' A Top of 10 is close enough to the edge to snap to 0, and so is a Left of
                       ' 12.
                       f.Top = 10
                       Assert.Equal(0, f.Top)
                       f.Top = 100
                       f.Left = 12
                       Assert.Equal(0, f.Left)
                       ' With the cursor far away, the form is left to slide out at the left edge.
                       Cursor.Position = New Point(600, 600)
                   End Sub)
            App.Wait(1500)
            ' The form slides out to a 4-pixel strip; openbox keeps a tenth of a window on screen.
            Assert.InRange(app.UI(Function(f) f.Left + f.Width), 4, 24)
            ' Pointing at x=1 beside the strip brings the form fully back to Left 0.
            app.UI(Sub(f) Cursor.Position = New Point(1, f.Top + 20))
            App.Wait(1000)
            Assert.Equal(0, app.UI(Function(f) f.Left))
        End Using
    End Sub

    <Fact>
    Public Sub MinimizeSlidesToTheCornerAndTheTrayIconHidesAndShows()
        Using app As New App()
            app.UI(Sub(f)
                       Cursor.Position = New Point(f.Left + 20, f.Top + 20)
                       App.Raise(f.ButtonMini, "OnClick", EventArgs.Empty)
                       ' Minimizing parks the form in the bottom-right corner of the working area.
                       Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width - f.Width, f.Left)
                       Assert.Equal(Screen.PrimaryScreen.WorkingArea.Height - f.Height, f.Top)
                       App.Raise(f.Tray, "OnMouseClick", App.Click)
                       Assert.False(f.Visible)
                       App.Raise(f.Tray, "OnMouseClick", App.Click)
                       Assert.True(f.Visible)
                   End Sub)
        End Using
    End Sub
End Class
