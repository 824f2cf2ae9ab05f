Partial Public Class gameView

    ''' <summary>
    ''' Shows the record at list index ix (nothing when ix is below 0): the solution in colour on the
    ''' canvas, and its thumbnail pentoMIMO(ticks of the start date)S.jpg in the working folder, sized
    ''' for a print cell. wset is left ordered by sno, so animeTop to animeEnd are the placed pieces
    ''' in the order they were placed.
    ''' </summary>
    Public Sub getOne(ix As Integer)
        If ix < 0 Then Exit Sub
        Dim tLine() As String = Split(gameDataTable(gameTitleTable(ix).game_no), ",")
        Dim keys(wset.Length - 1) As Integer
        Dim six As Integer

        wwidth = CInt(tLine(4))
        wheight = CInt(tLine(5))
        ' updateDest keeps the cells inside the stage's board, so the stage takes this record's size.
        pentostage.COLNO = wwidth
        pentostage.ROWNO = wheight
        ' Ten fields a set from field 6 on, as pentoset.getDataSTR writes them.
        For six = 0 To wset.Length - 1
            Dim fx As Integer = 6 + six * 10
            wset(six) = New pentoset(CInt(tLine(fx)), tLine(fx + 1), CInt(tLine(fx + 7)), CInt(tLine(fx + 5)), CInt(tLine(fx + 6)), 0)
            wset(six).CRN = New Point(CInt(tLine(fx + 2)), CInt(tLine(fx + 3)))
            wset(six).elm.copyElm(elmTab.ElmTable(CInt(tLine(fx + 4))))
            wset(six).elm.updateDest(wset(six).CRN)
            wset(six).sno = CInt(tLine(fx + 9))
            If wset(six).type = setTYPE.atSTAGE Then keys(six) = wset(six).sno
        Next
        Array.Sort(keys, wset)
        animeTop = Array.LastIndexOf(keys, 0) + 1
        animeEnd = wset.Length - 1

        Dim dRect As New Rectangle(0, 0, pentoMILO.Canvas.Width, pentoMILO.Canvas.Width / wwidth * wheight)
        Dim pRect As New Rectangle(0, 0, 100 * wwidth, 100 * wheight)
        pentoview.initImage()
        For six = animeTop To animeEnd
            pentoview.drawPento(wset(six))
        Next
        Dim bmp As Bitmap = pentoview.getImage()
        _gCanvasMILO.Clear(pentoMILO.Canvas.BackColor)
        _gCanvasMILO.DrawImage(bmp, dRect, pRect, GraphicsUnit.Pixel)

        ' The thumbnail fits the 140 by 140 pixels under the date line of a print cell.
        Dim scale As Double = Math.Min(140 / pRect.Width, 140 / pRect.Height)
        Dim thumb As New Bitmap(CInt(pRect.Width * scale), CInt(pRect.Height * scale))
        Using gThumb As Graphics = Graphics.FromImage(thumb)
            gThumb.DrawImage(bmp, New Rectangle(0, 0, thumb.Width, thumb.Height), pRect, GraphicsUnit.Pixel)
        End Using
        Dim pTitle As String = "pentoMIMO" & CDate(tLine(1)).Ticks & "S" & ".jpg"
        ' printAllPentoMIMO hides the file, and a hidden file cannot be written over.
        If IO.File.Exists(pTitle) Then IO.File.SetAttributes(pTitle, IO.FileAttributes.Normal)
        thumb.Save(pTitle, Imaging.ImageFormat.Jpeg)
        thumb.Dispose()

        pentoSelected = True
    End Sub

End Class
