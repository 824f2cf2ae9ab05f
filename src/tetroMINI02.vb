''' <summary>
''' Runs one puzzle: Load builds a tetrointerface from the Canvas size, Graphics surfaces for Canvas
''' and inLibrary, and the tetroMINI02 resources, then starts it with NEW. After that the form only
''' forwards input: six keys become command strings, Canvas mouse events become an event name plus
''' Canvas coordinates, and a press on inLibrary goes to its own method with inLibrary coordinates.
''' Tetromini is set only in Load, so every handler relies on Load having run first.
''' </summary>
Public Class tetroMINI02
    Public Tetromini As tetrointerface

    ' tetrini02
    ' Form Load Event
    Private Sub tetroMINI02_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim gCanvas As Graphics
        Dim gLibrary As Graphics

        gCanvas = Canvas.CreateGraphics          ' Set Canvas V
        gLibrary = inLibrary.CreateGraphics      ' Set inLibrary V

        Me.Text = My.Resources.Resources.tetroMINI_title_for_all
        Me.tetroMINI_symbol.Image = My.Resources.Resources.tetraMINI02_SYMBOL

        Tetromini = New tetrointerface(Canvas.Width, Canvas.Height, gCanvas, gLibrary, My.Resources.Resources.tetroMINI02_title, My.Resources.Resources.tetroMINI02_col, My.Resources.Resources.tetroMINI02_row, My.Resources.Resources.tetroMINI02_map, My.Resources.Resources.tetroMINI_icon, My.Resources.Resources.tetromini02, My.Resources.Resources.tetroMINI02_notused)
        ' Refresh repaints the form at once, so the drawing done through CreateGraphics in the
        ' next calls is not painted over by a pending repaint.
        Me.Refresh()
        Tetromini.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height, False)
        Tetromini.acceptCommandEvents("NEW")           ' set New Solution and Begin Mode
    End Sub

    ' createCommandEvents with Key Down
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' Other keys send nothing, and Exit Sub ends the checks once one key matches.
        If e.KeyCode = Keys.Up Then Tetromini.acceptCommandEvents("UP") : Exit Sub
        If e.KeyCode = Keys.Down Then Tetromini.acceptCommandEvents("DOWN") : Exit Sub
        If e.KeyCode = Keys.Left Then Tetromini.acceptCommandEvents("LEFT") : Exit Sub
        If e.KeyCode = Keys.Right Then Tetromini.acceptCommandEvents("RIGHT") : Exit Sub
        If e.KeyCode = Keys.Enter Then Tetromini.acceptCommandEvents("ENTER") : Exit Sub
        If e.KeyCode = Keys.Delete Then Tetromini.acceptCommandEvents("DELETE") : Exit Sub
    End Sub

    ''' <summary>
    ''' WinForms raises MouseDown, MouseClick and MouseUp for one press, so the interface gets DOWN,
    ''' CLICK and UP in that order. A double click then adds DOWN, DCLICK and UP.
    ''' </summary>
    Private Sub Canvas_MouseClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseClick
        Tetromini.acceptMouseEvents("CLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDoubleClick
        Tetromini.acceptMouseEvents("DCLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDown(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDown
        Tetromini.acceptMouseEvents("DOWN", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseMove(sender As Object, e As MouseEventArgs) Handles Canvas.MouseMove
        Tetromini.acceptMouseEvents("MOVE", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseUp(sender As Object, e As MouseEventArgs) Handles Canvas.MouseUp
        Tetromini.acceptMouseEvents("UP", e.X, e.Y)
    End Sub

    ' set inLibrary click
    Private Sub inLibrary_MouseDown(sender As Object, e As MouseEventArgs) Handles inLibrary.MouseDown
        Tetromini.acceptMouseEventInLIb(e.X, e.Y)
    End Sub
End Class
