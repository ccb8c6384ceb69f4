' Guides a two-factor EVOP search through repeated rounds of five trials: a centre point and the
' four corners at plus or minus one step in X and Y. Grid1 collects the starting point and steps
' into evop1.départ and evop1.pas, and génération builds the trials in evop1.essais and Grid2.
' Each result typed into Grid2 is stored back into essais and the best (B) and worst (W) trials
' are marked, using the shared maximiser flag for direction. classique or autre_pts sort the
' trials, propose the next square in Grid3 and reuse any result already recorded in tableau.
' Validation then copies that proposal into Grid2 and essais for the next round.
Option Compare Text

Imports System
Imports System.Windows.Forms
Imports System.Threading
Imports System.ComponentModel


Public Class EVOP
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Numeric editor limited to Double values, attached in affiche_données to every result cell of
    ''' Grid2.
    ''' </summary>
    Dim doubleediteur As New SourceGrid.Cells.Editors.TextBoxNumeric(GetType(Double)) 'editeur pour double 
    ''' <summary>
    ''' Sign pairs for the four corners: row i-1 gives the X and Y signs of trial i. Trial 1 is
    ''' (-,-), trial 2 (-,+), trial 3 (+,-) and trial 4 (+,+); trial 0 is the unshifted centre.
    ''' </summary>
    Dim X(,) As Int16 = {{-1, -1}, {-1, 1}, {1, -1}, {1, 1}}

    'réalisation de l'assistance à l'EVOP

    Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub 'New

    Private Sub assistance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        affiche_données()
    End Sub

    ''' <summary>
    ''' Builds all three grids from scratch, so any values already shown are cleared. Grid1 holds
    ''' the start point and step, Grid2 the current trials and Grid3 the proposed next trials.
    ''' </summary>
    Sub affiche_données()

        Dim i, j As Int16
        'affichage du résultat

        'On affiche dans Grid1 les chiffres de départ 

        Dim style_label As New System.Windows.Forms.DataGridViewCellStyle
        Dim style_données As New System.Windows.Forms.DataGridViewCellStyle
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
            .Columns.Item(1).HeaderText = "X"
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns.Item(2).HeaderText = "Y"
            Grid1.Item(0, 0).Value = ("Point de départ")
            .Columns.Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns.Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid1.Item(0, 0).Style = style_label
            Grid1.Item(0, 1).Style = style_label
            .Columns.Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
            ' Only the X and Y cells can be edited, so Grid1_CellEndEdit only sees columns 1 and
            ' 2, which double as indices into départ and pas.
            .Columns.Item(0).ReadOnly = True
            Grid1.Item(1, 0).Value = ("")
            Grid1.Item(1, 0).Style = style_données
            Grid1.Item(2, 0).Value = ("")
            Grid1.Item(2, 0).Style = style_données
            Grid1.Item(0, 1).Value = ("Pas du simplexe")
            Grid1.Item(1, 1).Value = ("")
            Grid1.Item(1, 1).Style = style_données
            Grid1.Item(2, 1).Value = ("")
            Grid1.Item(2, 1).Style = style_données
            .Columns.Item(0).Width = 145
            .Rows(0).Height = 22
            .Columns.Item(1).Width = 60
            .Columns.Item(2).Width = 60
            .Rows.Item(1).Height = 22

            .Height = 70
            .Width = 270
            .CurrentCell = Grid1.Item(0, 0)
        End With


        'explanation du choix :
        'Bravo : indices : on a trouvé un meilleur point que W dans la direction (2,3). A l’itération suivante, pour avoir un max, comme la sensibilité en X est 8x plus faible qu’en Y, on va donc multiplier X par le coefficient 8 pour compenser et avoir aussi un point max en X. On a donc un procédé simple pour arriver à converger rapidement, sans descendre dans les détails comme avec les droites de Herzberg et le simplexe.
        'Notez le choix N, B pour 2ème moins bon et meilleur
        'On a t inversé question échelle en B par rapport à W en X 


        'Verification de la faisabilité
        With Grid2
            ' Six rows (one header plus five trials) by five columns: number, X, Y, result and
            ' order.
            .Redim(6, 5)
            .FixedRows = 1
            Grid2(0, 0) = New SourceGrid.Cells.ColumnHeader("N°")
            Grid2(0, 1) = New SourceGrid.Cells.ColumnHeader("X")
            Grid2(0, 2) = New SourceGrid.Cells.ColumnHeader("Y")
            Grid2(0, 3) = New SourceGrid.Cells.ColumnHeader("Résultat")
            Grid2(0, 4) = New SourceGrid.Cells.ColumnHeader("Ordre")
            .Columns(0).Width = 50
            .Columns(1).Width = 50
            .Columns(2).Width = 50
            .Columns(3).Width = 90
            .Columns(4).Width = 40
            For i = 1 To 5
                For j = 0 To 4
                    Grid2(i, j) = New SourceGrid.Cells.Cell("")
                Next j
                Grid2(i, 0).Value = i
            Next i

            For i = 0 To 5
                For j = 0 To 4
                    Grid2(i, j).View = blanc
                Next j
            Next i

            ' Only the result column k+1 gets the numeric editor and the Controllerperso
            ' controller, so EditEnded is raised only when a result is entered.
            For i = 1 To 5
                Grid2(i, evop1.k + 1).View = cyan
                Grid2(i, evop1.k + 1).AddController(Controllerperso)
                Grid2(i, evop1.k + 1).Editor = doubleediteur
            Next i

        End With

        With Grid3
            ' Same layout as Grid2 but without the order column, because Grid3 only displays a
            ' proposal.
            .Redim(6, 4)
            .FixedRows = 1
            .ForeColor = Color.LightGreen
            .BackColor = Color.LightSkyBlue
            Grid3(0, 0) = New SourceGrid.Cells.ColumnHeader("N°")
            Grid3(0, 1) = New SourceGrid.Cells.ColumnHeader("X")
            Grid3(0, 2) = New SourceGrid.Cells.ColumnHeader("Y")
            Grid3(0, 3) = New SourceGrid.Cells.ColumnHeader("Résultat")
            .Columns(0).Width = 50
            .Columns(1).Width = 50
            .Columns(2).Width = 50
            .Columns(3).Width = 90
            For i = 1 To 5
                For j = 0 To 3
                    Grid3(i, j) = New SourceGrid.Cells.Cell("")
                Next j
                Grid3(i, 0).Value = i
            Next i

            For i = 0 To 5
                For j = 0 To 3
                    Grid3(i, j).View = blanc
                Next j
            Next i
        End With

    End Sub

    Private Sub assistance_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancelling the close and hiding instead keeps this instance and its grids alive, so the
        ' form can be shown again with its data intact.
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub Grid1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grid1.EditingControlShowing

        Try
            'seulement  le . sera reconnu comme point decimal ; donc ne traite que les Double (isNumeric traite aussi les entiers)
            Dim l_TextBox As DataGridViewTextBoxEditingControl = e.Control
            ' The editing control can be reused between edits; removing the handler before adding
            ' it stops the handler stacking up and running several times per key.
            RemoveHandler l_TextBox.KeyPress, AddressOf Me.EditingControl_KeyPress
            AddHandler l_TextBox.KeyPress, AddressOf Me.EditingControl_KeyPress

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub EditingControl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim Separateur As Char
        ' Only the first character of the culture's separator string is kept in the Char.
        Separateur = Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
        'le . devient le symbole actuel
        If Separateur <> "." And e.KeyChar = "." Then
            e.KeyChar = Separateur
        End If
    End Sub

    Private Sub Grid1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid1.CellEndEdit

        Dim i, j As Int16
        Dim n As Double
        i = e.RowIndex
        j = e.ColumnIndex
        ' Val only accepts "." as the decimal point, so commas are turned back into dots first:
        ' "1,5" becomes "1.5", which gives 1.5. Text Val cannot read gives 0.
        n = Val(Replace(Grid1(j, i).Value, ",", "."))
        ' Row 0 fills the start point and row 1 the step, at the index of the edited column (1 for
        ' X, 2 for Y).
        Select Case i
            Case 0
                evop1.départ(j) = n
            Case 1
                evop1.pas(j) = n

        End Select

    End Sub

    ''' <summary>
    ''' Reads the five results from Grid2 into column k+1 of evop1.essais, then labels the lowest
    ''' and highest trials as W or B depending on maximiser.
    ''' </summary>
    Sub interprete_grid2()
        'on met à jour l'application à partir de grid2
        On Error Resume Next
        'on lit le grid2
        Dim i, k As Int16
        Dim indice_min As Double
        Dim indice_max As Double
        Dim min, max As Double
        With evop1
            For i = 1 To 5
                ' An empty result cell gives Val("") = 0, so an unmeasured trial counts as a
                ' result of 0 when the min and max are found.
                .essais(i - 1, .k + 1) = Val(Grid2(i, .k + 1).Value)
            Next
            ' Start values of about ±1e13, so any realistic result replaces them on the first
            ' comparison.
            min = 9.999999999999 * 10 ^ 12
            max = -9.999999999999 * 10 ^ 12
            ' The comparisons are strict, so on a tie the first trial found keeps the B or W mark.
            For i = 0 To 4
                If .essais(i, .k + 1) > max Then
                    max = .essais(i, .k + 1)
                    indice_max = i
                End If
                If .essais(i, .k + 1) < min Then
                    min = .essais(i, .k + 1)
                    indice_min = i
                End If
            Next i

            'modifie la grille d'affichage
            For i = 1 To 5
                ' Every row is reset to "N" first, so only the current best and worst keep a
                ' letter after each new entry.
                Grid2(i, .k + 2).Value = "N" 'initialise tout
            Next i
            If maximiser Then
                Grid2(indice_min + 1, 4).Value = "W"
                Grid2(indice_max + 1, 4).Value = "B"
            End If

            If Not maximiser Then
                Grid2(indice_min + 1, 4).Value = "B"
                Grid2(indice_max + 1, 4).Value = "W"
            End If
        End With


    End Sub

    Private Sub Controllerperso_EditEnded(ByVal sender As SourceGrid.CellContext, ByVal e As EventArgs) Handles Controllerperso.EditEnded
        ' A chaque saisie d'une valeur dans Grid2 ( colonne 3) , on interprete et on affiche le résultat
        On Error Resume Next
        With Grid2
            Dim i, j As Int16
            j = sender.Position.Column
            i = sender.Position.Row
            ' Focus moves down one row after each result, except on the last trial (row 5 of a
            ' 6-row grid), so the results can be typed in one after another.
            If j = 3 Then
                If sender.Position.Row < Grid2.RowsCount - 1 Then
                    Dim p As New SourceGrid.Position(i + 1, j) 'pour placer le curseur
                    Grid2.Selection.Focus(p, True)
                End If
                interprete_grid2()
            End If
        End With

    End Sub

    Private Sub Grid2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        On Error Resume Next
        Dim Ch As Char
        Ch = e.KeyChar
        With Grid2
            Dim i, j As Int16
            With Grid2
                If j <> 3 Then Exit Sub
                If Asc(Ch) = 3 Then Exit Sub
                If Asc(Ch) = 22 Then Exit Sub
                interprete_grid2()
            End With
        End With
    End Sub

    ''' <summary>
    ''' Builds the trials from départ and pas: row 0 is the centre and rows 1 to 4 are the corners.
    ''' </summary>
    Private Sub génération_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles génération.Click
        Dim i, j As Int16
        With evop1
            'générer essais à partir du départ et du pas
            For i = 1 To .k
                .essais(0, i) = .départ(i)
            Next
            ' Example: départ (10, 20) and pas (1, 2) give trials (9, 18), (9, 22), (11, 18) and
            ' (11, 22).
            For i = 1 To 4
                For j = 1 To .k
                    .essais(i, j) = .départ(j) + .pas(j) * X(i - 1, j - 1)
                Next j
            Next i

            With Grid2
                For j = 1 To evop1.k
                    For i = 0 To 4
                        Grid2(i + 1, j).Value = evop1.essais(i, j)
                    Next i
                Next j
                ' The old results and order marks belong to the previous points, so they are
                ' blanked.
                For i = 1 To 5
                    Grid2(i, evop1.k + 1).Value = ""
                    Grid2(i, evop1.k + 2).Value = ""
                Next i
            End With
        End With


    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        maximiser = False
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        maximiser = True
    End Sub

    ''' <summary>
    ''' Copies evop1.essais into essais_tries1 and reorders it by result so that row 0 holds the
    ''' best trial: the highest when maximiser is set, otherwise the lowest.
    ''' </summary>
    Sub trier()
        'trie le tableau, on place tout les minimum en première position.

        Dim i, j, l As Int16
        Dim t As Double
        With evop1
            For i = 0 To 5
                For j = 0 To .k + 1
                    essais_tries1(i, j) = .essais(i, j)
                Next j
            Next i
            'tri du tableau
            For i = 0 To 3
                ' Exchange sort: each later row that beats row i is swapped into it with all its
                ' columns, so X, Y and result stay together. Equal results are never swapped.
                For j = i + 1 To 4
                    If maximiser Then
                        If essais_tries1(j, .k + 1) > essais_tries1(i, .k + 1) Then
                            ' permutation de tableau
                            For l = 0 To .k + 1
                                t = essais_tries1(i, l)
                                essais_tries1(i, l) = essais_tries1(j, l)
                                essais_tries1(j, l) = t
                            Next l
                        End If
                    Else
                        If essais_tries1(j, .k + 1) < essais_tries1(i, .k + 1) Then
                            ' permutation de tableau
                            For l = 0 To .k + 1
                                t = essais_tries1(i, l)
                                essais_tries1(i, l) = essais_tries1(j, l)
                                essais_tries1(j, l) = t
                            Next l
                        End If
                    End If
                Next j
            Next i
        End With

    End Sub

    ''' <summary>
    ''' Shows nouve_essais1 in Grid3; a result still equal to 999999999 is shown as "à réaliser"
    ''' instead of a number.
    ''' </summary>
    Sub affiche_res()
        'envoit l'info dans Grid3 
        Dim i, j As Int16
        With Grid3

            For i = 1 To 5
                For j = 1 To evop1.k
                    Grid3(i, j).Value = nouve_essais1(i - 1, j)
                Next j
                If nouve_essais1(i - 1, 3) = 999999999 Then
                    'pas d'essai existant, il faut faire l'essai
                    Grid3(i, 3).Value = "à réaliser"
                Else
                    Grid3(i, 3).Value = nouve_essais1(i - 1, 3)
                End If
                'recouvre de gris
                Grid3(i, 3).View = gris
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Moves the centre to the mirror image of the old centre through the best trial, rebuilds the
    ''' four corners around it, and takes each known result from tableau.
    ''' </summary>
    Sub class_contract(ByVal Vclassique As Boolean)
        'insiste pour voir seulement les essais qui ont été réalisés
        Dim ok As Boolean
        Dim i, j, l As Int16
        trier()
        With evop1
            For j = 1 To .k
                ' Example: old centre (10, 20) and best trial (11, 22) give the new centre 10 +
                ' 2*1 = 12 and 20 + 2*2 = 24, i.e. (12, 24). Row 0 of essais must hold the current
                ' centre, as génération and Validation leave it.
                nouve_essais1(0, j) = .essais(0, j) + 2 * (essais_tries1(0, j) - .essais(0, j))
            Next j
            For i = 1 To 4
                For j = 1 To .k
                    nouve_essais1(i, j) = nouve_essais1(0, j) + .pas(j) * X(i - 1, j - 1)
                Next j
            Next i

            For i = 0 To 4
                ' A result is reused only when both coordinates exactly equal a row of tableau,
                ' with no tolerance. Otherwise 999999999 marks the point as still to be measured.
                nouve_essais1(i, 3) = 999999999
                ' Rows 1 to nb of tableau are searched in order, and the first row that matches
                ' supplies the result.
                For l = 1 To nb
                    ok = True
                    For j = 1 To .k
                        If nouve_essais1(i, j) <> tableau(l, j) Then
                            ok = False
                        End If
                    Next j
                    If ok Then
                        'si le résultat est déjà réalisé, il le prend
                        nouve_essais1(i, 3) = tableau(l, 3) 'recopie 
                        Exit For
                    Else : nouve_essais1(i, 3) = 999999999 'indique qu'il doit être réalisé
                    End If
                Next l
            Next i
        End With
        affiche_res()
    End Sub

    Private Sub classique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles classique.Click
        class_contract(True)
    End Sub

    Private Sub contraction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        class_contract(False)
    End Sub

    ''' <summary>
    ''' Copies the proposal in nouve_essais1 into Grid2 and evop1.essais so the next round starts
    ''' from it, and empties Grid3.
    ''' </summary>
    Private Sub Validation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Validation.Click
        Dim i, j As Integer
        With evop1
            For i = 0 To 4
                For j = 1 To 2
                    Grid3(i + 1, j).Value = ""
                    Grid2(i + 1, j).Value = nouve_essais1(i, j)
                    .essais(i, j) = nouve_essais1(i, j)
                Next j
                ' After the inner loop j equals 3, so nouve_essais1(i, j) here is the proposed
                ' result in column 3.
                If nouve_essais1(i, 3) <> 999999999 Then
                    Grid2(i + 1, 3).Value = nouve_essais1(i, j)
                    .essais(i, j) = nouve_essais1(i, j)
                Else
                    Grid2(i + 1, 3).Value = ""
                    ' A trial still to be run gets a blank cell and a stored result of 0.
                    .essais(i, j) = 0
                End If
                Grid3(i + 1, j).Value = ""
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Like class_contract, but the best trial itself becomes the new centre. The square moves one
    ''' step instead of two, and the old centre becomes one of the new corners.
    ''' </summary>
    Private Sub autre_pts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autre_pts.Click
        Dim ok As Boolean
        Dim i, j, l As Int16
        trier()

        With evop1
            For j = 1 To .k
                ' Example: best trial (11, 22) with pas (1, 2) gives centre (11, 22) and corners
                ' (10, 20), (10, 24), (12, 20) and (12, 24).
                nouve_essais1(0, j) = essais_tries1(0, j)
            Next j
            For i = 1 To 4
                For j = 1 To .k
                    nouve_essais1(i, j) = nouve_essais1(0, j) + .pas(j) * X(i - 1, j - 1)
                Next j
            Next i

            For i = 0 To 4
                nouve_essais1(i, 3) = 999999999
                For l = 1 To nb
                    ok = True
                    For j = 1 To .k
                        If nouve_essais1(i, j) <> tableau(l, j) Then
                            ok = False
                        End If
                    Next j
                    If ok Then
                        'si le résultat est déjà réalisé, il le prend
                        nouve_essais1(i, 3) = tableau(l, 3) 'recopie 
                        Exit For
                    Else : nouve_essais1(i, 3) = 999999999 'indique qu'il doit être réalisé
                    End If
                Next l
            Next i
        End With
        affiche_res()
    End Sub

End Class
