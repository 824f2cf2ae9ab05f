''' <summary>
''' Describes one five-cell piece shape: the cell offsets inside a block five cells wide, the
''' matching 100-pixel tiles of a source image, and where those cells and tiles land on the board.
''' The numbered constructor decodes the layout, and updateDest moves it to a corner cell while
''' keeping it on the grid. copyElm duplicates another instance, and getDataSTR writes out its index
''' and id.
''' </summary>
Public Class tetroelm

    Public tetroIX As Integer
    Public tetroID As String
    Public tetroCellSrc(4) As Point
    Public tetroCellDest(4) As Point
    Public tetroImgSrc(4) As Rectangle
    Public tetroImgDest(4) As Rectangle

    Sub New(ix As Integer, prefix As String, _
                b0 As Integer, b1 As Integer,
                b2 As Integer, b3 As Integer,
                b4 As Integer, v0 As Integer,
                v1 As Integer, v2 As Integer,
                v3 As Integer, v4 As Integer)


        tetroIX = ix
        tetroID = prefix

        ' Each b is a cell number in a block five cells wide. For example, b = 7 gives X = 7 Mod 5
        ' = 2 and Y = Floor(7 / 5) = 1, which is later drawn at pixel (200, 100).
        tetroCellSrc(0).X = b0 Mod 5
        tetroCellSrc(1).X = b1 Mod 5
        tetroCellSrc(2).X = b2 Mod 5
        tetroCellSrc(3).X = b3 Mod 5
        tetroCellSrc(4).X = b4 Mod 5

        tetroCellSrc(0).Y = Math.Floor(b0 / 5)
        tetroCellSrc(1).Y = Math.Floor(b1 / 5)
        tetroCellSrc(2).Y = Math.Floor(b2 / 5)
        tetroCellSrc(3).Y = Math.Floor(b3 / 5)
        tetroCellSrc(4).Y = Math.Floor(b4 / 5)

        ' Each v picks a 100-pixel column of the tile image, so v = 3 reads from X = 300.
        tetroImgSrc(0).X = v0 * 100
        tetroImgSrc(1).X = v1 * 100
        tetroImgSrc(2).X = v2 * 100
        tetroImgSrc(3).X = v3 * 100
        tetroImgSrc(4).X = v4 * 100

        'When you make new elm, position starts at XY(0,0), later it updates will be made on the table(stage or library)
        For six As Integer = 0 To 4
            tetroCellDest(six).X = tetroCellSrc(six).X
            tetroCellDest(six).Y = tetroCellSrc(six).Y

            tetroImgDest(six).X = tetroCellSrc(six).X * 100
            tetroImgDest(six).Y = tetroCellSrc(six).Y * 100
            tetroImgDest(six).Width = 100
            tetroImgDest(six).Height = 100
            tetroImgSrc(six).Y = 0
            tetroImgSrc(six).Width = 100
            tetroImgSrc(six).Height = 100

        Next

    End Sub

    Sub New()

        tetroIX = 0
        tetroID = ""

        'When you make new elm, position starts at XY(0,0), later it updates will be made on the table(stage or library)
        For six As Integer = 0 To 4
            tetroCellSrc(six).X = 0
            tetroCellSrc(six).Y = 0
            tetroCellDest(six).X = 0
            tetroCellDest(six).Y = 0
            tetroImgDest(six).X = 0
            tetroImgDest(six).Y = 0
            tetroImgDest(six).Width = 100
            tetroImgDest(six).Height = 100
            tetroImgSrc(six).X = 0
            tetroImgSrc(six).Y = 0
            tetroImgSrc(six).Width = 100
            tetroImgSrc(six).Height = 100

        Next

    End Sub
    Public Sub updateDest(ByRef topxy As Point)

        'make sure all the tetto cell are within the canvas
        For six As Integer = 0 To 4
            ' topxy is ByRef, so the caller's corner moves too. With COLNO 6 and a cell at X 2, a
            ' corner X of 5 becomes 6 - 2 - 1 = 3, which puts that cell on column 5. Only the
            ' right and bottom edges are corrected.
            If topxy.X + tetroCellSrc(six).X >= tetrostage.COLNO Then
                topxy.X = tetrostage.COLNO - tetroCellSrc(six).X - 1
            End If
            If topxy.Y + tetroCellSrc(six).Y >= tetrostage.ROWNO Then
                topxy.Y = tetrostage.ROWNO - tetroCellSrc(six).Y - 1
            End If
        Next
        For six As Integer = 0 To 4
            tetroCellDest(six).X = topxy.X + tetroCellSrc(six).X
            tetroCellDest(six).Y = topxy.Y + tetroCellSrc(six).Y
            tetroImgDest(six).X = tetroCellDest(six).X * 100
            tetroImgDest(six).Y = tetroCellDest(six).Y * 100
        Next
    End Sub

    Public Sub copyElm(srcElm As tetroelm)

        tetroIX = srcElm.tetroIX
        tetroID = srcElm.tetroID
        ' Point and Rectangle are structures, so these element copies leave this instance's arrays
        ' separate from srcElm's.
        For six As Integer = 0 To 4
            tetroCellSrc(six) = srcElm.tetroCellSrc(six)
            tetroCellDest(six) = srcElm.tetroCellDest(six)
            tetroImgSrc(six) = srcElm.tetroImgSrc(six)
            tetroImgDest(six) = srcElm.tetroImgDest(six)
        Next
    End Sub

    Public Function getDataSTR() As String

        ' Produces "IX,ID," with a trailing comma, holding only the index and id.
        Dim datastr As String = tetroIX & "," & _
                                tetroID & ","

        Return datastr

    End Function

End Class
