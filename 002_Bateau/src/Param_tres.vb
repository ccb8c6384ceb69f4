''' <summary>
''' Lets the user edit sigma, the noise level used by calcul. Each activation shows the current
''' value in invariant format, and every text change reparses it with Val. Zero, negative or
''' unparseable input falls back to 0.5, and closing only hides the form.
''' </summary>
Public Class Paramètres


    Private Sub Paramètres_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Paramètres_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        TextBox1.Text = sigma.ToString(Globalization.CultureInfo.InvariantCulture)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        sigma = Val(TextBox1.Text)
        If sigma <= 0 Then sigma = 0.5
    End Sub

    Private Sub Paramètres_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()

    End Sub
End Class
