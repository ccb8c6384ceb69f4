''' <summary>
''' Shows the measurement log as a table. Each activation rebuilds the grid with one header row plus
''' one row for each entry 1..nb of tableau, listing index, X, Y and depth from its columns 1 to 3.
''' Cells are ColumnHeader objects restyled with shared views from Module1: saumon for the index,
''' blanc for coordinates and green for depth. Their colors therefore come from init, and restyling
''' one view affects every row. Closing is cancelled and the form hidden, so the single instance
''' F_Historique stays reusable.
''' </summary>
Public Class historique

    Sub affiche_grid()
        With Grid
            .Redim(nb + 1, 4)
            .FixedRows = 1
            Grid(0, 0) = New SourceGrid.Cells.ColumnHeader("N°")
            Grid(0, 1) = New SourceGrid.Cells.ColumnHeader("X")
            Grid(0, 2) = New SourceGrid.Cells.ColumnHeader("Y")
            Grid(0, 3) = New SourceGrid.Cells.ColumnHeader("Profondeur")
            .Columns(0).Width = 40
            .Columns(1).Width = 60
            .Columns(2).Width = 60
            .Columns(3).Width = 100
            Grid(0, 0).View.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
            Grid(0, 1).View.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
            Grid(0, 2).View.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
            Grid(0, 3).View.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter

            Dim i, j As Int16
            For i = 1 To nb
                Grid(i, 0) = New SourceGrid.Cells.ColumnHeader(i)
                Grid(i, 0).View = saumon
                Grid(i, 1) = New SourceGrid.Cells.ColumnHeader(tableau(i, 1))
                Grid(i, 2) = New SourceGrid.Cells.ColumnHeader(tableau(i, 2))
                Grid(i, 3) = New SourceGrid.Cells.ColumnHeader(tableau(i, 3))
                Grid(i, 3).View = green
                For j = 1 To 2
                    Grid(i, j).View = blanc
                Next
            Next
        End With
    End Sub

    Private Sub Historique_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        affiche_grid()
    End Sub

    Private Sub Historique_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Historique_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
    End Sub

End Class
