Public Class tetroset
    Public IX As Integer                ' index of set when setted
    Public ID As String                 ' ID of set
    Public CRN As Point                  ' left up coordinate of set
    Public elm As tetroelm              ' element information of set
    Public type As setTYPE              ' type of set
    Public regdate As DateTime          ' registration date 
    Public sno As Integer               ' serial number of lined setments 
    Public tetroElmTop As Integer        ' base index of element information
    Public tetroElmNo As Integer         ' number of information 
    Public tetroRect As Rectangle        ' rectangle
    Public Sub New()
        ' an empty set for copySet to fill
        elm = New tetroelm
    End Sub
    Public Sub New(ix As Integer, id As String, type As setTYPE, elmTop As Integer, elmNo As Integer, libX As Integer)
        ' a library entry: elements elmTop to elmTop + elmNo - 1, library slot 30 wide from libX
        Me.IX = ix
        Me.ID = id
        Me.type = type
        tetroElmTop = elmTop
        tetroElmNo = elmNo
        elm = New tetroelm
        tetroRect = New Rectangle(libX, 0, 30, 50)
    End Sub
    ''' <summary>
    ''' CRN and tetroRect are structures and are copied by value. elm is filled through copyElm, so
    ''' this set's elm must already exist.
    ''' </summary>
    Public Sub copySet(srcSet As tetroset)
        ' copying a set from srcSet
        IX = srcSet.IX
        ID = srcSet.ID
        CRN.X = srcSet.CRN.X
        CRN.Y = srcSet.CRN.Y
        elm.copyElm(srcSet.elm)
        type = srcSet.type
        regdate = srcSet.regdate
        sno = srcSet.sno
        tetroElmTop = srcSet.tetroElmTop
        tetroElmNo = srcSet.tetroElmNo
        tetroRect = srcSet.tetroRect
    End Sub
    Public Function getDataSTR() As String
        'get data string to save files
        Dim strDATA As String = ""
        ' Ten fields, each followed by a comma including the last, so several sets can be joined
        ' into one string.
        strDATA = strDATA & IX & "," & ID & "," & CRN.X & "," & CRN.Y & "," & elm.tetroIX & "," & tetroElmTop & "," &
            tetroElmNo & "," & type & "," & regdate & "," & sno & ","
        Return strDATA
    End Function
