<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tetroMINI02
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tetroMINI02))
        Me.tetroMINI_symbol = New System.Windows.Forms.PictureBox()
        Me.inLibrary = New System.Windows.Forms.PictureBox()
        Me.Canvas = New System.Windows.Forms.PictureBox()
        CType(Me.tetroMINI_symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inLibrary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tetroMINI_symbol
        '
        Me.tetroMINI_symbol.Image = My.Resources.Resources.tetraMINI02_SYMBOL
        Me.tetroMINI_symbol.Location = New System.Drawing.Point(3, 3)
        Me.tetroMINI_symbol.Name = "tetroMINI_symbol"
        Me.tetroMINI_symbol.Size = New System.Drawing.Size(75, 75)
        Me.tetroMINI_symbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.tetroMINI_symbol.TabIndex = 35
        Me.tetroMINI_symbol.TabStop = False
        '
        'inLibrary
        '
        Me.inLibrary.Image = My.Resources.Resources.polyo234
        Me.inLibrary.Location = New System.Drawing.Point(119, 12)
        Me.inLibrary.Name = "inLibrary"
        Me.inLibrary.Size = New System.Drawing.Size(300, 50)
        Me.inLibrary.TabIndex = 43
        Me.inLibrary.TabStop = False
        '
        'Canvas
        '
        Me.Canvas.Image = My.Resources.Resources.tetromini02
        Me.Canvas.Location = New System.Drawing.Point(6, 84)
        Me.Canvas.Name = "Canvas"
        Me.Canvas.Size = New System.Drawing.Size(500, 500)
        Me.Canvas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Canvas.TabIndex = 44
        Me.Canvas.TabStop = False
        '
        'tetroMINI02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 589)
        Me.Controls.Add(Me.Canvas)
        Me.Controls.Add(Me.inLibrary)
        Me.Controls.Add(Me.tetroMINI_symbol)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "tetroMINI02"
        Me.Text = "tetroMINI02"
        CType(Me.tetroMINI_symbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inLibrary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tetroMINI_symbol As System.Windows.Forms.PictureBox
    Friend WithEvents inLibrary As System.Windows.Forms.PictureBox
    Friend WithEvents Canvas As System.Windows.Forms.PictureBox
End Class
