Imports System.IO
Imports Xunit
Imports Laser.Module1

Public Class LaserTests
    ''' <summary>
    ''' The default Animation1 instance is shared by every test in this class, as is the module
    ''' state it updates.
    ''' </summary>
    Private ReadOnly F As Laser.Animation1 = Laser.My.MyProject.Forms.Animation1

    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        F.Show()
    End Sub

    <Fact> Sub Demarrage_licence_refusee_soudage_inactif()
        Assert.Equal(Application.StartupPath, projet.path_installation)
        ' Data files live in a fixed-named folder, separate from the installation folder.
        Assert.EndsWith("SIMDI SUITE PE", projet.path_data)
        Assert.True(Demo)
        ' Without a recognised licence the start button stays disabled.
        Assert.False(F.En_Marche.Enabled)
    End Sub

    <Fact> Sub Reglage_des_facteurs()
        F.GabKnob1.KnobValeur = 16
        F.GabKnob2.KnobValeur = 70
        F.GabKnob3.KnobValeur = 10
        F.TrackBar1.Value = 3
        Assert.Contains("80", F.aff_vit.Text)
        Assert.Contains("700", F.Aff_pui.Text)
        Assert.Contains("10", F.Aff_def.Text)
        ' Knob settings 16, 70 and 10 with spot 3 show as 80, 700 and 10, plus the spot label.
        Assert.Equal("Type de spot (Spo) = S 3", F.Aff_spot.Text)
        Assert.Equal(1.68, Vitesse, 6)
        Assert.Equal(1.68, Puissance, 6)
        ' The same knobs give coded values of 1.68 for speed and power and −3.36 for defocus.
        Assert.Equal(-3.36, défocalisation, 6)
        Assert.Equal(3, spot)
        Dispersion = 0
        Calcul()
        Dim v As Double = 1.68 + 1.5
        ' With no dispersion, depth is 731 + 46d + 47P + 60v + 55d² − 80P² − 40v² − 55Pv, where d
        ' = −3.36, P = 1.68 and v = Vitesse + 1.5.
        Assert.Equal(731 + 46 * -3.36 + 47 * 1.68 + 60 * v + 55 * 3.36 ^ 2 - 80 * 1.68 ^ 2 - 40 * v ^ 2 - 55 * 1.68 * v, profondeur, 6)
        ' Dispersion is module state; 2 is the value the other tests expect.
        Dispersion = 2
    End Sub

    <Fact> Sub Essai_de_soudage()
        ' Val reads only the leading number, so the currency suffix on cout is ignored.
        Dim essais As Integer = Val(F.NB_essai.Text), cout As Integer = Val(F.cout.Text)
        F.En_Marche.Enabled = True ' comme LicenceRecognized
        F.En_Marche.PerformClick()
        Assert.False(F.En_Marche.Enabled)
        ' The trial runs on the Horloge timer; it is finished when the timer stops.
        Assert.True(Attendre(Function() Not F.Horloge.Enabled))
        Assert.Equal(20, nb_cycle)
        Assert.Equal(essais + 1, Val(F.NB_essai.Text))
        ' Each welding trial adds 80 to the cost.
        Assert.Equal(cout + 80, Val(F.cout.Text))
        Assert.EndsWith(" €", F.cout.Text)
        ' Depth is shown in tenths, as two digits.
        Assert.Equal(Format(profondeur / 10, "00"), F.ec_profondeur.Text)
        Assert.Equal(Format(aspect, "00"), F.Ec_aspect.Text)
        Assert.False(F.En_Marche.Enabled)
    End Sub

    ' Écart de profondeur le plus grand sur quelques essais, à réglages égaux.
    Private Function EcartMax() As Double
        Dim max As Double = 0
        For i As Integer = 1 To 60
            Dim d As Short = Dispersion
            Dispersion = 0 : Calcul() : Dim reference As Double = profondeur
            Dispersion = d : Calcul()
            max = Math.Max(max, Math.Abs(profondeur - reference))
            Threading.Thread.Sleep(2)
        Next
        Return max
    End Function

    <Fact> Sub Dispersion_change_la_dispersion_de_la_profondeur()
        ' All factors set to 0 make the reference depth the same on every pass.
        défocalisation = 0 : Puissance = 0 : Vitesse = 0
        F.dispersion1.PerformClick()
        F_Choix_dispersion.Option1.Checked = True
        Assert.Equal(1S, Dispersion)
        ' Option 1 gives some noise but at most 60.
        Assert.InRange(EcartMax(), 0.000001, 60)
        F_Choix_dispersion.Option3.Checked = True
        Assert.Equal(3S, Dispersion)
        ' Option 3 spreads the result between 60 and 180.
        Assert.InRange(EcartMax(), 60, 180)
        F_Choix_dispersion.Close()
        Dispersion = 2
    End Sub

    <Fact> Sub Mise_en_situation()
        F.situation.PerformClick()
        Assert.True(F_laser_aide.Visible)
        Assert.Contains("Présentation générale", F_laser_aide.Texte.Text)
        F_laser_aide.fichier2.PerformClick()
        Assert.Contains("Vitesse", F_laser_aide.Texte.Text)
        F_laser_aide.fichier3.PerformClick()
        Assert.Contains("80", F_laser_aide.Texte.Text)
        F_laser_aide.Quitter.PerformClick()
        Assert.False(F_laser_aide.Visible)
        ' From the temp folder the help file cannot be found.
        Environment.CurrentDirectory = Path.GetTempPath()
        Dim aide As New Laser.Laser_Aide
        Assert.Equal("Ficher Laser.rtf introuvable, préciser le chemin", FermerFenetre("Ficher Laser.rtf introuvable, préciser le chemin", AddressOf aide.Show))
        ' After the message box the text stays empty.
        Assert.Equal("", aide.Texte.Text)
        aide.Hide()
    End Sub

    <Fact> Sub Installer_puis_supprimer_la_licence()
        Dim fen As Laser.fen_installation = Laser.My.MyProject.Forms.fen_installation
        fen.Show()
        Installer(fen.UserTxtBox, fen.PwdTxtBox, fen.Button_new)
        ' The stored licence settings hold a non-empty password.
        Assert.NotEmpty(CFRCompliance.LoggedWatcher.Instance.GetLicenceSettings()("Password"))
        Assert.True(Demo)
        ' Even then, Demo stays true and the start button stays disabled.
        Assert.False(F.En_Marche.Enabled)
        F.MenuItem3.PerformClick()
        VerifierLicenceSupprimee()
    End Sub

    <Fact> Sub Ixsato_lance_le_compagnon_ou_previent()
        CompagnonLanceOuPrevient(AddressOf F.Ellipse.PerformClick)
    End Sub

    <Fact> Sub A_propos_et_Quitter()
        F.Apropos.PerformClick()
        Assert.True(F_Aproposde.Visible)
        Assert.Contains(Titre, F_Aproposde.Texte.Text)
        F_Aproposde.OK.PerformClick()
        Dim autre As New Laser.Animation1
        autre.Show()
        ' The Fichier menu closes and disposes only the new form.
        autre.Fichier.PerformClick()
        Assert.True(autre.IsDisposed)
    End Sub

    <Fact> Sub Calcul_defocalisation_au_dela_de_2_24()
        Dispersion = 0 : Puissance = 0 : Vitesse = 0 : spot = 2
        ' 2.5 and 1.98 are each 0.26 from 2.24, and they give the same depth.
        défocalisation = 2.5 : Calcul() : Dim miroir As Double = profondeur
        défocalisation = 1.98 : Calcul()
        Assert.Equal(profondeur, miroir, 6)
        ' Faible puissance : au-delà du seuil, la profondeur est divisée par deux.
        Puissance = -1 : défocalisation = 1.98 : Calcul() : Dim pleine As Double = profondeur
        défocalisation = 2.5 : Calcul()
        ' With power −1 the two settings still match.
        Assert.Equal(pleine, profondeur, 6)
        défocalisation = 2.24 + 2.36 * 0.444 + 0.05 : Calcul() : Dim moitie As Double = profondeur
        défocalisation = 2.24 - 2.36 * 0.444 - 0.05 : Calcul()
        ' At 2.24 ± 1.09784 (2.36 × 0.444 + 0.05), the setting above 2.24 gives half the depth of
        ' the one below.
        Assert.Equal(profondeur / 2, moitie, 6)
        Dispersion = 2
    End Sub

    <Fact> Sub Calcul_grande_vitesse_faible_puissance()
        Dispersion = 0 : défocalisation = 0 : spot = 2
        Vitesse = 3.2 : Puissance = -2.4 : Calcul() : Dim p As Double = profondeur
        Vitesse = 3.18 : Calcul() : Dim limite As Double = profondeur
        Vitesse = 3.2 : Puissance = -2.4
        ' With zero defocus, the power term uses pm = 2.24 − 2 − 2.4 = −0.16, and the whole result
        ' is halved.
        Dim v As Double = 3.2 + 1.5, pm As Double = 2.24 + (-2 - 2.4)
        Assert.Equal((731 + 47 * pm + 60 * v - 80 * pm ^ 2 - 40 * v ^ 2 - 55 * pm * v) / 2, p, 6)
        ' Just below the speed 3.2, at 3.18, halving alone does not give the same value.
        Assert.NotEqual(limite / 2, p, 3)
        Dispersion = 2
    End Sub

    <Fact> Sub Gauss_reste_dans_trois_ecarts_types()
        For i As Integer = 1 To 500
            ' Over 500 draws, the result stays within three standard deviations of 2.
            Assert.InRange(CDbl(gauss(2.0)), -6.0, 6.0)
        Next
    End Sub

    <Fact> Sub Nom_de_fichier_sans_chemin()
        Assert.Equal("laser1.rtf", extrait_nom_fichier("C:\SIMDI\aide\laser1.rtf"))
        Assert.Equal("laser1.rtf", extrait_nom_fichier("laser1.rtf"))
        ' A path that ends in a backslash has no file name and gives "".
        Assert.Equal("", extrait_nom_fichier("C:\SIMDI\"))
    End Sub
End Class
