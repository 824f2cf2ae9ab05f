''' <summary>
''' A Windows Forms window that creates a pentointerface object when it loads, handing it drawing
''' surfaces for the Canvas and inLibrary controls plus resource data, and then forwards every key
''' press, button click and mouse event to it as a short command string. Two layout buttons hide the
''' on-screen controls, resize the form and re-dock Canvas, then send the engine a fresh Graphics
''' and size before issuing "NEW". Every handler dereferences Pentomimo, so it relies on the Load
''' handler having already assigned it.
''' </summary>
Public Class pentoMIMO53

    ''' <summary>
    ''' Assigned only in the Load handler and then shared by all the event handlers below.
    ''' </summary>
    Public Pentomimo As pentointerface

    Private Sub pentoMIMO53_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim g, gg As Graphics

        ' These Graphics objects are created at the controls' size during Load, so a later layout
        ' change has to supply new ones through setValues.
        g = Canvas.CreateGraphics()
        gg = inLibrary.CreateGraphics()


        Text = My.Resources.pentoMIMO_title_for_all
        pentoMIMO_symbol.Image = My.Resources.pentoMIMO53_symbol

        ' The width and height passed here are measured before either layout button has resized or
        ' re-docked Canvas.
        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, g, gg, My.Resources.pentoMIMO53_title, My.Resources.pentoMIMO53_col, My.Resources.pentoMIMO53_row, My.Resources.pentoMIMO53_map, My.Resources.pentoMIMO11_icon, My.Resources.PentoMIMO53_backimage, My.Resources.pentoMIMO53_notused)

    End Sub

    Private Sub commandFULL_Click(sender As Object, e As EventArgs) Handles commandFULL.Click
        commandFULL_Set()

        ' Full layout: the library panel is hidden and disabled, and Canvas fills the whole 538 by
        ' 416 form.
        Me.Width = 538
        Me.Height = 416
        inLibrary.Visible = False
        inLibrary.Enabled = False
        Canvas.Dock = DockStyle.Fill
        Me.Refresh()
        ' Canvas size is read after the dock change and refresh, and a new Graphics is taken
        ' because the one from Load was created for the earlier canvas size.
        Pentomimo.setValues(Canvas.CreateGraphics(), Canvas.Width, Canvas.Height)
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    ''' <summary>
    ''' The second layout keeps inLibrary shown below a top-docked Canvas on a taller 496-pixel
    ''' form; the extra False argument is the only difference in the setValues call.
    ''' </summary>
    Private Sub commandFull2_Click(sender As Object, e As EventArgs) Handles commandFull2.Click
        commandFULL_Set()
        Me.Width = 538
        Me.Height = 496
        inLibrary.Width = 390
        Canvas.Dock = DockStyle.Top
        Me.Refresh()
        Pentomimo.setValues(Canvas.CreateGraphics(), Canvas.Width, Canvas.Height, False)
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub ButtonNEW_Click(sender As Object, e As EventArgs) Handles ButtonNEW.Click
        ' Once a game is started with this button, neither layout button can be chosen any more.
        commandFull2.Visible = False
        commandFULL.Visible = False

        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Only these six keys are mapped, and any other key is ignored.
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

    'Mouse events
    Private Sub Canvas_MouseClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseClick
        ' Coordinates are in Canvas client pixels, and the first argument tells the engine which
        ' mouse event occurred.
        Pentomimo.acceptMouseEvents("CLICK", e.X, e.Y)

    End Sub
    Private Sub Canvas_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDoubleClick

        ' Windows Forms raises the single-click events before this one, so the engine receives
        ' CLICK before DCLICK for the same double click.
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
        ' The on-screen buttons send the same strings as the matching keys, so both input paths
        ' share one engine behaviour.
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

        ' The library panel has its own entry point that takes only mouse-down positions, in
        ' inLibrary's coordinates rather than Canvas's.
        Pentomimo.acceptMouseEventInLIb(e.X, e.Y)

    End Sub


    ''' <summary>
    ''' Hides, disables and removes from the tab order every command button, so after a layout is
    ''' chosen all input comes from the keyboard and the mouse.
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
