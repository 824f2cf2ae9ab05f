Public Class pentoelm

    Public pentoIX As Integer
    Public pentoID As String
    Public pentoCellSrc(4) As Point
    Public pentoCellDest(4) As Point
    Public pentoImgSrc(4) As Rectangle
    Public pentoImgDest(4) As Rectangle

    Sub New(ix As Integer, prefix As String, _
                b0 As Integer, b1 As Integer,
                b2 As Integer, b3 As Integer,
                b4 As Integer, v0 As Integer,
                v1 As Integer, v2 As Integer,
                v3 As Integer, v4 As Integer)


        pentoIX = ix
        pentoID = prefix

        ' b0 to b4 number cells in a five-column box: x is b Mod 5 and y is b / 5 rounded down.
        ' Example: 7 gives (2, 1).
        pentoCellSrc(0).X = b0 Mod 5
        pentoCellSrc(1).X = b1 Mod 5
        pentoCellSrc(2).X = b2 Mod 5
        pentoCellSrc(3).X = b3 Mod 5
        pentoCellSrc(4).X = b4 Mod 5

        pentoCellSrc(0).Y = Math.Floor(b0 / 5)
        pentoCellSrc(1).Y = Math.Floor(b1 / 5)
        pentoCellSrc(2).Y = Math.Floor(b2 / 5)
        pentoCellSrc(3).Y = Math.Floor(b3 / 5)
        pentoCellSrc(4).Y = Math.Floor(b4 / 5)

        ' v0 to v4 pick a 100-pixel column of the image sheet, and row 0 is always used. Example:
        ' 3 gives X 300.
        pentoImgSrc(0).X = v0 * 100
        pentoImgSrc(1).X = v1 * 100
        pentoImgSrc(2).X = v2 * 100
        pentoImgSrc(3).X = v3 * 100
        pentoImgSrc(4).X = v4 * 100

        'When you make new elm, position starts at XY(0,0), later it updates will be made on the table(stage or library)
        For six As Integer = 0 To 4
            pentoCellDest(six).X = pentoCellSrc(six).X
            pentoCellDest(six).Y = pentoCellSrc(six).Y

            ' One cell is 100 pixels, so pixel positions are cell positions times 100.
            pentoImgDest(six).X = pentoCellSrc(six).X * 100
            pentoImgDest(six).Y = pentoCellSrc(six).Y * 100
            pentoImgDest(six).Width = 100
            pentoImgDest(six).Height = 100
            pentoImgSrc(six).Y = 0
            pentoImgSrc(six).Width = 100
            pentoImgSrc(six).Height = 100

        Next

    End Sub

    Sub New()

        pentoIX = 0
        pentoID = ""

        'When you make new elm, position starts at XY(0,0), later it updates will be made on the table(stage or library)
        For six As Integer = 0 To 4
            pentoCellSrc(six).X = 0
            pentoCellSrc(six).Y = 0
            pentoCellDest(six).X = 0
            pentoCellDest(six).Y = 0
            pentoImgDest(six).X = 0
            pentoImgDest(six).Y = 0
            pentoImgDest(six).Width = 100
            pentoImgDest(six).Height = 100
            pentoImgSrc(six).X = 0
            pentoImgSrc(six).Y = 0
            pentoImgSrc(six).Width = 100
            pentoImgSrc(six).Height = 100

        Next

    End Sub
    ''' <summary>
    ''' Shifts topxy left or up until every cell fits; topxy is ByRef, so the caller's corner
    ''' changes too. Only the right and bottom edges are checked. Example with COLNO 10: a cell at X
    ''' 3 with topxy.X 8 reaches 11, so topxy.X becomes 10 - 3 - 1 = 6.
    ''' </summary>
    Public Sub updateDest(ByRef topxy As Point)

        'make sure all the pento cell are within the canvas
        For six As Integer = 0 To 4
            ' Clamping only lowers topxy, so the cell with the largest offset decides and cell
            ' order does not matter.
            If topxy.X + pentoCellSrc(six).X >= pentostage.COLNO Then
                topxy.X = pentostage.COLNO - pentoCellSrc(six).X - 1
            End If
            If topxy.Y + pentoCellSrc(six).Y >= pentostage.ROWNO Then
                topxy.Y = pentostage.ROWNO - pentoCellSrc(six).Y - 1
            End If
        Next
        ' Destinations are computed after clamping so all five cells share the same corner.
        For six As Integer = 0 To 4
            pentoCellDest(six).X = topxy.X + pentoCellSrc(six).X
            pentoCellDest(six).Y = topxy.Y + pentoCellSrc(six).Y
            pentoImgDest(six).X = pentoCellDest(six).X * 100
            pentoImgDest(six).Y = pentoCellDest(six).Y * 100
        Next
    End Sub

    Public Sub copyElm(srcElm As pentoelm)

        pentoIX = srcElm.pentoIX
        pentoID = srcElm.pentoID
        ' Point and Rectangle are structures, so these element copies share no arrays with srcElm.
        For six As Integer = 0 To 4
            pentoCellSrc(six) = srcElm.pentoCellSrc(six)
            pentoCellDest(six) = srcElm.pentoCellDest(six)
            pentoImgSrc(six) = srcElm.pentoImgSrc(six)
            pentoImgDest(six) = srcElm.pentoImgDest(six)
        Next
    End Sub

    Public Function getDataSTR() As String

        ' Only index and ID are written, each followed by a comma.
        Dim datastr As String = pentoIX & "," & _
                                pentoID & ","

        Return datastr

    End Function

End Class
