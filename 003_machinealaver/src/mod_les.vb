''' <summary>
''' Lets the user choose phase 1 or 2 with two option buttons: loading the form checks the button
''' that matches the shared Phase value, and each button's change event writes its own number back
''' into Phase.
''' </summary>
Public Class modèles
    Private Sub modèles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Phase = 1 Then P1.Checked = True
        If Phase = 2 Then P2.Checked = True
    End Sub

    Private Sub P1_CheckedChanged(sender As Object, e As EventArgs) Handles P1.CheckedChanged
        Phase = 1
    End Sub

    Private Sub P2_CheckedChanged(sender As Object, e As EventArgs) Handles P2.CheckedChanged
        Phase = 2
    End Sub


    Private Sub Command1_Click(sender As Object, e As EventArgs) Handles Command1.Click
        Me.Close()
    End Sub

End Class
