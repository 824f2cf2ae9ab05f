''' <summary>
''' Controller between tetrointerface and tetrosettable. It keeps the current piece (IX -1 when
''' there is none), turns commands and mouse cells into settable calls, draws the board after each
''' of them and appends the record of a solved board to the data file.
''' </summary>
Public Class tetrogame
    Private gCanvas As Graphics
    Private gLibrary As Graphics
    Private gWidth As Integer
    Private gHeight As Integer
    Private fullScreen As Boolean
    Private title As String
    Private col As String
    Private row As String
    Private map As String
    Private gameIcon As Icon
    Private backimage As Bitmap
    Private notused As String
    Private tetroSetTable As tetrosettable
    Private currtetroSet As New tetroset
    Private startDate As DateTime
    Private gameEnd As Boolean
    Private Const NOTEMP As Integer = -1

    Public Sub New(ByVal _gCanvas As Graphics, ByVal _gLibrary As Graphics, ByVal width As Integer, ByVal height As Integer, ByVal _title As String, ByVal _col As String, ByVal _row As String, ByVal _map As String, ByVal _icon As Icon, ByVal _backimage As Bitmap, ByVal _notused As String)
        gCanvas = _gCanvas
        gLibrary = _gLibrary
        gWidth = width
        gHeight = height
        fullScreen = False
        title = _title
        col = _col
        row = _row
        map = _map
        gameIcon = _icon
        backimage = _backimage
        notused = _notused
        initGame()
    End Sub

    ''' <summary>
    ''' This form always means full screen, which draws no library.
    ''' </summary>
    Public Sub setValues(ByVal _gCanvas As Graphics, ByVal width As Integer, ByVal height As Integer)
        setValues(_gCanvas, width, height, True)
    End Sub

    Public Sub setValues(ByVal _gCanvas As Graphics, ByVal width As Integer, ByVal height As Integer, ByVal _fullScreen As Boolean)
        gCanvas = _gCanvas
        gWidth = width
        gHeight = height
        fullScreen = _fullScreen
        tetroSetTable.setValues(gWidth, gHeight)
    End Sub

    ''' <summary>
    ''' A new settable: every piece in the library, the board clear but for its holes, no current
    ''' piece.
    ''' </summary>
    Public Sub initGame()
        tetroSetTable = New tetrosettable(title, col, row, map, gameIcon, backimage, notused)
        tetroSetTable.setValues(gWidth, gHeight)
        currtetroSet.IX = NOTEMP
        gameEnd = False
    End Sub

    Public Sub startGame()
        startDate = Now
        drawGame()
    End Sub

    ''' <summary>
    ''' Places the current piece; a refused place leaves it current. Once the board is covered the
    ''' game is saved and every move is ignored until initGame.
    ''' </summary>
    Public Sub settetro()
        If gameEnd = True Or currtetroSet.IX = NOTEMP Then
            Exit Sub
        End If
        If tetroSetTable.settetro(currtetroSet) = True Then
            currtetroSet.IX = NOTEMP
            If tetroSetTable.checkGameEnd() = True Then
                saveGame()
            End If
        End If
        drawGame()
    End Sub

    Public Sub returntetro()
        If gameEnd = True Then
            Exit Sub
        End If
        ' A hovering piece is still inLIB in the settable; letting it go puts it back.
        currtetroSet.IX = NOTEMP
        drawGame()
    End Sub

    Public Sub selecttetro(ByVal stepV As Integer)
        If gameEnd = True Then
            Exit Sub
        End If
        currtetroSet.copySet(tetroSetTable.selecttetro(currtetroSet, stepV))
        drawGame()
    End Sub

    Public Sub changetetro(ByVal stepV As Integer)
        If gameEnd = True Or currtetroSet.IX = NOTEMP Then
            Exit Sub
        End If
        currtetroSet.copySet(tetroSetTable.changetetro(currtetroSet, stepV))
        drawGame()
    End Sub

    Public Sub selecttetroFromLib(ByVal ix As Integer)
        If gameEnd = True Then
            Exit Sub
        End If
        currtetroSet.copySet(tetroSetTable.selecttetroFromLib(currtetroSet, ix))
        drawGame()
    End Sub

    Public Sub acceptMouseDown(ByVal xyPoint As Point)
        movetetro(xyPoint)
    End Sub

    Public Sub acceptMouseMove(ByVal xyPoint As Point)
        movetetro(xyPoint)
    End Sub

    Public Sub acceptMouseUp(ByVal xyPoint As Point)
        drawGame()
    End Sub

    ''' <summary>
    ''' With no current piece, gettetro decides by the cell: a free cell brings the next library
    ''' piece there, a placed piece is taken up, a hole gives nothing. With one, it is placed there.
    ''' </summary>
    Public Sub acceptMouseClick(ByVal xyPoint As Point)
        If gameEnd = True Then
            Exit Sub
        End If
        If currtetroSet.IX = NOTEMP Then
            currtetroSet.copySet(tetroSetTable.gettetro(xyPoint))
            drawGame()
        Else
            movetetro(xyPoint)
            settetro()
        End If
    End Sub

    Private Sub movetetro(ByVal xyPoint As Point)
        If gameEnd = True Or currtetroSet.IX = NOTEMP Then
            Exit Sub
        End If
        currtetroSet.CRN = xyPoint
        currtetroSet.elm.updateDest(currtetroSet.CRN)
        drawGame()
    End Sub

    Private Sub drawGame()
        If fullScreen = True Then
            tetroSetTable.drawImage(gCanvas, currtetroSet)
        Else
            tetroSetTable.drawImage(gCanvas, gLibrary, currtetroSet)
        End If
    End Sub

    Private Sub saveGame()
        gameEnd = True
        My.Computer.FileSystem.WriteAllText(My.Resources.tetroMINI_file,
            title & "," & startDate & "," & Now & "," & notused & "," & col & "," & row & "," & tetroSetTable.getDataSTR() & vbCrLf,
            True, System.Text.Encoding.ASCII)
    End Sub
End Class
