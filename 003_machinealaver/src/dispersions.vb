' Shows the shared dispersion setting, a value from 1 to 3, as three options and writes the user's
' pick straight back to it.
Imports System.Media
Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrintDocument
Imports System.ComponentModel.ComponentResourceManager
Partial Public Class dispersions
    Private Sub dispersions_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' A value outside 1 to 3 matches no case, so the form opens with no option checked.
        Select Case dispersion
            Case 1
                Disp1.Checked = True
            Case 2
                Disp2.Checked = True
            Case 3
                Disp3.Checked = True
        End Select
    End Sub

    Private Sub Command1_Click(sender As Object, e As EventArgs) Handles Command1.Click
        Close()
    End Sub

    Private Sub Disp1_Click(sender As Object, e As EventArgs) Handles Disp1.Click
        ' Each click stores the value at once, so closing with Command1 keeps the pick and there
        ' is no way to undo it.
        dispersion = 1
    End Sub

    Private Sub Disp2_Click(sender As Object, e As EventArgs) Handles Disp2.Click
        dispersion = 2
    End Sub

    Private Sub Disp3_Click(sender As Object, e As EventArgs) Handles Disp3.Click
        dispersion = 3
    End Sub
End Class
