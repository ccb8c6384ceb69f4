Imports System.IO
Imports Xunit
Imports Bateau.Module1

Public Class BateauTests
    ''' <summary>
    ''' The project's default form instance is used, so every test in this class drives the same
    ''' Simplexe window and the module state behind it, and each test must leave that state usable
    ''' for the next one.
    ''' </summary>
    Private ReadOnly Ecran As Bateau.Simplexe = Bateau.My.MyProject.Forms.Simplexe

    Public Sub New()
        ' Relative data files are resolved from the test binary folder; some tests move the
        ' current directory to the temp folder or through a file dialog, so each test starts again
        ' from here.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Ecran.Show()
        Ecran.RadioButton1.Checked = True
        ' Writing 49 before 50 forces a real text change, so the box's change handler runs and
        ' recentres the boat even when the box already shows 50 from an earlier test.
        Ecran.TextH.Text = "49" : Ecran.TextH.Text = "50"
        Ecran.TextV.Text = "50"
        ' sigma is the module-level noise level that calcul reads; tests that set it to 0 or 1.5
        ' rely on this reset to 0.5.
        sigma = 0.5
    End Sub

    ''' <summary>
    ''' Moves the boat through both text boxes, then clicks Mesure; that click appends one row to
    ''' tableau and raises nb, so row nb, column 3 is the depth just read, and columns 1 and 2 hold
    ''' x and y.
    ''' </summary>
    Private Function Sonder(ByVal x As Integer, ByVal y As Integer) As Integer
        Ecran.TextH.Text = CStr(x)
        Ecran.TextV.Text = CStr(y)
        Ecran.Mesure.PerformClick()
        Return tableau(nb, 3)
    End Function

    ''' <summary>
    ''' Joins column 4 of rows 1 to lignes, the letter each point received when ranked, into one
    ''' string such as "NWNNB" for five points.
    ''' </summary>
    Private Function Ordres(ByVal grille As SourceGrid.Grid, ByVal lignes As Integer) As String
        Return String.Join("", Enumerable.Range(1, lignes).Select(Function(i) CStr(grille(i, 4).Value)))
    End Function

    <Fact> Sub Demarrage_fond_1_bateau_au_centre_et_demo_bornee()
        Assert.Equal(1S, NGrille)
        Assert.Equal(grille1(3, 8), Grille(3, 8))
        Assert.True(Demo)
        ' At start the boat's left edge sits 25 pixels left of the zone's horizontal middle,
        ' matching the 50 set in the constructor.
        Assert.Equal(CInt(Ecran.zone.Left + Largeur / 2 - 25), Ecran.Bateau1.Left)
        Ecran.AscenH.Value = 75
        Appeler(Ecran.AscenH, "OnScroll", EventArgs.Empty)
        ' In demo mode a horizontal scroll to 75 is pulled back to 60, and the text box follows
        ' the corrected value.
        Assert.Equal(60, Ecran.AscenH.Value)
        Assert.Equal("60", Ecran.TextH.Text)
        Dim haut As Integer = Ecran.Bateau1.Top
        Ecran.ascenV.Value = 10
        Appeler(Ecran.ascenV, "OnScroll", EventArgs.Empty)
        ' The vertical value is raised the same way, here from 10 to 40.
        Assert.Equal(40, Ecran.ascenV.Value)
        ' Going from 50 to 40, a tenth of the 0 to 100 range, moves the boat down by a tenth of
        ' Hauteur, with one extra pixel allowed for rounding; the vertical axis grows upward on
        ' screen.
        Assert.InRange(Ecran.Bateau1.Top - haut, Hauteur \ 10, Hauteur \ 10 + 1)
    End Sub

    <Fact> Sub Deplacer_le_bateau()
        Ecran.TextH.Text = "150"
        ' Typed values are clamped to 0..100, and the scrollbar is synced to the clamped value.
        Assert.Equal("100", Ecran.TextH.Text)
        Assert.Equal(100, Ecran.AscenH.Value)
        Ecran.TextV.Text = "-5"
        Assert.Equal("0", Ecran.TextV.Text)
        ' Value 0 puts the boat against the bottom of the zone: its Top is the zone's bottom minus
        ' 25.
        Assert.Equal(Ecran.zone.Top + Hauteur - 25, Ecran.Bateau1.Top)
        Ecran.Activate()
        ' The drop point is computed from the form's screen position, so the form must be active
        ' and placed before the drop.
        Attendre(Function() Form.ActiveForm Is Ecran, 3)
        ' A quarter of the way across and halfway down the zone; the extra pixel keeps integer
        ' rounding from landing on 24 instead of 25.
        Dim ecranZone As Point = New Point(Ecran.zone.Left + Ecran.Left + Largeur \ 4 + 1, Ecran.zone.Top + Ecran.Top + Hauteur \ 2)
        Appeler(Ecran.zone, "OnDragDrop", New DragEventArgs(New DataObject(Ecran.Bateau1), 0, ecranZone.X, ecranZone.Y, DragDropEffects.Move, DragDropEffects.Move))
        Assert.Equal(25, Ecran.AscenH.Value)
        Assert.Equal("25", Ecran.TextH.Text)
        ' Déposé sur le bord haut de la zone, le bateau reste dans 0..100.
        Appeler(Ecran.zone, "OnDragDrop", New DragEventArgs(New DataObject(Ecran.Bateau1), 0, ecranZone.X, Ecran.zone.Top + Ecran.Top, DragDropEffects.Move, DragDropEffects.Move))
        ' The top edge of the zone maps to vertical 100, the upper limit.
        Assert.Equal(100, Ecran.ascenV.Value)
    End Sub

    <Fact> Sub Mesure_releve_la_profondeur_du_fond()
        Dim n As Integer = nb
        Dim p As Integer = Sonder(50, 50)
        ' Each measure adds exactly one row to the history.
        Assert.Equal(n + 1, nb)
        ' With sigma 0.5, the accepted range for the depth at the centre of seabed 1 is 50 to 53.
        Assert.InRange(p, 50, 53)
        Assert.Equal(CStr(p), Ecran.Prof.Text)
        ' The stored coordinates are those typed before the click.
        Assert.Equal({50, 50}, {tableau(nb, 1), tableau(nb, 2)})
    End Sub

    <Fact> Sub Changer_de_fond_efface_les_sondages()
        Sonder(50, 50)
        Ecran.RadioButton2.Checked = True
        ' Choosing the second seabed copies grille2 into Grille and resets the measure count to 0.
        Assert.Equal(2S, NGrille)
        Assert.Equal(0S, nb)
        Assert.Equal(grille2(6, 6), Grille(6, 6))
        Ecran.RadioButton1.Checked = True
        ' Switching back reloads grille1, so node (6,6), the centre point (50,50), returns to its
        ' first value.
        Assert.Equal(grille1(6, 6), Grille(6, 6))
    End Sub

    <Fact> Sub Creer_modifier_le_fond()
        ' Opens the seabed editor; its Cases grid shows Grille.
        Ecran.MenuItem2.PerformClick()
        Assert.True(F_Fond.Visible)
        ' Un clic sur l'en-tête d'une colonne ne trie pas : chaque case reste à sa place.
        Dim r As Rectangle = F_Fond.Cases.GetCellDisplayRectangle(6, -1, False)
        Appeler(F_Fond.Cases, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0))
        ' The clicked header is column 6, and cell (6,6) still shows the value of node (6,6).
        Assert.Equal(CStr(grille1(6, 6)), CStr(F_Fond.Cases(6, 6).Value))
        SaisirCase(F_Fond.Cases, 6, 6, "200")
        ' Editing a cell writes straight into Grille.
        Assert.Equal(200, Grille(6, 6))
        Assert.Equal(3S, NGrille)
        ' An edited seabed becomes custom seabed 3, and its radio button is checked.
        Assert.True(Ecran.RadioButton3.Checked)
        ' With node (6,6) set to 200, a measure at the centre reads about 200 within the noise.
        Assert.InRange(Sonder(50, 50), 198, 201)
        F_Fond.Close()
        Assert.False(F_Fond.Visible)
    End Sub

    <Fact> Sub Enregistrer_puis_ouvrir_un_fond()
        Dim fichier As String = Path.Combine(Path.GetTempPath(), "fond_essai.sim")
        ' Deleting first means the line count below checks a file written by this test.
        File.Delete(fichier)
        Ecran.RadioButton2.Checked = True
        Ecran.SaveFileDialog.FileName = fichier
        ' The dialog titled as given is answered with Save while the menu click is running.
        FermerFenetre("Choisir le nom du fichier", AddressOf Ecran.Menu_enregistrer.PerformClick, "Save")
        ' 169 lines is one value per line for the 13 × 13 nodes, indices 0 to 12.
        Assert.Equal(169, File.ReadAllLines(fichier).Length)
        ' Annuler n'écrit pas le fond 1 sur le fichier choisi avant.
        Ecran.RadioButton1.Checked = True
        FermerFenetre("Choisir le nom du fichier", AddressOf Ecran.Menu_enregistrer.PerformClick, "Cancel")
        ' The first line still holds grille2(0,0), so the cancelled save left the file as it was.
        Assert.Equal(CStr(grille2(0, 0)), File.ReadAllLines(fichier)(0))
        Ecran.OpenFileDialog.FileName = fichier
        FermerFenetre("Choisir le nom du fichier", AddressOf Ecran.Menu_ouvrir.PerformClick, "Open")
        ' The open dialog may change the current directory, so it is reset before later relative
        ' reads.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        ' A seabed loaded from a file is treated as custom seabed 3.
        Assert.Equal(3S, NGrille)
        Assert.True(Ecran.RadioButton3.Checked)
        ' Every one of the 13 × 13 nodes must match the saved seabed.
        For i As Integer = 0 To 12
            For j As Integer = 0 To 12
                Assert.Equal(grille2(i, j), Grille(i, j))
            Next
        Next
        ' Annuler ne rouvre pas le fichier ouvert avant.
        Ecran.RadioButton1.Checked = True
        FermerFenetre("Choisir le nom du fichier", AddressOf Ecran.Menu_ouvrir.PerformClick, "Cancel")
        ' After a cancelled open, seabed 1 stays selected and its data stays in Grille.
        Assert.Equal(1S, NGrille)
        Assert.Equal(grille1(6, 6), Grille(6, 6))
    End Sub

    <Fact> Sub Parametres_sigma()
        ' Sous une culture à virgule décimale, sigma s'affiche et se relit sans perdre sa fraction.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        sigma = 1.5
        Ecran.MenuItem3.PerformClick()
        ' The dialog shows 1.5 with a point even under fr-FR.
        Assert.True(Attendre(Function() F_paramètres.TextBox1.Text = "1.5"))
        ' The culture is restored before sigma is checked and before any later test runs.
        Threading.Thread.CurrentThread.CurrentCulture = culture
        Assert.Equal(1.5, sigma)
        ' A positive number sets sigma; 0, a negative number or non-numeric text each set it to
        ' 0.5, not back to the previous value 2.
        For Each cas In {New With {.texte = "2", .sigma = 2.0}, New With {.texte = "0", .sigma = 0.5}, New With {.texte = "-1", .sigma = 0.5}, New With {.texte = "abc", .sigma = 0.5}}
            F_paramètres.TextBox1.Text = cas.texte
            Assert.Equal(cas.sigma, sigma)
        Next
        F_paramètres.Close()
    End Sub

    <Fact> Sub Effacer_les_points_apres_confirmation()
        Sonder(50, 50)
        FermerFenetre("Effacer les points", AddressOf Ecran.Menu_effacer.PerformClick, "No")
        ' Answering No keeps the measures.
        Assert.NotEqual(0S, nb)
        FermerFenetre("Effacer les points", AddressOf Ecran.Menu_effacer.PerformClick, "Yes")
        ' Answering Yes clears them and resets nb to 0.
        Assert.Equal(0S, nb)
    End Sub

    <Fact> Sub Historique_des_mesures()
        Dim p1 As Integer = Sonder(45, 55), p2 As Integer = Sonder(55, 45)
        Ecran.Menu_Historique.PerformClick()
        ' One header row plus one row per measure, so the row count is nb + 1 once the grid is
        ' filled.
        Assert.True(Attendre(Function() F_Historique.Grid.RowsCount = nb + 1))
        Assert.Equal("Profondeur", F_Historique.Grid(0, 3).Value)
        ' Row k holds measure k, so the last two rows are p1 and p2.
        Assert.Equal(p1, F_Historique.Grid(nb - 1, 3).Value)
        Assert.Equal(p2, F_Historique.Grid(nb, 3).Value)
        ' Column 1 of the last row is that measure's x, 55.
        Assert.Equal(55, F_Historique.Grid(nb, 1).Value)
        F_Historique.Close()
    End Sub

    ' La surface qu'une fenêtre 3D a passée à son panneau.
    Private Shared Function Surface(ByVal f As Form) As Single(,,)
        ' Reads the private field land by reflection; index [i, j, k] holds x for k = 0, y for k =
        ' 1 and depth for k = 2.
        Return f.GetType().GetField("land", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)
    End Function

    ''' <summary>
    ''' Polls until a visible open form of type T has its surface built; f is reassigned on every
    ''' poll, so the returned form is the one that met the condition.
    ''' </summary>
    Private Shared Function Fenetre3D(Of T As Form)() As T
        Dim f As T = Nothing
        Attendre(Function()
                     f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                     Return f IsNot Nothing AndAlso Surface(f) IsNot Nothing
                 End Function)
        Return f
    End Function

    <Fact> Sub Vue_3D_de_la_surface_exploree()
        Ecran.RadioButton1.Checked = True
        Dim p As Integer = Sonder(50, 50)
        Ecran.Vue_3D_explor.PerformClick()
        Dim f = Fenetre3D(Of Bateau.fond_explore)()
        ' Index 25 on both axes is the point (50,50), so the explored surface carries the depth
        ' just measured there.
        Assert.Equal({50.0F, 50.0F, CSng(p)}, {Surface(f)(25, 25, 0), Surface(f)(25, 25, 1), Surface(f)(25, 25, 2)})
        ' Close is marshalled to the form's owning thread through Invoke.
        f.Invoke(Sub() f.Close())
        Assert.True(Attendre(Function() Not visu3D_ouverte))
        Dim n As Integer = nb
        Ecran.Mesure.PerformClick()
        ' Once the 3D window is closed, a measure adds a row again.
        Assert.Equal(n + 1, nb)
    End Sub

    <Fact> Sub Estimation_des_cases_non_explorees()
        Ecran.RadioButton1.Checked = True
        Dim p As Integer = Sonder(50, 50)
        Dim f As New Bateau.fond_explore
        f.Show()
        ' Raising OnActivated by hand builds the surface without waiting for the window to be
        ' activated.
        Appeler(f, "OnActivated", EventArgs.Empty)
        Dim land = Surface(f)
        ' With a single measure p at [25,25]: [26,25] keeps p, [25,27] gets p − 5, [22,25] gets p
        ' − 10, and [29,25] is 0.
        Assert.Equal({CSng(p), CSng(p), CSng(p - 5), CSng(p - 10), 0F}, {land(25, 25, 2), land(26, 25, 2), land(25, 27, 2), land(22, 25, 2), land(29, 25, 2)})
        ' A corner far from any measure stays at 0.
        Assert.Equal(0F, land(0, 0, 2))
        f.Hide()
    End Sub

    <Fact> Sub Vue_3D_du_fond_par_mot_de_passe()
        Ecran.Menu_Vue_3D.PerformClick()
        Assert.True(F_Passe.Visible)
        F_Passe.Saisie.Text = "faux"
        ' A wrong password brings up a message box titled "Correction", and the password form
        ' stays open.
        Assert.Equal("Correction", FermerFenetre("Correction", AddressOf F_Passe.OK.PerformClick))
        Assert.True(F_Passe.Visible)
        ' The 3D view has not opened.
        Assert.False(visu3D_ouverte)
        ' mot is the password the module expects.
        F_Passe.Saisie.Text = mot
        F_Passe.OK.PerformClick()
        Assert.False(F_Passe.Visible)
        Dim f = Fenetre3D(Of Bateau.fond_correction)()
        ' The surface centre follows grille1(6,6) within ±1.5, the same spread that sigma 0.5
        ' gives in the interpolation test.
        Assert.InRange(Surface(f)(25, 25, 2), grille1(6, 6) - 1.5, grille1(6, 6) + 1.5)
        f.Invoke(Sub() f.Close())
        Assert.True(Attendre(Function() Not visu3D_ouverte))
    End Sub

    <Fact> Sub EVOP_plan_classement_evolution_et_validation()
        ' With maximiser set, the highest result ranks best.
        maximiser = True
        ' Passing through seabed 2 clears every measure, so the plan starts with no points
        ' measured.
        Ecran.RadioButton2.Checked = True : Ecran.RadioButton1.Checked = True
        Ecran.MenuItem5.PerformClick()
        Dim ev As Bateau.EVOP = F_evop
        ' Row 0 holds the centre (50, 50) and row 1 the steps (5, 5).
        SaisirCase(ev.Grid1, 1, 0, "50") : SaisirCase(ev.Grid1, 2, 0, "50")
        SaisirCase(ev.Grid1, 1, 1, "5") : SaisirCase(ev.Grid1, 2, 1, "5")
        ev.génération.PerformClick()
        ' The five-point plan is the centre followed by the four corners at ±5.
        Assert.Equal({50.0, 45.0, 45.0, 55.0, 55.0}, Enumerable.Range(1, 5).Select(Function(i) CDbl(ev.Grid2(i, 1).Value)))
        Assert.Equal({50.0, 45.0, 55.0, 45.0, 55.0}, Enumerable.Range(1, 5).Select(Function(i) CDbl(ev.Grid2(i, 2).Value)))
        Dim resultats() As String = {"3", "1", "2", "4", "9"}
        For i As Integer = 1 To 5
            Saisir(ev.Grid2, i, 3, resultats(i - 1))
        Next
        ' Results 3, 1, 2, 4, 9: the 9 at (55,55) ranks B, the 1 at (45,45) ranks W, and the
        ' others rank N.
        Assert.Equal("NWNNB", Ordres(ev.Grid2, 5))
        ' Sans aucun sondage, chaque point proposé est à réaliser.
        ev.classique.PerformClick()
        Assert.All(Enumerable.Range(1, 5), Sub(i) Assert.Equal("à réaliser", ev.Grid3(i, 3).Value))
        ' Un point déjà sondé du nouveau plan reprend sa mesure.
        Dim mesure As Integer = Sonder(55, 65)
        ev.classique.PerformClick()
        ' The classic move gives a new centre of (60,60) with the same step of 5.
        Assert.Equal({60.0, 60.0}, {CDbl(ev.Grid3(1, 1).Value), CDbl(ev.Grid3(1, 2).Value)})
        ' Row 3 keeps its design offset (−5, +5), so it lands on (55,65), the point just measured.
        Assert.Equal({55.0, 65.0}, {CDbl(ev.Grid3(3, 1).Value), CDbl(ev.Grid3(3, 2).Value)})
        Assert.Equal(CDbl(mesure), CDbl(ev.Grid3(3, 3).Value))
        Assert.Equal("à réaliser", ev.Grid3(1, 3).Value)
        ' Entourer le meilleur : le meilleur point devient le centre, au même pas.
        ev.autre_pts.PerformClick()
        Assert.Equal({55.0, 55.0}, {CDbl(ev.Grid3(1, 1).Value), CDbl(ev.Grid3(1, 2).Value)})
        Assert.Equal({60.0, 60.0}, {CDbl(ev.Grid3(5, 1).Value), CDbl(ev.Grid3(5, 2).Value)})
        Assert.Equal("à réaliser", ev.Grid3(1, 3).Value)
        ev.classique.PerformClick()
        ev.Validation.PerformClick()
        Assert.Equal({60.0, 60.0}, {CDbl(ev.Grid2(1, 1).Value), CDbl(ev.Grid2(1, 2).Value)})
        ' Validation copies the proposed plan into Grid2, keeps the reused measure, leaves
        ' unmeasured results empty and clears Grid3.
        Assert.Equal(CDbl(mesure), CDbl(ev.Grid2(3, 3).Value))
        Assert.Equal("", ev.Grid2(1, 3).Value)
        Assert.Equal("", ev.Grid3(1, 1).Value)
        ' L'autre fond efface les sondages : la mesure d'avant n'est plus reprise.
        Ecran.RadioButton2.Checked = True
        ev.autre_pts.PerformClick()
        Assert.Equal("à réaliser", ev.Grid3(3, 3).Value)
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        ' A step typed with a comma under fr-FR is read as 2.5.
        SaisirCase(ev.Grid1, 1, 1, "2,5")
        Threading.Thread.CurrentThread.CurrentCulture = culture
        Assert.Equal(2.5, evop1.pas(1))
        ev.Close()
    End Sub

    <Fact> Sub Simplex_points_classement_reflexion_contraction_validation()
        ' Sous une culture à virgule décimale : les résultats validés gardent leur fraction.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Dim s As Bateau.assistance = Bateau.My.MyProject.Forms.assistance
        Ecran.MenuItem6.PerformClick()
        s.RadioButton2.Checked = True
        SaisirCase(s.Grid1, 1, 0, "0") : SaisirCase(s.Grid1, 2, 0, "0")
        SaisirCase(s.Grid1, 1, 1, "1") : SaisirCase(s.Grid1, 2, 1, "1")
        s.génération.PerformClick()
        ' a² + b² = 1 and the distance between (a,b) and (b,a) is √2(a − b) = 1, so these values
        ' describe a unit-side simplex starting at the origin.
        Dim a As Double = (Math.Sqrt(3) + 1) / (2 * Math.Sqrt(2)), b As Double = (Math.Sqrt(3) - 1) / (2 * Math.Sqrt(2))
        ' The x column reads 0, a and b, rounded to two decimals in the current culture.
        Assert.Equal({0.0.ToString("0.00"), a.ToString("0.00"), b.ToString("0.00")}, Enumerable.Range(1, 3).Select(Function(i) CStr(s.Grid2(i, 1).Value)))
        Saisir(s.Grid2, 1, 3, "1") : Saisir(s.Grid2, 2, 3, "2,4") : Saisir(s.Grid2, 3, 3, "2,6")
        ' Results 1, 2.4 and 2.6 rank W, N and B in the mode set by RadioButton2.
        Assert.Equal("WNB", Ordres(s.Grid2, 3))
        s.classique.PerformClick()
        ' c is the centroid x of the two kept points, so reflecting the worst point at x = 0 gives
        ' 2c.
        Dim c As Double = (a + b) / 2
        Assert.Equal((2 * c).ToString("0.00"), s.Grid3(3, 1).Value)
        Assert.Equal("à réaliser", s.Grid3(3, 3).Value)
        s.contraction.PerformClick()
        ' Contraction places the new point halfway between the worst point's 0 and c.
        Assert.Equal((c / 2).ToString("0.00"), s.Grid3(3, 2).Value)
        s.autre_pts.PerformClick()
        Assert.Equal((b - a).ToString("0.00"), s.Grid3(3, 1).Value)
        s.classique.PerformClick()
        s.Validation.PerformClick()
        ' Validation takes the classic reflected point as the new row 3, with its result left
        ' empty.
        Assert.Equal((2 * c).ToString("0.00"), s.Grid2(3, 1).Value)
        Assert.Equal("", s.Grid2(3, 3).Value)
        s.RadioButton1.Checked = True
        Saisir(s.Grid2, 3, 3, "2.5")
        ' After switching the mode, 2.5 in row 3 ranks between the other two results.
        Assert.Equal("WBN", Ordres(s.Grid2, 3))
        ' Départ et pas tapés avec la virgule, relus aussi d'un bloc.
        SaisirCase(s.Grid1, 1, 1, "0,5")
        ' A step typed with a comma is read as 0.5.
        Assert.Equal(0.5, simp.pas(1))
        ' Reading the whole grid again must give the same start and steps.
        s.interprete_grid1()
        Threading.Thread.CurrentThread.CurrentCulture = culture
        Assert.Equal({0.0, 0.0, 0.5, 1.0}, {simp.départ(1), simp.départ(2), simp.pas(1), simp.pas(2)})
        ' Puts the mode back to the one selected at the start of this test.
        s.RadioButton2.Checked = True
        s.Close()
    End Sub

    <Fact> Sub Interpolation_aux_noeuds_et_entre_eux()
        ' With no noise, calcul is exact to 9 decimals.
        sigma = 0
        Ecran.RadioButton1.Checked = True
        ' Nodes lie every 10 units, with index = coordinate / 10 + 1, so (50,50) is node (6,6) and
        ' (20,80) is node (3,9).
        Assert.Equal(CDbl(Grille(6, 6)), calcul(50, 50), 9)
        Assert.Equal(CDbl(Grille(3, 9)), calcul(20, 80), 9)
        ' x = 25 : noeuds 10, 20, 30 et poids -0,125, 0,75, 0,375.
        Assert.Equal(-0.125 * Grille(2, 6) + 0.75 * Grille(3, 6) + 0.375 * Grille(4, 6), calcul(25, 50), 9)
        sigma = 0.5
        ' With noise, 50 draws at a node stay within ±1.5 of its value.
        For i As Integer = 1 To 50
            Assert.InRange(calcul(50, 50), Grille(6, 6) - 1.5, Grille(6, 6) + 1.5)
        Next
    End Sub

    <Fact> Sub Licence_a_propos_quitter()
        Ecran.MenuItem9.PerformClick()
        Dim fen As Bateau.Fen_installation = Bateau.My.MyProject.Forms.Fen_installation
        Installer(fen.UserTxtBox, fen.PwdTxtBox, fen.Button_new)
        ' Demo stays true after the install step.
        Assert.True(Demo)
        Ecran.MenuItem10.PerformClick()
        ' Deleting the licence is checked through the shared helper.
        VerifierLicenceSupprimee()
        fen.Close()
        Ecran.MenuItem4.PerformClick()
        ' The About text contains the program title.
        Assert.Contains(Titre, F_apropos.Texte.Text)
        F_apropos.Close()
        Dim autre As New Bateau.Simplexe
        autre.Show()
        autre.Activate()
        Assert.True(Attendre(Function() Form.ActiveForm Is autre, 3))
        autre.Menu_quitter.PerformClick()
        ' Quitting closes and disposes only that new window, so the shared default form stays
        ' usable.
        Assert.True(autre.IsDisposed)
    End Sub
End Class
