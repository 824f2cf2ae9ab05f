Imports System.Drawing.Imaging

Partial Public Class gameView

    ''' <summary>
    ''' Rows shown in the list and reordered by the sort routines. Each row's game_no is its index
    ''' into gameDataTable, which stays in file order, so raw data can still be found after sorting.
    ''' </summary>
    Public gameTitleTable() As gameTitle
    Public gameDataTable() As String
    Private inStr As String

    Private cWidth As Integer
    Private cHeight As Integer
    Private cColno As Integer
    Private cRowno As Integer

    Private elmTab As New pentoelmtable

    ''' <summary>
    ''' Fourteen entries, indexes 0 to 13, read by both animation routines; drawAnime inks every
    ''' entry whose type is atSTAGE.
    ''' </summary>
    Private wset(13) As pentoset

    Private wwidth As Integer
    Private wheight As Integer

    ''' <summary>
    ''' animeNow walks from animeTop to animeEnd inclusive, one entry per drawAnimeOnePento call.
    ''' </summary>
    Private animeTop As Integer
    Private animeEnd As Integer
    Private animeNow As Integer
    ''' <summary>
    ''' Index of the next gameTitleTable row to print; it carries over between printed pages.
    ''' </summary>
    Private printNow As Integer
    Private pentoSelected As Boolean = False

    Private _gCanvasMILO As Graphics
    Private _gListMILO As ListBox

    Private pentoview As New pentoView

    Public Sub New(_gCanvas As Graphics, _gList As ListBox)
        _gCanvasMILO = _gCanvas
        _gListMILO = _gList
        pentoSelected = False   '  ***** 選択中のパズルがない時はアニメを行わない

    End Sub

    Public Function checkFileAndData() As Boolean
        Return readFileToStr()

    End Function

    Private Function readFileToStr() As Boolean
        ' If the file is missing, the list shows a message instead of data and False is returned,
        ' so the caller knows nothing was loaded.
        If System.IO.File.Exists(My.Resources.pentoMILO_file) Then
            inStr = My.Computer.FileSystem.ReadAllText(My.Resources.pentoMILO_file, System.Text.Encoding.ASCII)
            Return setStrToTab()
        Else
            _gListMILO.Items.Clear()
            _gListMILO.Items.Add("")
            _gListMILO.Items.Add(" -----   NO DATA FILE   -----")
            Return (False)
        End If

    End Function

    ''' <summary>
    ''' Splits the text into CrLf lines and makes two passes. The first pass counts the usable lines
    ''' so both tables can be sized exactly. The second pass fills them in the same order, so tn is
    ''' both the table index and the row's game_no.
    ''' </summary>
    Private Function setStrToTab() As Boolean
        Dim tLine() As String
        Dim dLn As Integer
        Dim top() As String
        Dim ii As Integer
        Dim dcnt As Integer = 0
        Dim tn As Integer = 0
        top = Split(inStr, ControlChars.CrLf)
        dLn = top.Length
        dcnt = 0
        For ii = 0 To dLn - 1
            ' Lines shorter than 10 characters, including the empty piece after a trailing CrLf,
            ' are not treated as data.
            If top(ii).Length >= 10 Then
                dcnt += 1
            End If
        Next


        ' A file with no usable lines gets the same message treatment as a missing file.
        If dcnt = 0 Then
            _gListMILO.Items.Clear()
            _gListMILO.Items.Add("")
            _gListMILO.Items.Add(" -----   NO DATA   -----")
            Return (False)
        End If

        ReDim gameTitleTable(dcnt - 1)      ' *** タイトル情報テーブル　----＞　リストに表示する内容
        ReDim gameDataTable(dcnt - 1)       ' ****　データ (Stringでコピーしたのみ)
        For ii = 0 To dLn - 1
            If top(ii).Length >= 10 Then
                gameDataTable(tn) = top(ii)     '   *** 確認のためテキスト形式でコピーを取っておく
                ' A data line needs at least six comma fields; field 3 is read but never passed
                ' on.
                tLine = Split(top(ii), ",")     '   *** カンマで素数を割り出す
                gameTitleTable(tn) = New gameTitle(tn, tLine(0), tLine(1), tLine(2), tLine(4), tLine(5))

                tLine.Initialize()
                tn += 1

            End If
        Next
        addToList()     '  *** リストに表示する内容を作る
        Return (True)

    End Function

    Private Sub addToList()
        Dim ii As Integer

        _gListMILO.Items.Clear()     '  *** リストの内容を消し
        For ii = 0 To gameTitleTable.Length - 1
            ' List lines are numbered from 1, so list index n shows table row n.
            _gListMILO.Items.Add((ii + 1) & " " & gameTitleTable(ii).game_title & " " & gameTitleTable(ii).game_startdate)
        Next
        ' Every reload or sort clears the canvas and drops the selection, which also makes the
        ' next drawAnimeOnePento call stop the timer.
        _gCanvasMILO.Clear(pentoMILO.Canvas.BackColor)
        pentoSelected = False   '  ***** 選択中のパズルがなくなった　
    End Sub

    Public Sub drawAnime()
        Dim goptView As New pentoView

        If Not pentoSelected Then Exit Sub
        ' The drawn height keeps the board's shape: a canvas 600 wide with wwidth 10 and wheight 6
        ' gives 600 / 10 * 6 = 360. The source is 100 pixels per cell, here 1000 by 600.
        Dim dRect As New Rectangle(0, 0, pentoMILO.Canvas.Width, pentoMILO.Canvas.Width / wwidth * wheight)
        Dim pRect As New Rectangle(0, 0, 100 * wwidth, 100 * wheight)

        Dim ii As Integer
        For ii = 0 To wset.Length - 1
            If wset(ii).type = setTYPE.atSTAGE Then
                goptView.drawPentoBlack(wset(ii))

            End If
        Next

        Dim bmp As Bitmap

        bmp = goptView.getImage()
        _gCanvasMILO.Clear(pentoMILO.Canvas.BackColor)
        _gCanvasMILO.DrawImage(bmp, dRect, pRect, GraphicsUnit.Pixel)

        ' drawAnime must run before the one-piece animation starts, because it resets animeNow.
        animeNow = animeTop

    End Sub

    Public Sub drawAnimeOnePento()
        Dim nPentoView As New pentoView
        If Not pentoSelected Then
            pentoMILO.PentoMILO_Timer.Enabled = False
            Exit Sub
        End If
        Dim dRect As New Rectangle(0, 0, pentoMILO.Canvas.Width, pentoMILO.Canvas.Width / wwidth * wheight)
        Dim pRect As New Rectangle(0, 0, 100 * wwidth, 100 * wheight)


        ' Each call draws one piece on top of the canvas without clearing it, so the pieces build
        ' up over the black outline.
        nPentoView.drawPento(wset(animeNow))

        Dim bmp As Bitmap

        bmp = nPentoView.getImage()
        _gCanvasMILO.DrawImage(bmp, dRect, pRect, GraphicsUnit.Pixel)
        animeNow += 1
        If animeNow > animeEnd Then
            pentoMILO.PentoMILO_Timer.Enabled = False

        End If

    End Sub

    Public Sub printPentoMIMO()
        pentoMILO.PrintPreviewPentoMIMO.ShowDialog()
        ' The counter is reset after the preview closes, so the next preview starts from the first
        ' row.
        printNow = 0

    End Sub

    ''' <summary>
    ''' Prints one page of up to 5 by 7 = 35 entries in current list order and returns True while
    ''' rows remain. With 40 rows, page one prints rows 0 to 34 and returns True; page two prints
    ''' rows 35 to 39, reaches the Else branch and returns False.
    ''' </summary>
    Public Function printAllPentoMIMO(_gPrint As Graphics) As Boolean

        Dim pTitle As String
        Dim bmp As Bitmap
        Dim sTab() As String

        Dim lacol As Integer = 5 '   ***  1列の数　
        Dim larow As Integer = 7 '   ***  1行の数　
        Dim kk As Integer
        Dim krr As Integer
        Dim gsp As New Font("メイリオ", 8, FontStyle.Regular)
        Dim sx As Integer
        Dim sy As Integer
        Dim aTrb As System.IO.FileAttributes
        sy = 30
        For krr = 0 To larow - 1
            sx = 60
            For kk = 0 To lacol - 1
                If printNow < gameTitleTable.Length Then
                    sTab = Split(gameDataTable(gameTitleTable(printNow).game_no), ",")
                    ' The image file name is built from the start date in field 1, converted to
                    ' ticks.
                    pTitle = "pentoMIMO" & CDate(sTab(1)).Ticks & "S" & ".jpg"

                    pentoMILO.Canvas.Visible = False
                    ' The canvas is hidden while getOne runs; the file named pTitle is then read,
                    ' so it must exist afterwards.
                    getOne(printNow)
                    pentoMILO.Canvas.Visible = True

                    aTrb = IO.File.GetAttributes(pTitle)
                    System.IO.File.SetAttributes(pTitle, aTrb Or IO.FileAttributes.Hidden)

                    bmp = Image.FromFile(pTitle)

                    _gPrint.DrawString(CDate(sTab(1)), gsp, Brushes.Black, sx, sy)
                    _gPrint.DrawImage(bmp, sx, sy + 20, bmp.Width, bmp.Height)

                    sx += 140
                    printNow += 1

                    ' Disposing the bitmap releases the image file opened by Image.FromFile.
                    bmp.Dispose()
                Else
                    gsp.Dispose()
                    printNow = 0
                    Return (False)
                End If
            Next kk
            sy += 160
        Next
        gsp.Dispose()
        ' A page that fills exactly ends here; printNow resets once no rows are left.
        If printNow < gameTitleTable.Length Then
            Return (True)
        Else
            printNow = 0
            Return (False)
        End If

    End Function

    Public Sub sortDateAsc()
        Dim ii As Integer
        Dim jj As Integer

        ' For each position ii from the end, every earlier row that compares greater is exchanged
        ' into ii, so ii ends up holding the largest of rows 0 to ii. The array slots are never
        ' reassigned; the order comes only from Exchange.
        For ii = gameTitleTable.Length - 1 To 1 Step -1
            For jj = ii - 1 To 0 Step -1
                If gameTitleTable(ii).game_startdate < gameTitleTable(jj).game_startdate Then
                    gameTitleTable(jj).Exchange(gameTitleTable(ii))

                End If
            Next
        Next

        addToList()


    End Sub

    Public Sub sortDateDesc()
        Dim ii As Integer
        Dim jj As Integer

        For ii = gameTitleTable.Length - 1 To 1 Step -1
            For jj = ii - 1 To 0 Step -1
                ' The comparison is reversed, so each position ii collects the earliest date and
                ' the list ends up newest first.
                If gameTitleTable(ii).game_startdate > gameTitleTable(jj).game_startdate Then
                    gameTitleTable(jj).Exchange(gameTitleTable(ii))

                End If
            Next
        Next

        addToList()


    End Sub

    Public Sub sortGrAsc()
        Dim ii As Integer
        Dim jj As Integer

        For ii = gameTitleTable.Length - 1 To 1 Step -1
            For jj = ii - 1 To 0 Step -1
                If gameTitleTable(ii).game_title < gameTitleTable(jj).game_title Then
                    gameTitleTable(jj).Exchange(gameTitleTable(ii))

                End If
            Next
        Next

        addToList()


    End Sub

    Public Sub sortGrDesc()
        Dim ii As Integer
        Dim jj As Integer

        For ii = gameTitleTable.Length - 1 To 1 Step -1
            For jj = ii - 1 To 0 Step -1
                If gameTitleTable(ii).game_title > gameTitleTable(jj).game_title Then
                    gameTitleTable(jj).Exchange(gameTitleTable(ii))

                End If
            Next
        Next

        addToList()


    End Sub

End Class
