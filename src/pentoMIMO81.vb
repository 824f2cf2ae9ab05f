' Hosts a game window. On load it builds a pentointerface tied to drawing surfaces of the Canvas
' and inLibrary controls, along with resource strings and images, and then passes every user
' action to it. Arrow keys, Enter and Delete, and the matching on-screen buttons, become command
' strings for acceptCommandEvents. Canvas mouse events become a tag plus pixel coordinates for
' acceptMouseEvents, and presses on the library strip go to acceptMouseEventInLIb. Two layout
' buttons resize the form, hide the buttons through commandFULL_Set, give the interface a new
' Graphics and canvas size, and then start a new round with NEW.
Option Explicit On
Imports System.Drawing.Drawing2D

Public Class pentoMIMO81
    ''' <summary>
    ''' Created once in Load and used by every other handler. No handler checks it for Nothing.
    ''' </summary>
    Public Pentomimo As pentointerface

    Private Sub pentoMIMO81_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' g draws on the play area and h on the library strip. Both come from CreateGraphics, so
        ' they belong to the controls as they are sized at this moment.
        Dim g As Graphics = Canvas.CreateGraphics()
        Dim h As Graphics = inLibrary.CreateGraphics()

        Me.Text = My.Resources.pentoMIMO_title_for_all

        pentoMIMO_symbol.Image = My.Resources.pentoMIMO81A_symbol

        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, g, h,
                                       My.Resources.pentoMIMO81_title,
                                       My.Resources.pentoMIMO81_col,
                                       My.Resources.pentoMIMO81_row,
                                       My.Resources.pentoMIMO81_map,
                                       My.Resources.pentoMIMO_81A,
                                       My.Resources.pentoMIMO81_backimage,
                                       My.Resources.pentoMIMO81_notused)

    End Sub

    Private Sub commandFULL_Click(sender As Object, e As EventArgs) Handles commandFULL.Click
        commandFULL_Set()
        ' The form becomes 34*12+30 = 438 by 34*12+8 = 416 pixels. The library is hidden and
        ' disabled, so the docked Canvas fills the client area.
        Me.Width = 34 * 12 + 30
        Me.Height = 34 * 12 + 8
        inLibrary.Visible = False
        inLibrary.Enabled = False
        Canvas.Dock = DockStyle.Fill
        Me.Refresh()
        ' Refresh comes first so the docking change is laid out. The interface then gets a new
        ' Graphics and the canvas's new width and height in place of the ones passed in Load.
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height)
        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub commandFull2_Click(sender As Object, e As EventArgs) Handles commandFull2.Click
        commandFULL_Set()
        Me.Width = 34 * 12 + 30
        ' Same width as the full mode but 80 pixels taller (496), leaving room for the 360-wide
        ' library under the top-docked canvas. Unlike the full mode, setValues gets False as a
        ' fourth argument here.
        Me.Height = 34 * 12 + 8 + 80
        inLibrary.Width = 360
        Canvas.Dock = DockStyle.Top

        Me.Refresh()
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height, False)
        Pentomimo.acceptCommandEvents("NEW")

    End Sub

    Private Sub ButtonNEW_Click(sender As Object, e As EventArgs) Handles ButtonNEW.Click
        ' Once a round starts from the normal layout, both layout buttons are hidden, so switching
        ' layout is offered only before the first NEW.
        commandFull2.Visible = False
        commandFULL.Visible = False


        Pentomimo.acceptCommandEvents("NEW")
    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' Only these six keys are forwarded, and other keys are ignored. Each sends the same
        ' command string as its on-screen button, so the keyboard and the buttons drive the
        ' interface the same way.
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

        ' Coordinates are relative to Canvas. WinForms raises MouseClick before MouseDoubleClick,
        ' so a double-click reaches the interface as CLICK and then DCLICK.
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
        ' Library presses go to their own entry point with coordinates relative to inLibrary, not
        ' Canvas. Only MouseDown is forwarded from this control.
        Pentomimo.acceptMouseEventInLIb(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Hides and disables every button and the symbol image, and takes the buttons out of the tab
    ''' order; the symbol keeps its TabStop. Both layout modes call this first and then arrange
    ''' Canvas and inLibrary themselves, so after either mode the buttons can no longer send
    ''' commands.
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
