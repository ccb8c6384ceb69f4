''' <summary>
''' Collects a user name and password from two text boxes and, on the button click, passes them to
''' Class_protect.nouvelle_licence between showing and hiding Class_protect; every other event
''' handler is empty.
''' </summary>
Public Class Fen_installation
    Private Sub Button_new_Click(sender As Object, e As EventArgs) Handles Button_new.Click
        Dim new_user As String
        Dim new_password As String

        ' Both fields are read exactly as typed, with no trimming or emptiness check, so empty
        ' strings reach nouvelle_licence unchanged.
        new_user = UserTxtBox.Text
        new_password = PwdTxtBox.Text

        Class_protect.Show()

        Class_protect.nouvelle_licence(new_user, new_password)
        Class_protect.Hide()
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub PwdTxtBox_TextChanged(sender As Object, e As EventArgs) Handles PwdTxtBox.TextChanged

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label_licence_Click(sender As Object, e As EventArgs) Handles Label_licence.Click

    End Sub

    Private Sub UserTxtBox_TextChanged(sender As Object, e As EventArgs) Handles UserTxtBox.TextChanged

    End Sub
End Class
