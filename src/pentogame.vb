''' <summary>
''' Controller between pentointerface and pentosettable. It keeps the current piece (IX -1 when
''' there is none), turns commands and mouse cells into settable calls, draws the board after each
''' of them and appends the record of a solved board to the data file.
''' </summary>
Public Class pentogame
    Private gCanvas As Graphics
    Private gLibrary As Graphics
    Private gWidth As Integer, gHeight As Integer
    Private fullScreen As Boolean = False
    Private title As String, col As String, row As String, map As String, notused As String
    Private gameIcon As Icon
    Private backimage As Bitmap
    Private pentoSetTable As pentosettable
    Private currPentoSet As New pentoset
    Private startDate As Date
    Private gameEnd As Boolean = False
    Const NOTEMP As Integer = -1

    Public Sub New(ByVal _gCanvas As Graphics, ByVal _gLibrary As Graphics, ByVal width As Integer, ByVal height As Integer, ByVal _title As String, ByVal _col As String, ByVal _row As String, ByVal _map As String, _
                   ByVal _icon As Icon, ByVal _backimage As Bitmap, ByVal _notused As String)
        gCanvas = _gCanvas
        gLibrary = _gLibrary
        gWidth = width
        gHeight = height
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
    ''' The three-argument form is the full screen, which draws no library.
    ''' </summary>
    Public Sub setValues(ByVal _gCanvas As Graphics, ByVal width As Integer, ByVal height As Integer)
        setValues(_gCanvas, width, height, True)
    End Sub

    Public Sub setValues(ByVal _gCanvas As Graphics, ByVal width As Integer, ByVal height As Integer, ByVal _fullScreen As Boolean)
        gCanvas = _gCanvas
        gWidth = width
        gHeight = height
        fullScreen = _fullScreen
        pentoSetTable.setValues(gWidth, gHeight)
    End Sub

    ''' <summary>
    ''' A new settable: every piece in the library, the board clear but for its holes.
    ''' </summary>
    Public Sub initGame()
        pentoSetTable = New pentosettable(title, col, row, map, gameIcon, backimage, notused)
        pentoSetTable.setValues(gWidth, gHeight)
        currPentoSet.IX = NOTEMP
        gameEnd = False
    End Sub

    Public Sub startGame()
        startDate = Now
        drawGame()
    End Sub

    ''' <summary>
    ''' A refused place leaves the piece current. The placement that covers the board saves the game,
    ''' and every move after it is ignored until initGame.
    ''' </summary>
    Public Sub setPento()
        If gameEnd Or currPentoSet.IX = NOTEMP Then Exit Sub
        If pentoSetTable.setPento(currPentoSet) Then
            currPentoSet.IX = NOTEMP
            If pentoSetTable.checkGameEnd() Then saveGame()
        End If
        drawGame()
    End Sub

    Public Sub returnPento()
        If gameEnd Then Exit Sub
        ' The hovering piece is still inLIB in the settable, so dropping it returns it.
        currPentoSet.IX = NOTEMP
        drawGame()
    End Sub

    Public Sub selectPento(ByVal stepV As Integer)
        If gameEnd Then Exit Sub
        currPentoSet.copySet(pentoSetTable.selectPento(currPentoSet, stepV))
        drawGame()
    End Sub

    Public Sub changePento(ByVal stepV As Integer)
        If gameEnd Or currPentoSet.IX = NOTEMP Then Exit Sub
        currPentoSet.copySet(pentoSetTable.changePento(currPentoSet, stepV))
        drawGame()
    End Sub

    Public Sub selectPentoFromLib(ByVal ix As Integer)
        If gameEnd Then Exit Sub
        currPentoSet.copySet(pentoSetTable.selectPentoFromLib(currPentoSet, ix))
        drawGame()
    End Sub

    Public Sub acceptMouseDown(ByVal xyPoint As Point)
        movePento(xyPoint)
    End Sub

    Public Sub acceptMouseMove(ByVal xyPoint As Point)
        movePento(xyPoint)
    End Sub

    Public Sub acceptMouseUp(ByVal xyPoint As Point)
        drawGame()
    End Sub

    ''' <summary>
    ''' With no current piece the cell decides through getPento: a free cell brings the next library
    ''' piece there, a placed piece is taken up, a hole does nothing. With one, it is placed at the cell.
    ''' </summary>
    Public Sub acceptMouseClick(ByVal xyPoint As Point)
        If gameEnd Then Exit Sub
        If currPentoSet.IX = NOTEMP Then
            currPentoSet.copySet(pentoSetTable.getPento(xyPoint))
            drawGame()
        Else
            movePento(xyPoint)
            setPento()
        End If
    End Sub

    Private Sub movePento(ByVal xyPoint As Point)
        If gameEnd Or currPentoSet.IX = NOTEMP Then Exit Sub
        currPentoSet.CRN = xyPoint
        currPentoSet.elm.updateDest(currPentoSet.CRN)
        drawGame()
    End Sub

    Private Sub drawGame()
        If fullScreen Then
            pentoSetTable.drawImage(gCanvas, currPentoSet)
        Else
            pentoSetTable.drawImage(gCanvas, gLibrary, currPentoSet)
        End If
    End Sub

    Private Sub saveGame()
        gameEnd = True
        My.Computer.FileSystem.WriteAllText(My.Resources.pentoMIMO_file,
            title & "," & startDate & "," & Now & "," & notused & "," & col & "," & row & "," & pentoSetTable.getDataSTR() & vbCrLf,
            True, System.Text.Encoding.ASCII)
    End Sub
End Class
