''' <summary>
''' When Button_new is clicked, passes the typed user name and password, even if empty, to
''' Class_protect.nouvelle_licence.
''' </summary>
Public Class Fen_installation

    Private Sub Button_new_Click_1(sender As Object, e As EventArgs) Handles Button_new.Click

        Dim user, pwd As String

        user = UserTxtBox.Text
        pwd = PwdTxtBox.Text

        ' Class_protect stays visible only while nouvelle_licence runs.
        Class_protect.Show()
        Class_protect.nouvelle_licence(user, pwd)
        Class_protect.Hide()

    End Sub
End Class