End Class
'/////////////
Public Class tetrosettable
    ''' <summary>
    ''' Upper bound 10 gives eleven entries, 0 to 10. Entry 0 is the notUsed placeholder, so
    ''' selecttetro never stops on it.
    ''' </summary>
    Dim SetTable(10) As tetroset        ' table of setments, index = type of set
    Dim tetroElmTable As tetroelmtable  ' table of elements
    Dim tetroStage As tetrostage        ' stage of play
    Dim setTableIX As Integer = 0       ' index of table 
    Dim setSNO As Integer = 0           ' serial no
    Dim sv_notused As String = ""
    Public Function gettetro(xyPoint As Point) As tetroset
        ' get new tetroset from <cell value>
        '     gettetro           : input value of paramter is cell. -1=out of stage/ 0 = empty cell/ plus = set
        '     out of stage       : return tetroSet(IX=-1) and it ignored  
        '     empty cell         : select next set from lib (selecttetro)
        '     exist set          : resettetro
        Dim getelm As Integer           ' result value from stage.getCell function 
        Dim retSet As New tetroset      ' return set from function 
        ' get value from stage 
        getelm = tetroStage.getCell(xyPoint)
        'evaluate the value 
        If getelm = -1 Then             ' out of stage
            retSet.IX = -1              ' nothing 
            Return retSet                  ' nothing has done 
        ElseIf getelm = 0 Then        ' empty of cell
            ' Starting from the last selected index means the search below begins with the entry
            ' after it.
            retSet.IX = setTableIX
            retSet.CRN.X = xyPoint.X    ' setting point x
            retSet.CRN.Y = xyPoint.Y    ' setting point y
            Return selecttetro(retSet, 1)
        Else                               ' exist set
            ' A positive cell value is used directly as an index into SetTable.
            Return resettetro(getelm)
        End If
    End Function
    Public Function selecttetroFromLib(oldSet As tetroset, libix As Integer) As tetroset
        Dim retSet As New tetroset
        retSet.copySet(oldSet)
        ' If the requested entry is not inLIB, a copy of oldSet comes back unchanged and SetTable
        ' is untouched.
        If SetTable(libix).type = setTYPE.inLIB Then
            SetTable(libix).CRN.X = oldSet.CRN.X
            SetTable(libix).CRN.Y = oldSet.CRN.Y
            SetTable(libix).elm.updateDest(SetTable(libix).CRN)
            retSet.copySet(SetTable(libix))
        End If
        Return retSet
    End Function
    Public Function selecttetro(oldSet As tetroset, stepV As Integer) As tetroset
        Dim nextix As Integer = oldSet.IX
        ' The index is stepped before it is tested, so oldSet's own entry is checked last, after a
        ' full cycle. Example: IX 0 with stepV -1 wraps to 10. At least one entry must be inLIB or
        ' this loop never ends.
        Do
            'next element index = current + stepvalue: 1/-1
            nextix = nextix + stepV
            'if index < 0 then last index of table
            If nextix < 0 Then nextix = SetTable.Length - 1
            If nextix >= SetTable.Length Then nextix = 0
        Loop Until SetTable(nextix).type = setTYPE.inLIB
        ' next set is selected 
        SetTable(nextix).CRN.X = oldSet.CRN.X
        SetTable(nextix).CRN.Y = oldSet.CRN.Y
        SetTable(nextix).elm.updateDest(SetTable(nextix).CRN)
        ' Remembered so the next empty-cell pick in gettetro continues from here.
        setTableIX = nextix
        Return SetTable(nextix)
    End Function
    Public Function changetetro(oldSet As tetroset, stepV As Integer) As tetroset
        Dim ix As Integer = oldSet.IX
        Dim nextElmIX As Integer = SetTable(ix).elm.tetroIX
        nextElmIX = nextElmIX + stepV
        ' =============
        'change the information of element : next structure
        '           current + stepv: 1 or -1  next information 
        '           if index < top; index = last index of the set
        '           if index > last; index = top
        If nextElmIX < oldSet.tetroElmTop Then
            ' Rotations of a set occupy tetroElmTop to tetroElmTop + tetroElmNo - 1. For top 67
            ' and count 4 that is 67 to 70: stepping +1 from 70 gives 67, and stepping -1 from 67
            ' gives 70.
            nextElmIX = oldSet.tetroElmTop + oldSet.tetroElmNo - 1
        End If
        If nextElmIX >= oldSet.tetroElmTop + oldSet.tetroElmNo Then
            nextElmIX = oldSet.tetroElmTop
        End If
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(nextElmIX))
        ' Point is a structure, so the table entry gets its own copy of the corner.
        SetTable(ix).CRN = oldSet.CRN
        SetTable(ix).elm.updateDest(SetTable(ix).CRN)
        Return SetTable(ix)
    End Function
    Public Function settetro(oldSet As tetroset) As Boolean
        Dim retb As Boolean
        ' Nothing changes unless checkCell accepts the destination cells. setSNO therefore counts
        ' only successful placements.
        retb = tetroStage.checkCell(oldSet.elm.tetroCellDest)
        If retb = True Then
            setSNO = setSNO + 1
            ' copySet must run before the next three lines, or it would overwrite the type, sno
            ' and regdate they set.
            SetTable(oldSet.IX).copySet(oldSet)
            SetTable(oldSet.IX).type = setTYPE.atSTAGE
            SetTable(oldSet.IX).sno = setSNO
            SetTable(oldSet.IX).regdate = Now
            tetroStage.settetro(oldSet)
        End If
        Return retb
    End Function
    Public Function resettetro(ix As Integer) As tetroset
        ' Puts the set back into the library so selecttetro can pick it again.
        SetTable(ix).type = setTYPE.inLIB
        tetroStage.resettetro(SetTable(ix))
        Return SetTable(ix)
    End Function
    Public Sub drawImage(ByRef stG As Graphics, libG As Graphics, currtetroSet As tetroset)
        tetroStage.drawImage(stG, libG, currtetroSet)
    End Sub
    Public Sub drawImage(ByRef stG As Graphics, currtetroSet As tetroset)
        tetroStage.drawImage(stG, currtetroSet)
    End Sub
    Public Function getDrawImage() As Bitmap
        Return tetroStage.getDrawImage()
    End Function
    Public Function checkGameEnd() As Boolean
        Return tetroStage.checkGameEnd()
    End Function
    Public Function getDataSTR() As String
        Dim retstr As String = ""
        Dim ix As Integer
        For ix = 0 To SetTable.Length - 1
            retstr = retstr & SetTable(ix).getDataSTR()
        Next
        Return retstr
    End Function
    Public Sub setValues(cWidth As Integer, cHeight As Integer)
        tetroStage.setValues(cWidth, cHeight)
    End Sub

    Public Sub New(_title As String, _col As String, _row As String, _map As String, _icon As Icon, _backimage As Bitmap, _notused As String)
        ' set the information of stage
        '     <title><col><row><map>
        tetroElmTable = New tetroelmtable
        tetroStage = New tetrostage(_title, _col, _row, _map, _icon, _backimage)
        'set the information of lib
        Dim maxrow As Integer = CInt(_row)
        Dim ix As Integer = 0
        ' init zero = nothing
        SetTable(ix) = New tetroset(0, "0", setTYPE.notUsed, 0, 1, 0)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        ' init I LIB
        SetTable(ix) = New tetroset(1, "I", setTYPE.inLIB, 89, 2, 0)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        SetTable(ix) = New tetroset(2, "I", setTYPE.inLIB, 83, 2, 30)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        ' init V LIB
        SetTable(ix) = New tetroset(3, "V", setTYPE.inLIB, 85, 4, 60)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        ' init O LIB
        SetTable(ix) = New tetroset(4, "O", setTYPE.inLIB, 64, 1, 90)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        ' init L LIB
        SetTable(ix) = New tetroset(5, "I", setTYPE.inLIB, 65, 2, 120)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        SetTable(ix) = New tetroset(6, "L", setTYPE.inLIB, 67, 4, 150)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        ' init J LIB
        SetTable(ix) = New tetroset(7, "J", setTYPE.inLIB, 71, 4, 180)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        ' init S LIB
        SetTable(ix) = New tetroset(8, "S", setTYPE.inLIB, 75, 2, 210)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        SetTable(ix) = New tetroset(9, "Z", setTYPE.inLIB, 77, 2, 240)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1
        ' init T LIB
        SetTable(ix) = New tetroset(10, "T", setTYPE.inLIB, 79, 4, 270)
        SetTable(ix).elm.copyElm(tetroElmTable.ElmTable(SetTable(ix).tetroElmTop))
        ix = ix + 1

        sv_notused = _notused
    End Sub

End Class
