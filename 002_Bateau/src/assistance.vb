' Drives a step-by-step simplex search on a form with X and Y columns. The user types a start
' point and step sizes in the first grid. Génération builds the k+1 starting vertices in the
' second grid, and results typed into its result column are ranked to mark the B and W vertices.
' The reflection, contraction and alternate-point buttons sort the vertices, compute one new
' vertex from the centroid of the kept ones, and preview the next simplex in the third grid.
' Validation copies that preview back. State lives in simp, essais_tries, nouve_essais and
' maximiser, so trier must run before affiche_res, and Validation relies on nouve_essais filled by
' affiche_res.
Option Compare Text
Imports System.Threading
Imports SourceGrid
Imports SourceGrid.Cells
Public Class assistance

    ''' <summary>
    ''' Numeric editor for Double values, attached to the result cells of Grid2 so measured results
    ''' can be typed there.
    ''' </summary>
    Private doubleediteur As New SourceGrid.Cells.Editors.TextBoxNumeric(GetType(Double))
    ''' <summary>
    ''' Event controller added to each result cell; its EditEnded event moves focus and re-ranks the
    ''' vertices.
    ''' </summary>
    Friend WithEvents Controllerperso As New SourceGrid.Cells.Controllers.CustomEvents

    Private Sub assistance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        affiche_données()

    End Sub

    ''' <summary>
    ''' Lays out the three grids. Grid1 is a DataGridView addressed as (column, row), while Grid2
    ''' and Grid3 are SourceGrid grids addressed as (row, column). In Grid2 and Grid3, row 0 holds
    ''' headers and rows 1 to 3 hold the vertices, which fits k = 2.
    ''' </summary>
    Sub affiche_données()
        '------------donnée 
        Dim style_label As New DataGridViewCellStyle()
        Dim style_données As New DataGridViewCellStyle()
        style_label.BackColor = Color.LightGray
        style_données.BackColor = Color.LightCyan
        style_données.Alignment = DataGridViewContentAlignment.MiddleCenter
        With Grid1
            .ColumnCount = 3
            .RowCount = 2
            .ColumnHeadersVisible = True
            .RowHeadersVisible = False
            .ForeColor = Color.Black
            .BackColor = Color.LightSkyBlue
            .Columns(1).HeaderText = "X"
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).HeaderText = "Y"
            Grid1(0, 0).Value = "Point de départ"
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid1(0, 0).Style = style_label
            Grid1(0, 1).Style = style_label
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(0).ReadOnly = True
            Grid1(1, 0).Value = ""
            Grid1(1, 0).Style = style_données
            Grid1(2, 0).Value = ""
            Grid1(2, 0).Style = style_données
            Grid1(0, 1).Value = "Pas du simplexe"
            Grid1(1, 1).Value = ""
            Grid1(1, 1).Style = style_données
            Grid1(2, 1).Value = ""
            Grid1(2, 1).Style = style_données
            .Columns(0).Width = 145
            .Rows(0).Height = 22
            .Columns(1).Width = 60
            .Columns(2).Width = 60
            .Rows(1).Height = 22
            .Height = 70
            .Width = 270
            .CurrentCell = Grid1(0, 0)
        End With
        '------pour le simplexe 
        With Grid2
            ' Four rows (header plus k+1 = 3 vertices) and five columns: number, X, Y, result and
            ' the B/W/N order mark.
            .Redim(4, 5)
            Grid2(0, 0) = New ColumnHeader("N°")
            Grid2(0, 1) = New ColumnHeader("X")
            Grid2(0, 2) = New ColumnHeader("Y")
            Grid2(0, 3) = New ColumnHeader("Résultat")
            Grid2(0, 4) = New ColumnHeader("Ordre")
            .Columns(0).Width = 50
            .Columns(1).Width = 50
            .Columns(2).Width = 50
            .Columns(3).Width = 90
            .Columns(4).Width = 40
            Dim i As Int16
            Dim j As Int16
            For i = 1 To 3
                For j = 0 To 4
                    Grid2(i, j) = New Cell("")

                Next

                Grid2(i, 0).Value = i
            Next

            For i = 0 To 3
                For j = 0 To 4
                    Grid2(i, j).View.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
                Next
            Next
            For i = 1 To 3
                For j = 0 To 4
                    Grid2(i, j).View = blanc
                Next
            Next

            ' Only the result column, index k+1 (3 when k = 2), gets the editor and controller;
            ' the coordinate columns are filled by Génération.
            For i = 1 To simp.k + 1
                Grid2(i, simp.k + 1).View = cyan
                Grid2(i, simp.k + 1).AddController(Controllerperso)
                Grid2(i, simp.k + 1).Editor = doubleediteur
            Next
        End With
        '-----supplémentaire 
        With Grid3
            ' Same layout as Grid2 without the order column, used to preview the next simplex
            ' before Validation.
            .Redim(4, 4)
            .FixedRows = 1
            Grid3(0, 0) = New ColumnHeader("N°")
            Grid3(0, 1) = New ColumnHeader("X")
            Grid3(0, 2) = New ColumnHeader("Y")
            Grid3(0, 3) = New ColumnHeader("Résultat")
            .Columns(0).Width = 50
            .Columns(1).Width = 50
            .Columns(2).Width = 50
            .Columns(3).Width = 90
            Dim i As Int16
            Dim j As Int16
            For i = 1 To 3
                For j = 0 To 3
                    Grid3(i, j) = New Cell("")

                Next
                Grid3(i, 0).Value = i
            Next

            For i = 1 To 3
                For j = 0 To 3
                    Grid3(i, j).View = blanc
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' The DataGridView reuses its editing text box across edits, so the handler is removed before
    ''' being added to keep a single KeyPress subscription; a cast failure for a non-text editor is
    ''' swallowed.
    ''' </summary>
    Private Sub Grid1_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grid1.EditingControlShowing

        Try
            Dim tb As DataGridViewTextBoxEditingControl = e.Control
            RemoveHandler tb.KeyPress, AddressOf Me.EditingControl_KeyPress
            AddHandler tb.KeyPress, AddressOf Me.EditingControl_KeyPress
        Catch ex As Exception
            ' Fail quietly
        End Try

    End Sub
    Private Sub EditingControl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim CurrentDecimalSeparator As Char = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator

        ' A typed '.' becomes the culture's separator, e.g. ',' under a French culture, so the
        ' cell text stays in local form.
        If CurrentDecimalSeparator <> "." And e.KeyChar = "." Then
            e.KeyChar = CurrentDecimalSeparator
        End If

    End Sub
    ''' <summary>
    ''' Stores the edited value straight into simp: row 0 feeds départ and row 1 feeds pas, indexed
    ''' by column (1 = X, 2 = Y). Val only reads '.', so '2,5' becomes '2.5' and is read as 2.5;
    ''' empty or non-numeric text gives 0.
    ''' </summary>
    Private Sub Grid1_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid1.CellEndEdit
        Dim i As Int16 = e.RowIndex
        Dim j As Int16 = e.ColumnIndex
        Dim changement As Double = Val(Replace(Grid1(j, i).Value, ",", "."))
        Select Case i
            Case 0
                simp.départ(j) = changement
            Case 1
                simp.pas(j) = changement

        End Select

    End Sub
    ''' <summary>
    ''' Bulk form of the same conversion, reading both rows for coordinates 1 to k.
    ''' </summary>
    Sub interprete_grid1()
        Dim j As Int16
        With simp
            For j = 1 To .k
                .départ(j) = Val(Replace(Grid1(j, 0).Value, ",", "."))
                .pas(j) = Val(Replace(Grid1(j, 1).Value, ",", "."))
            Next
        End With
    End Sub
    ''' <summary>
    ''' Copies the typed results into column k+1 of essais (grid row i maps to vertex i-1), then
    ''' marks the extreme vertices. On Error Resume Next skips any failing step and carries on.
    ''' </summary>
    Sub interprete_grid2()

        On Error Resume Next
        Dim i As Int16
        Dim min As Double
        Dim max As Double
        Dim place_min As Double
        Dim place_max As Double
        With simp
            For i = 1 To .k + 1
                .essais(i - 1, .k + 1) = Val(Replace(Grid2(i, .k + 1).Value, ",", "."))
            Next
            ' With bounds of ±9999999999999 the first vertex replaces both; strict comparisons
            ' keep the first vertex on ties. If all results are equal, both indexes stay 0 and the
            ' second assignment below wins, so row 1 gets B when maximising and W otherwise.
            min = 9999999999999.0#
            max = -9999999999999.0#
            For i = 0 To .k
                If .essais(i, .k + 1) > max Then
                    max = .essais(i, .k + 1)
                    place_max = i
                End If
                If .essais(i, .k + 1) < min Then
                    min = .essais(i, .k + 1)
                    place_min = i
                End If

            Next

            ' Every vertex is first reset to N so only the current extremes carry a mark; column
            ' k+2 here and column 4 below are the same column when k = 2.
            For i = 1 To .k + 1
                Grid2(i, .k + 2).Value = "N"
            Next
        End With


        ' When maximising, the lowest result gets W and the highest gets B; when minimising, the
        ' marks swap.
        If maximiser = True Then
            Grid2(place_min + 1, 4).Value = "W"
            Grid2(place_max + 1, 4).Value = "B"
        End If
        If maximiser = False Then
            Grid2(place_min + 1, 4).Value = "B"
            Grid2(place_max + 1, 4).Value = "W"
        End If
    End Sub
    ''' <summary>
    ''' Acts only on edits in column 3, the result column when k = 2. It moves focus one row down
    ''' unless the edited row is the last, then re-ranks all vertices. Position takes (row, column),
    ''' hence j+1 then i.
    ''' </summary>
    Private Sub Controllerperso_EditEnded(ByVal sender As CellContext, ByVal e As EventArgs) Handles Controllerperso.EditEnded
        On Error Resume Next
        Dim i As Int16 = sender.Position.Column
        Dim j As Int16 = sender.Position.Row
        If i <> 3 Then
            Exit Sub
        Else
            If sender.Position.Row < Grid2.RowsCount - 1 Then 'condition qui PERMET de ne pas sauter la dernière ligne où on marque la position des points

                Dim posi As Position = New Position(j + 1, i)
                Grid2.Selection.Focus(posi, True)
            End If
        End If



        interprete_grid2()
    End Sub
    ''' <summary>
    ''' Builds the starting simplex: vertex 0 is the start point, and vertex i shifts coordinate i
    ''' by a·pas and every other coordinate by b·pas. For k = 2, a ≈ 0.966 and b ≈ 0.259, so start
    ''' (10, 10) with steps (1, 1) gives (10, 10), (10.97, 10.26) and (10.26, 10.97).
    ''' </summary>
    Private Sub génération_Click(sender As Object, e As EventArgs) Handles génération.Click
        Dim a, b As Double
        Dim i, j As Int16
        With simp
            a = (Math.Sqrt(.k + 1) + .k - 1) / (.k * Math.Sqrt(2))
            b = (Math.Sqrt(.k + 1) - 1) / (.k * Math.Sqrt(2))

            For j = 1 To .k
                .essais(0, j) = .départ(j)
            Next
            For j = 1 To .k
                For i = 1 To .k
                    If j = i Then
                        .essais(i, j) = .départ(j) + a * .pas(j)
                    Else
                        .essais(i, j) = .départ(j) + b * .pas(j)
                    End If
                Next
            Next


            '-----------Affichage à l'écran---------------'
            With Grid2
                For j = 1 To simp.k
                    For i = 0 To simp.k
                        .Item(i + 1, j).Value = simp.essais(i, j).ToString("0.00")
                    Next
                Next
                ' Results and order marks are cleared because the new vertices have not been
                ' measured yet.
                For j = 1 To simp.k + 1
                    .Item(j, simp.k + 1).Value = ""
                    .Item(j, simp.k + 2).Value = ""
                Next
            End With
        End With


    End Sub
    ''' <summary>
    ''' The two radio buttons set maximiser, read by interprete_grid2 and trier; False ranks the
    ''' lowest result first.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        maximiser = False
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        maximiser = True
    End Sub
    'BOUTONS !!!!
    Sub trier()
        'trier les essais par ordre croissant (si maximisé ) 


        Dim i, j, ikt As Int16
        Dim save As Double
        With simp
            ' Copies rows and columns 0 to k+1 into essais_tries, so the sort works on a copy and
            ' simp.essais keeps the grid order.
            For i = 0 To .k + 1
                For j = 0 To .k + 1


                    essais_tries(i, j) = .essais(i,
  j)

                Next
            Next
            ' Exchange sort over vertices 0 to k by result: descending when maximising, ascending
            ' otherwise, so row 0 ends up first and row k last. Whole rows are swapped so
            ' coordinates stay with their result. Example when minimising: results 5, 2, 8 become
            ' 2, 5, 8.
            For i = 0 To .k - 1
                For j = i + 1 To .k
                    If maximiser = True Then
                        If essais_tries(j, .k + 1) > essais_tries(i, .k + 1) Then
                            For ikt = 0 To .k + 1
                                save = essais_tries(i, ikt)

                                essais_tries(i, ikt) = essais_tries(j, ikt)
                                essais_tries(j, ikt) = save
                            Next
                        End If
                    Else
                        If essais_tries(j, .k + 1) < essais_tries(i, .k + 1) Then
                            For ikt = 0 To .k + 1
                                save = essais_tries(i, ikt)

                                essais_tries(i, ikt) = essais_tries(j, ikt)
                                essais_tries(j, ikt) = save
                            Next
                        End If
                    End If
                Next
            Next

        End With

    End Sub
    ''' <summary>
    ''' Writes sorted rows 0 to k-1 (coordinates and result) into Grid3 rows 1 to k, and the new
    ''' point nouv into row k+1, whose result is marked as still to be done. The same values go into
    ''' nouve_essais for Validation.
    ''' </summary>
    Sub affiche_res(nouv As Double())
        Dim i, j As Int16
        With Grid3
            For j = 0 To simp.k - 1
                For i = 1 To simp.k + 1
                    Grid3(j + 1, i).Value = essais_tries(j, i).ToString("0.00")
                    nouve_essais(j, i) = essais_tries(j, i)
                Next
            Next
            For i = 1 To simp.k
                Grid3(simp.k + 1, i).Value = nouv(i).ToString("0.00")
                nouve_essais(simp.k, i) = nouv(i)
            Next
            Grid3(simp.k + 1, simp.k + 1).Value = "à réaliser"
            Grid3(simp.k + 1, simp.k + 1).View = gris

        End With

    End Sub
    ''' <summary>
    ''' Averages the coordinates of the first k sorted vertices into a centroid. It then either
    ''' reflects the last vertex through it, as centroid + (centroid − last), or moves halfway from
    ''' the centroid toward it. Example with kept (1, 1) and (3, 1) and last (2, 4): centroid (2,
    ''' 1), difference (0, −3), reflection (2, −2), contraction (2, 2.5).
    ''' </summary>
    Sub class_contract(Vclassique As Boolean)
        'ici calcul du barycentre 
        Dim i, j As Int16
        Dim best(simp.k) As Double
        Dim novo(simp.k) As Double
        Dim imaged(simp.k) As Double

        'get the essais sorted 
        trier()
        For j = 1 To simp.k
            best(j) = 0
            For i = 0 To simp.k - 1
                best(j) = best(j) + essais_tries(i, j)
            Next
            best(j) = best(j) / simp.k
            novo(j) = best(j) - essais_tries(simp.k, j)
            If Vclassique = True Then
                imaged(j) = best(j) + novo(j)
            Else
                imaged(j) = best(j) - 0.5 * novo(j)
            End If
        Next
        affiche_res(imaged)
    End Sub

    Private Sub classique_Click(sender As Object, e As EventArgs) Handles classique.Click
        class_contract(True)
    End Sub
    Private Sub contraction_Click(sender As Object, e As EventArgs) Handles contraction.Click
        class_contract(False)
    End Sub
    ''' <summary>
    ''' Commits the Grid3 preview: nouve_essais becomes simp.essais and Grid2's contents. Within a
    ''' row, clearing column j+1 right after writing column j leaves coordinates and result in place
    ''' but empties the order column k+2. The new vertex's result cell is then blanked because it
    ''' still has to be measured.
    ''' </summary>
    Private Sub Validation_Click(sender As Object, e As EventArgs) Handles Validation.Click
        Dim i, j As Integer
        With simp
            For i = 0 To .k
                For j = 1 To .k + 1
                    Grid3(i + 1, j).Value = ""
                    Grid2(i + 1, j).Value = nouve_essais(i, j).ToString("0.00")
                    Grid2(i + 1, j + 1).Value = "" 'remet sur None tout les pts 
                    .essais(i, j) = nouve_essais(i, j)
                Next
            Next
            Grid2(.k + 1, .k + 1).Value = ""
        End With
    End Sub
    ''' <summary>
    ''' After sorting, the last and second-to-last rows swap. The second-to-last vertex is then
    ''' reflected through the centroid of the others, which now include the last-ranked one.
    ''' </summary>
    Private Sub autre_pts_Click(sender As Object, e As EventArgs) Handles autre_pts.Click
        Dim best(simp.k) As Double
        Dim novo(simp.k) As Double
        Dim imaged(simp.k) As Double
        Dim i, j As Int16
        Dim save As Double

        trier()
        'permutation 
        With simp
            ' Swapping all columns 0 to k+1 keeps each vertex's coordinates with its result.
            For j = 0 To .k + 1
                save = essais_tries(.k - 1, j)
                essais_tries(.k - 1, j) = essais_tries(.k, j)
                essais_tries(.k, j) = save
            Next
            For j = 1 To simp.k
                best(j) = 0
                For i = 0 To simp.k - 1
                    best(j) = best(j) + essais_tries(i, j)
                Next
                best(j) = best(j) / simp.k
                novo(j) = best(j) - essais_tries(simp.k, j)
                imaged(j) = best(j) + novo(j)
            Next
        End With
        affiche_res(imaged)
    End Sub


End Class
