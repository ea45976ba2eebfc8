''' <summary>
''' Each test starts a fresh App, runs on the main form that app.UI passes in, and checks
''' My.Settings beside the form, so each toggle must both change the form and persist its setting.
''' The cases cover the memory slots, the width switch of the mode button and the options in the
''' about dialog.
''' </summary>
Public Class PanelTests

    <Fact>
    Public Sub MemoryPanelStoresReadsAndClearsTheSlots()
        Using app As New App()
            app.UI(Sub(f)
                       ' Opening the panel makes the form 42 pixels taller, 238 to 280, and the
                       ' second press at the end undoes both.
                       App.Raise(f.btnMemory, "OnMouseDown", App.Click)
                       Assert.True(f.KeyBoxMemory.Visible)
                       Assert.Equal(280, f.Height)
                       Assert.True(My.Settings.IfMemoryVisible)

                       App.Calc(f, "6*7")
                       f.btnMSaveto.PerformClick()
                       ' ButtonSave2 stores into M1 and ButtonSave3 into M2; 6*7 leaves 42 for the
                       ' store.
                       f.ButtonSave2.PerformClick()
                       Assert.Equal(42.0, My.Settings.M1)
                       ' An unfinished expression such as 2+ stores nothing usable, so M2 stays
                       ' 0.0.
                       App.Calc(f, "2+")
                       f.btnMSaveto.PerformClick()
                       f.ButtonSave3.PerformClick()
                       Assert.Equal(0.0, My.Settings.M2)

                       f.TextBox1.Text = ""
                       ' btnMSaveto arms a store for one slot click only, so this later click
                       ' types the slot name B into the input instead.
                       f.ButtonSave2.PerformClick()
                       Assert.Equal("B", f.TextBox1.Text)
                       ' B reads M1, so B+1 gives 42+1, and the answer shows with a leading =.
                       App.Calc(f, "B+1")
                       Assert.Equal("=43", f.TextAnswer.Text)

                       f.ButtonClearM.PerformClick()
                       Assert.Equal(0.0, My.Settings.M1)
                       ' Once the slots are cleared B reads 0, so the same input gives =1.
                       App.Calc(f, "B+1")
                       Assert.Equal("=1", f.TextAnswer.Text)

                       App.Raise(f.btnMemory, "OnMouseDown", App.Click)
                       Assert.False(f.KeyBoxMemory.Visible)
                       Assert.Equal(238, f.Height)
                       Assert.False(My.Settings.IfMemoryVisible)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ModeButtonSwitchesBetweenNormalAndScientific()
        Using app As New App()
            app.UI(Sub(f)
                       Assert.Equal(239, f.Width)
                       ' Each click flips between 239 wide with MainStatus 2 and 384 wide with
                       ' MainStatus 3.
                       App.Raise(f.btnMenu, "OnClick", EventArgs.Empty)
                       Assert.Equal(384, f.Width)
                       Assert.Equal(3, My.Settings.MainStatus)
                       App.Raise(f.btnMenu, "OnClick", EventArgs.Empty)
                       Assert.Equal(239, f.Width)
                       Assert.Equal(2, My.Settings.MainStatus)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AboutDialogShowsTheVersionAndSetsTheOptions()
        Using app As New App()
            app.UI(Sub(f)
                       App.Raise(f.TitleIcon, "OnClick", EventArgs.Empty)
                       ' Single fails unless exactly one about form is open.
                       Dim about As frmAbout = Application.OpenForms.OfType(Of frmAbout)().Single()
                       Assert.True(about.Visible)
                       Assert.Equal("痴心计算器 V1.4", about.Text)
                       Assert.Contains("1.4", about.TextMain.Text)
                       Assert.DoesNotContain("Version", about.TextMain.Text)

                       App.Raise(about.CheckAutoCopy, "OnClick", EventArgs.Empty)
                       App.Raise(about.CheckTip, "OnClick", EventArgs.Empty)
                       App.Raise(about.CheckAutoHide, "OnClick", EventArgs.Empty)
                       Assert.True(f.IfAutoCopy)
                       Assert.True(My.Settings.IfAutoCopy)
                       Assert.False(f.IfTipHelp)
                       Assert.False(My.Settings.IfTipHelp)
                       Assert.False(f.IfAutoHide2)
                       Assert.False(My.Settings.IfAutoHide)

                       ' A second click on the title icon hides the same dialog rather than
                       ' opening another.
                       App.Raise(f.TitleIcon, "OnClick", EventArgs.Empty)
                       Assert.False(about.Visible)
                   End Sub)
        End Using
    End Sub
End Class
