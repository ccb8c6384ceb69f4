Imports System.IO
Imports Xunit
Imports machine_a_laver.GLOBAL

Public Class MachineALaverTests
    ''' <summary>
    ''' The shared default form; the module globals it drives are reset by the tests that change
    ''' them.
    ''' </summary>
    Private ReadOnly F As machine_a_laver.principale = machine_a_laver.My.MyProject.Forms.principale

    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        F.Show()
    End Sub

    ' Résultat de Calcul sans bruit (une dispersion autre que 1, 2 ou 3 n'en ajoute pas).
    Private Function SansBruit(ByVal modele As Integer) As Double
        Dim d As Double = dispersion
        Phase = modele : dispersion = 0
        SansBruit = CDbl(Appeler(F, "Calcul"))
        dispersion = d : Phase = 2
    End Function

    <Fact> Sub Demarrage_facteurs_par_defaut_et_demo()
        Assert.False(F.Marche.Enabled)
        ' At start each factor global equals its scrollbar's value.
        Assert.Equal(F.Cmd_agitation.Value, Agitation)
        Assert.Equal(F.Cmd_rotation.Value, Rotation)
        Assert.Equal(F.Cmd_temps1.Value, Temps1)
        Assert.Equal(F.Cmd_temps2.Value, Temps2)
        Assert.Equal(F.Cmd_conc_grais.Value, Conc_grais)
        Assert.Equal(F.cmd_matiere.Value, Matiere)
        Assert.Equal(F.cmd_magnetisme.Value, Magnetisme)
        Assert.Equal(0.0, rangement)
    End Sub

    <Fact> Sub Facteurs_pris_en_fin_de_defilement()
        Defiler(F.Cmd_agitation, ScrollEventType.ThumbTrack, 3)
        ' Scrolling in progress (ThumbTrack) does not change Agitation.
        Assert.Equal(2.0, Agitation)
        Defiler(F.Cmd_agitation, ScrollEventType.EndScroll, 3)
        ' Only the end of scrolling (EndScroll) applies the value and updates its label.
        Assert.Equal(3.0, Agitation)
        Assert.Equal("3", F.Ec_agitation.Text)
        Defiler(F.Cmd_rangement, ScrollEventType.EndScroll, 90)
        Assert.Equal("Vertical", F.Ec_rangement.Text)
        Assert.Equal(90.0, rangement)
        Defiler(F.Cmd_rangement, ScrollEventType.EndScroll, 0)
        ' 90 reads as Vertical and 0 as Horizontal.
        Assert.Equal("Horizontal", F.Ec_rangement.Text)
        Defiler(F.cmd_magnetisme, ScrollEventType.EndScroll, 35)
        Assert.Equal(35.0, Magnetisme)
        ' Returns magnetism and agitation to their default values.
        Defiler(F.cmd_magnetisme, ScrollEventType.EndScroll, 20)
        Defiler(F.Cmd_agitation, ScrollEventType.EndScroll, 2)
    End Sub

    <Fact> Sub Lavage()
        Dim n As Double = CDbl(F.Nb_essai.Text), cout As Double = CDbl(F.Cout.Text)
        F.Marche.Enabled = True ' comme LicenceRecognized
        F.Marche.PerformClick()
        Assert.False(F.Cmd_temps1.Enabled)
        ' Factor controls are locked while a wash runs.
        Assert.False(F.cmd_magnetisme.Enabled)
        Assert.Equal(n + 1, CDbl(F.Nb_essai.Text))
        ' Each wash adds 1300 to the cost.
        Assert.Equal(cout + 1300, CDbl(F.Cout.Text))
        ' The run is finished once residues are shown and the controls are enabled again.
        Assert.True(Attendre(Function() F.résidus.Text <> "" AndAlso F.Cmd_temps1.Enabled))
        Assert.Matches("^\d{2,}$", F.résidus.Text)
        ' Residues are at least 1, written with two or more digits.
        Assert.True(CInt(F.résidus.Text) >= 1)
        Assert.True(F.Marche.Enabled)
        Assert.True(F.cmd_magnetisme.Enabled)
    End Sub

    <Fact> Sub Dispersion_et_modele()
        F.DispersionToolStripMenuItem.PerformClick()
        Dim disp = Ouverte(Of machine_a_laver.dispersions)()
        ' Dispersion 2 is selected by default.
        Assert.True(disp.Disp2.Checked)
        disp.Disp3.PerformClick()
        Assert.Equal(3.0, dispersion)
        disp.Disp1.PerformClick()
        Assert.Equal(1.0, dispersion)
        disp.Command1.PerformClick()
        F.ModèleToolStripMenuItem.PerformClick()
        Dim modele = Ouverte(Of machine_a_laver.modèles)()
        Assert.True(modele.P2.Checked)
        modele.P1.Checked = True
        Assert.Equal(1.0, Phase)
        modele.P2.Checked = True
        Assert.Equal(2.0, Phase)
        modele.Command1.PerformClick()
        dispersion = 2
    End Sub

    <Fact> Sub Calcul_termes_du_modele_et_plancher()
        Agitation = 2 : Rotation = 3 : rangement = 0 : Temps1 = 40 : Temps2 = 40 : Conc_grais = 3 : Matiere = 2 : Magnetisme = 40
        ' Model 1: the expected sum of its terms with these factors; Int truncates it as Calcul
        ' does.
        Dim a As Double = 24 - 4 * 1.1 - Math.Log(82) - Math.Log(64) - Math.Log(85) + 9 + Math.Exp(Math.Sqrt(2)) * 2 + Math.Log(1601) * 1.2 - 3 * Math.Sqrt(20)
        Assert.Equal(Int(a), SansBruit(1))
        ' Model 2 subtracts four more terms from the model 1 value.
        Dim b As Double = a - 20 * 40 / 180 - 2 * Math.Sqrt(40) / 6 - Math.Log(1601) * 0.6 - 9 * 0.6
        Assert.Equal(Int(b), SansBruit(2))
        Agitation = 3 : Temps1 = 60 : Temps2 = 20 : Conc_grais = 1 : Matiere = 1 : Magnetisme = 0
        ' These factors drive model 1 below 1, and the result is held at 1.
        Assert.Equal(1.0, SansBruit(1))
        dispersion = 1
        ' Even with dispersion 1, the result reads "01": the value is held at 1 and padded to two
        ' digits.
        Assert.Equal("01", Appeler(F, "Calcul"))
        Agitation = 2 : Rotation = 2 : Temps1 = 40 : Temps2 = 40 : Conc_grais = 3 : Matiere = 2 : Magnetisme = 20 : dispersion = 2
    End Sub

    <Fact> Sub Gauss_reste_dans_trois_ecarts_types()
        For i As Integer = 1 To 500
            ' Over 500 draws, the result stays within three standard deviations of 5.
            Assert.InRange(F.gauss(5.0), -15.0, 15.0)
        Next
    End Sub

    <Fact> Sub Nom_de_fichier_sans_chemin()
        Assert.Equal("MaL.rtf", extrait_nom_fichier("C:\SIMDI\MaL.rtf"))
        Assert.Equal("MaL.rtf", extrait_nom_fichier("MaL.rtf"))
    End Sub

    <Fact> Sub Mise_en_situation()
        F.MiseEnSituationToolStripMenuItem.PerformClick()
        Dim s As machine_a_laver.situation = machine_a_laver.My.MyProject.Forms.situation
        ' The briefing text mentions the 1300 cost per wash.
        Assert.Contains("1300", s.Texte.Text)
        s.QuitterToolStripMenuItem.PerformClick()
        Environment.CurrentDirectory = Path.GetTempPath()
        Dim autre As New machine_a_laver.situation
        Dim chemin As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MaL.rtf")
        ' When the file is missing, the dialog's Open with a chosen path loads the text.
        Assert.Equal("Ficher MaL.rtf introuvable, préciser le chemin", FermerFenetre("Ficher MaL.rtf introuvable, préciser le chemin", AddressOf autre.Show, "Open", chemin))
        Assert.Contains("1300", autre.Texte.Text)
        autre.Close()
    End Sub

    ' Sans PlanTaguchi.exe à côté : annuler ne lance rien, le chemin choisi est lancé tel quel.
    <Fact> Sub Plan_Taguchi_introuvable_lance_le_chemin_choisi()
        ' From the temp folder the executable is not found beside the program.
        Environment.CurrentDirectory = Path.GetTempPath()
        Dim titre As String = "Ficher ""PlanTaguchi.exe"" introuvable, préciser le chemin"
        ' Cancel on the file dialog only closes it.
        Assert.Equal(titre, FermerFenetre(titre, Sub() F.Ellipse_Click(Nothing, Nothing), "Cancel"))
        Dim chemin As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Ixsato\Ellipse II.exe")
        FermerFenetre(titre, Sub() F.Ellipse_Click(Nothing, Nothing), "Open", chemin)
        ' The chosen path is launched as given; Compagnons lists the processes it starts.
        Assert.True(Attendre(Function() Compagnons().Any()))
        ' Kills the launched processes so they do not outlive the test.
        For Each p In Compagnons() : p.Kill() : Next
    End Sub

    <Fact> Sub Ixsato_lance_le_compagnon_ou_previent()
        CompagnonLanceOuPrevient(AddressOf F.EllipseToolStripMenuItem.PerformClick)
    End Sub

    <Fact> Sub Licence_a_propos_quitter()
        F.InstallerLicenceToolStripMenuItem.PerformClick()
        Dim fen As machine_a_laver.Fen_installation = machine_a_laver.My.MyProject.Forms.Fen_installation
        Installer(fen.UserTxtBox, fen.PwdTxtBox, fen.Button_new)
        ' Once installed, the window title loses the demo marker.
        Assert.DoesNotContain("SIMDI PE", F.Text)
        F.SupprimerLicenceToolStripMenuItem.PerformClick()
        VerifierLicenceSupprimee()
        fen.Close()
        F.AProposToolStripMenuItem.PerformClick()
        Assert.Contains(Titre, machine_a_laver.My.MyProject.Forms.Aproposde.Texte.Text)
        Dim autre As New machine_a_laver.principale
        autre.Show()
        autre.ToolStripMenuItem1.PerformClick()
        ' The menu item closes and disposes only the new window.
        Assert.True(autre.IsDisposed)
    End Sub
End Class
