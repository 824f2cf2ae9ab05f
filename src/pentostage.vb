''' <summary>
''' Holds one puzzle board made of 100-pixel cells: stageMap records what each cell holds, a stage
''' bitmap shows the placed pieces, and a library bitmap shows which pieces remain. The constructor
''' sizes the grid and calls initStage to mark the holes. checkCell tests a placement, and setPento
''' and resetPento update the map and both bitmaps together. drawCanvasImage combines the stage with
''' a preview of the moving piece and scales the result to the size given by setValues.
''' </summary>
Public Class pentostage

    ''' <summary>
    ''' These fields are shared, so every instance reads the size and icon of the stage that was
    ''' constructed most recently.
    ''' </summary>
    Public Shared WIDTH As Integer
    Public Shared HEIGHT As Integer
    Public Shared COLNO As Integer
    Public Shared ROWNO As Integer
    Public Shared ICON As Icon
    Public originalImage As Bitmap
    Public stageImage As Bitmap
    Public stageMap(,) As Integer   '-1 indicates the negative pento, n(>0) indicates the ix by user
    Public stageTitle As String


    Public originalLibrary As Bitmap
    Public stageLibrary As Bitmap
    Public originalOutLibrary As Bitmap

    Public negCellStr() As String
    Public negNo As Integer

    Public imagePento As Bitmap

    Public imageTemp As Bitmap
    Public stageRect As Rectangle
    Public canvasRect As Rectangle

    ''' <summary>
    ''' col and row count cells of 100 pixels; map lists the hole cells, comma-separated.
    ''' </summary>
    Public Sub New(_title As String, _col As String, _row As String, _map As String, _icon As Icon, _backimage As Bitmap)
        stageTitle = _title
        COLNO = CInt(_col)
        ROWNO = CInt(_row)
        WIDTH = COLNO * 100
        HEIGHT = ROWNO * 100
        ICON = _icon
        originalImage = _backimage
        stageImage = New Bitmap(_backimage)
        ReDim stageMap(COLNO - 1, ROWNO - 1)
        negCellStr = Split(_map, ",")
        negNo = negCellStr.Length

        originalLibrary = My.Resources.pentoMIMO_library
        stageLibrary = My.Resources.pentoMIMO_library
        originalOutLibrary = My.Resources.pentoMIMO_outline
        imagePento = My.Resources.pentoStage
        imageTemp = My.Resources.pentoTemp
        stageRect = New Rectangle(0, 0, WIDTH, HEIGHT)
        canvasRect = stageRect
        wImage = New Bitmap(WIDTH, HEIGHT)

        initStage()
    End Sub


    Public Sub initStage()

        Dim stGraphics As Graphics = Graphics.FromImage(stageImage)
        Dim libGraphics As Graphics = Graphics.FromImage(stageLibrary)

        For cix As Integer = 0 To COLNO - 1
            For rix As Integer = 0 To ROWNO - 1
                ' 0 marks an empty cell; checkCell and checkGameEnd both depend on it.
                stageMap(cix, rix) = 0
            Next
        Next

        If negNo <> 0 Then
            For six As Integer = 0 To negNo - 1
                If negCellStr(six) = "" Then Continue For
                ' Hole numbers count cells from 1 along each row. With COLNO 6, entry 8 gives 7
                ' Mod 6 = 1 and Floor(7 / 6) = 1, which marks cell (1, 1). Empty entries, such as
                ' one left by a trailing comma, are skipped.
                Dim xx As Integer = CType(CType(negCellStr(six), Double) - 1, Integer) Mod COLNO
                Dim yy As Integer = Math.Floor(CType(CType(negCellStr(six), Double) - 1, Integer) / COLNO)
                stageMap(xx, yy) = -1
            Next
        End If

        ' Redraws the background over the whole stage, which removes any pieces drawn earlier.
        stGraphics.DrawImage(originalImage, stageRect, stageRect, GraphicsUnit.Pixel)
        stGraphics.Dispose()
        libGraphics.Dispose()
        stageLibrary = My.Resources.pentoMIMO_library

    End Sub

    Public Sub resetLibrary(currsetpento As pentoset)
        Dim libGraphics As Graphics = Graphics.FromImage(stageLibrary)
        ' Redraws this piece's library area from the outline picture, as setPento does.
        libGraphics.DrawImage(originalOutLibrary, currsetpento.pentoRect, currsetpento.pentoRect, GraphicsUnit.Pixel)
        libGraphics.Dispose()
    End Sub


    Public Sub setValues(cWidth As Integer, cHeight As Integer)
        canvasRect.Width = cWidth
        canvasRect.Height = cHeight
    End Sub

    Public Function checkGameEnd() As Boolean

        For xi As Integer = 0 To COLNO - 1
            For yi As Integer = 0 To ROWNO - 1
                If stageMap(xi, yi) = 0 Then Return False
            Next
        Next

        Return True
    End Function

    Public Function checkCell(pentoCellDest() As Point) As Boolean

        ' A placement is accepted only when all five cells lie inside the grid and are currently
        ' 0; holes (-1) and occupied cells fail.
        If pentoCellDest.Length <> 5 Then Return False
        For ix As Integer = 0 To 4
            If pentoCellDest(ix).X < 0 Or pentoCellDest(ix).X >= COLNO Or pentoCellDest(ix).Y < 0 Or pentoCellDest(ix).Y >= ROWNO Then
                ' exceeds the canvas
                Return False
            End If
            If stageMap(pentoCellDest(ix).X, pentoCellDest(ix).Y) <> 0 Then
                Return False
            End If
        Next

        Return True

    End Function

    Public Function getCell(xyPoint As Point) As Integer

        ' Reads the map directly, so xyPoint must already be a cell within COLNO by ROWNO.
        Return stageMap(xyPoint.X, xyPoint.Y)

    End Function

    Public Sub setPento(currsetpento As pentoset)

        Dim elmix As Integer
        Dim cElm As New pentoelm
        Dim stGraphics As Graphics = Graphics.FromImage(stageImage)
        Dim libGraphics As Graphics = Graphics.FromImage(stageLibrary)
        cElm.copyElm(currsetpento.elm)

        For elmix = 0 To 4
            stGraphics.DrawImage(imagePento, cElm.pentoImgDest(elmix), cElm.pentoImgSrc(elmix), GraphicsUnit.Pixel)
            ' Writing the piece's IX lets getCell map a later click back to this piece.
            stageMap(cElm.pentoCellDest(elmix).X, cElm.pentoCellDest(elmix).Y) = currsetpento.IX
        Next

        ' The piece's library area switches to the outline picture while the piece is on the
        ' stage.
        libGraphics.DrawImage(originalOutLibrary, currsetpento.pentoRect, currsetpento.pentoRect, GraphicsUnit.Pixel)
        stGraphics.Dispose()
        libGraphics.Dispose()


    End Sub

    Public Sub resetPento(setPento As pentoset)
        Dim elmix As Integer
        Dim cElm As New pentoelm
        Dim srcRect As New Rectangle(0, 0, 100, 100)
        Dim stGraphics As Graphics = Graphics.FromImage(stageImage)
        Dim libGraphics As Graphics = Graphics.FromImage(stageLibrary)
        cElm.copyElm(setPento.elm)

        For elmix = 0 To 4
            ' Each cell is repainted from the first 100-pixel tile of the piece image, srcRect,
            ' and its map entry returns to 0.
            stGraphics.DrawImage(imagePento, cElm.pentoImgDest(elmix), srcRect, GraphicsUnit.Pixel)
            stageMap(cElm.pentoCellDest(elmix).X, cElm.pentoCellDest(elmix).Y) = 0
        Next

        ' Restores the full library picture for this piece's area, undoing setPento's outline.
        libGraphics.DrawImage(originalLibrary, setPento.pentoRect, setPento.pentoRect, GraphicsUnit.Pixel)
        stGraphics.Dispose()
        libGraphics.Dispose()


    End Sub

    Public Sub drawImage(gCanvas As Graphics, gLibrary As Graphics, currSetPento As pentoset)
        drawCanvasImage(gCanvas, currSetPento)
        gLibrary.DrawImage(stageLibrary, 0, 0)
    End Sub
    Public Sub drawImage(gCanvas As Graphics, currSetPento As pentoset)
        drawCanvasImage(gCanvas, currSetPento)
    End Sub

    Public Sub drawCanvasImage(gCanvas As Graphics, currSetPento As pentoset)
        Dim cElm As pentoelm
        Dim wGraphics As Graphics = Graphics.FromImage(wImage)
        cElm = New pentoelm

        ' The composing happens on wImage, so the preview never touches stageImage; only setPento
        ' and resetPento change the stored stage.
        wGraphics.DrawImage(stageImage, 0, 0)

        ' An IX of NOTEMP (-1), which getPento returns for a hole, means there is no piece to
        ' preview.
        If currSetPento.IX <> NOTEMP Then
            cElm.copyElm(currSetPento.elm)

            For elmix As Integer = 0 To 4
                ' Preview cells that fall off the grid are skipped instead of being drawn outside
                ' the stage.
                If cElm.pentoCellDest(elmix).X >= 0 And cElm.pentoCellDest(elmix).X < COLNO And cElm.pentoCellDest(elmix).Y >= 0 And cElm.pentoCellDest(elmix).Y < ROWNO Then
                    wGraphics.DrawImage(imageTemp, cElm.pentoImgDest(elmix), cElm.pentoImgSrc(elmix), GraphicsUnit.Pixel)
                End If
            Next
        End If
        wGraphics.Dispose()
        ' Scales the whole stage to canvasRect. A 6 by 5 stage is 600 by 500 pixels, and after
        ' setValues(300, 250) it is drawn at half size.
        gCanvas.DrawImage(wImage, canvasRect, stageRect, GraphicsUnit.Pixel)

    End Sub

    Public Function getDrawImage() As Bitmap
        Return stageImage
    End Function

    Dim stIG As Graphics
    Dim libG As Graphics
    Dim wImage As Bitmap
    Const NOTEMP As Integer = -1
End Class
