''' <summary>
''' The boards played in their windows, and the rules of pentogame.
''' </summary>
Public Class GameTests
    Inherits InWorkFolder

    <Theory>
    <InlineData("pentoMIMO11", "")>
    <InlineData("pentoMIMO12", "")>
    <InlineData("pentoMIMO51", "")>
    <InlineData("pentoMIMO52", "")>
    <InlineData("pentoMIMO53", "commandFULL")>
    <InlineData("pentoMIMO54", "")>
    <InlineData("pentoMIMO81", "commandFull2")>
    <InlineData("tetroMINI01", "")>
    <InlineData("tetroMINI02", "")>
    Public Sub BoardIsPlayedToTheEndAndSaved(board As String, layout As String)
        Dim form As Form = CallByName(My.Forms, board, CallType.Get)
        form.Show()
        Dim ui As Object
        Dim dataFile As String
        If board.StartsWith("pento") Then
            click(form.Controls(If(layout = "", "ButtonNEW", layout)))
            ui = CType(form, Object).Pentomimo
            dataFile = My.Resources.pentoMIMO_file
        Else
            ' Load has started the game.
            ui = CType(form, Object).Tetromini
            dataFile = My.Resources.tetroMINI_file
        End If

        playSolution(board, ui, form.Controls("Canvas").Size)

        Dim record() As String = Assert.Single(records(dataFile)).Split(","c)
        Dim resources = My.Resources.ResourceManager
        Assert.Equal({resources.GetString(board & "_title"), resources.GetString(board & "_col"), resources.GetString(board & "_row")},
                     {record(0), record(4), record(5)})
        For Each p As Placement In placements(board)
            Dim f As Integer = 6 + p.IX * 10
            Assert.Equal({CStr(p.IX), CStr(p.Corner.X), CStr(p.Corner.Y), CStr(p.Elm), CStr(setTYPE.atSTAGE)},
                         {record(f), record(f + 2), record(f + 3), record(f + 4), record(f + 7)})
        Next
    End Sub

    ' The 8x8 board with the centre holes, drawn at 10 pixels a cell into bitmaps.
    Private ReadOnly canvas As New Bitmap(80, 80)
    Private ReadOnly library As New Bitmap(390, 50)
    Private ReadOnly game As New pentointerface(80, 80, Graphics.FromImage(canvas), Graphics.FromImage(library),
        "8x8 centre", "8", "8", "28,29,36,37", Nothing, My.Resources.pentoMIMO51_backimage, "O")
    Private ReadOnly placed As Bitmap = My.Resources.pentoStage
    Private ReadOnly hovering As Bitmap = My.Resources.pentoTemp

    Private Function cell(x As Integer, y As Integer) As Color
        Return canvas.GetPixel(x * 10 + 5, y * 10 + 5)
    End Function

    Private Function tile(sheet As Bitmap, ix As Integer) As Color
        Return sheet.GetPixel(ix * 100 + 50, 50)
    End Function

    Private Function inLibrary(ix As Integer) As Boolean
        Return library.GetPixel(30 * (ix - 1) + 15, 25) = My.Resources.pentoMIMO_library.GetPixel(30 * (ix - 1) + 15, 25)
    End Function

    ''' <summary>
    ''' The colour of every cell and library slot, to tell whether a command drew anything new.
    ''' </summary>
    Private Function snapshot() As String
        Dim colours As New List(Of Color)
        For x As Integer = 0 To 7
            For y As Integer = 0 To 7
                colours.Add(cell(x, y))
            Next
        Next
        For ix As Integer = 1 To 13
            colours.Add(library.GetPixel(30 * (ix - 1) + 15, 25))
        Next
        Return String.Join(" ", colours)
    End Function

    Private Sub dragTo(x As Integer, y As Integer)
        game.acceptMouseEvents("DOWN", 0, 0)
        game.acceptMouseEvents("MOVE", x * 10 + 5, y * 10 + 5)
        game.acceptMouseEvents("UP", x * 10 + 5, y * 10 + 5)
    End Sub

    <Fact>
    Public Sub RefusedEnterKeepsThePieceAndDeleteReturnsIt()
        game.acceptCommandEvents("NEW")
        ' X (set 10) from the library, its centre over a hole: refused, still hovering.
        game.acceptMouseEventInLIb(30 * 9 + 15, 25)
        dragTo(2, 2)
        game.acceptCommandEvents("ENTER")
        Assert.Equal(tile(hovering, 10), cell(3, 2))
        Assert.True(inLibrary(10))
        ' Moved off the holes it is placed, and its library slot empties.
        dragTo(0, 0)
        game.acceptCommandEvents("ENTER")
        Assert.Equal(tile(placed, 10), cell(1, 1))
        Assert.False(inLibrary(10))
        ' DOWN brings the next library piece, F; DELETE puts it back.
        game.acceptCommandEvents("DOWN")
        dragTo(5, 0)
        Assert.Equal(tile(hovering, 1), cell(6, 0))
        game.acceptCommandEvents("DELETE")
        Assert.Equal(tile(placed, 0), cell(6, 0))
        Assert.True(inLibrary(1))
    End Sub

    <Fact>
    Public Sub ClickOnAPlacedPieceTakesItUp()
        game.acceptCommandEvents("NEW")
        game.acceptMouseEventInLIb(30 * 9 + 15, 25)
        dragTo(0, 0)
        game.acceptCommandEvents("ENTER")
        game.acceptMouseEvents("CLICK", 15, 15)
        Assert.Equal(tile(hovering, 10), cell(1, 1))
        Assert.True(inLibrary(10))
        ' A click on a free cell places it there.
        game.acceptMouseEvents("CLICK", 55, 5)
        Assert.Equal(tile(placed, 10), cell(6, 1))
        Assert.Equal(tile(placed, 0), cell(1, 1))
        ' A click on a hole with no current piece brings nothing.
        Dim before As String = snapshot()
        game.acceptMouseEvents("CLICK", 35, 35)
        Assert.Equal(before, snapshot())
    End Sub

    <Fact>
    Public Sub MovesAfterTheEndChangeNothing()
        game.acceptCommandEvents("NEW")
        playSolution("pentoMIMO51", game, canvas.Size)
        Assert.Single(records(My.Resources.pentoMIMO_file))
        Dim before As String = snapshot()
        game.acceptMouseEvents("CLICK", 5, 5)
        game.acceptCommandEvents("DOWN")
        game.acceptMouseEventInLIb(30 * 12 + 15, 25)
        game.acceptMouseEvents("DOWN", 5, 5)
        Assert.Equal(before, snapshot())
        Assert.Single(records(My.Resources.pentoMIMO_file))
    End Sub

End Class
