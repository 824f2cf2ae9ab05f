Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' The start and the launcher.
''' </summary>
Public Class StartTests
    Inherits InWorkFolder

    ''' <summary>
    ''' The main form that the program's start picks for a command line.
    ''' </summary>
    Private Function startForm(ParamArray args() As String) As Form
        ' The application object is built but never run; reflection drives only the members that
        ' decide the main form.
        Dim app As New My.MyApplication()
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' Setting the non-public InternalCommandLine makes args the command line that
        ' OnCreateMainForm reads, without starting a process.
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", flags).SetValue(app, New ReadOnlyCollection(Of String)(args))
        GetType(My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Return GetType(WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app)
    End Function

    <Fact>
    Public Sub StartOpensTheNamedFormOrTheLauncher()
        ' A name that matches a form opens that form's default instance; no argument, or an
        ' unknown name, falls back to tetroGameStart.
        Assert.Same(My.Forms.pentoMIMO11, startForm("pentoMIMO11"))
        Assert.Same(My.Forms.pentoMILO, startForm("pentoMILO"))
        Assert.Same(My.Forms.tetroMINIView, startForm("tetroMINIView"))
        Assert.Same(My.Forms.tetroGameStart, startForm())
        Assert.Same(My.Forms.tetroGameStart, startForm("nosuchform"))
    End Sub

    <Fact>
    Public Sub LauncherPicturesOpenTheirWindows()
        Dim start As tetroGameStart = My.Forms.tetroGameStart
        start.Show()
        Dim opened As New List(Of Type)
        ' Ticks are handled by whichever message loop is running, so a window that keeps click
        ' from returning is still found and closed, and the next click can then run.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    ' The newest open form other than the launcher; the Visible
                                    ' check keeps a window from being recorded before it shows.
                                    Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f IsNot start)
                                    If dialog IsNot Nothing AndAlso dialog.Visible Then
                                        opened.Add(dialog.GetType())
                                        dialog.Close()
                                    End If
                                End Sub
        closer.Start()
        click(start.PictureBox3)
        click(start.PictureBox6)
        click(start.PictureBox9)
        closer.Stop()
        Assert.Equal({GetType(tetroMINI01), GetType(tetroMINI02), GetType(tetroMINIView)}, opened)
    End Sub

End Class
