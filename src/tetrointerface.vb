''' <summary>
''' Turns string commands and mouse positions from a form into calls on one tetrogame. gameStarted
''' gates everything except NEW and EXIT; until NEW has run, all other keys and every mouse event
''' are ignored. Mouse pixels are scaled to stage units by factors set in the constructor and
''' setValues, then divided by 100 to give cell coordinates. mouseUsable records that a button is
''' down, so MOVE events are forwarded only between DOWN and UP.
''' </summary>
Public Class tetrointerface
    Private tetraGame As tetrogame
    Private gameStarted As Boolean
    Private mouseUsable As Boolean
    Private scaleFactorW As Single
    Private scaleFactorH As Single
    Private Const NEXTP = 1
    Private Const PREVP = -1
    Private fullScreen As Boolean


    ''' <summary>
    ''' If tetrogame creation throws, only a message box is shown, tetraGame stays Nothing and both
    ''' scale factors stay 1. For example, a tetrostage.WIDTH of 800 with width 400 gives
    ''' scaleFactorW = 2.
    ''' </summary>
    Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal gCanvas As System.Drawing.Graphics, ByVal gLibrary As System.Drawing.Graphics, ByVal _title As String, ByVal _col As String, ByVal _row As String, ByVal _map As String, ByVal _icon As System.Drawing.Icon, ByVal _backimage As System.Drawing.Bitmap, ByVal _notused As String)
        gameStarted = False
        mouseUsable = False
        scaleFactorW = 1
        scaleFactorH = 1
        fullScreen = False
        Try
            tetraGame = New tetrogame(gCanvas, gLibrary, width, height, _title, _col, _row, _map, _icon, _backimage, _notused)
            scaleFactorW = tetrostage.WIDTH / width
            scaleFactorH = tetrostage.HEIGHT / height
        Catch Ex As Exception
            MsgBox("tetrointerface:" + Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This overload always marks the interface as full screen.
    ''' </summary>
    Public Sub setValues(ByVal gCanvas As System.Drawing.Graphics, ByVal width As Integer, ByVal height As Integer)
        tetraGame.setValues(gCanvas, width, height)
        scaleFactorW = tetrostage.WIDTH / width
        scaleFactorH = tetrostage.HEIGHT / height
        fullScreen = True
    End Sub

    Public Sub setValues(ByVal gCanvas As System.Drawing.Graphics, ByVal width As Integer, ByVal height As Integer, ByVal fullScreen As Boolean)
        tetraGame.setValues(gCanvas, width, height, fullScreen)
        scaleFactorW = tetrostage.WIDTH / width
        scaleFactorH = tetrostage.HEIGHT / height
        ' Me is needed because the parameter has the same name as the field.
        Me.fullScreen = fullScreen
    End Sub

    Public Sub acceptCommandEvents(ByVal cmd As String)
        Dim ans As Integer
        ' NEW and EXIT work before a game starts, while every other command is ignored until then.
        If cmd = "NEW" Then
            If gameStarted = False Then
                tetraGame.initGame()
                tetraGame.startGame()
                gameStarted = True
            Else
                ' When a game is running, NEW asks for confirmation first, and Cancel leaves the
                ' current game untouched.
                ans = MessageBox.Show("New Game(OK) ? or Cancel(Cancel) ? ", "tetromilo ", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
                If ans = DialogResult.OK Then
                    tetraGame.initGame()
                    tetraGame.startGame()
                    gameStarted = True
                End If
            End If
        ElseIf cmd = "EXIT" Then
            ans = MessageBox.Show("Ends (OK) ? or Not (Cancel) ? ", "tetromilo ", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If ans = DialogResult.OK Then
                gameStarted = False
                Application.Exit()
            End If
        Else
            If gameStarted = False Then
                Exit Sub
            End If
            ' UP and DOWN step the selection back or forward, while LEFT and RIGHT step the chosen
            ' tetro's variant. Any unrecognised command does nothing.
            If cmd = "ENTER" Then
                tetraGame.settetro()
            ElseIf cmd = "DELETE" Then
                tetraGame.returntetro()
            ElseIf cmd = "UP" Then
                tetraGame.selecttetro(PREVP)
            ElseIf cmd = "DOWN" Then
                tetraGame.selecttetro(NEXTP)
            ElseIf cmd = "LEFT" Then
                tetraGame.changetetro(PREVP)
            ElseIf cmd = "RIGHT" Then
                tetraGame.changetetro(NEXTP)
            End If
        End If
    End Sub

    Public Sub acceptMouseEvents(ByVal cmd As String, ByVal x As Integer, ByVal y As Integer)
        Dim pt As System.Drawing.Point
        ' For example, x = 250 with scaleFactorW = 2 gives floor(500/100) = cell column 5. The
        ' conversion runs before the gameStarted check, but its result is used only after that
        ' check.
        pt.X = Math.Floor(x * scaleFactorW / 100)
        pt.Y = Math.Floor(y * scaleFactorH / 100)
        If gameStarted = False Then
            Exit Sub
        End If
        If cmd = "DOWN" Then
            mouseUsable = True
            tetraGame.acceptMouseDown(pt)
        ElseIf cmd = "UP" Then
            mouseUsable = False
            tetraGame.acceptMouseUp(pt)
        ElseIf cmd = "MOVE" Then
            If mouseUsable = True Then
                tetraGame.acceptMouseMove(pt)
            End If
        ElseIf cmd = "CLICK" Then
            ' A click and a double click are both routed to the same single-click handler.
            tetraGame.acceptMouseClick(pt)
        ElseIf cmd = "DCLICK" Then
            tetraGame.acceptMouseClick(pt)
        End If
    End Sub

    Public Sub acceptMouseEventInLIb(ByVal x As Integer, ByVal y As Integer)
        Dim index As Integer
        ' The library strip is treated as slots 30 px wide, numbered from 1. For example, x = 0 to
        ' 29 gives 1, and x = 65 gives floor(2.17)+1 = 3.
        index = Math.Floor(x / 30) + 1
        If gameStarted = True Then
            tetraGame.selecttetroFromLib(index)
        End If
    End Sub
End Class
