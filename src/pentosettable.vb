''' <summary>
''' Keeps fourteen piece records, each holding a pentomino's current orientation, corner cell and
''' whether it sits in the library or on the stage, and sends board changes to the pentostage it
''' owns. getPento turns a clicked cell into either the next library piece or the removal of a
''' placed piece. selectPento and changePento cycle through pieces and orientations, and setPento
''' commits a piece once the stage accepts its cells. Drawing, the end-of-game check and sizing pass
''' straight to the stage.
''' </summary>
Public Class pentosettable

    ''' <summary>
    ''' Slot 0 is marked notUsed, so the selection loop skips it. A piece's slot number equals its
    ''' IX, which is the value written into the stage cells it covers.
    ''' </summary>
    Private SetTable(13) As pentoset
    Private pentoElmTable As pentoelmtable
    Private pentoStage As pentostage

    Private setTableIX As Integer = 0   'indicates the pento that can not be cansed by stage-cells
    Private setSNO As Integer = 0

    Public Function getPento(xyPoint As Point) As pentoset
        Dim cellValue As Integer
        Dim tempSet As New PentoMIMO.pentoset

        cellValue = pentoStage.getCell(xyPoint)
        ' A hole cell yields a set whose IX is -1 and leaves the table unchanged.
        If cellValue = -1 Then
            tempSet.IX = -1
            Return tempSet
        End If
        ' Starting from setTableIX with step 1 moves on to the next library piece after the last
        ' one chosen, anchored at the clicked cell.
        If cellValue = 0 Then     'the pento is in the library
            tempSet.IX = setTableIX
            tempSet.CRN.X = xyPoint.X
            tempSet.CRN.Y = xyPoint.Y
            Return selectPento(tempSet, 1)
        Else        'the pento is at the stage
            ' A positive cell value is the IX written by setPento, so it names the piece to send
            ' back to the library.
            Return resetPento(cellValue)
        End If
    End Function

    Public Function selectPentoFromLib(oldSet As pentoset, libix As Integer) As pentoset

        Dim retSet As New pentoset
        retSet.copySet(oldSet)

        ' Only a piece still in the library can be picked; otherwise the caller gets back an
        ' unchanged copy of oldSet.
        If SetTable(libix).type = setTYPE.inLIB Then
            SetTable(libix).CRN.X = oldSet.CRN.X
            SetTable(libix).CRN.Y = oldSet.CRN.Y
            SetTable(libix).elm.updateDest(SetTable(libix).CRN)
            retSet.copySet(SetTable(libix))
        End If
        Return retSet
    End Function


    Public Function selectPento(oldSet As pentoset, stepV As Integer) As pentoset
        Dim nextix As Integer = oldSet.IX
        ' Steps by stepV and wraps at both ends until it reaches a library piece. For example,
        ' from slot 13 with step 1 it tries slot 0, which is notUsed, and then stops at slot 1 if
        ' that piece is still in the library.
        Do
            nextix = nextix + stepV
            If nextix < 0 Then nextix = SetTable.Length - 1
            If nextix >= SetTable.Length Then nextix = 0
        Loop While SetTable(nextix).type <> setTYPE.inLIB

        SetTable(nextix).CRN.X = oldSet.CRN.X
        SetTable(nextix).CRN.Y = oldSet.CRN.Y
        SetTable(nextix).elm.updateDest(SetTable(nextix).CRN)
        setTableIX = nextix
        Return SetTable(nextix)
    End Function


    Public Function changePento(oldSet As pentoset, stepV As Integer) As pentoset
        Dim nextix As Integer = oldSet.IX
        Dim nextElmIX As Integer = SetTable(nextix).elm.pentoIX
        ' A piece's orientations take up pentElmNo consecutive ElmTable entries starting at
        ' pentElmTop, and the index wraps within that range. For L, with top 11 and count 8, a
        ' step of +1 from 18 goes back to 11, and -1 from 11 goes to 18.
        nextElmIX = nextElmIX + stepV
        If nextElmIX < oldSet.pentElmTop Then nextElmIX = oldSet.pentElmTop + oldSet.pentElmNo - 1
        If nextElmIX >= oldSet.pentElmTop + oldSet.pentElmNo Then nextElmIX = oldSet.pentElmTop

        SetTable(nextix).elm.copyElm(pentoElmTable.ElmTable(nextElmIX))
        SetTable(nextix).CRN = oldSet.CRN
        SetTable(nextix).elm.updateDest(SetTable(nextix).CRN)

        Return SetTable(nextix)
    End Function


    Public Function setPento(oldSet As pentoset) As Boolean
        ' The stage rejects the placement if any of the five target cells is off the grid or not
        ' empty; on rejection neither the table nor the stage changes.
        Dim resBool As Boolean = pentoStage.checkCell(oldSet.elm.pentoCellDest)
        If resBool = True Then
            setSNO += 1
            ' The table entry is updated before the stage marks the cells with this IX, so later
            ' clicks on those cells find the piece through getPento.
            SetTable(oldSet.IX).copySet(oldSet)
            SetTable(oldSet.IX).type = setTYPE.atSTAGE
            SetTable(oldSet.IX).sno = setSNO
            SetTable(oldSet.IX).regdate = Now()
            pentoStage.setPento(oldSet)
        End If
        Return resBool
    End Function

    Public Function resetPento(ix As Integer) As pentoset
        SetTable(ix).type = PentoMIMO.setTYPE.inLIB
        pentoStage.resetPento(SetTable(ix))
        Return SetTable(ix)
    End Function

    Public Sub drawImage(ByRef stG As Graphics, libG As Graphics, currPentoSet As pentoset)
        pentoStage.drawImage(stG, libG, currPentoSet)
    End Sub
    Public Sub drawImage(ByRef stG As Graphics, currPentoSet As pentoset)
        pentoStage.drawImage(stG, currPentoSet)
    End Sub

    Public Function getDrawImage() As Bitmap
        Return pentoStage.getDrawImage
    End Function

    Public Function checkGameEnd() As Boolean
        Return pentoStage.checkGameEnd()
    End Function

    Public Function getDataSTR() As String
        Dim datastr As String = ""
        For six As Integer = 0 To SetTable.Length - 1
            datastr = datastr & SetTable(six).getDataSTR
        Next
        Return datastr
    End Function

    Public Sub setValues(cWidth As Integer, cHeight As Integer)
        pentoStage.setValues(cWidth, cHeight)
    End Sub


    Public Sub New(_title As String, _col As String, _row As String, _map As String, _icon As Icon, _backimage As Bitmap, _notused As String)

        pentoElmTable = New pentoelmtable
        pentoStage = New pentostage(_title, _col, _row, _map, _icon, _backimage)

        Dim rowNo As Integer = CType(_row, Integer)
        Dim ix As Integer = 0
        SetTable(ix) = New pentoset(0, "0", setTYPE.notUsed, 0, 1, 0) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(1, "F", setTYPE.inLIB, 1, 8, 0) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(2, "I", setTYPE.inLIB, 9, 2, 30) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(3, "L", setTYPE.inLIB, 11, 8, 60) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(4, "N", setTYPE.inLIB, 19, 8, 90) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(5, "P", setTYPE.inLIB, 27, 8, 120) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(6, "T", setTYPE.inLIB, 35, 4, 150) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(7, "U", setTYPE.inLIB, 39, 4, 180) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(8, "V", setTYPE.inLIB, 43, 4, 210) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(9, "W", setTYPE.inLIB, 47, 4, 240) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(10, "X", setTYPE.inLIB, 51, 1, 270) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(11, "Y", setTYPE.inLIB, 52, 8, 300) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(12, "Z", setTYPE.inLIB, 60, 4, 330) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        SetTable(ix) = New pentoset(13, "O", setTYPE.inLIB, 64, 1, 360) : SetTable(ix).elm.copyElm(pentoElmTable.ElmTable(SetTable(ix).pentElmTop)) : ix = ix + 1
        If rowNo = 3 Then
            SetTable(2).pentElmNo = 1
            SetTable(3).pentElmNo = 4
            SetTable(4).pentElmNo = 4
            SetTable(11).pentElmNo = 4
        End If
        If rowNo = 4 Then
            SetTable(2).pentElmNo = 1
        End If

        sv_notused = _notused

    End Sub
    Dim sv_notused As String = ""
End Class
