<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tetroMINIView
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tetroMINIView))
        Me.orderByDTDesc = New System.Windows.Forms.RadioButton()
        Me.orderByDTAsc = New System.Windows.Forms.RadioButton()
        Me.orderByGrDesc = New System.Windows.Forms.RadioButton()
        Me.orderByGrAsc = New System.Windows.Forms.RadioButton()
        Me.tetroMINI_symbol = New System.Windows.Forms.PictureBox()
        Me.tetroMINIList = New System.Windows.Forms.ListBox()
        Me.command_Animate = New System.Windows.Forms.Button()
        Me.command_exit = New System.Windows.Forms.Button()
        Me.commnad_print = New System.Windows.Forms.Button()
        Me.Canvas = New System.Windows.Forms.PictureBox()
        Me.PrintPreviewTetroMINI = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintTerooMINI = New System.Drawing.Printing.PrintDocument()
        Me.tetroMINITimer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.tetroMINI_symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'orderByDTDesc
        '
        Me.orderByDTDesc.AutoSize = True
        Me.orderByDTDesc.Location = New System.Drawing.Point(99, 110)
        Me.orderByDTDesc.Name = "orderByDTDesc"
        Me.orderByDTDesc.Size = New System.Drawing.Size(77, 16)
        Me.orderByDTDesc.TabIndex = 30
        Me.orderByDTDesc.Text = "Date Desc"
        Me.orderByDTDesc.UseVisualStyleBackColor = True
        '
        'orderByDTAsc
        '
        Me.orderByDTAsc.AutoSize = True
        Me.orderByDTAsc.Location = New System.Drawing.Point(99, 88)
        Me.orderByDTAsc.Name = "orderByDTAsc"
        Me.orderByDTAsc.Size = New System.Drawing.Size(71, 16)
        Me.orderByDTAsc.TabIndex = 29
        Me.orderByDTAsc.Text = "Date Asc"
        Me.orderByDTAsc.UseVisualStyleBackColor = True
        '
        'orderByGrDesc
        '
        Me.orderByGrDesc.AutoSize = True
        Me.orderByGrDesc.Location = New System.Drawing.Point(1, 110)
        Me.orderByGrDesc.Name = "orderByGrDesc"
        Me.orderByGrDesc.Size = New System.Drawing.Size(67, 16)
        Me.orderByGrDesc.TabIndex = 28
        Me.orderByGrDesc.Text = "Gr. Desc"
        Me.orderByGrDesc.UseVisualStyleBackColor = True
        '
        'orderByGrAsc
        '
        Me.orderByGrAsc.AutoSize = True
        Me.orderByGrAsc.Location = New System.Drawing.Point(1, 88)
        Me.orderByGrAsc.Name = "orderByGrAsc"
        Me.orderByGrAsc.Size = New System.Drawing.Size(61, 16)
        Me.orderByGrAsc.TabIndex = 27
        Me.orderByGrAsc.Text = "Gr. Asc"
        Me.orderByGrAsc.UseVisualStyleBackColor = True
        '
        'tetroMINI_symbol
        '
        Me.tetroMINI_symbol.Image = My.Resources.Resources.tetroMINI_symbol
        Me.tetroMINI_symbol.Location = New System.Drawing.Point(1, 7)
        Me.tetroMINI_symbol.Name = "tetroMINI_symbol"
        Me.tetroMINI_symbol.Size = New System.Drawing.Size(75, 75)
        Me.tetroMINI_symbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.tetroMINI_symbol.TabIndex = 26
        Me.tetroMINI_symbol.TabStop = False
        '
        'tetroMINIList
        '
        Me.tetroMINIList.FormattingEnabled = True
        Me.tetroMINIList.ItemHeight = 12
        Me.tetroMINIList.Location = New System.Drawing.Point(-1, 136)
        Me.tetroMINIList.Name = "tetroMINIList"
        Me.tetroMINIList.ScrollAlwaysVisible = True
        Me.tetroMINIList.Size = New System.Drawing.Size(258, 376)
        Me.tetroMINIList.TabIndex = 25
        '
        'command_Animate
        '
        Me.command_Animate.Location = New System.Drawing.Point(82, 7)
        Me.command_Animate.Name = "command_Animate"
        Me.command_Animate.Size = New System.Drawing.Size(75, 38)
        Me.command_Animate.TabIndex = 24
        Me.command_Animate.Text = "Animate"
        Me.command_Animate.UseVisualStyleBackColor = True
        '
        'command_exit
        '
        Me.command_exit.Location = New System.Drawing.Point(159, 51)
        Me.command_exit.Name = "command_exit"
        Me.command_exit.Size = New System.Drawing.Size(75, 38)
        Me.command_exit.TabIndex = 23
        Me.command_exit.Text = "Exit"
        Me.command_exit.UseVisualStyleBackColor = True
        '
        'commnad_print
        '
        Me.commnad_print.Location = New System.Drawing.Point(159, 7)
        Me.commnad_print.Name = "commnad_print"
        Me.commnad_print.Size = New System.Drawing.Size(75, 38)
        Me.commnad_print.TabIndex = 22
        Me.commnad_print.Text = "Print"
        Me.commnad_print.UseVisualStyleBackColor = True
        '
        'Canvas
        '
        Me.Canvas.Location = New System.Drawing.Point(263, 7)
        Me.Canvas.Name = "Canvas"
        Me.Canvas.Size = New System.Drawing.Size(500, 500)
        Me.Canvas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Canvas.TabIndex = 21
        Me.Canvas.TabStop = False
        '
        'PrintPreviewTetroMINI
        '
        Me.PrintPreviewTetroMINI.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewTetroMINI.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewTetroMINI.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewTetroMINI.Document = Me.PrintTerooMINI
        Me.PrintPreviewTetroMINI.Enabled = True
        Me.PrintPreviewTetroMINI.Icon = CType(resources.GetObject("PrintPreviewTetroMINI.Icon"), System.Drawing.Icon)
        Me.PrintPreviewTetroMINI.Name = "PrintPreviewPentoMIMO"
        Me.PrintPreviewTetroMINI.Visible = False
        '
        'tetroMINITimer1
        '
        Me.tetroMINITimer1.Interval = 500
        '
        'tetroMINIView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 519)
        Me.Controls.Add(Me.orderByDTDesc)
        Me.Controls.Add(Me.orderByDTAsc)
        Me.Controls.Add(Me.orderByGrDesc)
        Me.Controls.Add(Me.orderByGrAsc)
        Me.Controls.Add(Me.tetroMINI_symbol)
        Me.Controls.Add(Me.tetroMINIList)
        Me.Controls.Add(Me.command_Animate)
        Me.Controls.Add(Me.command_exit)
        Me.Controls.Add(Me.commnad_print)
        Me.Controls.Add(Me.Canvas)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "tetroMINIView"
        Me.Text = "tetroView"
        CType(Me.tetroMINI_symbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Canvas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents orderByDTDesc As RadioButton
    Friend WithEvents orderByDTAsc As RadioButton
    Friend WithEvents orderByGrDesc As RadioButton
    Friend WithEvents orderByGrAsc As RadioButton
    Friend WithEvents tetroMINI_symbol As PictureBox
    Friend WithEvents tetroMINIList As ListBox
    Friend WithEvents command_Animate As Button
    Friend WithEvents command_exit As Button
    Friend WithEvents commnad_print As Button
    Friend WithEvents Canvas As PictureBox
    Friend WithEvents PrintPreviewTetroMINI As PrintPreviewDialog
    Friend WithEvents PrintTerooMINI As Drawing.Printing.PrintDocument
    Friend WithEvents tetroMINITimer1 As Timer
End Class
