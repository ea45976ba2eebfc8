Public Class frmAbout
    Dim txt As String
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load fills the check boxes from the saved auto-hide and auto-copy settings and from
        ' Main's current tip flag; changing Checked here can raise the CheckedChanged handlers
        ' below, which write the same values back.
        CheckAutoHide.Checked = My.Settings.IfAutoHide
        CheckAutoCopy.Checked = My.Settings.IfAutoCopy
        CheckTip.Checked = Main.IfTipHelp
        ' Every occurrence of the word "Version" in the body text is replaced with Main.Version,
        ' so the designer text must contain that word to show the version.
        TextMain.Text = Replace(TextMain.Text, "Version", Main.Version)

        Me.Text = "痴心计算器 V" & Main.Version
        Me.Show()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("http://blog.example/s/calculator.html")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hiding rather than closing keeps this form instance, so it can be shown again.
        Me.Hide()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://blog.example/home")
    End Sub

    Private Sub CheckBoxAutoHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAutoHide.CheckedChanged
        ' The in-memory flag is set first and then copied into My.Settings, so both always match;
        ' here Main's flag is IfAutoHide2.
        Main.IfAutoHide2 = CheckAutoHide.Checked
        My.Settings.IfAutoHide = Main.IfAutoHide2

    End Sub

    Private Sub CheckBoxTip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckTip.CheckedChanged
        Main.IfTipHelp = CheckTip.Checked
        My.Settings.IfTipHelp = Main.IfTipHelp


    End Sub

    Private Sub CheckAutoCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAutoCopy.CheckedChanged
        Main.IfAutoCopy = CheckAutoCopy.Checked
        My.Settings.IfAutoCopy = Main.IfAutoCopy
    End Sub

End Class
