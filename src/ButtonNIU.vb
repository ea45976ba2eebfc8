''' <summary>
''' Fades a hover image over the child control B by stepping one alpha value on each Timer1 tick and
''' repainting. Mouse move and leave pick the fade direction. Mouse down shows the pressed image
''' with no overlay, and mouse up restores the normal background with the overlay fully shown.
''' </summary>
Public Class ButtonNIU
    ''' <summary>
    ''' 255 hides the hover image; 0 draws it at its own alpha.
    ''' </summary>
    Dim a As Integer = 255
    ''' <summary>
    ''' 0 = outside or fading out, 1 = hovering, 2 = pressed.
    ''' </summary>
    Dim isMouseState As Integer = 0
    ''' <summary>
    ''' 0 is the hover overlay, 1 the normal background, 2 the pressed background.
    ''' </summary>
    Dim TBitmap(2) As Bitmap

    Private Sub ButtonNIU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TBitmap(0) = My.Resources.Res.b1
        TBitmap(1) = My.Resources.Res.b1
        TBitmap(2) = My.Resources.Res.b1
    End Sub

    WriteOnly Property Pic0() As Object
        Set(ByVal value As Object)
            TBitmap(1) = value
        End Set
    End Property

    WriteOnly Property Pic1() As Object
        Set(ByVal value As Object)
            TBitmap(0) = value
            ' Shows TBitmap(1), so set Pic0 before Pic1 for the chosen normal image to appear.
            B.BackgroundImage = TBitmap(1)
        End Set
    End Property

    WriteOnly Property Pic2() As Object
        Set(ByVal value As Object)
            TBitmap(2) = value
        End Set
    End Property

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If (isMouseState = 1) Then
            If (a > 0) Then
                ' From 255 this gives 191, 127, 63, then -1 clamped to 0, so a fade-in takes four
                ' ticks.
                a = a - 64
            End If
            If (a < 0) Then
                a = 0
            End If
            If (a = 0) Then
                Timer1.Enabled = False
            End If

        End If

        If isMouseState = 0 Then
            If (a < 255) Then
                ' From 0 this gives 64, 128, 192, then 256 clamped to 255.
                a = a + 64
            End If
            If (a > 255) Then
                a = 255
                Timer1.Enabled = False
            End If
            If (a = 255) Then
                Timer1.Enabled = False
            End If
        End If

        If isMouseState = 2 Then
            a = 0
        End If

        B.Refresh()
    End Sub

    Private Sub B_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles B.Paint

        If (isMouseState = 2) Then
            Exit Sub
        End If


        Dim g2 As Graphics = e.Graphics

        Dim i2 As Integer
        For i2 = 0 To Me.Height - 1

            Dim j2 As Integer

            For j2 = 0 To Me.Width - 1

                ' With a = 127 and an opaque pixel, the alpha is 128. GetPixel reads every point
                ' of the control, so TBitmap(0) must be at least the control's size.
                Using p2 As New Pen(Color.FromArgb((255 - a) * (TBitmap(0).GetPixel(j2, i2).A / 255), TBitmap(0).GetPixel(j2, i2).R, TBitmap(0).GetPixel(j2, i2).G, TBitmap(0).GetPixel(j2, i2).B))
                    g2.DrawLine(p2, New Point(j2, i2), New Point(j2, i2 + 1))
                End Using
            Next
        Next
    End Sub

    Private Sub B_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        isMouseState = 0
        Timer1.Enabled = True
    End Sub

    Private Sub B_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Only the first move after leaving starts a fade-in.
        If (isMouseState = 0) Then
            isMouseState = 1
        Else
            Exit Sub
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub B_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        isMouseState = 2
        B.BackgroundImage = TBitmap(2)
        Timer1.Enabled = False
    End Sub

    Private Sub B_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        isMouseState = 1
        ' The next tick in state 1 sees a = 0 and stops the timer.
        a = 0
        B.BackgroundImage = TBitmap(1)
        Timer1.Enabled = True
    End Sub

    Private Sub B_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B.Click

    End Sub

End Class
