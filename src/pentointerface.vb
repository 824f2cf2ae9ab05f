''' <summary>
''' Passes game commands to pentogame. NEW and EXIT are always handled; every other keyboard or
''' mouse command is ignored until a game has been started.
''' </summary>
Public Class pentointerface
    Private pentoGame As pentogame
    Private gameStarted As Boolean = False
    Private mouseUsable As Boolean = False
    Private scaleFactorW As Single = 1.0, scaleFactorH As Single = 1.0
    Const NEXTP As Integer = 1, PREVP As Integer = -1
    Private fullScreen As Boolean = False
    Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal gCanvas As Graphics, ByVal gLibrary As Graphics, ByVal _title As String, ByVal _col As String, ByVal _row As String, ByVal _map As String, _
                  ByVal _icon As Icon, ByVal _backimage As Bitmap, ByVal _notused As String)
        Try
            pentoGame = New pentogame(gCanvas, gLibrary, width, height, _title, _col, _row, _map, _icon, _backimage, _notused)
            ' Stage units per window pixel. Mouse positions are multiplied by these, so they
            ' must be recomputed whenever the window size changes.
            scaleFactorW = pentostage.WIDTH / width
            scaleFactorH = pentostage.HEIGHT / height
        Catch ex As Exception
            ' The error is only shown, not rethrown, so the caller still gets an instance.
            MsgBox("pentointerface:" + ex.Message)
        End Try
    End Sub
    Public Sub setValues(ByVal gCanvas As Graphics, ByVal width As Integer, ByVal height As Integer)
        ' in case windows - full screen or general size change -  Heigth, Width, scale factor - pentointerface,canvas and library
        ' at stage too
        ' for the moment it just in case of full screen - no other size change
        pentoGame.setValues(gCanvas, width, height)
        scaleFactorW = pentostage.WIDTH / width
        scaleFactorH = pentostage.HEIGHT / height
        ' This overload always counts as full screen; use the other one to pass the flag.
        fullScreen = True
    End Sub

    Public Sub setValues(ByVal gCanvas As Graphics, ByVal width As Integer, ByVal height As Integer, ByVal fullScreen As Boolean)
        'current value for screen size if fullScreen
        ' in case windows - full screen or general size change -  Heigth, Width, scale factor - pentointerface,canvas and library
        ' at stage too
        ' for the moment it just in case of full screen - no other size change
        pentoGame.setValues(gCanvas, width, height, fullScreen)
        scaleFactorW = pentostage.WIDTH / width
        scaleFactorH = pentostage.HEIGHT / height
        ' Me is needed because the parameter has the same name as the field.
        Me.fullScreen = fullScreen

    End Sub
    Public Sub acceptCommandEvents(ByVal cmd As String)
        Dim go As Integer
        If cmd = "NEW" Then
            ' The first NEW starts at once. Later ones ask first because they restart the game
            ' in progress.
            If gameStarted = False Then
                pentoGame.initGame()
                pentoGame.startGame()
                gameStarted = True
            Else
                go = MessageBox.Show("New Game(OK) ? or Cancel(Cancel) ? ", _
                                     "Pentomilo ", _
                                     MessageBoxButtons.OKCancel, _
                                     MessageBoxIcon.Question)
                ' Cancel leaves the current game as it is.
                If go = DialogResult.OK Then
                    pentoGame.initGame()
                    pentoGame.startGame()
                    gameStarted = True
                End If
            End If
        ElseIf cmd = "EXIT" Then
            go = MessageBox.Show("Ends (OK) ? or Not (Cancel) ? ", _
                                 "Pentomilo ", _
                                 MessageBoxButtons.OKCancel, _
                                 MessageBoxIcon.Question)
            If go = DialogResult.OK Then
                gameStarted = False
                Application.Exit()
            End If
            ' case Game Started  for keyboard
        ElseIf gameStarted Then
            If cmd = "ENTER" Then
                pentoGame.setPento()
            ElseIf cmd = "DELETE" Then
                pentoGame.returnPento()
            ElseIf cmd = "UP" Then
                pentoGame.selectPento(PREVP)
            ElseIf cmd = "DOWN" Then
                pentoGame.selectPento(NEXTP)
            ElseIf cmd = "LEFT" Then
                pentoGame.changePento(PREVP)
            ElseIf cmd = "RIGHT" Then
                pentoGame.changePento(NEXTP)
            End If
        End If
    End Sub
    Public Sub acceptMouseEvents(ByVal cmd As String, _
                                 ByVal x As Integer, _
                                 ByVal y As Integer)
        Dim pto As Point

        ' adapt mouse location to stage - actually computer screen may be 
        ' different for pentoMIMO's standar - big or small!!!
        pto.X = CInt(Math.Floor(x * scaleFactorW / 100))
        pto.Y = CInt(Math.Floor(y * scaleFactorH / 100))

        ' Drag and drop - for colocation of pentomimo's
        If gameStarted Then
            If cmd = "DOWN" Then
                ' MOVE is forwarded only between DOWN and UP, so the piece is dragged only
                ' while the button is held.
                mouseUsable = True
                pentoGame.acceptMouseDown(pto)
            ElseIf cmd = "UP" Then
                mouseUsable = False
                pentoGame.acceptMouseUp(pto)
            ElseIf cmd = "MOVE" Then
                If mouseUsable Then pentoGame.acceptMouseMove(pto)
            ElseIf cmd = "CLICK" Then
                pentoGame.acceptMouseClick(pto)
            ElseIf cmd = "DCLICK" Then
                pentoGame.acceptMouseClick(pto)
            End If
        End If
    End Sub
    Public Sub acceptMouseEventInLIb(ByVal x As Integer, _
                                 ByVal y As Integer)
        ' determine library pento with mouse position
        Dim ix As Integer = CInt(Math.Floor(x / 30) + 1)
        If gameStarted = True Then
            pentoGame.selectPentoFromLib(ix)
        End If
    End Sub

End Class
