''' <summary>
''' Holds one game's title, start and end dates, board column and row counts, and game number.
''' Instances are built from string inputs or copied from another instance, and Exchange swaps every
''' field between two instances.
''' </summary>
Public Class gameTitle
    Public game_title As String
    Public game_startdate As Date
    Public game_enddate As Date
    Public game_colno As Integer ' 게임 타이틀 보드의 칼럼수
    Public game_rowno As Integer
    Public game_no As Integer      ' 게임번호 

    ''' <summary>
    ''' CDate and CInt convert the string arguments and throw if a value cannot be converted, so no
    ''' instance is built.
    ''' </summary>
    Public Sub New(_no As Integer, _title As String, _sdate As String, _edate As String, _cno As String, _rno As String)
        game_title = _title
        game_startdate = CDate(_sdate)
        game_enddate = CDate(_edate)
        game_colno = CInt(_cno)
        game_rowno = CInt(_rno)
        game_no = _no
    End Sub
    Public Sub New(indata As gameTitle)
        game_title = indata.game_title
        game_startdate = indata.game_startdate
        game_enddate = indata.game_enddate
        game_colno = indata.game_colno
        game_rowno = indata.game_rowno
        game_no = indata.game_no
    End Sub
    Private Sub copy(indata As gameTitle)
        game_title = indata.game_title
        game_startdate = indata.game_startdate
        game_enddate = indata.game_enddate
        game_colno = indata.game_colno
        game_rowno = indata.game_rowno
        game_no = indata.game_no
    End Sub
    Private Sub send(ByRef indata As gameTitle)
        indata.game_title = game_title
        indata.game_startdate = game_startdate
        indata.game_enddate = game_enddate
        indata.game_colno = game_colno
        indata.game_rowno = game_rowno
        indata.game_no = game_no
    End Sub
    Public Sub Exchange(ByRef inGameTitle As gameTitle)
        ' The snapshot is needed because send overwrites inGameTitle first; without it, copy would
        ' read the new values and both objects would end up with this object's data.
        Dim temp As New gameTitle(inGameTitle)
        send(inGameTitle)
        copy(temp)

    End Sub
End Class
