''' <summary>
''' A game form that passes all user input to one pentointerface object as text commands and mouse
''' events, and leaves the game logic to that object. Load creates the interface with Graphics for
''' Canvas and inLibrary, the canvas size and this puzzle's resources. Keys, direction buttons and
''' canvas mouse events become strings such as "UP" or "CLICK". The two layout buttons first call
''' commandFULL_Set, then resize the form, redock Canvas, hand the interface a new Graphics and
''' size, and send "NEW".
''' </summary>
Public Class pentoMIMO11

    ''' <summary>
    ''' Created in Load, and every handler below calls into it, so no handler can run before Load
    ''' has finished.
    ''' </summary>
    Public Pentomimo As pentointerface

    Private Sub pentoMIMO11_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'load every initial value here
        Dim SdrawCan = Canvas.CreateGraphics
        Dim SdrawInLibrary = inLibrary.CreateGraphics

        Me.Text = My.Resources.pentoMIMO_title_for_all

        pentoMIMO_symbol.Image = My.Resources.pentoMIMO11A_symbol

        'pass values
        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, SdrawCan, SdrawInLibrary, My.Resources.pentoMIMO11_title, My.Resources.pentoMIMO11_col, My.Resources.pentoMIMO11_row, My.Resources.pentoMIMO11_map, My.Resources.pentoMIMO11_icon, My.Resources.PentoMIMO11_backimage, My.Resources.pentoMIMO11_notused)
    End Sub

    Private Sub commandFULL_Click(sender As Object, e As EventArgs) Handles commandFULL.Click
        'when fullscreen button is clicked
        commandFULL_Set()
        ' These fixed sizes give the canvas-only layout. Hiding and disabling inLibrary means it
        ' gets no more mouse input, and Canvas takes the whole client area.
        Me.Width = 538
        Me.Height = 316
        inLibrary.Visible = False
        inLibrary.Enabled = False
        Canvas.Dock = DockStyle.Fill
        Me.Refresh()
        ' The form is resized, redocked and refreshed first, so the width and height passed here
        ' match the new layout, and "NEW" then starts on that surface.
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height)
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub commandFull2_Click(sender As Object, e As EventArgs) Handles commandFull2.Click
        'when fullscreen button is clicked
        commandFULL_Set()
        ' This layout keeps inLibrary visible at 360 wide with Canvas docked at the top. Its
        ' setValues call differs from the other layout only in the extra False argument.
        Me.Width = 538
        Me.Height = 406
        inLibrary.Width = 360
        Canvas.Dock = DockStyle.Top
        Me.Refresh()
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height, False)
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub ButtonNEW_Click(sender As Object, e As EventArgs) Handles ButtonNEW.Click
        ' The two layout buttons are hidden here but stay enabled, unlike in commandFULL_Set.
        commandFull2.Visible = False
        commandFULL.Visible = False
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'accepts keyboard inputs
        If e.KeyCode = Keys.Up Then
            Pentomimo.acceptCommandEvents("UP")
        ElseIf e.KeyCode = Keys.Down Then
            Pentomimo.acceptCommandEvents("DOWN")
        ElseIf e.KeyCode = Keys.Left Then
            Pentomimo.acceptCommandEvents("LEFT")
        ElseIf e.KeyCode = Keys.Right Then
            Pentomimo.acceptCommandEvents("RIGHT")
        ElseIf e.KeyCode = Keys.Enter Then
            Pentomimo.acceptCommandEvents("ENTER")
        ElseIf e.KeyCode = Keys.Delete Then
            Pentomimo.acceptCommandEvents("DELETE")
        End If
    End Sub

    Private Sub ButtonEXIT_Click(sender As Object, e As EventArgs) Handles ButtonEXIT.Click
        Pentomimo.acceptCommandEvents("EXIT")
    End Sub

    Private Sub Canvas_MouseClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseClick
        ' Coordinates are relative to Canvas. In WinForms the first click of a double click still
        ' raises MouseClick, so the interface gets "CLICK" before "DCLICK".
        Pentomimo.acceptMouseEvents("CLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDoubleClick
        Pentomimo.acceptMouseEvents("DCLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDown(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDown
        Pentomimo.acceptMouseEvents("DOWN", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseMove(sender As Object, e As MouseEventArgs) Handles Canvas.MouseMove
        Pentomimo.acceptMouseEvents("MOVE", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseUp(sender As Object, e As MouseEventArgs) Handles Canvas.MouseUp
        Pentomimo.acceptMouseEvents("UP", e.X, e.Y)
    End Sub

    Private Sub commandUP_Click(sender As Object, e As EventArgs) Handles commandUP.Click
        ' These on-screen buttons send the same commands as the arrow, Enter and Delete keys.
        Pentomimo.acceptCommandEvents("UP")
    End Sub

    Private Sub commandRIGHT_Click(sender As Object, e As EventArgs) Handles commandRIGHT.Click
        Pentomimo.acceptCommandEvents("RIGHT")
    End Sub

    Private Sub commandDOWN_Click(sender As Object, e As EventArgs) Handles commandDOWN.Click
        Pentomimo.acceptCommandEvents("DOWN")
    End Sub

    Private Sub commandLEFT_Click(sender As Object, e As EventArgs) Handles commandLEFT.Click
        Pentomimo.acceptCommandEvents("LEFT")
    End Sub

    Private Sub commandENTER_Click(sender As Object, e As EventArgs) Handles commandENTER.Click
        Pentomimo.acceptCommandEvents("ENTER")
    End Sub

    Private Sub commandDELETE_Click(sender As Object, e As EventArgs) Handles commandDELETE.Click
        Pentomimo.acceptCommandEvents("DELETE")
    End Sub

    Private Sub inLibrary_MouseDown(sender As Object, e As MouseEventArgs) Handles inLibrary.MouseDown
        ' Coordinates here are relative to inLibrary, not Canvas, and go to a separate method that
        ' takes no event name.
        Pentomimo.acceptMouseEventInLIb(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Both layout handlers call this before resizing. It hides and disables every button and the
    ''' symbol image and takes the buttons out of the tab order, so the mode is chosen once and
    ''' cannot be switched back from this form.
    ''' </summary>
    Private Sub commandFULL_Set()
        'procedure when fullscreen is clicked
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
