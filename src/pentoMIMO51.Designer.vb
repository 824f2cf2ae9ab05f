<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pentoMIMO51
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
        Me.commandFULL.Location = New System.Drawing.Point(9, 344)
        Me.commandFULL.Name = "commandFULL"
        Me.commandFULL.Size = New System.Drawing.Size(50, 50)
        Me.commandFULL.TabIndex = 52
        Me.commandFULL.TabStop = False
        '
        'commandDELETE
        '
        Me.commandDELETE.Location = New System.Drawing.Point(56, 284)
        Me.commandDELETE.Name = "commandDELETE"
        Me.commandDELETE.Size = New System.Drawing.Size(50, 50)
        Me.commandDELETE.TabIndex = 51
        Me.commandDELETE.TabStop = False
        Me.commandDELETE.Text = "Delete"
        Me.commandDELETE.UseVisualStyleBackColor = True
        '
        'commandDOWN
        '
        Me.commandDOWN.Location = New System.Drawing.Point(56, 183)
        Me.commandDOWN.Name = "commandDOWN"
        Me.commandDOWN.Size = New System.Drawing.Size(50, 50)
        Me.commandDOWN.TabIndex = 50
        Me.commandDOWN.TabStop = False
        Me.commandDOWN.Text = "↓" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Next)"
        Me.commandDOWN.UseVisualStyleBackColor = True
        '
        'commandUP
        '
        Me.commandUP.Location = New System.Drawing.Point(6, 184)
        Me.commandUP.Name = "commandUP"
        Me.commandUP.Size = New System.Drawing.Size(50, 50)
        Me.commandUP.TabIndex = 49
        Me.commandUP.TabStop = False
        Me.commandUP.Text = "↑" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Prev)"
        Me.commandUP.UseVisualStyleBackColor = True
        '
        'commandLEFT
        '
        Me.commandLEFT.Location = New System.Drawing.Point(6, 234)
        Me.commandLEFT.Name = "commandLEFT"
        Me.commandLEFT.Size = New System.Drawing.Size(50, 50)
        Me.commandLEFT.TabIndex = 48
        Me.commandLEFT.TabStop = False
        Me.commandLEFT.Text = "←" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Rot)"
        Me.commandLEFT.UseVisualStyleBackColor = True
        '
        'commandRIGHT
        '
        Me.commandRIGHT.Location = New System.Drawing.Point(56, 233)
        Me.commandRIGHT.Name = "commandRIGHT"
        Me.commandRIGHT.Size = New System.Drawing.Size(50, 50)
        Me.commandRIGHT.TabIndex = 47
        Me.commandRIGHT.TabStop = False
        Me.commandRIGHT.Text = "→" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Rot)"
        Me.commandRIGHT.UseVisualStyleBackColor = True
        '
        'commandENTER
        '
        Me.commandENTER.Location = New System.Drawing.Point(6, 284)
        Me.commandENTER.Name = "commandENTER"
        Me.commandENTER.Size = New System.Drawing.Size(50, 50)
        Me.commandENTER.TabIndex = 46
        Me.commandENTER.TabStop = False
        Me.commandENTER.Text = "Enter"
        Me.commandENTER.UseVisualStyleBackColor = True
        '
        'pentoMIMO_symbol
        '
        Me.pentoMIMO_symbol.Location = New System.Drawing.Point(17, 0)
        Me.pentoMIMO_symbol.Name = "pentoMIMO_symbol"
        Me.pentoMIMO_symbol.Size = New System.Drawing.Size(75, 75)
        Me.pentoMIMO_symbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pentoMIMO_symbol.TabIndex = 45
        Me.pentoMIMO_symbol.TabStop = False
        '
        'ButtonEXIT
        '
        Me.ButtonEXIT.Location = New System.Drawing.Point(6, 131)
        Me.ButtonEXIT.Name = "ButtonEXIT"
        Me.ButtonEXIT.Size = New System.Drawing.Size(100, 50)
        Me.ButtonEXIT.TabIndex = 44
        Me.ButtonEXIT.TabStop = False
        Me.ButtonEXIT.Text = "Exit"
        Me.ButtonEXIT.UseVisualStyleBackColor = True
        '
        'ButtonNEW
        '
        Me.ButtonNEW.Location = New System.Drawing.Point(6, 81)
        Me.ButtonNEW.Name = "ButtonNEW"
        Me.ButtonNEW.Size = New System.Drawing.Size(100, 50)
        Me.ButtonNEW.TabIndex = 43
        Me.ButtonNEW.TabStop = False
        Me.ButtonNEW.Text = "Start/New"
        Me.ButtonNEW.UseVisualStyleBackColor = True
        '
        'inLibrary
        '
        Me.inLibrary.Image = My.Resources.Resources.pentoMIMO_library
        Me.inLibrary.Location = New System.Drawing.Point(56, 408)
        Me.inLibrary.Name = "inLibrary"
        Me.inLibrary.Size = New System.Drawing.Size(360, 50)
        Me.inLibrary.TabIndex = 54
        Me.inLibrary.TabStop = False
        '
        'Canvas
        '
        Me.Canvas.Image = My.Resources.Resources.topPage51
        Me.Canvas.Location = New System.Drawing.Point(129, 1)
        Me.Canvas.Name = "Canvas"
        Me.Canvas.Size = New System.Drawing.Size(400, 400)
        Me.Canvas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Canvas.TabIndex = 53
        Me.Canvas.TabStop = False
        '
        'commandFull2
        '
        Me.commandFull2.Image = My.Resources.Resources.fullscreen2
        Me.commandFull2.Location = New System.Drawing.Point(65, 344)
        Me.commandFull2.Name = "commandFull2"
        Me.commandFull2.Size = New System.Drawing.Size(50, 50)
        Me.commandFull2.TabIndex = 55
        Me.commandFull2.TabStop = False
        '
        'pentoMIMO51
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(533, 468)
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
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "pentoMIMO51"
        Me.Text = "pentoMIMO51"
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
    Friend WithEvents ButtonEXIT As System.Windows.Forms.Button
    Friend WithEvents ButtonNEW As System.Windows.Forms.Button
    Friend WithEvents inLibrary As System.Windows.Forms.PictureBox
    Friend WithEvents Canvas As System.Windows.Forms.PictureBox
    Friend WithEvents commandFull2 As System.Windows.Forms.PictureBox
End Class
