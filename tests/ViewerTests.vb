Imports System.Drawing.Printing

''' <summary>
''' The two viewers of solved boards.
''' </summary>
Public Class ViewerTests
    Inherits InWorkFolder

    ''' <summary>
    ''' Plays a board's solution through its game, as the board's window does, and gives the line
    ''' that the game appended to its data file, under the title and start date given.
    ''' </summary>
    Private Function solvedRecord(board As String, title As String, start As Date) As String
        Dim r = My.Resources.ResourceManager
        Dim col As String = r.GetString(board & "_col"), row As String = r.GetString(board & "_row")
        Dim pento As Boolean = board.StartsWith("pento")
        Dim canvas As New Bitmap(100, 100)
        ' The interface type is picked at run time, so it is created through Activator with the
        ' game constructor's argument order; the background is a blank bitmap at 100 pixels a
        ' cell.
        Dim ui As Object = Activator.CreateInstance(If(pento, GetType(pentointerface), GetType(tetrointerface)),
            100, 100, Graphics.FromImage(canvas), Graphics.FromImage(New Bitmap(390, 50)), title, col, row,
            r.GetString(board & "_map"), Nothing, New Bitmap(CInt(col) * 100, CInt(row) * 100), r.GetString(board & "_notused"))
        ui.acceptCommandEvents("NEW")
        playSolution(board, ui, canvas.Size)
        Dim dataFile As String = If(pento, My.Resources.pentoMIMO_file, My.Resources.tetroMINI_file)
        ' Single holds because the file is deleted right after, so each call finds only the line
        ' its own game appended.
        Dim fields() As String = Assert.Single(records(dataFile)).Split(","c)
        File.Delete(dataFile)
        ' Fields 1 and 2 are replaced with the given start and a time seven minutes later, which
        ' VB turns into text by implicit Date conversion, so the date sorts see the chosen times.
        fields(1) = start
        fields(2) = start.AddMinutes(7)
        Return String.Join(",", fields)
    End Function

    Private Function titlesIn(list As ListBox) As String()
        ' The title is taken as the second space-separated word of each item, so titles must
        ' contain no spaces.
        Return list.Items.Cast(Of String).Select(Function(item) item.Split(" "c)(1)).ToArray()
    End Function

    ''' <summary>
    ''' Lists, sorts, shows, animates and prints three solved boards, as a user does in the viewer.
    ''' </summary>
    Private Sub useViewer(view As Form, list As ListBox, sorts() As RadioButton, animate As Button, timer As Timer,
                          print As Button, document As PrintDocument, dataFile As String, thumbnail As String,
                          boards() As String, titles() As String, starts() As Date)
        Dim lines As New List(Of String)
        For i As Integer = 0 To boards.Length - 1
            lines.Add(solvedRecord(boards(i), titles(i), starts(i)))
        Next
        ' The file is written before Show, so the viewer lists these records, in file order, as it
        ' loads.
        File.WriteAllText(dataFile, String.Join(vbCrLf, lines) & vbCrLf)
        view.Show()
        Assert.Equal(titles, titlesIn(list))

        ' Title ascending and descending, date ascending and descending.
        Dim byTitle() As String = titles.OrderBy(Function(t) t, StringComparer.Ordinal).ToArray()
        ' Indexes sorted by start time and mapped to titles give the expected date order.
        Dim byDate() As String = Enumerable.Range(0, titles.Length).OrderBy(Function(i) starts(i)).Select(Function(i) titles(i)).ToArray()
        For Each order In {(sorts(0), byTitle), (sorts(1), byTitle.Reverse().ToArray()), (sorts(2), byDate), (sorts(3), byDate.Reverse().ToArray())}
            ' Checking a radio button re-sorts the list; the last pass leaves it in
            ' date-descending order.
            order.Item1.Checked = True
            Assert.Equal(order.Item2, titlesIn(list))
        Next

        ' The first of the date-descending list is the latest board; its thumbnail fits a print cell.
        Dim latest As Integer = Array.IndexOf(starts, starts.Max())
        ' Because the list is date-descending, item 0 is the latest record, and selecting it
        ' writes a thumbnail named with its start's Ticks.
        list.SelectedIndex = 0
        Using image As Image = Image.FromFile(thumbnail & starts(latest).Ticks & "S.jpg")
            Assert.Equal(140, Math.Max(image.Width, image.Height))
        End Using

        ' Animate colours one placed piece a tick, then stops.
        Dim ticks As Integer = 0
        AddHandler timer.Tick, Sub() ticks += 1
        timer.Interval = 10
        animate.PerformClick()
        ' waitFor pumps messages, so the animation timer can tick and then stop itself.
        Assert.True(waitFor(Function() Not timer.Enabled))
        ' In the latest record, each piece has a ten-field block starting at field 6; the blocks
        ' whose field 7 holds 2 are counted.
        Assert.Equal(lines(latest).Split(","c).Where(Function(f, i) i >= 6 AndAlso (i - 6) Mod 10 = 7 AndAlso f = "2").Count(), ticks)

        ' The print preview asks for pages until no record is left, and draws each record from the
        ' thumbnail that it makes again.
        For Each start As Date In starts
            ' The thumbnails are deleted, so printing has to make them again.
            File.Delete(thumbnail & start.Ticks & "S.jpg")
        Next
        Dim pages As New List(Of Boolean)
        ' This handler is added after the form's own, so it sees the HasMorePages value the form
        ' set for each page.
        AddHandler document.PrintPage, Sub(sender, e) pages.Add(e.HasMorePages)
        Dim closer As New Timer With {.Interval = 100}
        Dim started As Date = Now
        ' The preview keeps PerformClick from returning, so the timer closes it once a last page
        ' is reported, or after twenty seconds so that a failure cannot hang the run.
        AddHandler closer.Tick, Sub()
                                    For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot view).ToList()
                                        If pages.Contains(False) OrElse Now > started.AddSeconds(20) Then dialog.Close()
                                    Next
                                End Sub
        closer.Start()
        print.PerformClick()
        closer.Stop()
        ' A single False means that all three records fit on one page.
        Assert.Equal({False}, pages)
        For Each start As Date In starts
            Assert.True(File.Exists(thumbnail & start.Ticks & "S.jpg"))
        Next
    End Sub

    <Fact>
    Public Sub PentoMILOListsSortsShowsAnimatesAndPrints()
        Dim view As pentoMILO = My.Forms.pentoMILO
        ' Title order, date order and file order all differ for these three records.
        useViewer(view, view.PentoMIMOList, {view.orderByGrAsc, view.orderByGrDesc, view.orderByDTAsc, view.orderByDTDesc},
                  view.command_Animate, view.PentoMILO_Timer, view.commnad_print, view.PrintPentoMIMO, "pentoMIMO.txt", "pentoMIMO",
                  {"pentoMIMO52", "pentoMIMO12", "pentoMIMO11"}, {"8x8", "5x12", "6x10"},
                  {#3/2/2026 10:00:00 AM#, #3/3/2026 9:30:00 AM#, #3/1/2026 4:15:00 PM#})
    End Sub

    <Fact>
    Public Sub TetroMINIViewListsSortsShowsAnimatesAndPrints()
        Dim view As tetroMINIView = My.Forms.tetroMINIView
        ' Two records of tetroMINI01 under different titles show that the list takes its titles
        ' from the records, not from the boards.
        useViewer(view, view.tetroMINIList, {view.orderByGrAsc, view.orderByGrDesc, view.orderByDTAsc, view.orderByDTDesc},
                  view.command_Animate, view.tetroMINITimer1, view.commnad_print, view.PrintTerooMINI, "tetroMINI.txt", "tetroMINI",
                  {"tetroMINI02", "tetroMINI01", "tetroMINI01"}, {"7x7", "6x6", "6x6b"},
                  {#3/2/2026 10:00:00 AM#, #3/3/2026 9:30:00 AM#, #3/1/2026 4:15:00 PM#})
    End Sub

    <Theory>
    <InlineData("pentoMILO", "pentoMIMO.txt")>
    <InlineData("tetroMINIView", "tetroMINI.txt")>
    Public Sub DataFileErrorPaths(viewer As String, dataFile As String)
        ' No data file: the notice, and only Exit enabled.
        Dim view As Form = CallByName(My.Forms, viewer, CallType.Get)
        view.Show()
        Dim list As ListBox = view.Controls.OfType(Of ListBox).Single()
        Assert.Equal({"", " -----   NO DATA FILE   -----"}, list.Items.Cast(Of String))
        ' RadioButton derives from ButtonBase too, so this checks that the sort options are
        ' disabled as well.
        Assert.Equal({"command_exit"}, view.Controls.OfType(Of ButtonBase).Where(Function(c) c.Enabled).Select(Function(c) c.Name))
        Assert.False(list.Enabled)

        Dim interfaceType As Type = If(viewer = "pentoMILO", GetType(pentoMILOinterface), GetType(tetroMINIinterface))
        ' A second reader over the same list lets checkFileAndData be run again against each file
        ' without reopening the viewer.
        Dim reader As Object = Activator.CreateInstance(interfaceType, Graphics.FromImage(New Bitmap(10, 10)), list)
        ' Short lines only: no data.
        File.WriteAllText(dataFile, "6x6,1" & vbCrLf & vbCrLf & "x" & vbCrLf)
        ' None of these lines is long enough to be a record, so the reader reports no data rather
        ' than no file.
        Assert.False(reader.checkFileAndData())
        Assert.Equal({"", " -----   NO DATA   -----"}, list.Items.Cast(Of String))
        ' A blank line between two records.
        File.Delete(dataFile)
        Dim board As String = If(viewer = "pentoMILO", "pentoMIMO11", "tetroMINI01")
        File.WriteAllText(dataFile, solvedRecord(board, "first", #1/1/2026#) & vbCrLf & vbCrLf & solvedRecord(board, "second", #1/2/2026#) & vbCrLf)
        ' The blank line is skipped, and both records are listed in file order.
        Assert.True(reader.checkFileAndData())
        Assert.Equal({"first", "second"}, titlesIn(list))
    End Sub

End Class
