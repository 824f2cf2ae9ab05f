''' <summary>
''' A window that builds one pentointerface and turns every button, key and mouse event into a short
''' command string for it. Load creates the object with Graphics from Canvas and inLibrary plus the
''' puzzle's resources. The two layout buttons first strip the window of every control through
''' commandFULL_Set, resize it, hand the pentointerface a new Graphics and canvas size, then start
''' with "NEW". Key presses and the on-screen arrow, Enter and Delete buttons send the same strings.
''' Canvas mouse events pass their name with coordinates, and a press in inLibrary goes to a
''' separate method.
''' </summary>
Public Class pentoMIMO12
    Public Pentomimo As pentointerface

    Private Sub pentoMIMO12_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Both Graphics are taken from the controls' sizes at load time, so any later layout
        ' change has to call setValues to replace the canvas one.
        Dim g1 As Graphics = Canvas.CreateGraphics
        Dim g2 As Graphics = inLibrary.CreateGraphics
        Me.Text = My.Resources.pentoMIMO_title_for_all
        pentoMIMO_symbol.Image = My.Resources.pentoMIMO12A_symbol
        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, g1, g2, My.Resources.pentoMIMO12_title, My.Resources.pentoMIMO12_col, My.Resources.pentoMIMO12_row, My.Resources.pentoMIMO12_map, My.Resources.pentoMIMO_12A, My.Resources.PentoMIMO12_backimage, My.Resources.pentoMIMO12_notused)

    End Sub

    ''' <summary>
    ''' Full layout: the library panel is hidden and disabled, and the canvas fills the whole 638 by
    ''' 266 window.
    ''' </summary>
    Private Sub commandFULL_Click(sender As Object, e As EventArgs) Handles commandFULL.Click
        commandFULL_Set()
        Me.Width = 638
        Me.Height = 266

        inLibrary.Visible = False
        inLibrary.Enabled = False
        Canvas.Dock = DockStyle.Fill

        ' The size and dock changes are made before Canvas.Width and Canvas.Height are read below,
        ' so setValues gets the measurements of the new layout.
        Me.Refresh()
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height)
        Call Pentomimo.acceptCommandEvents("NEW")
    End Sub

    ''' <summary>
    ''' Second layout: the window grows to 356 high, the canvas docks to the top and inLibrary stays
    ''' visible at 360 wide.
    ''' </summary>
    Private Sub commandFull2_Click(sender As Object, e As EventArgs) Handles commandFull2.Click
        commandFULL_Set()
        Me.Width = 638
        Me.Height = 356
        inLibrary.Width = 360
        Canvas.Dock = DockStyle.Top

        Me.Refresh()
        ' Unlike the full layout, this call passes an extra False argument.
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height, False)
        Call Pentomimo.acceptCommandEvents("NEW")
    End Sub

    ''' <summary>
    ''' Starting a game from the default layout hides both layout switches, so the layout cannot be
    ''' changed once play has begun this way.
    ''' </summary>
    Private Sub ButtonNEW_Click(sender As Object, e As EventArgs) Handles ButtonNEW.Click
        commandFull2.Visible = False
        commandFULL.Visible = False
        Call Pentomimo.acceptCommandEvents("NEW")
    End Sub

    ''' <summary>
    ''' Arrow, Enter and Delete keys send the same command strings as the matching on-screen
    ''' buttons, and all other keys are ignored.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Up Then
            Call Pentomimo.acceptCommandEvents("UP")
        ElseIf e.KeyCode = Keys.Down Then
            Call Pentomimo.acceptCommandEvents("DOWN")
        ElseIf e.KeyCode = Keys.Left Then
            Call Pentomimo.acceptCommandEvents("LEFT")
        ElseIf e.KeyCode = Keys.Right Then
            Call Pentomimo.acceptCommandEvents("RIGHT")
        ElseIf e.KeyCode = Keys.Enter Then
            Call Pentomimo.acceptCommandEvents("ENTER")
        ElseIf e.KeyCode = Keys.Delete Then
            Call Pentomimo.acceptCommandEvents("DELETE")
        End If
    End Sub

    Private Sub ButtonEXIT_Click(sender As Object, e As EventArgs) Handles ButtonEXIT.Click
        Call Pentomimo.acceptCommandEvents("EXIT")
    End Sub

    ''' <summary>
    ''' Click, double click, down, move and up are each passed on under their own name with the
    ''' canvas-relative X and Y from the event.
    ''' </summary>
    Private Sub Canvas_MouseClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseClick
        Call Pentomimo.acceptMouseEvents("CLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDoubleClick
        Call Pentomimo.acceptMouseEvents("DCLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDown(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDown
        Call Pentomimo.acceptMouseEvents("DOWN", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseMove(sender As Object, e As MouseEventArgs) Handles Canvas.MouseMove
        Call Pentomimo.acceptMouseEvents("MOVE", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseUp(sender As Object, e As MouseEventArgs) Handles Canvas.MouseUp
        Call Pentomimo.acceptMouseEvents("UP", e.X, e.Y)
    End Sub

    Private Sub commandUP_Click(sender As Object, e As EventArgs) Handles commandUP.Click
        Call Pentomimo.acceptCommandEvents("UP")
    End Sub

    Private Sub commandRIGHT_Click(sender As Object, e As EventArgs) Handles commandRIGHT.Click
        Call Pentomimo.acceptCommandEvents("RIGHT")
    End Sub

    Private Sub commandDOWN_Click(sender As Object, e As EventArgs) Handles commandDOWN.Click
        Call Pentomimo.acceptCommandEvents("DOWN")
    End Sub

    Private Sub commandLEFT_Click(sender As Object, e As EventArgs) Handles commandLEFT.Click
        Call Pentomimo.acceptCommandEvents("LEFT")
    End Sub

    Private Sub commandENTER_Click(sender As Object, e As EventArgs) Handles commandENTER.Click
        Call Pentomimo.acceptCommandEvents("ENTER")
    End Sub

    Private Sub commandDELETE_Click(sender As Object, e As EventArgs) Handles commandDELETE.Click
        Call Pentomimo.acceptCommandEvents("DELETE")
    End Sub

    ''' <summary>
    ''' Only the press in the library panel is forwarded, and it goes through a separate method
    ''' without an event name.
    ''' </summary>
    Private Sub inLibrary_MouseDown(sender As Object, e As MouseEventArgs) Handles inLibrary.MouseDown
        Call Pentomimo.acceptMouseEventInLIb(e.X, e.Y)
    End Sub


    ''' <summary>
    ''' Used by both layout switches before resizing. It hides and disables the symbol and all ten
    ''' buttons, including the two layout switches, so each can be used at most once. After it runs,
    ''' only the keyboard and the mouse on the panels remain for input.
    ''' </summary>
    Private Sub commandFULL_Set()
        pentoMIMO_symbol.Visible = False
        ButtonNEW.Visible = False
        ButtonEXIT.Visible = False
        commandDOWN.Visible = False
        commandENTER.Visible = False
        commandLEFT.Visible = False
        commandRIGHT.Visible = False
        commandUP.Visible = False
        commandDELETE.Visible = False
        commandFULL.Visible = False
        commandFull2.Visible = False

        pentoMIMO_symbol.Enabled = False
        ButtonNEW.Enabled = False
        ButtonEXIT.Enabled = False
        commandDOWN.Enabled = False
        commandENTER.Enabled = False
        commandLEFT.Enabled = False
        commandRIGHT.Enabled = False
        commandUP.Enabled = False
        commandDELETE.Enabled = False
        commandFULL.Enabled = False
        commandFull2.Enabled = False

        ' The symbol is the only control left out of the TabStop changes.
        ButtonNEW.TabStop = False
        ButtonEXIT.TabStop = False
        commandDOWN.TabStop = False
        commandENTER.TabStop = False
        commandLEFT.TabStop = False
        commandRIGHT.TabStop = False
        commandUP.TabStop = False
        commandDELETE.TabStop = False
        commandFULL.TabStop = False
        commandFull2.TabStop = False
    End Sub
End Class
