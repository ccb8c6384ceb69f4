''' <summary>
''' Form that holds no state and only forwards its two buttons: Button_new shows Fen_installation,
''' and Button2 calls Class_protect.supprime_licence.
''' </summary>
Public Class Licence

    Private Sub Button_new_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_new.Click
        Fen_installation.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Class_protect.supprime_licence()
    End Sub
End Class
