<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pentoMILO
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pentoMILO))
        Me.command_Animate = New System.Windows.Forms.Button()
        Me.command_exit = New System.Windows.Forms.Button()
        Me.commnad_print = New System.Windows.Forms.Button()
        Me.Canvas = New System.Windows.Forms.PictureBox()
        Me.PentoMIMOList = New System.Windows.Forms.ListBox()
        Me.pentoMILO_symbol = New System.Windows.Forms.PictureBox()
        Me.orderByGrAsc = New System.Windows.Forms.RadioButton()
        Me.orderByGrDesc = New System.Windows.Forms.RadioButton()
        Me.orderByDTAsc = New System.Windows.Forms.RadioButton()
        Me.orderByDTDesc = New System.Windows.Forms.RadioButton()
        Me.PentoMILO_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.PrintPentoMIMO = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewPentoMIMO = New System.Windows.Forms.PrintPreviewDialog()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pentoMILO_symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'command_Animate
        '
        Me.command_Animate.Location = New System.Drawing.Point(93, 12)
        Me.command_Animate.Name = "command_Animate"
        Me.command_Animate.Size = New System.Drawing.Size(75, 38)
        Me.command_Animate.TabIndex = 12
        Me.command_Animate.Text = "Animate"
        Me.command_Animate.UseVisualStyleBackColor = True
        '
        'command_exit
        '
        Me.command_exit.Location = New System.Drawing.Point(170, 56)
        Me.command_exit.Name = "command_exit"
        Me.command_exit.Size = New System.Drawing.Size(75, 38)
        Me.command_exit.TabIndex = 11
        Me.command_exit.Text = "Exit"
        Me.command_exit.UseVisualStyleBackColor = True
        '
        'commnad_print
        '
        Me.commnad_print.Location = New System.Drawing.Point(170, 12)
        Me.commnad_print.Name = "commnad_print"
        Me.commnad_print.Size = New System.Drawing.Size(75, 38)
        Me.commnad_print.TabIndex = 10
        Me.commnad_print.Text = "Print"
        Me.commnad_print.UseVisualStyleBackColor = True
        '
        'Canvas
        '
        Me.Canvas.Location = New System.Drawing.Point(274, 12)
        Me.Canvas.Name = "Canvas"
        Me.Canvas.Size = New System.Drawing.Size(500, 500)
        Me.Canvas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Canvas.TabIndex = 9
        Me.Canvas.TabStop = False
        '
        'PentoMIMOList
        '
        Me.PentoMIMOList.FormattingEnabled = True
        Me.PentoMIMOList.ItemHeight = 12
        Me.PentoMIMOList.Location = New System.Drawing.Point(10, 141)
        Me.PentoMIMOList.Name = "PentoMIMOList"
        Me.PentoMIMOList.ScrollAlwaysVisible = True
        Me.PentoMIMOList.Size = New System.Drawing.Size(258, 376)
        Me.PentoMIMOList.TabIndex = 13
        '
        'pentoMILO_symbol
        '
        Me.pentoMILO_symbol.Image = Global.PentoMIMO.My.Resources.Resources.pentoMILO_symbol
        Me.pentoMILO_symbol.Location = New System.Drawing.Point(12, 12)
        Me.pentoMILO_symbol.Name = "pentoMILO_symbol"
        Me.pentoMILO_symbol.Size = New System.Drawing.Size(75, 75)
        Me.pentoMILO_symbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pentoMILO_symbol.TabIndex = 16
        Me.pentoMILO_symbol.TabStop = False
        '
        'orderByGrAsc
        '
        Me.orderByGrAsc.AutoSize = True
        Me.orderByGrAsc.Location = New System.Drawing.Point(12, 93)
        Me.orderByGrAsc.Name = "orderByGrAsc"
        Me.orderByGrAsc.Size = New System.Drawing.Size(61, 16)
        Me.orderByGrAsc.TabIndex = 17
        Me.orderByGrAsc.Text = "Gr. Asc"
        Me.orderByGrAsc.UseVisualStyleBackColor = True
        '
        'orderByGrDesc
        '
        Me.orderByGrDesc.AutoSize = True
        Me.orderByGrDesc.Location = New System.Drawing.Point(12, 115)
        Me.orderByGrDesc.Name = "orderByGrDesc"
        Me.orderByGrDesc.Size = New System.Drawing.Size(67, 16)
        Me.orderByGrDesc.TabIndex = 18
        Me.orderByGrDesc.Text = "Gr. Desc"
        Me.orderByGrDesc.UseVisualStyleBackColor = True
        '
        'orderByDTAsc
        '
        Me.orderByDTAsc.AutoSize = True
        Me.orderByDTAsc.Location = New System.Drawing.Point(110, 93)
        Me.orderByDTAsc.Name = "orderByDTAsc"
        Me.orderByDTAsc.Size = New System.Drawing.Size(71, 16)
        Me.orderByDTAsc.TabIndex = 19
        Me.orderByDTAsc.Text = "Date Asc"
        Me.orderByDTAsc.UseVisualStyleBackColor = True
        '
        'orderByDTDesc
        '
        Me.orderByDTDesc.AutoSize = True
        Me.orderByDTDesc.Location = New System.Drawing.Point(110, 115)
        Me.orderByDTDesc.Name = "orderByDTDesc"
        Me.orderByDTDesc.Size = New System.Drawing.Size(77, 16)
        Me.orderByDTDesc.TabIndex = 20
        Me.orderByDTDesc.Text = "Date Desc"
        Me.orderByDTDesc.UseVisualStyleBackColor = True
        '
        'PentoMILO_Timer
        '
        Me.PentoMILO_Timer.Interval = 500
        '
        'PrintPreviewPentoMIMO
        '
        Me.PrintPreviewPentoMIMO.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewPentoMIMO.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewPentoMIMO.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewPentoMIMO.Document = Me.PrintPentoMIMO
        Me.PrintPreviewPentoMIMO.Enabled = True
        Me.PrintPreviewPentoMIMO.Icon = CType(resources.GetObject("PrintPreviewPentoMIMO.Icon"), System.Drawing.Icon)
        Me.PrintPreviewPentoMIMO.Name = "PrintPreviewPentoMIMO"
        Me.PrintPreviewPentoMIMO.Visible = False
        '
        'pentoMILO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(781, 521)
        Me.Controls.Add(Me.orderByDTDesc)
        Me.Controls.Add(Me.orderByDTAsc)
        Me.Controls.Add(Me.orderByGrDesc)
        Me.Controls.Add(Me.orderByGrAsc)
        Me.Controls.Add(Me.pentoMILO_symbol)
        Me.Controls.Add(Me.PentoMIMOList)
        Me.Controls.Add(Me.command_Animate)
        Me.Controls.Add(Me.command_exit)
        Me.Controls.Add(Me.commnad_print)
        Me.Controls.Add(Me.Canvas)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "pentoMILO"
        Me.Text = "pentoMILO"
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pentoMILO_symbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents command_Animate As System.Windows.Forms.Button
    Friend WithEvents command_exit As System.Windows.Forms.Button
    Friend WithEvents commnad_print As System.Windows.Forms.Button
    Friend WithEvents Canvas As System.Windows.Forms.PictureBox
    Friend WithEvents PentoMIMOList As System.Windows.Forms.ListBox
    Friend WithEvents pentoMILO_symbol As System.Windows.Forms.PictureBox
    Friend WithEvents orderByGrAsc As System.Windows.Forms.RadioButton
    Friend WithEvents orderByGrDesc As System.Windows.Forms.RadioButton
    Friend WithEvents orderByDTAsc As System.Windows.Forms.RadioButton
    Friend WithEvents orderByDTDesc As System.Windows.Forms.RadioButton
    Friend WithEvents PentoMILO_Timer As System.Windows.Forms.Timer
    Friend WithEvents PrintPentoMIMO As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewPentoMIMO As System.Windows.Forms.PrintPreviewDialog

End Class
