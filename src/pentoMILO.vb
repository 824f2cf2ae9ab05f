' Shows stored pieces in a list and lets the user view, sort, animate and print them; every form
' handler forwards to one shared pentoMILOinterface. Load builds that object from the canvas
' graphics and the list box, then asks it whether file and data are usable before leaving the
' controls enabled. pentoMILOinterface passes nearly every command on to a gameView; it handles
' exit confirmation itself and starts the form's timer for animation. The timer's Tick and the
' print document's PrintPage events call back through the same shared object.
Imports System.Drawing.Printing
Public Class pentoMILO
    ''' <summary>
    ''' Every handler below dereferences this field, so Load must assign it before any other event
    ''' runs.
    ''' </summary>
    Public Shared Pentomilo As pentoMILOinterface
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The canvas graphics is created once here and passed to the view along with the list box.
        Dim g As Graphics = Canvas.CreateGraphics
        Dim l As ListBox = PentoMIMOList

        Text = My.Resources.pentoMIMO_title_for_all
        pentoMILO_symbol.Image = My.Resources.pentoMILO_symbol

        Pentomilo = New pentoMILOinterface(g, l)
        ' dataReady stays False when checkFileAndData throws, so an exception leads to the same
        ' disabled state as a False result.
        Dim dataReady As Boolean = False
        Try
            dataReady = Pentomilo.checkFileAndData
        Catch ex As Exception
            MsgBox("pentointerface:" + ex.Message)
        End Try
        ' With no usable file or data, or a file that cannot be read, everything except Exit is
        ' disabled.
        If dataReady = False Then
            command_Animate.Enabled = False
            commnad_print.Enabled = False
            orderByDTAsc.Enabled = False
            orderByDTDesc.Enabled = False
            orderByGrAsc.Enabled = False
            orderByGrDesc.Enabled = False
            PentoMIMOList.Enabled = False
        End If
    End Sub
    Private Sub command_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command_exit.Click
        Pentomilo.acceptCommandExit()
    End Sub
    Private Sub commnad_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commnad_print.Click
        Pentomilo.acceptCommandPrint()
    End Sub
    Private Sub command_Animate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles command_Animate.Click
        Pentomilo.acceptCommandAnimate()
    End Sub
    Private Sub PentoMIMOList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PentoMIMOList.SelectedIndexChanged
        ' SelectedIndex is -1 when no item is selected, and that value is passed to viewPento
        ' unchanged.
        Pentomilo.viewPento(PentoMIMOList.SelectedIndex)
    End Sub
    ' orden
    Private Sub orderByGrAsc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles orderByGrAsc.CheckedChanged
        ' CheckedChanged fires both when an option is checked and when it is unchecked, so the
        ' Checked test runs the sort only for the newly checked option.
        If orderByGrAsc.Checked Then Pentomilo.orderByGrAsc()
    End Sub
    Private Sub orderByGrDesc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles orderByGrDesc.CheckedChanged
        If orderByGrDesc.Checked Then Pentomilo.orderByGrDesc()
    End Sub
    Private Sub orderByDTAsc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles orderByDTAsc.CheckedChanged
        If orderByDTAsc.Checked Then Pentomilo.orderByDTAsc()
    End Sub
    Private Sub orderByDTDesc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles orderByDTDesc.CheckedChanged
        If orderByDTDesc.Checked Then Pentomilo.orderByDTDesc()
    End Sub

    Private Sub PentoMILO_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PentoMILO_Timer.Tick
        Pentomilo.animatePentoOne()
    End Sub

    Private Sub PrintPentoMIMO_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintPentoMIMO.PrintPage
        ' The view's return value decides paging: True makes the print system raise PrintPage
        ' again for another page, and False ends the job.
        e.HasMorePages = Pentomilo.printAllPentoMIMO(e.Graphics)
    End Sub
End Class


Public Class pentoMILOinterface
    Private pentoGame As pentogame
    Private pentoView As gameView
    '---------------------
    ' Methods
    '---------------------
    ' Constructor
    Public Sub New(ByVal _gCanvas As Graphics, ByVal _gList As ListBox)
        pentoView = New gameView(_gCanvas, _gList)
    End Sub
    Public Function checkFileAndData() As Boolean
        Return pentoView.checkFileAndData
    End Function
    Public Sub acceptCommandExit()
        Dim go As Integer
        ' MessageBox.Show returns a DialogResult, which is stored here as an Integer and then
        ' compared against DialogResult.OK.
        go = MessageBox.Show("Ends (OK) ? or Not (Cancel) ? ", _
                             "Pentomilo ", _
                             MessageBoxButtons.OKCancel, _
                             MessageBoxIcon.Question)
        ' Cancel keeps the viewer open.
        If go = DialogResult.OK Then
            Application.Exit()
        End If
    End Sub
    Public Sub acceptCommandPrint()
        pentoView.printPentoMIMO()
    End Sub
    Public Function printAllPentoMIMO(ByVal gPrint As Graphics) As Boolean
        Return pentoView.printAllPentoMIMO(gPrint)
    End Function

    Public Sub acceptCommandAnimate()
        ' Enabling the timer on the default form instance starts periodic Tick events, and each
        ' one calls animatePentoOne; drawAnime is then called once directly.
        My.Forms.pentoMILO.PentoMILO_Timer.Enabled = True
        pentoView.drawAnime()
    End Sub
    Public Sub animatePentoOne()
        pentoView.drawAnimeOnePento()
    End Sub
    Public Sub viewPento(ByVal ix As Integer)
        pentoView.getOne(ix)
    End Sub

    ''' <summary>
    ''' The four order methods map one to one onto the view's sort methods, grouped as Gr and date,
    ''' each ascending or descending.
    ''' </summary>
    Public Sub orderByGrAsc()
        pentoView.sortGrAsc()
    End Sub
    Public Sub orderByGrDesc()
        pentoView.sortGrDesc()
    End Sub
    Public Sub orderByDTAsc()
        pentoView.sortDateAsc()
    End Sub
    Public Sub orderByDTDesc()
        pentoView.sortDateDesc()
    End Sub

End Class
