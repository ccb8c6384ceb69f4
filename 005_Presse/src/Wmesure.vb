''' <summary>
''' Le retrait mesuré sur chaque pièce de la dernière injection, dont la fenêtre principale
''' affiche la moyenne.
''' </summary>
Public Class Wmesure
    Inherits System.Windows.Forms.Form
    Friend WithEvents Liste As New ListBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "Mesure du retrait"
        ClientSize = New Size(240, 200)
        Controls.Add(Liste)
    End Sub

    Public Sub Remplir()
        Liste.Items.Clear()
        If retraits Is Nothing Then Exit Sub
        For i As Integer = 0 To retraits.Length - 1
            Liste.Items.Add("Pièce " & (i + 1) & " : " & Format(retraits(i), "00.00") & "%")
        Next
    End Sub

    Private Sub Wmesure_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
