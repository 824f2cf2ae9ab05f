''' <summary>
''' Hosts a pentomino game in a Windows Forms window by building a pentointerface over two picture
''' boxes, Canvas and inLibrary, and passing it every input as a short command string. Load must run
''' first, because each event handler calls through the Pentomimo field it creates. Keys and the
''' on-screen buttons go to acceptCommandEvents, Canvas mouse actions go to acceptMouseEvents with
''' canvas coordinates, and presses in the library go to acceptMouseEventInLIb. The two layout
''' buttons hide all controls, resize the form, pass fresh graphics and size through setValues, and
''' then send NEW.
''' </summary>
Public Class pentoMIMO51

    'shorthand for creating the pentointerface.
    Public Pentomimo As pentointerface

    Private Sub pentoMIMO51_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'The CreateGraphic method creates 'g',  represnting the Graphics object that draws
        'on the Canvas and inLIbrary PictureBox.
        Dim g As Graphics = Canvas.CreateGraphics
        Dim l As Graphics = inLibrary.CreateGraphics

        Text = My.Resources.pentoMIMO_title_for_all
        pentoMIMO_symbol.Image = My.Resources.pentoMIMO51A_symbol
        ' The canvas size and both Graphics objects are captured here, so later changes to the
        ' canvas size need a matching setValues call.
        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, g, l,
                                       My.Resources.pentoMIMO51_title,
                                      My.Resources.pentoMIMO51_col,
                                      My.Resources.pentoMIMO51_row,
                                      My.Resources.pentoMIMO51_map,
                                      My.Resources.pentoMIMO11_icon,
                                       My.Resources.pentoMIMO51_backimage,
                                       My.Resources.pentoMIMO51_notused)

    End Sub

    ''' <summary>
    ''' Full-canvas layout uses a fixed 438 by 416 form; the library box is hidden and disabled, and
    ''' Canvas is docked to fill the whole client area.
    ''' </summary>
    Private Sub commandFULL_Click(sender As Object, e As EventArgs) Handles commandFULL.Click
        commandFULL_Set()
        Me.Width = 438
        Me.Height = 416
        inLibrary.Visible = False
        inLibrary.Enabled = False
        Canvas.Dock = DockStyle.Fill

        ' Canvas.Width and Canvas.Height are read after the dock change, so setValues receives the
        ' enlarged size rather than the size captured at load.
        Me.Refresh()
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height)
        ' NEW restarts the game with the new graphics and dimensions.
        Pentomimo.acceptCommandEvents("NEW")

    End Sub

    ''' <summary>
    ''' Keeps the library visible below a top-docked Canvas; the form is 80 pixels taller (496
    ''' against 416) to leave room for it.
    ''' </summary>
    Private Sub commandFull2_Click(sender As Object, e As EventArgs) Handles commandFull2.Click
        commandFULL_Set()
        Me.Width = 438
        Me.Height = 496
        inLibrary.Width = 360
        Canvas.Dock = DockStyle.Top
        Me.Refresh()
        ' Passes False as a fourth argument, which the full-canvas handler leaves out.
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height, False)
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub ButtonNEW_Click(sender As Object, e As EventArgs) Handles ButtonNEW.Click
        ' Starting a game hides both layout buttons, so a layout can only be picked before the
        ' first NEW from this button.
        commandFull2.Visible = False
        commandFULL.Visible = False
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    ''' <summary>
    ''' Only six keys are forwarded; any other key is ignored, and the arrow, Enter and Delete keys
    ''' send the same strings as the matching on-screen buttons.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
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

    ''' <summary>
    ''' Coordinates are relative to Canvas. Windows Forms raises MouseClick before MouseDoubleClick,
    ''' so a double click reaches the interface as CLICK first and then DCLICK.
    ''' </summary>
    Private Sub Canvas_MouseClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseClick
        Pentomimo.acceptMouseEvents("CLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDoubleClick
        Pentomimo.acceptMouseEvents("DCLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDown(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDown
        ' DOWN and UP also exist as command strings, but these arrive through acceptMouseEvents,
        ' so they stay separate from the arrow-key commands.
        Pentomimo.acceptMouseEvents("DOWN", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseMove(sender As Object, e As MouseEventArgs) Handles Canvas.MouseMove
        Pentomimo.acceptMouseEvents("MOVE", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseUp(sender As Object, e As MouseEventArgs) Handles Canvas.MouseUp
        Pentomimo.acceptMouseEvents("UP", e.X, e.Y)
    End Sub

    Private Sub commandUP_Click(sender As Object, e As EventArgs) Handles commandUP.Click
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

    ''' <summary>
    ''' Only a mouse press is forwarded from the library box, with coordinates relative to
    ''' inLibrary.
    ''' </summary>
    Private Sub inLibrary_MouseDown(sender As Object, e As MouseEventArgs) Handles inLibrary.MouseDown
        Pentomimo.acceptMouseEventInLIb(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Hides, disables and clears the tab stop on every button and the symbol image; nothing in
    ''' this form turns them back on, so a layout choice lasts for the rest of the session.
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
