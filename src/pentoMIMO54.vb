''' <summary>
''' A Windows Forms window that hosts one puzzle board and passes the user's input to a
''' pentointerface object. On load it builds that object from graphics for the canvas and the
''' library panel plus this board's resources. After that, each key, button and mouse handler just
''' hands over a command string, or a mouse event name with coordinates. Two layout buttons hide the
''' controls, resize the form, pass new canvas graphics and size to the object, then start a new
''' game. The resize has to come before setValues so that the sizes passed are the new ones.
''' </summary>
Public Class pentoMIMO54

    ''' <summary>
    ''' Set only in Load, and every handler below calls through it, so it has to exist before any
    ''' input arrives.
    ''' </summary>
    Public Pentomimo As pentointerface

    Private Sub pentoMIMO54_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim gCanvas As Graphics    ' Object for painting Canvas Area
        ' CreateGraphics returns a Graphics tied to the canvas at its current size, so the layout
        ' handlers ask for a new one after resizing instead of reusing this one.
        gCanvas = Canvas.CreateGraphics()

        Dim gLibrary As Graphics   'Object for painting inLibrary Area

        gLibrary = inLibrary.CreateGraphics()

        Me.Text = My.Resources.pentoMIMO_title_for_all
        pentoMIMO_symbol.Image = My.Resources.pentoMIMO54_symbol


        'Sets pentointerface with the name, title, col, row, map, backimage
        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, gCanvas, gLibrary, _
                                   My.Resources.pentoMIMO54_title, My.Resources.pentoMIMO54_col, My.Resources.pentoMIMO54_row, My.Resources.pentoMIMO54_map, _
                                   My.Resources.pentoMIMO11_icon, My.Resources.PentoMIMO54_backimage, My.Resources.pentoMIMO54_notused)
    End Sub


    Private Sub commandFULL_Click(sender As Object, e As EventArgs) Handles commandFULL.Click
        ' Hides and disables the buttons before the form is resized, so the layout is settled when
        ' sizes are read.
        commandFULL_Set()



        'Code to show the pentoMIMO entirely with its pieces inside
        Me.Width = 488

        Me.Height = 466

        inLibrary.Visible = False


        inLibrary.Enabled = False

        ' With the library hidden, Fill lets the canvas take the whole client area, so the width
        ' and height read below are the enlarged ones.
        Canvas.Dock = DockStyle.Fill

        ' Refresh lays out and repaints the form before the new Graphics and size are taken from
        ' the canvas.
        Me.Refresh()
        Pentomimo.setValues(Canvas.CreateGraphics(), Canvas.Width, Canvas.Height)


        ' Restarts the board so it is drawn at the new canvas size.
        Pentomimo.acceptCommandEvents("NEW")

    End Sub

    Private Sub commandFull2_Click(sender As Object, e As EventArgs) Handles commandFull2.Click
        commandFULL_Set()

        'Code to show the pentoMIMO only the library with the pieces
        Me.Width = 488

        Me.Height = 546

        inLibrary.Width = 390

        ' Docking to the top keeps the canvas at its own height and leaves the space below for
        ' inLibrary, which stays visible and enabled here, unlike in the full view.
        Canvas.Dock = DockStyle.Top


        Me.Refresh()
        ' Only this layout passes False as the fourth argument. Its effect is decided inside
        ' setValues.
        Pentomimo.setValues(Canvas.CreateGraphics(), Canvas.Width, Canvas.Height, False)


        Pentomimo.acceptCommandEvents("NEW")

    End Sub

    Private Sub ButtonNEW_Click(sender As Object, e As EventArgs) Handles ButtonNEW.Click
        ' Starting with NEW removes both layout choices, and nothing in this form shows them
        ' again.
        commandFull2.Visible = False
        commandFULL.Visible = False

        Pentomimo.acceptCommandEvents("NEW")


    End Sub

    ''' <summary>
    ''' Only the arrow keys, Return and Delete are mapped, and any other key is ignored. The strings
    ''' match the on-screen buttons, so keys and buttons reach the same command.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Up Then
            Pentomimo.acceptCommandEvents("UP")
        ElseIf e.KeyCode = Keys.Down Then

            Pentomimo.acceptCommandEvents("DOWN")
        ElseIf e.KeyCode = Keys.Left Then

            Pentomimo.acceptCommandEvents("LEFT")
        ElseIf e.KeyCode = Keys.Right Then

            Pentomimo.acceptCommandEvents("RIGHT")


        ElseIf e.KeyCode = Keys.Return Then
            Pentomimo.acceptCommandEvents("ENTER")

        ElseIf e.KeyCode = Keys.Delete Then
            Pentomimo.acceptCommandEvents("DELETE")

        End If


    End Sub

    Private Sub ButtonEXIT_Click(sender As Object, e As EventArgs) Handles ButtonEXIT.Click
        Pentomimo.acceptCommandEvents("EXIT")

    End Sub

    Private Sub Canvas_MouseClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseClick

        ' Coordinates are in canvas pixels. The "UP" and "DOWN" names here go to
        ' acceptMouseEvents, apart from the arrow commands of the same name.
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
        ' Library clicks use their own method, with coordinates relative to inLibrary, and only
        ' mouse down is forwarded.
        Pentomimo.acceptMouseEventInLIb(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Visible hides the buttons, Enabled stops clicks and TabStop keeps Tab from reaching them.
    ''' The symbol image only gets the first two.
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
