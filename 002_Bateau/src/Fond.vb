''' <summary>
''' Le fond de travail Grille (13 × 13), case par case : une ligne par X, une colonne par Y. Une
''' case modifiée passe dans Grille et le fond devient « Autre », comme un fond ouvert.
''' </summary>
Public Class Fond
    Inherits System.Windows.Forms.Form
    Friend WithEvents Cases As New DataGridView With {.AllowUserToAddRows = False, .Dock = DockStyle.Fill, .ColumnCount = 13, .RowCount = 13, .RowHeadersWidth = 50}

    Public Sub New()
        Text = "Fond : profondeurs de la grille (lignes X, colonnes Y)"
        ClientSize = New Size(620, 330)
        For i As Integer = 0 To 12
            Cases.Rows(i).HeaderCell.Value = CStr(A(i))
            Cases.Columns(i).HeaderText = CStr(A(i))
            Cases.Columns(i).Width = 40
            Cases.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Controls.Add(Cases)
    End Sub

    Private Sub Fond_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        For i As Integer = 0 To 12
            For j As Integer = 0 To 12
                Cases(j, i).Value = Grille(i, j)
            Next
        Next
    End Sub

    Private Sub Cases_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Cases.CellEndEdit
        Grille(e.RowIndex, e.ColumnIndex) = Val(Cases(e.ColumnIndex, e.RowIndex).Value)
        NGrille = 3
        Simplexe.RadioButton3.Checked = True
    End Sub

    Private Sub Fond_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
