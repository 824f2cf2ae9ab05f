Namespace My

    ''' <summary>
    ''' The start: tetroGameStart, or the form that the first command-line argument names. Forms are
    ''' opened as their default instances, through which the games and viewers reach them.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Dim formName As String = ""
            If CommandLineArgs.Count > 0 Then formName = CommandLineArgs(0)
            Select Case formName
                Case "pentoMIMO11" : MainForm = My.Forms.pentoMIMO11
                Case "pentoMIMO12" : MainForm = My.Forms.pentoMIMO12
                Case "pentoMIMO51" : MainForm = My.Forms.pentoMIMO51
                Case "pentoMIMO52" : MainForm = My.Forms.pentoMIMO52
                Case "pentoMIMO53" : MainForm = My.Forms.pentoMIMO53
                Case "pentoMIMO54" : MainForm = My.Forms.pentoMIMO54
                Case "pentoMIMO81" : MainForm = My.Forms.pentoMIMO81
                Case "pentoMILO" : MainForm = My.Forms.pentoMILO
                Case "tetroMINI01" : MainForm = My.Forms.tetroMINI01
                Case "tetroMINI02" : MainForm = My.Forms.tetroMINI02
                Case "tetroMINIView" : MainForm = My.Forms.tetroMINIView
                Case Else : MainForm = My.Forms.tetroGameStart
            End Select
        End Sub

    End Class

End Namespace
