Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pentoMIMO81
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components holds only designer-created items. The Finally block makes sure base
            ' disposal runs even if that disposal throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pentoMIMO81))
        Me.commandFULL = New System.Windows.Forms.PictureBox()
        Me.commandDELETE = New System.Windows.Forms.Button()
        Me.commandDOWN = New System.Windows.Forms.Button()
        Me.commandUP = New System.Windows.Forms.Button()
        Me.commandLEFT = New System.Windows.Forms.Button()
        Me.commandRIGHT = New System.Windows.Forms.Button()
        Me.commandENTER = New System.Windows.Forms.Button()
        Me.pentoMIMO_symbol = New System.Windows.Forms.PictureBox()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.ButtonNEW = New System.Windows.Forms.Button()
        Me.inLibrary = New System.Windows.Forms.PictureBox()
        Me.Canvas = New System.Windows.Forms.PictureBox()
        Me.commandFull2 = New System.Windows.Forms.PictureBox()
        CType(Me.commandFULL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pentoMIMO_symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inLibrary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.commandFull2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'commandFULL
        '
        Me.commandFULL.Image = My.Resources.Resources.fullscreen
        Me.commandFULL.Location = New System.Drawing.Point(4, 338)
        Me.commandFULL.Name = "commandFULL"
        Me.commandFULL.Size = New System.Drawing.Size(50, 50)
        Me.commandFULL.TabIndex = 63
        Me.commandFULL.TabStop = False
        '
        'commandDELETE
        '
        Me.commandDELETE.Location = New System.Drawing.Point(56, 280)
        Me.commandDELETE.Name = "commandDELETE"
        Me.commandDELETE.Size = New System.Drawing.Size(50, 50)
        Me.commandDELETE.TabIndex = 62
        Me.commandDELETE.TabStop = False
        Me.commandDELETE.Text = "Delete"
        Me.commandDELETE.UseVisualStyleBackColor = True
        '
        'commandDOWN
        '
        Me.commandDOWN.Location = New System.Drawing.Point(56, 179)
        Me.commandDOWN.Name = "commandDOWN"
        Me.commandDOWN.Size = New System.Drawing.Size(50, 50)
        Me.commandDOWN.TabIndex = 61
        Me.commandDOWN.TabStop = False
        Me.commandDOWN.Text = "↓" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Next)"
        Me.commandDOWN.UseVisualStyleBackColor = True
        '
        'commandUP
        '
        Me.commandUP.Location = New System.Drawing.Point(6, 180)
        Me.commandUP.Name = "commandUP"
        Me.commandUP.Size = New System.Drawing.Size(50, 50)
        Me.commandUP.TabIndex = 60
        Me.commandUP.TabStop = False
        Me.commandUP.Text = "↑" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Prev)"
        Me.commandUP.UseVisualStyleBackColor = True
        '
        'commandLEFT
        '
        Me.commandLEFT.Location = New System.Drawing.Point(6, 230)
        Me.commandLEFT.Name = "commandLEFT"
        Me.commandLEFT.Size = New System.Drawing.Size(50, 50)
        Me.commandLEFT.TabIndex = 59
        Me.commandLEFT.TabStop = False
        Me.commandLEFT.Text = "←" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Rot)"
        Me.commandLEFT.UseVisualStyleBackColor = True
        '
        'commandRIGHT
        '
        Me.commandRIGHT.Location = New System.Drawing.Point(56, 230)
        Me.commandRIGHT.Name = "commandRIGHT"
        Me.commandRIGHT.Size = New System.Drawing.Size(50, 50)
        Me.commandRIGHT.TabIndex = 58
        Me.commandRIGHT.TabStop = False
        Me.commandRIGHT.Text = "→" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Rot)"
        Me.commandRIGHT.UseVisualStyleBackColor = True
        '
        'commandENTER
        '
        Me.commandENTER.Location = New System.Drawing.Point(6, 280)
        Me.commandENTER.Name = "commandENTER"
        Me.commandENTER.Size = New System.Drawing.Size(50, 50)
        Me.commandENTER.TabIndex = 57
        Me.commandENTER.TabStop = False
        Me.commandENTER.Text = "Enter"
        Me.commandENTER.UseVisualStyleBackColor = True
        '
        'pentoMIMO_symbol
        '
        Me.pentoMIMO_symbol.Location = New System.Drawing.Point(12, 1)
        Me.pentoMIMO_symbol.Name = "pentoMIMO_symbol"
        Me.pentoMIMO_symbol.Size = New System.Drawing.Size(75, 75)
        Me.pentoMIMO_symbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pentoMIMO_symbol.TabIndex = 56
        Me.pentoMIMO_symbol.TabStop = False
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.Location = New System.Drawing.Point(6, 128)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(100, 50)
        Me.ButtonEXIT.TabIndex = 55
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.Text = "Exit"
        Me.ButtonEXIT.UseVisualStyleBackColor = True
        '
        'ButtonNEW
        '
        Me.ButtonNEW.Location = New System.Drawing.Point(6, 78)
        Me.ButtonNEW.Name = "ButtonNEW"
        Me.ButtonNEW.Size = New System.Drawing.Size(100, 50)
        Me.ButtonNEW.TabIndex = 54
        Me.ButtonNEW.TabStop = False
        Me.ButtonNEW.Text = "Start/New"
        Me.ButtonNEW.UseVisualStyleBackColor = True
        '
        'inLibrary
        '
        Me.inLibrary.Image = My.Resources.Resources.pentoMIMO_library
        Me.inLibrary.Location = New System.Drawing.Point(56, 407)
        Me.inLibrary.Name = "inLibrary"
        Me.inLibrary.Size = New System.Drawing.Size(360, 50)
        Me.inLibrary.TabIndex = 65
        Me.inLibrary.TabStop = False
        '
        'Canvas
        '
        Me.Canvas.Image = My.Resources.Resources.topPage81
        Me.Canvas.Location = New System.Drawing.Point(112, 1)
        Me.Canvas.Name = "Canvas"
        Me.Canvas.Size = New System.Drawing.Size(400, 400)
        Me.Canvas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Canvas.TabIndex = 64
        Me.Canvas.TabStop = False
        '
        'commandFull2
        '
        Me.commandFull2.Image = My.Resources.Resources.fullscreen2
        Me.commandFull2.Location = New System.Drawing.Point(56, 338)
        Me.commandFull2.Name = "commandFull2"
        Me.commandFull2.Size = New System.Drawing.Size(50, 50)
        Me.commandFull2.TabIndex = 66
        Me.commandFull2.TabStop = False
        '
        'pentoMIMO81
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 466)
        Me.Controls.Add(Me.commandFull2)
        Me.Controls.Add(Me.inLibrary)
        Me.Controls.Add(Me.Canvas)
        Me.Controls.Add(Me.commandFULL)
        Me.Controls.Add(Me.commandDELETE)
        Me.Controls.Add(Me.commandDOWN)
        Me.Controls.Add(Me.commandUP)
        Me.Controls.Add(Me.commandLEFT)
        Me.Controls.Add(Me.commandRIGHT)
        Me.Controls.Add(Me.commandENTER)
        Me.Controls.Add(Me.pentoMIMO_symbol)
        Me.Controls.Add(Me.ButtonEXIT)
        Me.Controls.Add(Me.ButtonNEW)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "pentoMIMO81"
        Me.Text = "pentoMIMO81"
        CType(Me.commandFULL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pentoMIMO_symbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inLibrary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.commandFull2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' WithEvents is required by the Handles clauses in the event handlers. Renaming a field here
    ''' breaks the matching handler.
    ''' </summary>
    Friend WithEvents commandFULL As PictureBox
    Friend WithEvents commandDELETE As Button
    Friend WithEvents commandDOWN As Button
    Friend WithEvents commandUP As Button
    Friend WithEvents commandLEFT As Button
    Friend WithEvents commandRIGHT As Button
    Friend WithEvents commandENTER As Button
    Friend WithEvents pentoMIMO_symbol As PictureBox
    Friend WithEvents ButtonEXIT As Button
    Friend WithEvents ButtonNEW As Button
    Friend WithEvents inLibrary As PictureBox
    Friend WithEvents Canvas As PictureBox
    Friend WithEvents commandFull2 As PictureBox
End Class
