''' <summary>
''' Paints pentomino cells onto a fixed 2000 by 2000 pixel canvas, using either the normal tile
''' image or the black one. initImage clears the canvas to dark gray. Both draw methods copy five
''' 100-pixel tiles, taking the source and destination rectangles from the set's element. getImage
''' returns a copy of the result built up so far.
''' </summary>
Public Class pentoView
    Private canvasImage As Bitmap
    Private imagePento As Bitmap
    Private imagePentoB As Bitmap
    Public Sub New()
        canvasImage = New Bitmap(2000, 2000)
        imagePento = My.Resources.pentoStage
        imagePentoB = My.Resources.pentoBlack
    End Sub

    Public Sub initImage()

        Dim gra As Graphics

        gra = Graphics.FromImage(canvasImage)
        gra.Clear(Color.DarkGray)
        gra.Dispose()

    End Sub
    Public Sub drawPento(_drawSet As pentoset)
        Dim elmix As Integer

        Dim gra As Graphics

        gra = Graphics.FromImage(canvasImage)
        For elmix = 0 To 4
            gra.DrawImage(imagePento, _drawSet.elm.pentoImgDest(elmix), _drawSet.elm.pentoImgSrc(elmix), GraphicsUnit.Pixel)
        Next
        gra.Dispose()

    End Sub

    Public Sub drawPentoBlack(_drawSet As pentoset)

        Dim elmix As Integer

        Dim gra As Graphics

        gra = Graphics.FromImage(canvasImage)
        For elmix = 0 To 4
            gra.DrawImage(imagePentoB, _drawSet.elm.pentoImgDest(elmix), _drawSet.elm.pentoImgSrc(elmix), GraphicsUnit.Pixel)
        Next
        gra.Dispose()

    End Sub
    Public Function getImage() As Bitmap

        ' Clone gives the caller its own bitmap, so later draws on the canvas do not alter an
        ' image already returned.
        Return canvasImage.Clone

    End Function

End Class
