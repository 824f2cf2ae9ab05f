Partial Public Class tetroGameView

    ''' <summary>
    ''' Shows the record at list index ix, or nothing when ix is below 0. The solution is drawn in
    ''' colour on the canvas and saved as the thumbnail tetroMINI(ticks of the start date)S.jpg in the
    ''' working folder, sized for a print cell. wset is then ordered by sno, so animeTop to animeEnd
    ''' are the placed pieces in the order they were placed.
    ''' </summary>
    Public Sub getOne(ByVal ix As Integer)
        If ix < 0 Then
            Exit Sub
        End If
        Dim strBuf() As String = Split(gameDataTable(gameTitleTable(ix).game_no), ",")
        Dim keys(wset.Length - 1) As Integer
        Dim field As Integer

        wwidth = CInt(strBuf(4))
        wheight = CInt(strBuf(5))
        ' updateDest keeps the cells inside the stage's board, so the stage takes this record's size.
        tetrostage.COLNO = wwidth
        tetrostage.ROWNO = wheight
        ' Ten fields a set from field 6 on, as tetroset.getDataSTR writes them.
        For i = 0 To wset.Length - 1
            field = 6 + i * 10
            wset(i) = New tetroset(CInt(strBuf(field)), strBuf(field + 1), CInt(strBuf(field + 7)),
                                   CInt(strBuf(field + 5)), CInt(strBuf(field + 6)), 0)
            wset(i).CRN = New Point(CInt(strBuf(field + 2)), CInt(strBuf(field + 3)))
            wset(i).elm.copyElm(elmTab.ElmTable(CInt(strBuf(field + 4))))
            wset(i).elm.updateDest(wset(i).CRN)
            wset(i).sno = CInt(strBuf(field + 9))
            If wset(i).type = setTYPE.atSTAGE Then
                keys(i) = wset(i).sno
            End If
        Next
        Array.Sort(keys, wset)
        animeTop = Array.LastIndexOf(keys, 0) + 1
        animeEnd = wset.Length - 1

        Dim vRect As New Rectangle(0, 0, tetroMINIView.Canvas.Width, tetroMINIView.Canvas.Width / wwidth * wheight)
        Dim wRect As New Rectangle(0, 0, 100 * wwidth, 100 * wheight)
        tetroview.initImage()
        For i = animeTop To animeEnd
            tetroview.drawTetro(wset(i))
        Next
        Dim bmp As Bitmap = tetroview.getImage()
        _gCanvasMILO.Clear(tetroMINIView.Canvas.BackColor)
        _gCanvasMILO.DrawImage(bmp, vRect, wRect, GraphicsUnit.Pixel)

        ' The thumbnail fits the 140 by 140 pixels under the date line of a print cell.
        Dim scale As Double = Math.Min(140 / wRect.Width, 140 / wRect.Height)
        Dim thumb As New Bitmap(CInt(wRect.Width * scale), CInt(wRect.Height * scale))
        Using gThumb As Graphics = Graphics.FromImage(thumb)
            gThumb.DrawImage(bmp, New Rectangle(0, 0, thumb.Width, thumb.Height), wRect, GraphicsUnit.Pixel)
        End Using
        Dim flName As String = "tetroMINI" & CDate(strBuf(1)).Ticks & "S" & ".jpg"
        ' printAlltetroMINI hides the file, and a hidden file cannot be written over.
        If System.IO.File.Exists(flName) Then
            System.IO.File.SetAttributes(flName, System.IO.FileAttributes.Normal)
        End If
        thumb.Save(flName, System.Drawing.Imaging.ImageFormat.Jpeg)
        thumb.Dispose()

        tetroSelected = True
    End Sub

End Class
