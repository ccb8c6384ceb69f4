' Builds a 51 by 51 depth grid from the sounded points in tableau and draws it as a 3D surface in
' Panel3D1 each time the form is activated. Each sample is snapped to a grid cell, empty interior
' cells borrow a depth from a sample up to three cells away, and the grid is passed to setLand as
' x, y, depth triples.
Imports EllipseProtect
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class fond_explore
    Dim land(,,) As Single

    Private Sub fond_explore_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        Dim coordx(50), coordy(50) As Object
        Dim prof(50, 50) As Object
        Dim explored(50, 50) As Boolean
        Dim i, j, k As Short
        For i = 0 To 50
            coordx(i) = 2 * i
            coordy(i) = 2 * i

            For j = 0 To 50

                explored(i, j) = False
                For k = 1 To nb

                    ' Halving and truncating picks the cell, so x = 25 falls in column 12, whose x
                    ' is 24. If several samples share a cell, the highest k wins.
                    If i = Int(tableau(k, 1) / 2) And j = Int(tableau(k, 2) / 2) Then

                       prof(i, j) = tableau(k, 3)
                       explored(i, j) = True

                    End If

                Next

            Next

        Next

        For i = 1 To 49

            For j = 1 To 49

                If explored(i, j) = False Then

                    ' Later assignments overwrite earlier ones, so the nearest sample wins:
                    ' distance 3 gives its depth minus 10, distance 2 gives minus 5, and a direct
                    ' neighbour is copied unchanged. A lone sample of 30 three cells away gives
                    ' 20.
                    If i > 3 And j > 3 And i < 48 And j < 48 Then

                        For k = -3 To 3

                            If explored(i - 3, j + k) Then prof(i, j) = prof(i - 3, j + k) - 10
                            If explored(i + 3, j + k) Then prof(i, j) = prof(i + 3, j + k) - 10
                            If explored(i + k, j - 3) Then prof(i, j) = prof(i + k, j - 3) - 10
                            If explored(i + k, j + 3) Then prof(i, j) = prof(i + k, j + 3) - 10
                        Next


                    End If

                    If i > 2 And j > 2 And i < 49 And j < 49 Then

                        For k = -2 To 2

                            If explored(i - 2, j + k) Then prof(i, j) = prof(i - 2, j + k) - 5
                            If explored(i + 2, j + k) Then prof(i, j) = prof(i + 2, j + k) - 5
                            If explored(i + k, j - 2) Then prof(i, j) = prof(i + k, j - 2) - 5
                            If explored(i + k, j + 2) Then prof(i, j) = prof(i + k, j + 2) - 5
                        Next


                    End If


                    ' Filled cells are never marked as explored, so fills only come from real
                    ' samples. Cells with no sample in reach, including unsampled border cells,
                    ' keep Nothing, which becomes 0 in land.
                    If explored(i - 1, j - 1) Then prof(i, j) = prof(i - 1, j - 1)
                    If explored(i + 1, j + 1) Then prof(i, j) = prof(i + 1, j + 1)
                    If explored(i - 1, j) Then prof(i, j) = prof(i - 1, j)
                    If explored(i + 1, j) Then prof(i, j) = prof(i + 1, j)
                    If explored(i, j + 1) Then prof(i, j) = prof(i, j + 1)
                    If explored(i, j - 1) Then prof(i, j) = prof(i, j - 1)

                End If

            Next

        Next


        Dim Nx, Ny As Integer

        Nx = 50
        Ny = 50

        ReDim land(Nx, Ny, 2)

        For i = 0 To Nx
            For j = 0 To Ny
                land(i, j, 0) = coordx(i)
                land(i, j, 1) = coordy(j)
                land(i, j, 2) = prof(i, j)
            Next
        Next

        Panel3D1.setLand(land)
        Panel3D1.setName("X", "Y", "Profondeur")
        Panel3D1.changeTexture(True)
        Panel3D1.Refresh()
    End Sub



End Class
