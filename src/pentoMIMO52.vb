''' <summary>
''' Window for one board. All button, key and mouse input goes to Pentomimo as command or mouse
''' strings; the form keeps no game state.
''' </summary>
Public Class pentoMIMO52
    Public Pentomimo As pentointerface

    ''' <summary>
    ''' Pentomimo is only created here, so no other handler can run before the form has loaded.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'gets the image file graphics handles
        Dim Canvas_graph As Graphics = Canvas.CreateGraphics()
        Dim library_graphics As Graphics = inLibrary.CreateGraphics()
        'sets the correct title
        MyBase.Text = My.Resources.pentoMIMO_title_for_all
        'sets the correct symbol
        pentoMIMO_symbol.Image = My.Resources.pentoMIMO52A_symbol()
        'instantiates the pentointerface
        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, Canvas_graph, library_graphics, My.Resources.pentoMIMO52_title(), My.Resources.pentoMIMO52_col(), My.Resources.pentoMIMO52_row(), My.Resources.pentoMIMO52_map, My.Resources.pentoMIMO11_icon(), My.Resources.pentoMIMO52_backimage(), My.Resources.pentoMIMO52_notused())
    End Sub

    Private Sub commandFULL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commandFULL.Click


        commandFULL_Set()
        'resizes the form and canvas box
        Me.Width = 479 + 9
        Me.Height = 452 + 14
        inLibrary.Visible = False
        inLibrary.Enabled = False

        ' Once inLibrary is hidden, Fill lets the canvas take the whole client area. Library
        ' clicks stop arriving from here on.
        Canvas.Dock = Windows.Forms.DockStyle.Fill
        ' The new layout has to be applied before Canvas.Width and Canvas.Height are read below.
        ' Otherwise Pentomimo would be given the old size.
        Me.Refresh()
        'signal that Pentomimo has to change its values now that the size of Canvas and formats have effectively changed size
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height)
        ' A new game starts so the board is drawn again at the new size.
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub commandFull2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commandFull2.Click


        commandFULL_Set()
        'resizes the form and canvas box
        Me.Width = 431 + 7
        Me.Height = 480 + 16
        inLibrary.Width = 390
        ' This layout keeps the library visible below a canvas docked to the top, so it still
        ' takes library clicks.
        Canvas.Dock = Windows.Forms.DockStyle.Top
        Me.Refresh()
        'signal that Pentomimo has to change its values now that the size of Canvas and formats have effectively changed size
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height, False)
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub ButtonNEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNEW.Click

        ' After the first New, both enlarged layouts can no longer be chosen. Nothing shown here
        ' makes them visible again.
        commandFull2.Visible = False
        commandFULL.Visible = False
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    ''' <summary>
    ''' Only these six keys are passed on; every other key is ignored. The keys use the same command
    ''' strings as the matching buttons.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'raw keys events are passed to controller class for resolution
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

    Private Sub ButtonEXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEXIT.Click

        Pentomimo.acceptCommandEvents("EXIT")
    End Sub

    Private Sub Canvas_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseClick

        'raw mouse game events on the game control panel are passed to Pentomimo for resolution.
        Pentomimo.acceptMouseEvents("CLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseDoubleClick

        'raw mouse game events on the game control panel are passed to Pentomimo for resolution.
        Pentomimo.acceptMouseEvents("DCLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseDown

        'raw mouse game events on the game control panel are passed to Pentomimo for resolution.
        Pentomimo.acceptMouseEvents("DOWN", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseMove

        'raw mouse game events on the game control panel are passed to Pentomimo for resolution.
        Pentomimo.acceptMouseEvents("MOVE", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseUp

        'raw mouse game events on the game control panel are passed to Pentomimo for resolution.
        Pentomimo.acceptMouseEvents("UP", e.X, e.Y)
    End Sub

    Private Sub commandUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commandUP.Click

        Pentomimo.acceptCommandEvents("UP")
    End Sub

    Private Sub commandRIGHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commandRIGHT.Click

        Pentomimo.acceptCommandEvents("RIGHT")
    End Sub

    Private Sub commandDOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commandDOWN.Click

        Pentomimo.acceptCommandEvents("DOWN")
    End Sub

    Private Sub commandLEFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commandLEFT.Click

        Pentomimo.acceptCommandEvents("LEFT")
    End Sub

    Private Sub commandENTER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commandENTER.Click
        Pentomimo.acceptCommandEvents("ENTER")
    End Sub

    Private Sub commandDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commandDELETE.Click

        Pentomimo.acceptCommandEvents("DELETE")
    End Sub

    Private Sub inLibrary_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles inLibrary.MouseDown

        'raw mouse game events on the library control panel are passed to Pentomimo for resolution.
        Pentomimo.acceptMouseEventInLIb(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' This is one-way: nothing shown turns these controls back on. From here on, play relies on
    ''' keys and mouse input on the canvas.
    ''' </summary>
    Private Sub commandFULL_Set()
        'you can no longer make new games or end old
        'turns off the command buttons and makes pentoMIMO icon non-clickable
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
