Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a solution of each board (shared/solutions.md), read into placements, and
''' the ways a user drives the forms.
''' </summary>
Friend Module TestKit

    ' Set IX n is letter n of these: pentosettable's IDs, and the small-piece letters of the solutions.
    Const PentoLetters As String = "FILNPTUVWXYZO"
    Const TetroLetters As String = "23vOiljszt"
    ' The first element of each set's slice, by set IX, as the settables' constructors name them.
    ReadOnly PentoTops() As Integer = {0, 1, 9, 11, 19, 27, 35, 39, 43, 47, 51, 52, 60, 64}
    ReadOnly TetroTops() As Integer = {0, 89, 83, 85, 64, 65, 67, 71, 75, 77, 79}

    Friend ReadOnly Solutions As New Dictionary(Of String, String()) From {
        {"pentoMIMO11", {"UUTTTWWPPP", "UZZTWWFPPY", "UUZTWXFFFY", "VLZZXXXFYY", "VLLLLXNNNY", "VVVIIIIINN"}},
        {"pentoMIMO12", {"UULLLLZZFFNI", "UYYYYLZFFNNI", "UUYTWZZXFNVI", "PPPTWWXXXNVI", "PPTTTWWXVVVI"}},
        {"pentoMIMO51", {"FYYYYUUU", "FFFYZUXU", "WFZZZXXX", "WWZ##VXP", "TWW##VPP", "TTTVVVPP", "TNNNLLLL", "NNIIIIIL"}},
        {"pentoMIMO52", {"LLVVVNOO", "LYZZVNOO", "LYYZVNNI", "LYWZZXNI", "FYWWXXXI", "FFFWWXTI", "UFUPPPTI", "UUUPPTTT"}},
        {"pentoMIMO53", {"##FVVVPP##", "##FFFVPP##", "LLXFUVUPOO", "LXXXUUUZOO", "LWXYYYYZZZ", "LWWNNYTTTZ", "##WWNNNT##", "##IIIIIT##"}},
        {"pentoMIMO54", {"##PPUUF##", "##PPUFF##", "TTTPUUFFI", "YTLLLLOOI", "YTLW#ZOOI", "YYXWWZZZI", "YXXXWWVZI", "##XNNNV##", "##NNVVV##"}},
        {"pentoMIMO81", {"#VVVLLF#", "TTTVLFFF", "ITWVLYNF", "ITWWLYNN", "IPPWWYYN", "IPPZZYXN", "IUPUZXXX", "#UUUZZX#"}},
        {"tetroMINI01", {"333OOj", "tzzOOj", "ttzzjj", "tssvll", "ssvv2l", "iiii2l"}},
        {"tetroMINI02", {"##zll##", "#zzvlj#", "3zvvlj2", "3OO#jj2", "3OOiiii", "#tttss#", "##tss##"}}}

    ''' <summary>
    ''' One piece of a solution: its set, its element in the program's table, how many RIGHT turns
    ''' reach that element from the top of its slice, and its corner cell.
    ''' </summary>
    Friend Structure Placement
        Dim IX As Integer
        Dim Elm As Integer
        Dim Turns As Integer
        Dim Corner As Point
    End Structure

    Friend Function placements(board As String) As List(Of Placement)
        Dim rows() As String = Solutions(board)
        Dim pento As Boolean = board.StartsWith("pento")
        Dim letters As String = If(pento, PentoLetters, TetroLetters)
        Dim table As Object = If(pento, CObj(New pentoelmtable), CObj(New tetroelmtable))
        Dim result As New List(Of Placement)
        For ix As Integer = 1 To letters.Length
            Dim cells As New List(Of Point)
            For y As Integer = 0 To rows.Length - 1
                For x As Integer = 0 To rows(y).Length - 1
                    If rows(y)(x) = letters(ix - 1) Then cells.Add(New Point(x, y))
                Next
            Next
            If cells.Count = 0 Then Continue For
            Dim p As New Placement With {.IX = ix, .Corner = New Point(cells.Min(Function(c) c.X), cells.Min(Function(c) c.Y))}
            Dim shape As String = cellKey(cells.Select(Function(c) New Point(c.X - p.Corner.X, c.Y - p.Corner.Y)))
            p.Elm = Array.FindIndex(Of Object)(table.ElmTable, Function(e) e IsNot Nothing AndAlso cellKey(elmCells(e)) = shape)
            p.Turns = p.Elm - If(pento, PentoTops, TetroTops)(ix)
            result.Add(p)
        Next
        Return result
    End Function

    ''' <summary>
    ''' The cells of a pentoelm or tetroelm, relative to its corner.
    ''' </summary>
    Friend Function elmCells(elm As Object) As IEnumerable(Of Point)
        Return If(TypeOf elm Is pentoelm, CType(elm, pentoelm).pentoCellSrc, CType(elm, tetroelm).tetroCellSrc)
    End Function

    Friend Function cellKey(cells As IEnumerable(Of Point)) As String
        Return String.Join(" ", cells.Select(Function(c) c.Y * 5 + c.X).Distinct().OrderBy(Function(b) b))
    End Function

    ''' <summary>
    ''' Plays a whole solution through a pentointerface or tetrointerface, with the events the board
    ''' forms send for a canvas of the given size: a click in the library strip, RIGHT turns, then
    ''' by turns a mouse click on the corner cell, or a drag to it and ENTER.
    ''' </summary>
    Friend Sub playSolution(board As String, ui As Object, canvasSize As Size)
        Dim rows() As String = Solutions(board)
        Dim k As Integer = 0
        For Each p As Placement In placements(board)
            ui.acceptMouseEventInLIb(30 * (p.IX - 1) + 15, 25)
            For turn As Integer = 1 To p.Turns
                ui.acceptCommandEvents("RIGHT")
            Next
            Dim x As Integer = CInt((p.Corner.X + 0.5) * canvasSize.Width / rows(0).Length)
            Dim y As Integer = CInt((p.Corner.Y + 0.5) * canvasSize.Height / rows.Length)
            If k Mod 2 = 0 Then
                ui.acceptMouseEvents("DOWN", x, y)
                ui.acceptMouseEvents("CLICK", x, y)
                ui.acceptMouseEvents("UP", x, y)
            Else
                ui.acceptMouseEvents("DOWN", 0, 0)
                ui.acceptMouseEvents("MOVE", x, y)
                ui.acceptMouseEvents("UP", x, y)
                ui.acceptCommandEvents("ENTER")
            End If
            k += 1
        Next
    End Sub

    ''' <summary>
    ''' Raises a control's Click as a user's click does, for pictures as well as buttons.
    ''' </summary>
    Friend Sub click(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Lets the form's timers run until done() holds, for at most ten seconds.
    ''' </summary>
    Friend Function waitFor(done As Func(Of Boolean)) As Boolean
        Dim limit As Date = Now.AddSeconds(10)
        Do Until done() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    ''' <summary>
    ''' The record lines of a data file in the working folder.
    ''' </summary>
    Friend Function records(dataFile As String) As String()
        Return File.ReadAllText(dataFile).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

End Module

''' <summary>
''' Each test runs in a new empty working folder, where the program reads and writes its data files,
''' and closes the windows it opened.
''' </summary>
Public MustInherit Class InWorkFolder
    Implements IDisposable

    Private ReadOnly home As String = Environment.CurrentDirectory
    Protected ReadOnly work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub New()
        Directory.CreateDirectory(work)
        Environment.CurrentDirectory = work
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Environment.CurrentDirectory = home
        Directory.Delete(work, True)
    End Sub

End Class
