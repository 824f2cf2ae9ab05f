Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Public Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PentoMIMO.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property copyrights() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("copyrights", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property fullscreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fullscreen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property fullscreen2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fullscreen2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mail", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoBlack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoBlack", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMILO_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMILO_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMILO_col() As String
            Get
                Return ResourceManager.GetString("pentoMILO_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMILO_file() As String
            Get
                Return ResourceManager.GetString("pentoMILO_file", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMILO_icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMILO_icon", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMILO_map() As String
            Get
                Return ResourceManager.GetString("pentoMILO_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMILO_notused() As String
            Get
                Return ResourceManager.GetString("pentoMILO_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMILO_row() As String
            Get
                Return ResourceManager.GetString("pentoMILO_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMILO_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMILO_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMILO_title() As String
            Get
                Return ResourceManager.GetString("pentoMILO_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_11A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_11A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_12A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_12A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_13A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_13A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_14A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_14A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_51A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_51A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_52A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_52A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_53A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_53A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_54A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_54A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_71A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_71A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_81A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_81A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_91A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_91A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_92A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_92A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_93A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_93A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_94A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_94A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO_95A() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_95A", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO_file() As String
            Get
                Return ResourceManager.GetString("pentoMIMO_file", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO_library() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_library", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO_outline() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO_outline", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO_title_for_all() As String
            Get
                Return ResourceManager.GetString("pentoMIMO_title_for_all", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property PentoMIMO11_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PentoMIMO11_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO11_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property pentoMIMO11_icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO11_icon", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO11_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO11_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO11_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO11_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO11_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO11_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO11_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO11A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO11A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property PentoMIMO12_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PentoMIMO12_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO12_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO12_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO12_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO12_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO12_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO12_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO12A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO12A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property PentoMIMO13_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PentoMIMO13_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO13_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO13_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO13_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO13_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO13_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO13_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO13_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO13_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO13_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO13_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO13A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO13A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property PentoMIMO14_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PentoMIMO14_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO14_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO14_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO14_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO14_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO14_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO14_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO14_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO14_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO14_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO14_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO14A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO14A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO51_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO51_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO51_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO51_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO51_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO51_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO51_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO51_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO51A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO51A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO52_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO52_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO52_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO52_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO52_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO52_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO52_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO52_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO52A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO52A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property PentoMIMO53_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PentoMIMO53_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO53_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO53_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO53_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO53_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO53_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO53_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO53_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO53_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property PentoMIMO54_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PentoMIMO54_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO54_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO54_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO54_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO54_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO54_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO54_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO54_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO54_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO71_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO71_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO71_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO71_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO71_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO71_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO71_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO71_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO71_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO71_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO71_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO71_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO71A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO71A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO81_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO81_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO81_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO81_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO81_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO81_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO81_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO81_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO81_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO81_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO81_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO81_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO81A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO81A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO91_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO91_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO91_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO91_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO91_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO91_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO91_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO91_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO91_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO91_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO91_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO91_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO91A1_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO91A1_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO92_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO92_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO92_col() As String
            Get
                Return ResourceManager.GetString("pentoMIMO92_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO92_map() As String
            Get
                Return ResourceManager.GetString("pentoMIMO92_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO92_notused() As String
            Get
                Return ResourceManager.GetString("pentoMIMO92_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO92_row() As String
            Get
                Return ResourceManager.GetString("pentoMIMO92_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property pentoMIMO92_title() As String
            Get
                Return ResourceManager.GetString("pentoMIMO92_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO92A1_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO92A1_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO93A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO93A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO94A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO94A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoMIMO95A_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoMIMO95A_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoStage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoStage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property pentoTemp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pentoTemp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property polyo234() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("polyo234", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property polyo234r() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("polyo234r", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetraMINI01_SYMBOL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetraMINI01_SYMBOL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetramini02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetramini02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetraMINI02_SYMBOL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetraMINI02_SYMBOL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetroBlack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetroBlack", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI_file() As String
            Get
                Return ResourceManager.GetString("tetroMINI_file", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Icon (Symbol).
        '''</summary>
        Public ReadOnly Property tetroMINI_icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("tetroMINI_icon", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetroMINI_symbol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetroMINI_symbol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI_title_for_all() As String
            Get
                Return ResourceManager.GetString("tetroMINI_title_for_all", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetromini01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetromini01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI01_col() As String
            Get
                Return ResourceManager.GetString("tetroMINI01_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI01_map() As String
            Get
                Return ResourceManager.GetString("tetroMINI01_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI01_notused() As String
            Get
                Return ResourceManager.GetString("tetroMINI01_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI01_row() As String
            Get
                Return ResourceManager.GetString("tetroMINI01_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI01_title() As String
            Get
                Return ResourceManager.GetString("tetroMINI01_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetromini02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetromini02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI02_col() As String
            Get
                Return ResourceManager.GetString("tetroMINI02_col", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI02_map() As String
            Get
                Return ResourceManager.GetString("tetroMINI02_map", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI02_notused() As String
            Get
                Return ResourceManager.GetString("tetroMINI02_notused", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI02_row() As String
            Get
                Return ResourceManager.GetString("tetroMINI02_row", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge.
        '''</summary>
        Public ReadOnly Property tetroMINI02_title() As String
            Get
                Return ResourceManager.GetString("tetroMINI02_title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetroStage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetroStage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetrostage2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetrostage2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property tetroTemp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tetroTemp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property topPage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topPage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property topPage11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topPage11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property topPage12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topPage12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property topPage13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topPage13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property topPage51() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topPage51", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property topPage52() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topPage52", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property topPage53() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topPage53", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property topPage54() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topPage54", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property topPage81() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topPage81", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
