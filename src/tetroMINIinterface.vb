Public Class tetroMINIinterface
    Dim tetrogame As tetrogame
    Dim tetroGameView As tetroGameView

    ' Interface level
    ' Construction
    ' build tetroGameView to present
    Public Sub New(_gCanvas As Graphics, _gList As ListBox)
        ' Only the view is built here; every command below goes through it.
        tetroGameView = New tetroGameView(_gCanvas, _gList)
    End Sub

    Public Function checkFileAndData() As Boolean
        Return tetroGameView.checkFileAndData
    End Function

    ' Ask and exit application
    Public Sub acceptCommandExit()
        Dim Msg As MsgBoxResult
        Msg = MessageBox.Show("Ends (OK) ? or Not (Cancel) ? ",
                                  "TetroMINI ",
                                  MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        ' Cancel, or closing the box, keeps the application running.
        If Msg = MsgBoxResult.Ok Then
            Application.Exit()


        End If
    End Sub

    ' print Windows Form to paper
    Public Sub acceptCommandPrint()
        tetroGameView.printtetroMINI()
    End Sub

    ' print all in List of tetraMINI's to paper
    Public Function printAllTetroMINI(gPrint As Graphics) As Boolean
        Return tetroGameView.printAlltetroMINI(gPrint)
    End Function

    ' Create one Slide Show of tetraMINI's
    Public Sub acceptCommandAnimate()

        ' The timer is enabled before the first frame is drawn.
        tetroMINIView.tetroMINITimer1.Enabled = True
        tetroGameView.drawAnime()
    End Sub

    ' One slide
    Public Sub animatePentoOne()
        ' False from drawAnimeOnetetro ends the show by stopping the timer.
        If tetroGameView.drawAnimeOnetetro = False Then
            tetroMINIView.tetroMINITimer1.Enabled = False
        End If

    End Sub

    ' View one in List to windows Form
    Public Sub viewPento(ix As Integer)
        ' ix is passed on with no range check here.
        tetroGameView.getOne(ix)
    End Sub

    ' Sort by Grade Ascending
    Public Sub orderByGrAsc()
        tetroGameView.sortGrAsc()
    End Sub

    ' Sort by grade Descending
    Public Sub orderByGrDesc()
        tetroGameView.sortGrDesc()
    End Sub

    ' Sort by Date-Time Ascending
    Public Sub orderByDTAsc()
        tetroGameView.sortDateAsc()
    End Sub

    ' Sort by Date-Time Descending
    Public Sub orderByDTDesc()
        tetroGameView.sortDateDesc()
    End Sub




End Class
