<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pentoMIMO53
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pentoMIMO53))
        Me.commandFull2 = New System.Windows.Forms.PictureBox()
        Me.commandFULL = New System.Windows.Forms.PictureBox()
        Me.inLibrary = New System.Windows.Forms.PictureBox()
        Me.Canvas = New System.Windows.Forms.PictureBox()
        Me.commandDELETE = New System.Windows.Forms.Button()
        Me.commandDOWN = New System.Windows.Forms.Button()
        Me.commandUP = New System.Windows.Forms.Button()
        Me.commandLEFT = New System.Windows.Forms.Button()
        Me.commandRIGHT = New System.Windows.Forms.Button()
        Me.commandENTER = New System.Windows.Forms.Button()
        Me.pentoMIMO_symbol = New System.Windows.Forms.PictureBox()
        Me.ButtonEXIT = New System.Windows.Forms.Button()
        Me.ButtonNEW = New System.Windows.Forms.Button()
        CType(Me.commandFull2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.commandFULL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inLibrary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pentoMIMO_symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'commandFull2
        '
        Me.commandFull2.Image = My.Resources.Resources.fullscreen2
        Me.commandFull2.Location = New System.Drawing.Point(57, 350)
        Me.commandFull2.Name = "commandFull2"
        Me.commandFull2.Size = New System.Drawing.Size(50, 50)
        Me.commandFull2.TabIndex = 80
        Me.commandFull2.TabStop = False
        '
        'commandFULL
        '
        Me.commandFULL.Image = My.Resources.Resources.fullscreen
        Me.commandFULL.Location = New System.Drawing.Point(7, 350)
        Me.commandFULL.Name = "commandFULL"
        Me.commandFULL.Size = New System.Drawing.Size(50, 50)
        Me.commandFULL.TabIndex = 79
        Me.commandFULL.TabStop = False
        '
        'inLibrary
        '
        Me.inLibrary.Image = My.Resources.Resources.pentoMIMO_library
        Me.inLibrary.Location = New System.Drawing.Point(33, 413)
        Me.inLibrary.Name = "inLibrary"
        Me.inLibrary.Size = New System.Drawing.Size(390, 50)
        Me.inLibrary.TabIndex = 78
        Me.inLibrary.TabStop = False
        '
        'Canvas
        '
        Me.Canvas.Image = My.Resources.Resources.topPage53
        Me.Canvas.Location = New System.Drawing.Point(111, 3)
        Me.Canvas.Name = "Canvas"
        Me.Canvas.Size = New System.Drawing.Size(500, 400)
        Me.Canvas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Canvas.TabIndex = 77
        Me.Canvas.TabStop = False
        '
        'commandDELETE
        '
        Me.commandDELETE.Location = New System.Drawing.Point(56, 295)
        Me.commandDELETE.Name = "commandDELETE"
        Me.commandDELETE.Size = New System.Drawing.Size(50, 50)
        Me.commandDELETE.TabIndex = 76
        Me.commandDELETE.TabStop = False
        Me.commandDELETE.Text = "Delete"
        Me.commandDELETE.UseVisualStyleBackColor = True
        '
        'commandDOWN
        '
        Me.commandDOWN.Location = New System.Drawing.Point(56, 194)
        Me.commandDOWN.Name = "commandDOWN"
        Me.commandDOWN.Size = New System.Drawing.Size(50, 50)
        Me.commandDOWN.TabIndex = 75
        Me.commandDOWN.TabStop = False
        Me.commandDOWN.Text = "↓" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Next)"
        Me.commandDOWN.UseVisualStyleBackColor = True
        '
        'commandUP
        '
        Me.commandUP.Location = New System.Drawing.Point(6, 195)
        Me.commandUP.Name = "commandUP"
        Me.commandUP.Size = New System.Drawing.Size(50, 50)
        Me.commandUP.TabIndex = 74
        Me.commandUP.TabStop = False
        Me.commandUP.Text = "↑" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Prev)"
        Me.commandUP.UseVisualStyleBackColor = True
        '
        'commandLEFT
        '
        Me.commandLEFT.Location = New System.Drawing.Point(6, 245)
        Me.commandLEFT.Name = "commandLEFT"
        Me.commandLEFT.Size = New System.Drawing.Size(50, 50)
        Me.commandLEFT.TabIndex = 73
        Me.commandLEFT.TabStop = False
        Me.commandLEFT.Text = "←" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Rot)"
        Me.commandLEFT.UseVisualStyleBackColor = True
        '
        'commandRIGHT
        '
        Me.commandRIGHT.Location = New System.Drawing.Point(56, 244)
        Me.commandRIGHT.Name = "commandRIGHT"
        Me.commandRIGHT.Size = New System.Drawing.Size(50, 50)
        Me.commandRIGHT.TabIndex = 72
        Me.commandRIGHT.TabStop = False
        Me.commandRIGHT.Text = "→" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Rot)"
        Me.commandRIGHT.UseVisualStyleBackColor = True
        '
        'commandENTER
        '
        Me.commandENTER.Location = New System.Drawing.Point(6, 295)
        Me.commandENTER.Name = "commandENTER"
        Me.commandENTER.Size = New System.Drawing.Size(50, 50)
        Me.commandENTER.TabIndex = 71
        Me.commandENTER.TabStop = False
        Me.commandENTER.Text = "Enter"
        Me.commandENTER.UseVisualStyleBackColor = True
        '
        'pentoMIMO_symbol
        '
        Me.pentoMIMO_symbol.Location = New System.Drawing.Point(18, 3)
        Me.pentoMIMO_symbol.Name = "pentoMIMO_symbol"
        Me.pentoMIMO_symbol.Size = New System.Drawing.Size(75, 75)
        Me.pentoMIMO_symbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pentoMIMO_symbol.TabIndex = 70
        Me.pentoMIMO_symbol.TabStop = False
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.Location = New System.Drawing.Point(6, 139)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(100, 50)
        Me.ButtonEXIT.TabIndex = 69
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.Text = "Exit"
        Me.ButtonEXIT.UseVisualStyleBackColor = True
        '
        'ButtonNEW
        '
        Me.ButtonNEW.Location = New System.Drawing.Point(6, 89)
        Me.ButtonNEW.Name = "ButtonNEW"
        Me.ButtonNEW.Size = New System.Drawing.Size(100, 50)
        Me.ButtonNEW.TabIndex = 68
        Me.ButtonNEW.TabStop = False
        Me.ButtonNEW.Text = "Start/New"
        Me.ButtonNEW.UseVisualStyleBackColor = True
        '
        'pentoMIMO53
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(617, 466)
        Me.Controls.Add(Me.commandFull2)
        Me.Controls.Add(Me.commandFULL)
        Me.Controls.Add(Me.inLibrary)
        Me.Controls.Add(Me.Canvas)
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
        Me.Name = "pentoMIMO53"
        Me.Text = "pentoMIMO53"
        CType(Me.commandFull2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.commandFULL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inLibrary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pentoMIMO_symbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents commandFull2 As PictureBox
    Friend WithEvents commandFULL As PictureBox
    Friend WithEvents inLibrary As PictureBox
    Friend WithEvents Canvas As PictureBox
    Friend WithEvents commandDELETE As Button
    Friend WithEvents commandDOWN As Button
    Friend WithEvents commandUP As Button
    Friend WithEvents commandLEFT As Button
    Friend WithEvents commandRIGHT As Button
    Friend WithEvents commandENTER As Button
    Friend WithEvents pentoMIMO_symbol As PictureBox
    Friend WithEvents ButtonEXIT As Button
    Friend WithEvents ButtonNEW As Button
End Class
