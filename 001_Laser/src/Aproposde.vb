''' <summary>
''' Boîte « A propos » commune aux parties : le titre de la partie et le nom du client.
''' </summary>
Public Class Aproposde
    Inherits System.Windows.Forms.Form
    Friend WithEvents Texte As New Label With {.Location = New Point(12, 12), .Size = New Size(360, 60)}
    Friend WithEvents OK As New Button With {.Text = "OK", .Location = New Point(297, 80)}

    Public Sub New()
        Text = "A propos"
        ClientSize = New Size(384, 115)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Controls.Add(Texte)
        Controls.Add(OK)
    End Sub

    ''' <summary>
    ''' The label is rebuilt each time the visibility changes, so whenever the box is shown it
    ''' carries the current Titre and the NomClient in effect at that moment, not the values from
    ''' when the form was built.
    ''' </summary>
    Private Sub Aproposde_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Texte.Text = Titre & vbCrLf & vbCrLf & NomClient
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
    End Sub

    Private Sub Aproposde_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancelling the close and hiding keeps this single instance alive, so Aproposde.Show()
        ' can open it again; the OK button's Close also ends here and only hides it.
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
