''' <summary>
''' The form hands all its work to one shared tetroMINIinterface. On load it passes that interface a
''' Graphics for the canvas and the list box, then asks it to check the file and data. After that,
''' each button, list selection, sort option, print page and timer tick only forwards to the
''' interface, so the form holds no game state of its own and every handler relies on Load having
''' set tetroInterFace first.
''' </summary>
Public Class tetroMINIView
    Public Shared tetroInterFace As tetroMINIinterface

    ''' <summary>
    ''' load tetroView form
    '''   first set the title and the symbol
    '''   second set the tetro interface
    '''   third check file and data 
    '''     if no data then disable all command except exit
    ''' </summary>
    Private Sub tetroView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One Graphics is created from the canvas here and kept by the interface for all later
        ' drawing.
        Dim stG As Graphics = Canvas.CreateGraphics
        Dim ctrolB As ListBox = tetroMINIList
        Me.Text = My.Resources.tetroMINI_title_for_all
        tetroMINI_symbol.Image = My.Resources.tetroMINI_symbol
        tetroInterFace = New tetroMINIinterface(stG, ctrolB)
        '-- check file and data and return result
        Dim dataReady As Boolean = False
        Try
            ' If this call throws, dataReady keeps its False value.
            dataReady = tetroInterFace.checkFileAndData()
        Catch ex As Exception
            MsgBox("pentointerface:" + ex.Message)
        End Try
        ' When the check returns False or throws, only Exit stays enabled.
        If dataReady = False Then
            command_Animate.Enabled = False
            commnad_print.Enabled = False
            orderByDTAsc.Enabled = False
            orderByDTDesc.Enabled = False
            orderByGrAsc.Enabled = False
            orderByGrDesc.Enabled = False
            tetroMINIList.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Exit is the one command that stays enabled when the data check fails, so it must work
    ''' without loaded data.
    ''' </summary>
    Private Sub command_exit_Click(sender As Object, e As EventArgs) Handles command_exit.Click
        tetroInterFace.acceptCommandExit()
    End Sub

    Private Sub commnad_print_Click(sender As Object, e As EventArgs) Handles commnad_print.Click
        tetroInterFace.acceptCommandPrint()
    End Sub

    Private Sub command_Animate_Click(sender As Object, e As EventArgs) Handles command_Animate.Click
        tetroInterFace.acceptCommandAnimate()
    End Sub

    Private Sub TetroMINIList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tetroMINIList.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, and that value is passed on unchanged.
        tetroInterFace.viewPento(tetroMINIList.SelectedIndex)
    End Sub

    Private Sub orderByGrAsc_CheckedChanged(sender As Object, e As EventArgs) Handles orderByGrAsc.CheckedChanged
        ' CheckedChanged fires when an option is unchecked as well as checked, so this test lets
        ' only the newly checked option reorder the list.
        If orderByGrAsc.Checked = True Then tetroInterFace.orderByGrAsc()
    End Sub

    Private Sub orderByGrDesc_CheckedChanged(sender As Object, e As EventArgs) Handles orderByGrDesc.CheckedChanged
        If orderByGrDesc.Checked = True Then tetroInterFace.orderByGrDesc()
    End Sub

    Private Sub orderByDTAsc_CheckedChanged(sender As Object, e As EventArgs) Handles orderByDTAsc.CheckedChanged
        If orderByDTAsc.Checked = True Then tetroInterFace.orderByDTAsc()
    End Sub

    Private Sub orderByDTDesc_CheckedChanged(sender As Object, e As EventArgs) Handles orderByDTDesc.CheckedChanged
        If orderByDTDesc.Checked = True Then tetroInterFace.orderByDTDesc()
    End Sub

    Private Sub PrintPentoMIMO_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintTerooMINI.PrintPage
        ' The print job keeps requesting pages while printAllTetroMINI returns True.
        e.HasMorePages = tetroInterFace.printAllTetroMINI(e.Graphics)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause; tetroMINITimer1_Tick below is the one bound to a timer.
    ''' </summary>
    Private Sub TetroMINI_Timer_Tick(sender As Object, e As EventArgs)
        tetroInterFace.animatePentoOne()
    End Sub

    Private Sub tetroMINITimer1_Tick(sender As Object, e As EventArgs) Handles tetroMINITimer1.Tick
        tetroInterFace.animatePentoOne()
    End Sub
End Class
