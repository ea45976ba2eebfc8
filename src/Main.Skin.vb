' Gives the form's buttons their skin: control shapes are clipped to rounded rectangles, button
' frame images are cut from two strip bitmaps, and each button receives a background image, with
' three buttons also getting three Pic frames. DealPics fills the shared ButtonBitmap and
' ButtonBitmapBig arrays and must run before LoadPics, which reads ButtonBitmap(0) and
' ButtonBitmapBig(0) to (2). Paint2 builds its outline through CreateRound and applies it as the
' control's Region.
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Drawing2D
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "读取皮肤及相关 圆角按钮"

    ''' <summary>
    ''' Traces the outline clockwise from the top edge, joining each straight side to a quarter arc.
    ''' Each arc's bounding box is radius by radius, and the top and left sides sit one pixel
    ''' outside rect. CloseFigure joins the last arc back to the start.
    ''' </summary>
    Private Function CreateRound(ByVal rect As Rectangle, ByVal radius As Integer) As GraphicsPath

        Dim gp As New GraphicsPath

        gp.AddLine(rect.Left + radius - 1, rect.Top - 1, rect.Right - radius, rect.Top - 1)
        gp.AddArc(rect.Right - radius, rect.Top - 1, radius, radius, 270, 90)
        gp.AddLine(rect.Right, rect.Top + radius, rect.Right, rect.Bottom - radius)

        gp.AddArc(rect.Right - radius, rect.Bottom - radius, radius, radius, 0, 90)
        gp.AddLine(rect.Right - radius, rect.Bottom, rect.Left + radius, rect.Bottom)

        gp.AddArc(rect.Left - 1, rect.Bottom - radius, radius, radius, 90, 90)
        gp.AddLine(rect.Left - 1, rect.Top + radius, rect.Left - 1, rect.Bottom - radius)

        gp.AddArc(rect.Left - 1, rect.Top - 1, radius, radius, 180, 90)
        gp.CloseFigure()

        Return gp

    End Function

    ''' <summary>
    ''' sender is late-bound, so any object with Width, Height and Region works at run time, and
    ''' anything else fails there. round is multiplied by 4: a 100 by 40 control with margin 2 and
    ''' round 3 gets rect (2, 2, 96, 36) and radius 12.
    ''' </summary>
    Public Sub Paint2(ByVal sender As Object, ByVal round As Integer, ByVal margin As Integer)

        Dim rect As New Rectangle(margin, margin, sender.width - margin * 2, sender.height - margin * 2)
        Dim myPath As GraphicsPath = CreateRound(rect, round * 4)
        sender.Region = New Region(myPath)
        myPath.Dispose()

    End Sub

    ''' <summary>
    ''' Cuts each strip bitmap into four 34-pixel-wide frames laid side by side, small ones from b2
    ''' and tall ones from b1, into the shared arrays that LoadPics reads.
    ''' </summary>
    Private Sub DealPics() '处理图片

        Dim BMPNow As Bitmap = My.Resources.Res.b2, i As Integer
        For i = 0 To 3
            ' Frame i starts at x = i * 34, so frame 3 begins at x = 102. b2 must therefore be at
            ' least 136 pixels wide and 27 high, or Clone fails.
            ButtonBitmap(i) = BMPNow.Clone(New Rectangle(i * 34, 0, 34, 27), System.Drawing.Imaging.PixelFormat.DontCare)
        Next

        BMPNow = My.Resources.Res.b1
        For i = 0 To 3
            ' These frames are 58 pixels high, so b1 needs the same 136-pixel width and a height
            ' of at least 58.
            ButtonBitmapBig(i) = BMPNow.Clone(New Rectangle(i * 34, 0, 34, 58), System.Drawing.Imaging.PixelFormat.DontCare)
        Next

    End Sub

    ''' <summary>
    ''' Gives each button its skin by colour: green, yellow or red images from resources, or the
    ''' first small frame cut from b2.
    ''' </summary>
    Private Sub LoadPics() '加载皮肤图片

        Button0.BackgroundImage = My.Resources.Res.b2green
        ' ButtonBitmap(0) is Nothing unless DealPics has already run.
        Button20.BackgroundImage = ButtonBitmap(0)

        Button1.BackgroundImage = My.Resources.Res.b2green
        Button21.BackgroundImage = ButtonBitmap(0)

        Button2.BackgroundImage = My.Resources.Res.b2green
        Button22.BackgroundImage = ButtonBitmap(0)


        Button3.BackgroundImage = My.Resources.Res.b2green

        Button4.BackgroundImage = My.Resources.Res.b2green
        Button24.BackgroundImage = ButtonBitmap(0)


        Button5.BackgroundImage = My.Resources.Res.b2green
        Button25.BackgroundImage = ButtonBitmap(0)


        Button6.BackgroundImage = My.Resources.Res.b2green
        Button26.BackgroundImage = ButtonBitmap(0)


        Button7.BackgroundImage = My.Resources.Res.b2green
        Button27.BackgroundImage = ButtonBitmap(0)


        Button8.BackgroundImage = My.Resources.Res.b2green
        Button28.BackgroundImage = My.Resources.Res.b2yellow

        Button9.BackgroundImage = My.Resources.Res.b2green
        Button29.BackgroundImage = ButtonBitmap(0)

        Button10.BackgroundImage = My.Resources.Res.b2yellow
        Button30.BackgroundImage = ButtonBitmap(0)

        Button11.BackgroundImage = My.Resources.Res.b2yellow
        Button31.BackgroundImage = ButtonBitmap(0)

        Button33.BackgroundImage = ButtonBitmap(0)

        Button35.BackgroundImage = ButtonBitmap(0)

        Button19.BackgroundImage = ButtonBitmap(0)

        Button32.BackgroundImage = My.Resources.Res.b2red

        Button37.BackgroundImage = My.Resources.Res.b2red

        Button36.BackgroundImage = ButtonBitmap(0)

        Button12.BackgroundImage = My.Resources.Res.b2yellow

        ButtonDot.BackgroundImage = My.Resources.Res.b2green

        Button13.BackgroundImage = My.Resources.Res.b2yellow

        ButtonBack.BackgroundImage = My.Resources.Res.b2red

        Button14.BackgroundImage = My.Resources.Res.b2red

        ButtonE.BackgroundImage = My.Resources.Res.b2green

        Button15.BackgroundImage = My.Resources.Res.b2yellow

        Button16.BackgroundImage = ButtonBitmap(0)
        Button17.BackgroundImage = My.Resources.Res.b2yellow

        Button18.BackgroundImage = My.Resources.Res.b2yellow

        Buttonkl.BackgroundImage = My.Resources.Res.b2red

        ButtonCal.BackgroundImage = ButtonBitmap(0)

        ' Only frames 0 to 2 go into Pic0 to Pic2. ButtonHis and btnHisDel take their frames from
        ' separate resources instead of a cut strip.
        ButtonCal.Pic0 = ButtonBitmapBig(0) '装入动画队列
        ButtonCal.Pic1 = ButtonBitmapBig(1)
        ButtonCal.Pic2 = ButtonBitmapBig(2)

        ButtonHis.Pic0 = My.Resources.Res.HisDown0
        ButtonHis.Pic1 = My.Resources.Res.HisDown1
        ButtonHis.Pic2 = My.Resources.Res.HisDown2

        btnHisDel.Pic0 = My.Resources.Res.HisDel0
        btnHisDel.Pic1 = My.Resources.Res.HisDel1
        btnHisDel.Pic2 = My.Resources.Res.HisDel2

        Buttonkr.BackgroundImage = My.Resources.Res.b2red
        ButtonS1.BackgroundImage = My.Resources.Res.b2yellow
        ButtonS2.BackgroundImage = My.Resources.Res.b2yellow

        ' This later assignment replaces the small frame set above, so ButtonCal starts with the
        ' first tall frame, which matches Pic0.
        ButtonCal.BackgroundImage = ButtonBitmapBig(0)

        btnMSaveto.BackgroundImage = My.Resources.Res.b2yellow
        ButtonClearM.BackgroundImage = My.Resources.Res.b2yellow

    End Sub

#End Region

End Class
