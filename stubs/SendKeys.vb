' Stand-in for System.Windows.Forms.SendKeys, whose Mono version cannot type the keypad's keys: it
' rejects a character in braces such as {(}, reads {^} and {%} as Ctrl and Alt, types a quote as
' an apostrophe, and its {LEFT} does not move the caret. Main's keys call SendKeys.Send, which
' finds this class first. Send types into the focused text box of the active form, as the real
' one does, the keys that the keypad's tags hold: characters, a character in braces, {LEFT} and
' {BS}.
Imports System.Text.RegularExpressions

Public Class SendKeys
    Public Shared Sub Send(ByVal Keys As String)
        If Form.ActiveForm Is Nothing Then Exit Sub
        Dim Box As TextBoxBase = TryCast(Form.ActiveForm.ActiveControl, TextBoxBase)
        If Box Is Nothing Then Exit Sub
        For Each Key As Match In Regex.Matches(Keys, "\{(.[^}]*)\}|.")
            Select Case Key.Groups(1).Value
                Case "LEFT"
                    Box.Select(Math.Max(Box.SelectionStart - 1, 0), 0)
                Case "BS"
                    If Box.SelectionLength = 0 And Box.SelectionStart > 0 Then Box.Select(Box.SelectionStart - 1, 1)
                    Box.SelectedText = ""
                Case ""
                    Box.SelectedText = Key.Value
                Case Else
                    Box.SelectedText = Key.Groups(1).Value
            End Select
        Next
    End Sub
End Class
