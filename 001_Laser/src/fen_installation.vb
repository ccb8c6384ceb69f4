''' <summary>
''' Reads the user and password boxes and passes both to Class_protect.nouvelle_licence, showing
''' Class_protect only during that call.
''' </summary>
Public Class fen_installation
    Private Sub Button_new_Click_1(sender As Object, e As EventArgs) Handles Button_new.Click
        Dim user As String
        Dim pwd As String
        user = UserTxtBox.Text
        pwd = PwdTxtBox.Text
        Class_protect.Show()
        Class_protect.nouvelle_licence(user, pwd)
        Class_protect.Hide()
    End Sub
End Class
