''' <summary>
''' Class handling the board and library images.<br/>
''' <br/>
''' The board image is composed of a set of 
''' ((tetrostage.COLNO * tetrostage.ROWNO)) cells.
'''
''' <pre>
''' Initially the board ("stage") is modelized into two images:
''' the <c>stageImage</c> which displays the stage picture, the 
''' stageMap which is a matrix storing the informations
''' about the cell:
''' <list type="bullet">
''' <item>0 empty cell</item>
''' <item>the number of the plate which has been put over it if any</item>
''' <item>-1 if a hole (see <c>negCellStr</c>), really a hole, not a not yet filled cell</item>
''' </list>
''' </pre>
''' </summary>
Public Class tetrostage

    ''' <summary>
    ''' The width of the board and above, the cell numbers
    ''' </summary>
    Public Shared WIDTH As Integer
    ''' <summary>
    ''' The height of the board and left, the cell numbers
    ''' </summary>
    Public Shared HEIGHT As Integer
    ''' <summary>
    ''' The number of cell columns of the board
    ''' </summary>
    Public Shared COLNO As Integer
    ''' <summary>
    ''' The numbers of cell rows of the board
    ''' </summary>
    Public Shared ROWNO As Integer
    ''' <summary>
    ''' META: the icons of the game board and library are saved in
    ''' order to be included into other components
    ''' </summary>
    Public Shared ICON As Icon

    ''' <summary>
    ''' the image of the game board before the setting of plates 
    ''' and with or without holes
    ''' </summary>
    Public originalImage As Bitmap

    ''' <summary>
    ''' The image of the game board while the game running
    ''' plates are settled at cell locations or moved out
    ''' </summary>
    Public stageImage As Bitmap


    ''' <summary>
    ''' Indexed as (col, row): 0 is a free cell, -1 a hole, any other value the IX of the plate
    ''' covering it.
    ''' </summary>
    Public stageMap(,) As Integer
    ''' <summary>
    ''' Contains The stage title from the stage definition file
    ''' </summary>
    Public stageTitle As String
    ''' <summary>
    ''' Initial library of pieces (the one before the
    ''' game starts (or restarts)
    ''' </summary>
    Public originalLibrary As Bitmap
    ''' <summary>
    ''' The library of pieces during the game
    ''' </summary>
    Public stageLibrary As Bitmap

    Public originalOutLibrary As Bitmap
    ''' <summary>
    ''' Hole cell numbers, counted from 1 row by row; only the first negNo entries are read.
    ''' </summary>
    Public negCellStr(-1) As String
    Public negNo As Integer


    ''' <summary>
    ''' Intermediate image containing the real piece
    ''' </summary>
    Public imagetetro As Bitmap
    ''' <summary>
    ''' (huge) image containing all colored pieces
    ''' </summary>
    Public imageTemp As Bitmap

    ''' <summary>
    ''' The rectangle where the color elements should 
    ''' be copied if they are placed on the board 
    ''' (The rectangle on the board to be colored)
    ''' </summary>
    Public stageRect As Rectangle

    ''' <summary>
    ''' The rectangle where the color elements should 
    ''' be copied on the canvas  
    ''' (containing unused part)
    ''' </summary>
    Public canvasRect As Rectangle

    ''' <summary>
    ''' The Graphics of the stage images
    ''' </summary>
    Private stIG As Graphics
    ''' <summary>
    ''' The Graphics of the Library images
    ''' </summary>
    Private libG As Graphics
    Private wImage As Bitmap

    ''' <summary>
    ''' An IX of -1 means no piece is hovering, so only the board is drawn.
    ''' </summary>
    Private Const NOTEMP As Integer = -1

    ''' <summary>
    ''' Builds the stage of a board of col by row cells of 100 pixels, with the hole cells that
    ''' map lists, and clears it through initStage.
    ''' </summary>
    Public Sub New(ByVal _title As String, ByVal _col As String, ByVal _row As String,
                   ByVal _map As String, ByVal _icon As Icon, ByVal _backimage As Bitmap)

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

        originalLibrary = My.Resources.polyo234
        stageLibrary = My.Resources.polyo234
        originalOutLibrary = My.Resources.polyo234r
        imagetetro = My.Resources.tetroStage
        imageTemp = My.Resources.tetroTemp

        stageRect = New Rectangle(0, 0, WIDTH, HEIGHT)
        canvasRect = stageRect
        wImage = New Bitmap(WIDTH, HEIGHT)

        initStage()

    End Sub

    ''' <summary>
    ''' stageMap must already be sized COLNO by ROWNO. Every cell is cleared first and then the
    ''' holes are marked again, so a restart removes all plates but keeps the holes.
    ''' </summary>
    Public Sub initStage()

        Dim col As Integer
        Dim row As Integer
        Dim gStage As Graphics = Graphics.FromImage(stageImage)
        Dim gLibrary As Graphics = Graphics.FromImage(stageLibrary)

        For col = 0 To COLNO - 1
            For row = 0 To ROWNO - 1
                stageMap(col, row) = 0
            Next
        Next

        If (negNo <> 0) Then
            For i = 0 To negNo - 1
                ' Empty entries are skipped; an entry that is not a number throws on conversion.
                If negCellStr(i) <> "" Then
                    ' Cell number n gives col = (n - 1) Mod COLNO and row = (n - 1) / COLNO
                    ' rounded down; with COLNO = 10, cell 23 is col 2, row 2.
                    col = CInt(negCellStr(i) - 1) Mod COLNO
                    row = CInt(Math.Floor(CInt(negCellStr(i) - 1) / COLNO))
                    stageMap(col, row) = -1
                End If
            Next
        End If

        ' copy the board from original image
        gStage.DrawImage(originalImage, stageRect, stageRect, GraphicsUnit.Pixel)
        gStage.Dispose()
        gLibrary.Dispose()

        ' load the library image from the resources
        stageLibrary = My.Resources.polyo234

    End Sub

    ''' <summary>
    ''' Set back the library image in its original state
    ''' </summary>
    ''' <param name="currsettetro">Settetro currently displayed</param>
    ''' <remarks>The area of <c>currsettetro</c> in the <c>stageLibrary</c>
    ''' is copied from the <c>originalOutLibrary</c></remarks>
    Public Sub resetLibrary(currsettetro As tetroset)

        Dim libg As Graphics = Graphics.FromImage(stageLibrary)

        libg.DrawImage(originalOutLibrary,
                        currsettetro.tetroRect,
                        currsettetro.tetroRect,
                        GraphicsUnit.Pixel)
        libg.Dispose()

    End Sub

    ''' <summary>
    ''' Only the size changes; the position of canvasRect is kept.
    ''' </summary>
    Public Sub setValues(ByVal cWidth As Integer,
                         ByVal cHeight As Integer)
        canvasRect.Width = cWidth
        canvasRect.Height = cHeight


    End Sub

    ''' <summary>
    ''' check if the game is over (by detecting if the board
    ''' is still containing unoccupied cells.
    ''' </summary>
    ''' <returns>true if game is ended</returns>
    Public Function checkGameEnd() As Boolean
        ' Holes and placed plates both count as covered, so a board with no free cell at all
        ' reports the end at once.
        For col As Integer = 0 To COLNO - 1
            For row As Integer = 0 To ROWNO - 1
                If stageMap(col, row) = 0 Then
                    Return False
                End If
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Function used for checking if the location on the map
    ''' can be used to put or not a tetromino element
    ''' </summary>
    ''' <returns>true if the tetroCellDest may (could) be put
    ''' on the board</returns>
    ''' <remarks>
    ''' if for the given set of tetroCellDest some cells 
    ''' correspond to holes or to cell occupied by other
    ''' plates we return "false"
    ''' </remarks>
    Public Function checkCell(ByVal tetroCellDest() As Point) _
        As Boolean

        ' Any cell count other than five is refused.
        If tetroCellDest.Length <> 5 Then
            Return False
        End If
        For i = 0 To 4
            ' The bounds are tested before the map is read, so an off-board cell gives false
            ' instead of an index error.
            If (tetroCellDest(i).X) < 0 Or
                tetroCellDest(i).X >= COLNO Or
                tetroCellDest(i).Y < 0 Or
                tetroCellDest(i).Y >= ROWNO Then
                Return False
            End If
            ' A non-zero value is either a hole or another plate.
            If (stageMap(tetroCellDest(i).X, tetroCellDest(i).Y) <> 0) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Function to retrieve the occupied status of a cell:
    ''' </summary>
    ''' <param name="xyPoint">coordinates of the cell we need to
    ''' get status.</param>
    ''' <returns>0 if the cell is empty, -1 for a hole, otherwise
    ''' the number of the plate put over it</returns>
    Public Function getCell(ByVal xyPoint As Point) As Integer

        ' There is no bounds check; a point off the board throws.
        Return stageMap(xyPoint.X, xyPoint.Y)
    End Function
    ''' <summary>
    ''' Set (draw) the currsettetro on the board
    ''' </summary>
    ''' <param name="currsettetro">tetroset to be set
    ''' (placed) on the board</param>
    Public Sub settetro(ByVal currsettetro As tetroset)

        ' Nothing is checked here; call checkCell first, since an off-board cell throws and an
        ' occupied cell would be overwritten.
        Dim tElm As New tetroelm
        Dim gStage As Graphics = Graphics.FromImage(stageImage)
        Dim gLibrary As Graphics = Graphics.FromImage(stageLibrary)


        tElm.copyElm(currsettetro.elm)

        For i = 0 To 4

            gStage.DrawImage(imagetetro,
                                tElm.tetroImgDest(i),
                                tElm.tetroImgSrc(i),
                                GraphicsUnit.Pixel)
            ' IX must not be 0, or the covered cells would still read as free.
            stageMap(tElm.tetroCellDest(i).X, tElm.tetroCellDest(i).Y) = currsettetro.IX

        Next i


        ' reset the library
        gLibrary.DrawImage(originalOutLibrary,
                                currsettetro.tetroRect,
                                currsettetro.tetroRect,
                                GraphicsUnit.Pixel)
        gStage.Dispose()
        gLibrary.Dispose()

    End Sub

    ''' <summary>
    ''' remove set (unset) tetromino from board and put it
    ''' in the library
    ''' </summary>
    ''' <param name="settetro">tetromino "dropped back" from
    ''' the board into the library</param>
    ''' <remarks>
    ''' Only one call to this function per <tetroSET></tetroSET>
    ''' </remarks>
    Public Sub resettetro(ByVal settetro As tetroset)

        Dim tElm As New tetroelm
        Dim gStage As Graphics
        ' The 100 by 100 square at the origin of imagetetro is drawn over each cell to erase the
        ' piece.
        Dim backRect As New Rectangle(0, 0, 100, 100)
        gStage = Graphics.FromImage(stageImage)
        Dim gLibrary As Graphics = Graphics.FromImage(stageLibrary)

        tElm.copyElm(settetro.elm)

        For i = 0 To 4

            gStage.DrawImage(imagetetro,
                                tElm.tetroImgDest(i),
                                backRect,
                                GraphicsUnit.Pixel)
            ' The cells become free again for checkCell and count as uncovered in checkGameEnd.
            stageMap(tElm.tetroCellDest(i).X, tElm.tetroCellDest(i).Y) = 0

        Next i


        ' Redraws the piece's area from originalLibrary so it shows in the library again; settetro
        ' blanks the same area from originalOutLibrary.
        gLibrary.DrawImage(originalLibrary,
                            settetro.tetroRect,
                            settetro.tetroRect,
                            GraphicsUnit.Pixel)
        gStage.Dispose()
        gLibrary.Dispose()

    End Sub


    ''' <summary>
    ''' Draws the board with the hovering piece, then the whole library at its origin.
    ''' </summary>
    Public Sub drawImage(ByVal gCanvas As Graphics,
                         ByVal gLibrary As Graphics,
                         ByVal currSettetro As tetroset)

        drawCanvasImage(gCanvas, currSettetro)
        gLibrary.DrawImage(stageLibrary, 0, 0)

    End Sub

    Public Sub drawImage(ByVal gCanvas As Graphics,
                         ByVal currSettetro As tetroset)

        drawCanvasImage(gCanvas, currSettetro)

    End Sub

    Public Sub drawCanvasImage(ByVal gCanvas As Graphics,
                         ByVal currSettetro As tetroset)

        ' The board and the hovering piece are combined in wImage, so stageImage only ever holds
        ' placed plates.
        Dim wg As Graphics = Graphics.FromImage(wImage)
        Dim tElm As New tetroelm

        wg.DrawImage(stageImage, 0, 0)

        ' The hovering piece is drawn only when one is active.
        If currSettetro.IX <> NOTEMP Then
            tElm.copyElm(currSettetro.elm)
            For i = 0 To 4
                If tElm.tetroCellDest(i).X >= 0 And
                    tElm.tetroCellDest(i).X < COLNO And
                    tElm.tetroCellDest(i).Y >= 0 And
                    tElm.tetroCellDest(i).Y < ROWNO Then
                    wg.DrawImage(imageTemp,
                                  tElm.tetroImgDest(i),
                                  tElm.tetroImgSrc(i),
                                  GraphicsUnit.Pixel)
                End If

            Next
        End If
        wg.Dispose()

        ' Copies the stageRect part into canvasRect, scaling it when the two sizes differ.
        gCanvas.DrawImage(wImage, canvasRect, stageRect, GraphicsUnit.Pixel)
    End Sub

    ''' <summary>
    ''' Returns the live board image, not a copy, so later placements show in it.
    ''' </summary>
    Public Function getDrawImage() As Bitmap
        Return stageImage
    End Function
End Class
