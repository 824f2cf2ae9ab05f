''' <summary>
''' Acts as a start menu: on load it takes its caption from a resource string, and clicking any of
''' three picture boxes opens a different form (tetroMINI02, tetroMINIView or tetroMINI01) modally,
''' so this menu waits until that form closes.
''' </summary>
Public Class tetroGameStart

    Private Sub gameStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = My.Resources.tetroMINI_title_for_all

    End Sub

    '　　クリックした時
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Dim tg As New tetroMINI02
        tg.ShowDialog()
    End Sub

    '　　クリックした時
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        Dim tg As New tetroMINIView
        tg.ShowDialog()
    End Sub

    '　　クリックした時
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Dim tg As New tetroMINI01
        tg.ShowDialog()
    End Sub

End Class
