' Runs a form for exploring a 13 by 13 depth grid on a percent scale from 0 to 100 on each axis. A
' boat marker is moved with two scrollbars, two text boxes or drag and drop, and all three paths
' end in position_bateau. Each measurement stores the position and the value from calcul in
' tableau, and the zone's Paint handler redraws every stored point with its label. Grids come from
' grille1, grille2 or a .sim file and are copied into Grille. Load must set Largeur, Hauteur and
' OK before any positioning takes effect.
Option Compare Text
Imports System.Drawing.Drawing2D
Public Class Simplexe
    ''' <summary>
    ''' Stays False until Load finishes, so position_bateau does nothing while controls raise events
    ''' during start-up.
    ''' </summary>
    Dim OK As Boolean = False
    Private Sub Simplexe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        init()
        ' Pixel size of the drawing zone, used by both position_bateau and dessine_point to turn
        ' percentages into pixels.
        Hauteur = zone.Height
        Largeur = zone.Width
        ' The default grid is copied cell by cell into Grille, indices 0 to 12, to match the first
        ' radio option.
        For i As Int16 = 0 To 12
            For j As Int16 = 0 To 12
                Grille(i, j) = grille1(i, j)
            Next
        Next
        NGrille = 1
        zone.AllowDrop = True
        Bateau1.AllowDrop = True
        '*******************************************************************
        '*                        Données de SIMDI SUITE                   *
        '*******************************************************************
        '*simp.k dimension de l'espace contrôlé par simplexe              *
        '*simp.essais les simplexes à chaque itération                    *
        '*simp.nouve_essais pour le calcul du point optimum du simplexe   * 
        '*simp.essais_tries les essais triés par ordre croissant          *
        '*départ pour le tracé
        simp.k = 2
        ' With k = 2, essais and the sorted and new copies get indices 0 to 3 in each dimension.
        ReDim simp.départ(simp.k)
        ReDim simp.pas(simp.k)
        ReDim simp.essais(simp.k + 1, simp.k + 1)
        ReDim essais_tries(simp.k + 1, simp.k + 1)
        ReDim nouve_essais(simp.k + 1, simp.k + 1)

        evop1.k = 2
        ReDim evop1.départ(simp.k)
        ReDim evop1.pas(simp.k)
        ReDim evop1.essais(5, 4)
        ReDim essais_tries1(5, 4)
        ReDim nouve_essais1(5, 4)

        dir_général = CurDir()
        projet.path_installation = Application.StartupPath
        Dim chemin As String = Application.UserAppDataPath
        ' InStr is 1-based, so Remove(pos) keeps the path up to and including the backslash before
        ' the folder name, and the new folder name is appended there. If the text is not found,
        ' pos is 0 and the path becomes empty before the append.
        Dim pos As Integer = InStr(chemin, "\SIMDI", CompareMethod.Text)
        chemin = chemin.Remove(pos)
        chemin += "SIMDI SUITE PE"
        projet.path_data = chemin
        Class_protect.testlicence()
        ' Set only after every size and array is ready, then the boat is placed once at the
        ' current scrollbar values.
        OK = True
        position_bateau(AscenH.Value, ascenV.Value)
    End Sub

    ''' <summary>
    ''' x and y are percentages; y is inverted because the scale grows upward while pixels grow
    ''' downward. Example: Largeur 400, x 50 gives Left = zone.Left + 200 - 25. Both boat controls
    ''' share the same spot, and only one is visible at a time.
    ''' </summary>
    Public Sub position_bateau(ByVal x As Integer, ByVal y As Integer)
        If (OK) Then
            Bateau1.Left = zone.Left + (Largeur * x / 100) - 25
            Bateau1.Top = zone.Top + Hauteur - (Hauteur * y / 100) - 25
            Bateau2.Left = zone.Left + (Largeur * x / 100) - 25
            Bateau2.Top = zone.Top + Hauteur - (Hauteur * y / 100) - 25
            Prof.Text = ""
        End If
    End Sub
    Private Sub AscenH_Scroll(sender As Object, e As EventArgs) Handles AscenH.Scroll
        ' In demonstration mode the value is forced into 40 to 60 before the label and boat are
        ' updated.
        If Demo Then
            If AscenH.Value > 60 Then
                AscenH.Value = 60
            End If
            If AscenH.Value < 40 Then
                AscenH.Value = 40
            End If
            If (AscenH.Value > 60 Or AscenH.Value < 40) Then
                MsgBox("La zone d'exploration est limité en mode démonstration", MsgBoxStyle.OkOnly, "Mode démonstration")
            End If
        End If
        TextH.Text = AscenH.Value
        position_bateau(AscenH.Value, ascenV.Value)
    End Sub

    Private Sub ascenV_Scroll(sender As Object, e As EventArgs) Handles ascenV.Scroll
        If Demo Then
            If ascenV.Value > 60 Then
                ascenV.Value = 60
            End If
            If ascenV.Value < 40 Then
                ascenV.Value = 40
            End If
            If (ascenV.Value > 60 Or ascenV.Value < 40) Then
                MsgBox("La zone d'exploration est limité en mode démonstration", MsgBoxStyle.OkOnly, "Mode démonstration")
            End If
        End If
        position_bateau(AscenH.Value, ascenV.Value)
        TextV.Text = ascenV.Value
    End Sub

    Private Sub TextV_TextChanged(sender As Object, e As EventArgs) Handles TextV.TextChanged
        ' Val turns text that is not numeric into 0. Writing a clamped value back to Text raises
        ' this handler again with a value in range, and setting the scrollbar value from code does
        ' not raise its Scroll event, so there is no loop.
        If Val(TextV.Text) > 100 Then
            TextV.Text = 100
        End If
        If Val(TextV.Text) < 0 Then
            TextV.Text = 0
        End If
        ascenV.Value = Val(TextV.Text)
        position_bateau(AscenH.Value, ascenV.Value)
    End Sub
    Private Sub TextH_TextChanged(sender As Object, e As EventArgs) Handles TextH.TextChanged
        If Val(TextH.Text) > 100 Then
            TextH.Text = 100
        End If
        If Val(TextH.Text) < 0 Then
            TextH.Text = 0
        End If
        AscenH.Value = Val(TextH.Text)
        position_bateau(AscenH.Value, ascenV.Value)
    End Sub
    ''' <summary>
    ''' Toggles both visibilities, so the two boats always stay opposite as long as they started
    ''' opposite.
    ''' </summary>
    Public Sub switch_bateau()
        Bateau2.Visible = Not Bateau2.Visible
        Bateau1.Visible = Not Bateau1.Visible
    End Sub
    Private Sub Mesure_Click(sender As Object, e As EventArgs) Handles Mesure.Click
        ' Swaps the boat image only if the timer is idle; Timer1_Tick swaps it back once, so
        ' repeated clicks before the tick do not leave the boats out of step.
        If Not Timer1.Enabled Then switch_bateau()
        Timer1.Enabled = True
        ' nb is raised before storing, so stored points occupy rows 1 to nb. Columns 1 and 2 hold
        ' the position and column 3 the whole-number depth.
        nb = nb + 1
        tableau(nb, 1) = AscenH.Value
        tableau(nb, 2) = ascenV.Value
        zone.Refresh()
        profondeur = calcul(AscenH.Value, ascenV.Value)
        Prof.Text = Int(profondeur)
        tableau(nb, 3) = Int(profondeur)
    End Sub

    ''' <summary>
    ''' Draws in zone coordinates, with no zone offset, unlike position_bateau which works in form
    ''' coordinates. Each point is an 8 pixel red dot with its depth written 5 pixels lower and to
    ''' the right.
    ''' </summary>
    Private Sub dessine_point(sender As Object, e As PaintEventArgs) Handles zone.Paint
        Dim Graph As Graphics
        Dim f_petit As Font = New Font("Arial", 9)
        Dim Br As SolidBrush = New SolidBrush(Color.Black)
        Dim Br_R As SolidBrush = New SolidBrush(Color.Red)
        Dim format As New StringFormat()
        Graph = e.Graphics
        Dim x1, y1 As Integer
        Dim txt As String
        For i = 1 To nb
            x1 = Int(Largeur * tableau(i, 1) / 100)
            y1 = Int(Hauteur - Hauteur * tableau(i, 2) / 100)
            Graph.FillEllipse(Br_R, x1, y1, 8, 8)
            txt = tableau(i, 3)
            x1 = x1 + 5
            y1 = y1 + 5
            Graph.DrawString(txt, f_petit, Br, New Rectangle(x1, y1, 25, 25), format)
        Next
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        switch_bateau()
        Timer1.Enabled = False
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged also fires on the button being cleared, so only the newly checked option
        ' loads its grid. Earlier points are dropped because they belong to the old grid.
        If Not RadioButton1.Checked Then Exit Sub
        For i As Int16 = 0 To 12
            For j As Int16 = 0 To 12
                Grille(i, j) = grille1(i, j)
            Next
        Next
        nb = 0
        NGrille = 1
        zone.Refresh()
    End Sub


    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If Not RadioButton2.Checked Then Exit Sub
        For i As Int16 = 0 To 12
            For j As Int16 = 0 To 12
                Grille(i, j) = grille2(i, j)
            Next
        Next
        nb = 0
        NGrille = 2
        zone.Refresh()
    End Sub

    Private Sub zone_DragEnter(sender As Object, e As DragEventArgs) Handles zone.DragEnter
        e.Effect = DragDropEffects.Move
    End Sub
    Private Sub zone_MouseDown(sender As Object, e As MouseEventArgs) Handles zone.MouseDown
        ' Starts a move drag carrying Bateau1; DragEnter accepts it so the drop lands in
        ' zone_DragDrop.
        zone.DoDragDrop(Bateau1, DragDropEffects.Move)
    End Sub

    Private Sub zone_DragDrop(sender As Object, e As DragEventArgs) Handles zone.DragDrop
        Dim X1, Y1 As Integer
        e.Effect = DragDropEffects.Move
        ' e.X and e.Y are screen coordinates, so the form and zone origins are subtracted before
        ' scaling to percent. Example: Largeur 400 and 200 pixels in gives X1 = 50. With Hauteur
        ' 400 and 100 pixels down, Y1 = 105 - 25 = 80.
        X1 = Int(100 / Largeur * (e.X - zone.Left - ActiveForm.Left))
        Y1 = 105 - Int(100 / Hauteur * (e.Y - zone.Top - ActiveForm.Top))
        X1 = Math.Min(Math.Max(X1, 0), 100)
        Y1 = Math.Min(Math.Max(Y1, 0), 100)
        position_bateau(X1, Y1)
        AscenH.Value = X1
        ascenV.Value = Y1
        ' Writing the text boxes raises their TextChanged handlers, which place the boat again
        ' with the same values.
        TextH.Text = X1
        TextV.Text = Y1
    End Sub

    Private Sub Bateau1_MouseDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bateau1.MouseDown, Bateau2.MouseDown
        zone.DoDragDrop(Bateau1, DragDropEffects.Move)
    End Sub

    Private Sub Menu_effacer_Click(sender As Object, e As EventArgs) Handles Menu_effacer.Click

        If MsgBox("voulez vous vraiment effacer ?", MsgBoxStyle.YesNo, "Effacer les points") = MsgBoxResult.Yes Then
            nb = 0
            zone.Refresh()
        End If

    End Sub

    Private Sub Menu_Historique_Click(sender As Object, e As EventArgs) Handles Menu_Historique.Click
        F_Historique.Show()
    End Sub

    Private Sub Menu_Vue_3D_Click(sender As Object, e As EventArgs) Handles Menu_Vue_3D.Click
        F_Passe.Show()
    End Sub

    Private Sub MenuItem2_Click(sender As Object, e As EventArgs) Handles MenuItem2.Click
        F_Fond.Show()
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Menu_enregistrer_Click(sender As Object, e As EventArgs) Handles Menu_enregistrer.Click
        enregistrer()
    End Sub

    Private Sub enregistrer()
        ' Any error, such as a bad folder or file, is skipped silently, and the method carries on
        ' or ends.
        On Error Resume Next
        ' Makes the last folder used for saving or opening the current directory before the dialog
        ' opens.
        If dir_sauvegarde <> "" Then ChDir(dir_sauvegarde)
        With SaveFileDialog
            .Title = "Choisir le nom du fichier"
            .Filter = "(*.sim)|*.sim"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With
        If SaveFileDialog.FileName = "" Then Exit Sub
        Dim var_t As String
        var_t = SaveFileDialog.FileName
        FileOpen(1, var_t, OpenMode.Output)
        ' Writes the 169 cells one per line, row by row, in the same order that ouvrir reads them
        ' back.
        For k = 0 To 12
            For j = 0 To 12
                WriteLine(1, Grille(k, j))
            Next
        Next


        FileClose(1)
        ' Remembers the chosen folder for the next dialog, then restores the start-up directory.
        dir_sauvegarde = CurDir()
        ChDir(dir_général)
    End Sub

    Private Sub ouvrir()
        On Error Resume Next
        If dir_sauvegarde <> "" Then ChDir(dir_sauvegarde)
        With OpenFileDialog
            .Title = "Choisir le nom du fichier"
            .Filter = "(*.sim)|*.sim"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With
        If OpenFileDialog.FileName = "" Then Exit Sub
        Dim var_t As String
        var_t = OpenFileDialog.FileName
        ' Reads into Grille in the same row-by-row order that enregistrer writes, replacing the
        ' active grid directly.
        FileOpen(1, var_t, OpenMode.Input)
        For k = 0 To 12
            For j = 0 To 12
                Input(1, Grille(k, j))
            Next
        Next

        FileClose(1)
        dir_sauvegarde = CurDir()
        ChDir(dir_général)
        ' A loaded grid is marked as the third grid, and its radio option is checked to match.
        NGrille = 3
        RadioButton3.Checked = True
    End Sub
    Private Sub Menu_ouvrir_Click(sender As Object, e As EventArgs) Handles Menu_ouvrir.Click
        ouvrir()
    End Sub

    Private Sub Menu_quitter_Click(sender As Object, e As EventArgs) Handles Menu_quitter.Click
        ' Closes whichever form is active at the time of the click.
        ActiveForm.Close()
    End Sub

    Private Sub MenuItem3_Click(sender As Object, e As EventArgs) Handles MenuItem3.Click
        F_paramètres.Show()
    End Sub

    Private Sub MenuItem4_Click(sender As Object, e As EventArgs) Handles MenuItem4.Click
        F_apropos.Show()
    End Sub

    Private Sub MenuItem6_Click(sender As Object, e As EventArgs) Handles MenuItem6.Click
        assistance.Show()
    End Sub


    Private Sub MenuItem5_Click(sender As Object, e As EventArgs) Handles MenuItem5.Click
        F_evop.Show()
    End Sub

    Private Sub Vue_3D_explor_Click(sender As Object, e As EventArgs) Handles Vue_3D_explor.Click
        visu3Dfond()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        visu3Dcorrection()
    End Sub

    Private Sub MenuItem9_Click(sender As Object, e As EventArgs) Handles MenuItem9.Click
        Fen_installation.Show()
    End Sub

    Private Sub MenuItem10_Click(sender As Object, e As EventArgs) Handles MenuItem10.Click
        Class_protect.supprime_licence()
    End Sub
End Class
