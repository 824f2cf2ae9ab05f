' Loads saved game records from a text file named by a resource, keeps each usable line both raw
' and as a gameTitle entry, and lists the entries in the ListBox given to the constructor. The
' sort methods reorder the title table and rebuild the list. Drawing and animation use a tetroview
' to render tetrosets into a bitmap, which is then scaled onto the canvas Graphics; drawAnime
' prepares the start position and drawAnimeOnetetro advances one set per timer tick. Printing
' moves through the titles page by page, with printNow kept between calls.
Partial Public Class tetroGameView
    Public gameTitleTable() As PentoMIMO.gameTitle
    Public gameDataTable() As String
    Private inStr As String
    Private cWidth As Integer
    Private cHeight As Integer
    Private cColno As Integer
    Private cRowno As Integer
    Private elmTab As New tetroelmtable()
    Private wset(10) As PentoMIMO.tetroset
    Private wwidth As Integer
    Private wheight As Integer
    Private animeTop As Integer
    Private animeEnd As Integer
    Private animeNow As Integer
    Private printNow As Integer
    Private tetroSelected As Boolean = False
    Private _gCanvasMILO As System.Drawing.Graphics
    Private _gListMILO As System.Windows.Forms.ListBox
    Dim tetroview As New tetroview

    ''' <summary>
    ''' All list and canvas output goes to the ListBox and Graphics passed in here, so the caller
    ''' must keep them valid for the life of this object.
    ''' </summary>
    Public Sub New(ByVal _gCanvas As System.Drawing.Graphics, ByVal _gList As System.Windows.Forms.ListBox)
        _gCanvasMILO = _gCanvas
        _gListMILO = _gList
        tetroSelected = False

    End Sub

    ''' <summary>
    ''' Returns True only when the file exists and at least one line qualifies; on either failure
    ''' the list shows a message instead of entries.
    ''' </summary>
    Public Function checkFileAndData() As Boolean
        Return readFileToStr()
    End Function


    Private Function readFileToStr() As Boolean
        If (System.IO.File.Exists(My.Resources.tetroMINI_file)) Then
            ' The whole file is read at once, decoded as ASCII, so any byte outside ASCII comes
            ' through as '?'.
            inStr = My.Computer.FileSystem.ReadAllText(My.Resources.tetroMINI_file, System.Text.Encoding.ASCII)
            Return setStrToTab()
        Else
            _gListMILO.Items.Clear()
            _gListMILO.Items.Add("")
            _gListMILO.Items.Add(" -----   NO DATA FILE   -----")
            Return False
        End If
    End Function

    Private Function setStrToTab() As Boolean
        Dim strBuf() As String
        Dim datacount As Integer
        Dim stbuf() As String
        Dim i As Integer

        Dim index As Integer = 0
        Dim tn As Integer = 0
        ' Lines are split on CR+LF only, so a file that uses bare LF yields a single long line.
        stbuf = Split(inStr, vbCrLf)
        datacount = stbuf.Length
        index = 0
        ' The first pass only counts qualifying lines so both tables can be sized exactly. Lines
        ' shorter than 10 characters, such as a blank trailing line, are skipped here and again in
        ' the second pass.
        For i = 0 To datacount - 1
            If stbuf(i).Length >= 10 Then
                index += 1
            End If
        Next
        If index = 0 Then
            _gListMILO.Items.Clear()
            _gListMILO.Items.Add("")
            _gListMILO.Items.Add(" -----   NO DATA   -----")
            Return False
        End If
        ReDim gameTitleTable(index - 1)
        ReDim gameDataTable(index - 1)
        For i = 0 To datacount - 1
            If stbuf(i).Length >= 10 Then
                gameDataTable(tn) = stbuf(i)
                ' Each qualifying line needs at least six comma-separated fields, because fields
                ' 0, 1, 2, 4 and 5 are read and field 3 is passed over. gameDataTable keeps the
                ' whole line for later use by printing.
                strBuf = Split(stbuf(i), ",")
                gameTitleTable(tn) = New gameTitle(tn, strBuf(0), strBuf(1), strBuf(2), strBuf(4), strBuf(5))
                strBuf.Initialize()
                tn += 1
            End If
        Next
        addToList()
        Return True
    End Function

    ''' <summary>
    ''' Entries are shown numbered from 1 in their current table order. The canvas is also cleared
    ''' and the selection dropped, so any load or sort leaves nothing drawn.
    ''' </summary>
    Private Sub addToList()
        _gListMILO.Items.Clear()
        For i = 0 To gameTitleTable.Length - 1
            _gListMILO.Items.Add((i + 1) & " " & gameTitleTable(i).game_title & " " & gameTitleTable(i).game_startdate)
        Next
        _gCanvasMILO.Clear(tetroMINIView.Canvas.BackColor)
        tetroSelected = False
    End Sub

    Public Sub drawAnime()
        If tetroSelected = False Then Exit Sub
        ' The target keeps the stage's aspect ratio at the canvas width. For example, a width of
        ' 300 with wwidth 6 and wheight 10 gives 300/6*10 = 500 pixels high. The source rectangle
        ' assumes 100 pixels per cell in the tetroview image.
        Dim vRect As New Rectangle(0, 0, tetroMINIView.Canvas.Width, tetroMINIView.Canvas.Width / wwidth * wheight)
        Dim wRect As New Rectangle(0, 0, 100 * wwidth, 100 * wheight)
        Dim bmp As System.Drawing.Bitmap
        ' Only sets whose type is atSTAGE are drawn, in black, as the backdrop. animeNow is then
        ' reset so the animation replays from animeTop.
        For i = 0 To wset.Length - 1
            If wset(i).type = setTYPE.atSTAGE Then
                tetroview.drawTetroBlack(wset(i))
            End If

        Next
        bmp = tetroview.getImage()

        _gCanvasMILO.Clear(tetroMINIView.Canvas.BackColor)
        _gCanvasMILO.DrawImage(bmp, vRect, wRect, GraphicsUnit.Pixel)
        animeNow = animeTop
    End Sub

    ''' <summary>
    ''' Called once per timer tick. It draws wset(animeNow) over the current image and steps
    ''' forward, and it stops the timer once it passes animeEnd. For example, with animeTop 2 and
    ''' animeEnd 4, the ticks draw sets 2, 3 and 4, and the third tick returns False.
    ''' </summary>
    Public Function drawAnimeOnetetro() As Boolean
        Dim cont As Boolean = True
        If tetroSelected = False Then
            tetroMINIView.tetroMINITimer1.Enabled = False
            Return False
        End If
        Dim vRect As New Rectangle(0, 0, tetroMINIView.Canvas.Width, tetroMINIView.Canvas.Width / wwidth * wheight)
        Dim wRect As New Rectangle(0, 0, 100 * wwidth, 100 * wheight)
        Dim bmp As System.Drawing.Bitmap
        tetroview.drawTetro(wset(animeNow))
        bmp = tetroview.getImage()
        _gCanvasMILO.DrawImage(bmp, vRect, wRect, GraphicsUnit.Pixel)
        animeNow += 1
        If animeNow > animeEnd Then
            tetroMINIView.tetroMINITimer1.Enabled = False
            cont = False
        End If
        Return cont
    End Function
    ''' <summary>
    ''' printNow is zeroed after the preview closes, so the next preview starts again from the first
    ''' entry.
    ''' </summary>
    Public Sub printtetroMINI()
        tetroMINIView.PrintPreviewTetroMINI.ShowDialog()
        printNow = 0
    End Sub

    ''' <summary>
    ''' Prints one page as a grid of 5 columns by 7 rows, starting at (60,30), with cells 140 px
    ''' wide and 160 px tall. It returns True while entries remain for another page. For example,
    ''' with 40 entries the first call prints 35 and returns True, and the second prints 5, reaches
    ''' the Else branch, resets printNow and returns False.
    ''' </summary>
    Public Function printAlltetroMINI(ByVal _gPrint As System.Drawing.Graphics) As Boolean
        Dim flName As String
        Dim atr As System.IO.FileAttributes
        Dim flSet() As String
        Dim column As Integer = 5
        Dim row As Integer = 7
        Dim fnt As New System.Drawing.Font("メイリオ", 8, FontStyle.Regular)
        Dim y, x, k As Integer
        Dim objImg As Bitmap

        k = 30
        For y = 0 To row - 1
            x = 60

            For i = 0 To column - 1
                If printNow < gameTitleTable.Length Then

                    ' The raw line is found by the entry's game_no rather than its current
                    ' position, so the lookup still works after sorting. The image file name is
                    ' built from the Ticks of the date in field 1.
                    flSet = Split(gameDataTable(gameTitleTable(printNow).game_no), ",")
                    flName = "tetroMINI" & CDate(flSet(1)).Ticks & "S" & ".jpg"
                    tetroMINIView.Canvas.Visible = False
                    ' getOne runs with the canvas hidden. The file named above must exist once it
                    ' returns, because GetAttributes and FromFile both read it.
                    getOne(printNow)
                    tetroMINIView.Canvas.Visible = True
                    atr = System.IO.File.GetAttributes(flName)
                    System.IO.File.SetAttributes(flName, atr Or System.IO.FileAttributes.Hidden)
                    ' FromFile keeps the file open until Dispose below. The date caption is drawn
                    ' at the cell's top, with the image 20 px beneath it.
                    objImg = Image.FromFile(flName)
                    _gPrint.DrawString(CStr(CDate(flSet(1))), fnt, System.Drawing.Brushes.Black, x, k)
                    _gPrint.DrawImage(objImg, x, k + 20, objImg.Width, objImg.Height)
                    x += 140
                    printNow += 1
                    objImg.Dispose()
                Else
                    fnt.Dispose()
                    printNow = 0
                    Return False
                End If
            Next
            k += 160
        Next
        fnt.Dispose()

        If printNow < gameTitleTable.Length Then
            Return True
        Else
            printNow = 0
            Return False
        End If

    End Function

    ''' <summary>
    ''' Each position i, from the last down to 1, is compared with every earlier position j, and
    ''' Exchange is called when the later entry's start date is smaller. The list is rebuilt
    ''' afterwards.
    ''' </summary>
    Public Sub sortDateAsc()
        For i = gameTitleTable.Length - 1 To 1 Step -1
            For j = i - 1 To 0 Step -1
                If gameTitleTable(i).game_startdate < gameTitleTable(j).game_startdate Then
                    gameTitleTable(j).Exchange(gameTitleTable(i))
                End If
            Next
        Next
        addToList()
    End Sub

    ''' <summary>
    ''' Same scan as sortDateAsc, but Exchange is called when the later entry's start date is
    ''' larger.
    ''' </summary>
    Public Sub sortDateDesc()
        For i = gameTitleTable.Length - 1 To 1 Step -1
            For j = i - 1 To 0 Step -1
                If gameTitleTable(i).game_startdate > gameTitleTable(j).game_startdate Then
                    gameTitleTable(j).Exchange(gameTitleTable(i))
                End If
            Next
        Next
        addToList()
    End Sub

    ''' <summary>
    ''' Compares game_title using VB's string comparison, calling Exchange when the later title
    ''' sorts lower.
    ''' </summary>
    Public Sub sortGrAsc()
        For i = gameTitleTable.Length - 1 To 1 Step -1
            For j = i - 1 To 0 Step -1
                If gameTitleTable(i).game_title < gameTitleTable(j).game_title Then
                    gameTitleTable(j).Exchange(gameTitleTable(i))
                End If
            Next
        Next
        addToList()
    End Sub

    ''' <summary>
    ''' Mirror of sortGrAsc, calling Exchange when the later title sorts higher.
    ''' </summary>
    Public Sub sortGrDesc()
        For i = gameTitleTable.Length - 1 To 1 Step -1
            For j = i - 1 To 0 Step -1
                If gameTitleTable(i).game_title > gameTitleTable(j).game_title Then
                    gameTitleTable(j).Exchange(gameTitleTable(i))
                End If
            Next
        Next
        addToList()

    End Sub
End Class
