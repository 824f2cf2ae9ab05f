''' <summary>
''' The pieces, boards and sets as the settables join them.
''' </summary>
Public Class SettableTests

    ''' <summary>
    ''' Builds a new table from the resources named after the board, so each test starts with no
    ''' piece placed; the image comes from the board's _backimage resource.
    ''' </summary>
    Private Function pentoTable(board As String) As pentosettable
        Dim r = My.Resources.ResourceManager
        Return New pentosettable(r.GetString(board & "_title"), r.GetString(board & "_col"), r.GetString(board & "_row"),
                                 r.GetString(board & "_map"), Nothing, r.GetObject(board & "_backimage"), r.GetString(board & "_notused"))
    End Function

    ''' <summary>
    ''' Same as pentoTable, except that the image resource is looked up under the board name in
    ''' lower case rather than under a _backimage suffix.
    ''' </summary>
    Private Function tetroTable(board As String) As tetrosettable
        Dim r = My.Resources.ResourceManager
        Return New tetrosettable(r.GetString(board & "_title"), r.GetString(board & "_col"), r.GetString(board & "_row"),
                                 r.GetString(board & "_map"), Nothing, r.GetObject(board.ToLower()), r.GetString(board & "_notused"))
    End Function

    ''' <summary>
    ''' Library piece ix, moved to corner (x, y) as a click in the library strip brings it.
    ''' </summary>
    Private Function pento(table As pentosettable, ix As Integer, x As Integer, y As Integer) As pentoset
        ' Only CRN is set on the pentoset passed in; selectPentoFromLib supplies set ix and its
        ' element, which on a new table is the top of the set's slice.
        Return table.selectPentoFromLib(New pentoset With {.CRN = New Point(x, y)}, ix)
    End Function

    Private Function tetro(table As tetrosettable, ix As Integer, x As Integer, y As Integer) As tetroset
        Return table.selecttetroFromLib(New tetroset With {.CRN = New Point(x, y)}, ix)
    End Function

    ''' <summary>
    ''' A key for a shape in any orientation: the least of its cell keys over the turns, and over
    ''' the mirror images too when the pieces flip.
    ''' </summary>
    Private Function shapeOf(cells As IEnumerable(Of Point), flips As Boolean) As String
        ' For two cells (0,0) and (1,0), the turns give the keys 0 5, 0 1, 0 5 and 0 1, so the
        ' shape's key is 0 1 whichever orientation is passed in.
        Dim keys As New List(Of String)
        ' A mirror of -1 reflects the cells across the Y axis before turning, so with flips both
        ' handed versions of a shape get one key.
        For Each mirror As Integer In If(flips, {1, -1}, {1})
            Dim turned As List(Of Point) = cells.Select(Function(c) New Point(mirror * c.X, c.Y)).ToList()
            For turn As Integer = 1 To 4
                ' A quarter turn maps (x, y) to (-y, x); after the fourth the cells are back where
                ' they began, so the four passes key all four turns.
                turned = turned.Select(Function(c) New Point(-c.Y, c.X)).ToList()
                ' Shifting by the least X and Y puts the shape against the origin, so position
                ' cannot change the key, and cellKey's Y*5+X stays unique because no piece here is
                ' more than five cells wide.
                Dim minX As Integer = turned.Min(Function(c) c.X), minY As Integer = turned.Min(Function(c) c.Y)
                keys.Add(cellKey(turned.Select(Function(c) New Point(c.X - minX, c.Y - minY))))
            Next
        Next
        Return keys.Min()
    End Function

    <Fact>
    Public Sub PentoIsPlacedOnlyOnFreeCellsAndTakingItBackFreesThem()
        ' pentoMIMO51's holes are the ## cells of its solution: (3,3), (4,3), (3,4) and (4,4).
        Dim table As pentosettable = pentoTable("pentoMIMO51")
        ' X (set 10) with its centre on the hole at (3, 3), then partly off the board.
        Assert.False(table.setPento(pento(table, 10, 2, 2)))
        Assert.False(table.setPento(pento(table, 10, -1, 0)))
        Assert.True(table.setPento(pento(table, 10, 0, 0)))
        ' F over the X, refused; once the X is taken up from its centre cell, F fits.
        Assert.False(table.setPento(pento(table, 1, 0, 0)))
        ' getPento takes the X up from the table as well as returning it, which is what lets the
        ' same F placement succeed next.
        Assert.Equal(10, table.getPento(New Point(1, 1)).IX)
        Assert.True(table.setPento(pento(table, 1, 0, 0)))
        ' A hole gives no piece.
        Assert.Equal(-1, table.getPento(New Point(3, 3)).IX)
    End Sub

    <Fact>
    Public Sub TetroIsPlacedOnlyOnFreeCellsAndTakingItBackFreesThem()
        Dim table As tetrosettable = tetroTable("tetroMINI02")
        ' O (set 4) over the corner hole at (0, 0), then partly off the board.
        Assert.False(table.settetro(tetro(table, 4, 0, 0)))
        Assert.False(table.settetro(tetro(table, 4, 2, -1)))
        ' Corner (1,2) keeps the O off the # cells of tetroMINI02's solution.
        Assert.True(table.settetro(tetro(table, 4, 1, 2)))
        ' L (set 6) over the O, refused until the O is taken up.
        Assert.False(table.settetro(tetro(table, 6, 1, 1)))
        ' As with getPento, reading the O's cell removes it, so the L retried at the same corner
        ' fits.
        Assert.Equal(4, table.gettetro(New Point(1, 2)).IX)
        Assert.True(table.settetro(tetro(table, 6, 1, 1)))
        Assert.Equal(-1, table.gettetro(New Point(0, 0)).IX)
    End Sub

    <Fact>
    Public Sub SelectionSkipsPlacedPiecesAndWrapsAtBothEnds()
        Dim penta As pentosettable = pentoTable("pentoMIMO52")
        Assert.Equal(1, penta.selectPento(New pentoset With {.IX = 13}, 1).IX)
        Assert.Equal(13, penta.selectPento(New pentoset With {.IX = 1}, -1).IX)
        Assert.True(penta.setPento(pento(penta, 1, 0, 0)))
        Assert.True(penta.setPento(pento(penta, 13, 6, 0)))
        ' Going forward from 12, both 13 and the wrap to 1 are placed, so selection passes over
        ' them to 2; going backward from 2 is the mirror case.
        Assert.Equal(2, penta.selectPento(New pentoset With {.IX = 12}, 1).IX)
        Assert.Equal(12, penta.selectPento(New pentoset With {.IX = 2}, -1).IX)

        Dim tetra As tetrosettable = tetroTable("tetroMINI01")
        Assert.Equal(1, tetra.selecttetro(New tetroset With {.IX = 10}, 1).IX)
        Assert.Equal(10, tetra.selecttetro(New tetroset With {.IX = 1}, -1).IX)
        Assert.True(tetra.settetro(tetro(tetra, 1, 0, 0)))
        Assert.True(tetra.settetro(tetro(tetra, 10, 2, 0)))
        Assert.Equal(2, tetra.selecttetro(New tetroset With {.IX = 9}, 1).IX)
        Assert.Equal(9, tetra.selecttetro(New tetroset With {.IX = 2}, -1).IX)
    End Sub

    <Fact>
    Public Sub TurnsCycleWithinTheSliceOfDistinctOrientationsOfOneShape()
        Dim shapes As New List(Of String)
        Dim tetroShapes As New List(Of String)
        Dim penta As pentosettable = pentoTable("pentoMIMO52")
        For ix As Integer = 1 To 13
            Dim current As pentoset = pento(penta, ix, 0, 0)
            ' The set's slice of the element table: count consecutive elements from top, one for
            ' each distinct orientation.
            Dim top As Integer = current.pentElmTop, count As Integer = current.pentElmNo
            Dim seen As New List(Of String)
            Dim elms As New List(Of Integer)
            For turn As Integer = 1 To count
                elms.Add(current.elm.pentoIX)
                seen.Add(cellKey(current.elm.pentoCellSrc))
                shapes.Add(ix & " " & shapeOf(current.elm.pentoCellSrc, True))
                current = penta.changePento(current, 1)
            Next
            ' count RIGHT turns must come back to top, and one LEFT turn from top must wrap to the
            ' slice's last element.
            Assert.Equal(top, current.elm.pentoIX)
            Assert.Equal(Enumerable.Range(top, count), elms)
            Assert.Equal(count, seen.Distinct().Count())
            Assert.Equal(top + count - 1, penta.changePento(current, -1).elm.pentoIX)
        Next
        Dim tetra As tetrosettable = tetroTable("tetroMINI01")
        For ix As Integer = 1 To 10
            Dim current As tetroset = tetro(tetra, ix, 0, 0)
            Dim top As Integer = current.tetroElmTop, count As Integer = current.tetroElmNo
            Dim seen As New List(Of String)
            Dim elms As New List(Of Integer)
            For turn As Integer = 1 To count
                elms.Add(current.elm.tetroIX)
                seen.Add(cellKey(current.elm.tetroCellSrc))
                ' Tetro shapes are keyed without mirroring, so handed pairs count as different
                ' sets; repeated cells in tetroCellSrc are dropped first.
                tetroShapes.Add(ix & " " & shapeOf(current.elm.tetroCellSrc.Distinct(), False))
                current = tetra.changetetro(current, 1)
            Next
            Assert.Equal(top, current.elm.tetroIX)
            Assert.Equal(Enumerable.Range(top, count), elms)
            Assert.Equal(count, seen.Distinct().Count())
            Assert.Equal(top + count - 1, tetra.changetetro(current, -1).elm.tetroIX)
        Next
        ' One shape to a set, and no two sets of a side alike.
        For Each side As List(Of String) In {shapes, tetroShapes}
            Dim setShapes = side.Distinct().ToList()
            ' Each distinct set-and-shape string must name a different set and carry a different
            ' key: one shape per set, and no shape shared by two sets.
            Assert.Equal(setShapes.Count, setShapes.Select(Function(s) s.Split(" "c)(0)).Distinct().Count())
            Assert.Equal(setShapes.Count, setShapes.Select(Function(s) s.Substring(s.IndexOf(" "))).Distinct().Count())
        Next
    End Sub

    <Fact>
    Public Sub ThreeRowBoardKeepsOnlyTheLyingLongPieces()
        ' An empty map on 20 by 3 cells, with a blank image sized at 100 pixels a cell.
        Dim table As New pentosettable("3x20", "20", "3", "", Nothing, New Bitmap(2000, 300), "O")
        For Each ix As Integer In {2, 3, 4, 11}
            Dim current As pentoset = pento(table, ix, 0, 0)
            Assert.Equal(If(ix = 2, 1, 4), current.pentElmNo)
            For turn As Integer = 1 To 8
                ' Eight turns go round each slice at least twice, and every kept orientation is at
                ' most one row deep (I) or two (the others).
                Assert.True(current.elm.pentoCellSrc.Max(Function(c) c.Y) <= If(ix = 2, 0, 1))
                current = table.changePento(current, 1)
            Next
        Next
    End Sub

    <Fact>
    Public Sub GameEndsOnlyWhenEveryCellButTheHolesIsCovered()
        Dim penta As pentosettable = pentoTable("pentoMIMO51")
        Dim tetra As tetrosettable = tetroTable("tetroMINI02")
        For Each p As Placement In placements("pentoMIMO51")
            Assert.False(penta.checkGameEnd())
            Dim current As pentoset = pento(penta, p.IX, 0, 0)
            For turn As Integer = 1 To p.Turns
                current = penta.changePento(current, 1)
            Next
            ' The piece is placed through a second library selection, so the turned orientation
            ' reaches the board only if the table keeps each set's current element between calls.
            Assert.True(penta.setPento(pento(penta, p.IX, p.Corner.X, p.Corner.Y)))
        Next
        For Each p As Placement In placements("tetroMINI02")
            Assert.False(tetra.checkGameEnd())
            Dim current As tetroset = tetro(tetra, p.IX, 0, 0)
            For turn As Integer = 1 To p.Turns
                current = tetra.changetetro(current, 1)
            Next
            Assert.True(tetra.settetro(tetro(tetra, p.IX, p.Corner.X, p.Corner.Y)))
        Next
        ' The end checks were false before each placement, the last one included, so only the full
        ' covering ends the game.
        Assert.True(penta.checkGameEnd())
        Assert.True(tetra.checkGameEnd())
    End Sub

End Class
