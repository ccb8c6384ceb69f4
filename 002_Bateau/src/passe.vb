''' <summary>
''' Le mot de passe (mot) devant la vue 3D du fond réel : le bon mot ouvre la correction.
''' </summary>
Public Class passe
    Inherits System.Windows.Forms.Form
    Friend WithEvents Saisie As New TextBox With {.PasswordChar = "*"c, .Location = New Point(12, 12), .Width = 200}
    Friend WithEvents OK As New Button With {.Text = "OK", .Location = New Point(220, 10)}

    Public Sub New()
        Text = "Mot de passe"
        ClientSize = New Size(305, 45)
        AcceptButton = OK
        Controls.Add(Saisie)
        Controls.Add(OK)
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK.Click
        If Saisie.Text = mot Then
            Saisie.Text = ""
            Me.Hide()
            visu3Dcorrection()
        Else
            MsgBox("Mot de passe incorrect", MsgBoxStyle.Exclamation, "Correction")
        End If
    End Sub

    Private Sub passe_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
