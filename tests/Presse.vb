Imports System.IO
Imports Xunit
Imports Presse.Module1

Public Class PresseTests
    ''' <summary>
    ''' The same form instance serves every test, so each test restores the sliders, dispersion,
    ''' nb_cycle and Marche it changes.
    ''' </summary>
    Private ReadOnly Ecran As Presse.Animation = Presse.My.MyProject.Forms.Animation

    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Ecran.Show()
    End Sub

    ' Une injection complète ; rend vrai quand la presse est revenue au repos.
    Private Function Injecter() As Boolean
        Ecran.Marche.PerformClick()
        Return Attendre(Function() Not Ecran.Horloge.Enabled)
    End Function

    <Fact> Sub Demarrage_facteurs_par_defaut_et_demo()
        ' G at -1 goes with the hydraulic pressure label, and the other six factors start at their
        ' centre, so their sum is 0.
        Assert.Equal(-1.0, G)
        Assert.Equal("Pression hydraulique", Ecran.AffG.Text)
        Assert.Equal(0.0, a + B + C + D + E + f)
        Assert.True(Demo)
        Assert.True(Ecran.Marche.Enabled)
    End Sub

    <Fact> Sub Reglage_des_sept_facteurs()
        ' Scroll positions map to coded levels, for example 500 on CmdA gives +1 and 210 on cmdB
        ' gives -1; AffC shows 3 for position 30.
        Defiler(Ecran.CmdA, ScrollEventType.EndScroll, 500) : Assert.Equal(1.0, a) : Assert.Equal("500", Ecran.AffA.Text)
        Defiler(Ecran.cmdB, ScrollEventType.EndScroll, 210) : Assert.Equal(-1.0, B)
        Defiler(Ecran.CmdC, ScrollEventType.EndScroll, 30) : Assert.Equal(1.0, C) : Assert.Equal(CStr(3), Ecran.AffC.Text)
        Defiler(Ecran.CmdD, ScrollEventType.EndScroll, 24) : Assert.Equal(-1.0, D)
        Defiler(Ecran.cmdE, ScrollEventType.EndScroll, 45) : Assert.Equal(1.0, E)
        Defiler(Ecran.CmdF, ScrollEventType.EndScroll, 16) : Assert.Equal(1.0, f)
        ' CmdG has two positions: 0 gives +1 and the mould label, 1 gives -1 and the hydraulic
        ' label.
        Defiler(Ecran.CmdG, ScrollEventType.EndScroll, 0) : Assert.Equal(1.0, G) : Assert.Equal("Pression Moule", Ecran.AffG.Text)
        Defiler(Ecran.CmdG, ScrollEventType.EndScroll, 1) : Assert.Equal(-1.0, G) : Assert.Equal("Pression hydraulique", Ecran.AffG.Text)
        For Each barre In {Ecran.CmdA, Ecran.cmdB, Ecran.CmdC, Ecran.CmdD, Ecran.cmdE, Ecran.CmdF}
            ' The highest reachable position of a scroll bar is Maximum - LargeChange + 1, so this
            ' is the middle of its usable range: for 0 to 109 with LargeChange 10 it gives 50.
            Defiler(barre, ScrollEventType.EndScroll, (barre.Minimum + barre.Maximum - barre.LargeChange + 1) \ 2)
        Next
    End Sub

    <Fact> Sub Injection_mesure_et_limite_de_demo()
        Ecran.NB_essai.Text = "0"
        ' The count shown next to NumericEdit sets nb_cycle, the number of pieces per injection.
        Ecran.NumericEdit.Value = 2
        Assert.Equal(2S, nb_cycle)
        Dim cout As Double = Val(Ecran.Cout.Text)
        Ecran.Marche.PerformClick()
        ' During an injection the sliders and Marche are disabled; they must come back once
        ' Horloge stops.
        Assert.True(Attendre(Function() Not Ecran.CmdA.Enabled AndAlso Not Ecran.Marche.Enabled))
        Assert.True(Attendre(Function() Not Ecran.Horloge.Enabled))
        Assert.Matches("^\d\d[.,]\d\d%$", Ecran.ec_retrait.Text)
        Assert.Equal(Format(retrait, "00.00") & "%", Ecran.ec_retrait.Text)
        ' The cost shown goes up by 50 for this two-piece injection, and NB_essai counts pieces,
        ' not injections.
        Assert.Equal(cout + 50, Val(Ecran.Cout.Text))
        Assert.Equal("2", Ecran.NB_essai.Text)
        Assert.True(Ecran.Marche.Enabled)
        Assert.True(Ecran.CmdG.Enabled)
        Ecran.Button1.PerformClick()
        Dim mesure As Presse.Wmesure = Presse.My.MyProject.Forms.Wmesure
        Assert.Equal(2, mesure.Liste.Items.Count)
        Assert.Contains(Format(retraits(1), "00.00"), mesure.Liste.Items(1).ToString())
        ' Au-delà de deux pièces, la démonstration s'arrête avec son message.
        Ecran.NumericEdit.Value = 3
        ' Three more pieces take the count from 2 to 5, past the demonstration limit; its message
        ' is closed while Marche stays disabled, and the lambda drops Injecter's result.
        Assert.Equal("SIMDI 2006", FermerFenetre("SIMDI 2006", Sub() Injecter()))
        Assert.Equal("5", Ecran.NB_essai.Text)
        Assert.False(Ecran.Marche.Enabled)
        ' La fenêtre de mesure restée ouverte montre les pièces de la dernière injection.
        Ecran.Button1.PerformClick()
        Assert.Equal(3, mesure.Liste.Items.Count)
        mesure.Close()
        ' Marche is enabled again and nb_cycle goes back to 1 for the following tests.
        Ecran.Marche.Enabled = True
        Ecran.NumericEdit.Value = 1
    End Sub

    <Fact> Sub Calcul_moyenne_des_pieces_et_termes_de_phase_2()
        ' Fixed codes and dispersion 0 make retrait deterministic, so the phase 2 difference is
        ' exactly 0.05 - 0.04 + 0.03 = 0.04.
        a = 1 : B = 1 : C = 0 : D = 1 : E = 1 : f = 0 : G = 1
        dispersion = 0 : nb_cycle = 1
        Phase = 1 : Calcul() : Dim p1 As Double = retrait
        Phase = 2 : Calcul()
        Assert.Equal(0.05 - 0.04 + 0.03, retrait - p1, 9)
        ' With 10 pieces and level 3, retrait is the mean of retraits; each piece lies within 0.18
        ' of p1 + 0.04, and more than one distinct value shows noise drawn for each piece.
        dispersion = 3 : nb_cycle = 10
        Calcul()
        Assert.Equal(10, retraits.Length)
        Assert.Equal(retraits.Average(), retrait, 9)
        Assert.All(retraits, Sub(r) Assert.InRange(r, p1 + 0.04 - 0.18, p1 + 0.04 + 0.18))
        Assert.True(retraits.Distinct().Count() > 1)
        a = 0 : B = 0 : D = 0 : E = 0 : G = -1 : dispersion = 2 : nb_cycle = 1
    End Sub

    <Fact> Sub Parametrage_modele_et_dispersion()
        Ecran.fixe_dispersion.PerformClick()
        Dim disp As Presse.Choix_dispersion = Presse.My.MyProject.Forms.Choix_dispersion
        Assert.True(disp.Visible)
        ' Checking an option sets dispersion at once, before Command1 closes the dialog.
        disp.Option3.Checked = True
        Assert.Equal(3S, dispersion)
        disp.Option2.Checked = True
        disp.Command1.PerformClick()
        Ecran.modèle.PerformClick()
        Dim modele As Presse.Choix_modèle = Presse.My.MyProject.Forms.Choix_modèle
        Assert.True(modele.Visible)
        modele.Option1.Checked = True
        Assert.Equal(1S, Phase)
        ' Option2 sets Phase to 2, and that value stays after Command1.
        modele.Option2.Checked = True
        modele.Command1.PerformClick()
        Assert.Equal(2S, Phase)
    End Sub

    <Fact> Sub Mise_en_situation()
        Ecran.situation.PerformClick()
        Dim aide = Presse.Aide.DefInstance
        Assert.Contains("presse", aide.Texte.Text)
        aide.Quitter.PerformClick()
        ' Quitter disposes the help window, so Aide.DefInstance gives a new one for the
        ' missing-file check below.
        Assert.True(aide.IsDisposed)
        Environment.CurrentDirectory = Path.GetTempPath()
        Dim titre As String = "Ficher ""Presse.rtf"" introuvable, préciser le chemin"
        Assert.Equal(titre, FermerFenetre(titre, AddressOf Ecran.situation.PerformClick))
        Presse.Aide.DefInstance.Close()
        ' extrait_nom_fichier keeps only the file name of a full path.
        Assert.Equal("Presse.rtf", extrait_nom_fichier("C:\SIMDI\Presse.rtf"))
    End Sub

    <Fact> Sub Ixsato_lance_le_compagnon_ou_previent()
        ' The shared helper checks that a Ellipse II process starts, then that the temp folder
        ' gives the Fichier introuvable message.
        CompagnonLanceOuPrevient(AddressOf Ecran.ellipse.PerformClick)
    End Sub

    <Fact> Sub Licence_a_propos_quitter()
        Ecran.MenuItem2.PerformClick()
        Dim fen As Presse.Fen_installation = Presse.My.MyProject.Forms.Fen_installation
        Installer(fen.UserTxtBox, fen.PwdTxtBox, fen.Button_new)
        Assert.True(Demo)
        ' MenuItem3 removes the licence that MenuItem2's installation window just saved.
        Ecran.MenuItem3.PerformClick()
        VerifierLicenceSupprimee()
        fen.Close()
        Ecran.apropos.PerformClick()
        Assert.Contains(Titre, Presse.My.MyProject.Forms.Aproposde.Texte.Text)
        Dim autre As New Presse.Animation
        autre.Show()
        ' On a separate instance, Fichiers disposes the form, which leaves the shared Ecran in
        ' place.
        autre.Fichiers.PerformClick()
        Assert.True(autre.IsDisposed)
    End Sub
End Class
