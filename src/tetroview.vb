''' <summary>
''' Class for displaying the tetromino elements and handling
''' functions as "show" or "hide"
''' </summary>
Public Class tetroview
    ''' <summary>
    ''' image containing all tetromino elements
    ''' </summary>
    Private canvasImage As New Bitmap(2000, 2000)
    ''' <summary>
    ''' The page containing all tetromino images
    ''' </summary>
    Private imageTetro As Bitmap = My.Resources.tetroStage
    ''' <summary>
    ''' image page for all black tetrominoes
    ''' </summary>
    Private imageTetroB As Bitmap = My.Resources.tetroBlack
    ''' <summary>
    ''' Fills the whole 2000 by 2000 canvas, erasing every piece drawn on it before.
    ''' </summary>
    Public Sub initImage()
        Dim gCanvas As Graphics = Graphics.FromImage(canvasImage)

        gCanvas.Clear(Color.DarkGray)
        gCanvas.Dispose()
    End Sub

    Public Sub drawTetro(ByVal _drawSet As tetroset)
        Dim gCanvas As Graphics = Graphics.FromImage(canvasImage)

        ' A piece has five cells; each one copies its own source rectangle from the page to its
        ' own destination on the canvas, measured in pixels.
        For i = 0 To 4
            gCanvas.DrawImage(imageTetro,
                              _drawSet.elm.tetroImgDest(i),
                              _drawSet.elm.tetroImgSrc(i),
                              GraphicsUnit.Pixel)
        Next
        gCanvas.Dispose()
    End Sub

    ''' <summary>
    ''' Uses the same source rectangles as drawTetro, so both resource pages must place each cell
    ''' image at the same position.
    ''' </summary>
    Public Sub drawTetroBlack(ByVal _drawSet As tetroset)
        Dim gCanvas As Graphics = Graphics.FromImage(canvasImage)

        For i = 0 To 4
            gCanvas.DrawImage(imageTetroB,
                              _drawSet.elm.tetroImgDest(i),
                              _drawSet.elm.tetroImgSrc(i),
                              GraphicsUnit.Pixel)
        Next
        gCanvas.Dispose()
    End Sub

    ''' <summary>
    ''' Hands out a copy, so the caller can keep or change it without touching the canvas.
    ''' </summary>
    Public Function getImage() As Bitmap
        Return canvasImage.Clone
    End Function

End Class
