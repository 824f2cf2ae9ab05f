Option Explicit On

Public Class pentoset

    Public IX As Integer
    Public ID As String = ""
    Public CRN As Point   'Corner positionの座標
    Public elm As pentoelm
    Public [type] As setTYPE
    Public regdate As Date
    Public sno As Integer

    Public pentElmTop As Integer
    Public pentElmNo As Integer
    Public pentoRect As Rectangle

    ''' <summary>
    ''' An empty set whose elm copySet can fill.
    ''' </summary>
    Public Sub New()
        elm = New pentoelm
    End Sub

    ''' <summary>
    ''' A library entry: its slice of the element table starts at elmTop and holds elmNo
    ''' orientations, and its slot in the library strip is 30 pixels wide from libX.
    ''' </summary>
    Public Sub New(ByVal _ix As Integer, ByVal _id As String, ByVal _type As setTYPE, ByVal _elmTop As Integer, ByVal _elmNo As Integer, ByVal _libX As Integer)
        IX = _ix
        ID = _id
        type = _type
        pentElmTop = _elmTop
        pentElmNo = _elmNo
        elm = New pentoelm
        pentoRect = New Rectangle(_libX, 0, 30, 50)
    End Sub

    ''' <summary>
    ''' Copies field by field into this instance. Me.elm must already exist, because its contents
    ''' are filled through copyElm and no new element is created.
    ''' </summary>
    Public Sub copySet(ByVal srcSet As pentoset)

        Me.IX = srcSet.IX
        Me.ID = srcSet.ID
        Me.CRN.X = srcSet.CRN.X
        Me.CRN.Y = srcSet.CRN.Y
        Me.elm.copyElm(srcSet.elm)
        Me.type = srcSet.type
        Me.regdate = srcSet.regdate
        Me.sno = srcSet.sno

        Me.pentElmTop = srcSet.pentElmTop
        Me.pentElmNo = srcSet.pentElmNo
        Me.pentoRect = srcSet.pentoRect

    End Sub

    ''' <summary>
    ''' Comma-separated record ending with a trailing comma. Field order is IX, ID, CRN.X, CRN.Y,
    ''' elm.pentoIX, pentElmTop, pentElmNo, type, regdate, sno.
    ''' </summary>
    Public Function getDataSTR() As String

        Dim rstr As String = ""

        rstr = rstr & Me.IX & ","
        rstr = rstr & Me.ID & ","
        rstr = rstr & Me.CRN.X & "," & Me.CRN.Y & ","
        rstr = rstr & Me.elm.pentoIX & ","

        rstr = rstr & Me.pentElmTop & "," & Me.pentElmNo & ","

        ' The enum is stored as its number, so reordering setTYPE changes how saved strings read
        ' back.
        rstr = rstr & CInt(Me.type) & ","
        ' Date-to-String conversion follows the current culture's format.
        rstr = rstr & Me.regdate & ","
        rstr = rstr & Me.sno & ","


        Return rstr

    End Function

End Class
