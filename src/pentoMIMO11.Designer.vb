<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pentoMIMO11
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pentoMIMO11))
        Me.commandFULL = New System.Windows.Forms.PictureBox()
        Me.commandDELETE = New System.Windows.Forms.Button()
        Me.commandDOWN = New System.Windows.Forms.Button()
        Me.commandUP = New System.Windows.Forms.Button()
        Me.commandLEFT = New System.Windows.Forms.Button()
        Me.commandRIGHT = New System.Windows.Forms.Button()
        Me.commandENTER = New System.Windows.Forms.Button()
        Me.pentoMIMO_symbol = New System.Windows.Forms.PictureBox()
        Me.inLibrary = New System.Windows.Forms.PictureBox()
        Me.Canvas = New System.Windows.Forms.PictureBox()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.ButtonNEW = New System.Windows.Forms.Button()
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
        Me.commandFULL.Image = Global.PentoMIMO.My.Resources.Resources.fullscreen
        Me.commandFULL.Location = New System.Drawing.Point(504, 314)
        Me.commandFULL.Name = "commandFULL"
        Me.commandFULL.Size = New System.Drawing.Size(50, 50)
        Me.commandFULL.TabIndex = 25
        Me.commandFULL.TabStop = False
        '
        'commandDELETE
        '
        Me.commandDELETE.Location = New System.Drawing.Point(55, 305)
        Me.commandDELETE.Name = "commandDELETE"
        Me.commandDELETE.Size = New System.Drawing.Size(50, 50)
        Me.commandDELETE.TabIndex = 24
        Me.commandDELETE.TabStop = False
        Me.commandDELETE.Text = "Delete"
        Me.commandDELETE.UseVisualStyleBackColor = True
        '
        'commandDOWN
        '
        Me.commandDOWN.Location = New System.Drawing.Point(55, 204)
        Me.commandDOWN.Name = "commandDOWN"
        Me.commandDOWN.Size = New System.Drawing.Size(50, 50)
        Me.commandDOWN.TabIndex = 17
        Me.commandDOWN.TabStop = False
        Me.commandDOWN.Text = "↓(Next)"
        Me.commandDOWN.UseVisualStyleBackColor = True
        '
        'commandUP
        '
        Me.commandUP.Location = New System.Drawing.Point(5, 205)
        Me.commandUP.Name = "commandUP"
        Me.commandUP.Size = New System.Drawing.Size(50, 50)
        Me.commandUP.TabIndex = 16
        Me.commandUP.TabStop = False
        Me.commandUP.Text = "↑(Prev)"
        Me.commandUP.UseVisualStyleBackColor = True
        '
        'commandLEFT
        '
        Me.commandLEFT.Location = New System.Drawing.Point(5, 255)
        Me.commandLEFT.Name = "commandLEFT"
        Me.commandLEFT.Size = New System.Drawing.Size(50, 50)
        Me.commandLEFT.TabIndex = 19
        Me.commandLEFT.TabStop = False
        Me.commandLEFT.Text = "←(Rot)"
        Me.commandLEFT.UseVisualStyleBackColor = True
        '
        'commandRIGHT
        '
        Me.commandRIGHT.Location = New System.Drawing.Point(55, 254)
        Me.commandRIGHT.Name = "commandRIGHT"
        Me.commandRIGHT.Size = New System.Drawing.Size(50, 50)
        Me.commandRIGHT.TabIndex = 21
        Me.commandRIGHT.TabStop = False
        Me.commandRIGHT.Text = "→(Rot)"
        Me.commandRIGHT.UseVisualStyleBackColor = True
        '
        'commandENTER
        '
        Me.commandENTER.Location = New System.Drawing.Point(5, 305)
        Me.commandENTER.Name = "commandENTER"
        Me.commandENTER.Size = New System.Drawing.Size(50, 50)
        Me.commandENTER.TabIndex = 22
        Me.commandENTER.TabStop = False
        Me.commandENTER.Text = "Enter (Set)"
        Me.commandENTER.UseVisualStyleBackColor = True
        '
        'pentoMIMO_symbol
        '
        Me.pentoMIMO_symbol.Location = New System.Drawing.Point(11, 8)
        Me.pentoMIMO_symbol.Name = "pentoMIMO_symbol"
        Me.pentoMIMO_symbol.Size = New System.Drawing.Size(75, 75)
        Me.pentoMIMO_symbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pentoMIMO_symbol.TabIndex = 23
        Me.pentoMIMO_symbol.TabStop = False
        '
        'inLibrary
        '
        Me.inLibrary.Image = Global.PentoMIMO.My.Resources.Resources.pentoMIMO_library
        Me.inLibrary.Location = New System.Drawing.Point(112, 314)
        Me.inLibrary.Name = "inLibrary"
        Me.inLibrary.Size = New System.Drawing.Size(360, 50)
        Me.inLibrary.TabIndex = 20
        Me.inLibrary.TabStop = False
        '
        'Canvas
        '
        Me.Canvas.Image = Global.PentoMIMO.My.Resources.Resources.topPage11
        Me.Canvas.Location = New System.Drawing.Point(110, 8)
        Me.Canvas.Name = "Canvas"
        Me.Canvas.Size = New System.Drawing.Size(500, 300)
        Me.Canvas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Canvas.TabIndex = 18
        Me.Canvas.TabStop = False
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.Location = New System.Drawing.Point(5, 138)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(100, 50)
        Me.ButtonEXIT.TabIndex = 15
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.Text = "Exit"
        Me.ButtonEXIT.UseVisualStyleBackColor = True
        '
        'ButtonNEW
        '
        Me.ButtonNEW.Location = New System.Drawing.Point(5, 88)
        Me.ButtonNEW.Name = "ButtonNEW"
        Me.ButtonNEW.Size = New System.Drawing.Size(100, 50)
        Me.ButtonNEW.TabIndex = 14
        Me.ButtonNEW.TabStop = False
        Me.ButtonNEW.Text = "Start/New Game"
        Me.ButtonNEW.UseVisualStyleBackColor = True
        '
        'commandFull2
        '
        Me.commandFull2.Image = Global.PentoMIMO.My.Resources.Resources.fullscreen2
        Me.commandFull2.Location = New System.Drawing.Point(560, 314)
        Me.commandFull2.Name = "commandFull2"
        Me.commandFull2.Size = New System.Drawing.Size(50, 50)
        Me.commandFull2.TabIndex = 26
        Me.commandFull2.TabStop = False
        '
        'pentoMIMO11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 369)
        Me.Controls.Add(Me.commandFull2)
        Me.Controls.Add(Me.commandFULL)
        Me.Controls.Add(Me.commandDELETE)
        Me.Controls.Add(Me.commandDOWN)
        Me.Controls.Add(Me.commandUP)
        Me.Controls.Add(Me.commandLEFT)
        Me.Controls.Add(Me.commandRIGHT)
        Me.Controls.Add(Me.commandENTER)
        Me.Controls.Add(Me.pentoMIMO_symbol)
        Me.Controls.Add(Me.inLibrary)
        Me.Controls.Add(Me.Canvas)
        Me.Controls.Add(Me.ButtonEXIT)
        Me.Controls.Add(Me.ButtonNEW)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "pentoMIMO11"
        Me.Text = "pentoMIMO11"
        CType(Me.commandFULL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pentoMIMO_symbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inLibrary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.commandFull2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents commandFULL As System.Windows.Forms.PictureBox
    Friend WithEvents commandDELETE As System.Windows.Forms.Button
    Friend WithEvents commandDOWN As System.Windows.Forms.Button
    Friend WithEvents commandUP As System.Windows.Forms.Button
    Friend WithEvents commandLEFT As System.Windows.Forms.Button
    Friend WithEvents commandRIGHT As System.Windows.Forms.Button
    Friend WithEvents commandENTER As System.Windows.Forms.Button
    Friend WithEvents pentoMIMO_symbol As System.Windows.Forms.PictureBox
    Friend WithEvents inLibrary As System.Windows.Forms.PictureBox
    Friend WithEvents Canvas As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonEXIT As System.Windows.Forms.Button
    Friend WithEvents ButtonNEW As System.Windows.Forms.Button
    Friend WithEvents commandFull2 As System.Windows.Forms.PictureBox
End Class
