Imports System.IO
Imports Xunit
Imports Peinture.Module1

''' <summary>
''' xUnit builds a new PeintureTests for each test, but Ecran is the shared My.Forms default
''' instance, so a test that changes factors, dispersion or the model must put them back to 20, 20,
''' 25, 0, 2, 2 and level 2 itself, as several tests do at their end.
''' </summary>
Public Class PeintureTests
    Private ReadOnly Ecran As Peinture.Animation1 = Peinture.My.MyProject.Forms.Animation1

    Public Sub New()
        ' Later tests move the working directory to the temp folder to reach the missing-file
        ' message, so each test resets it to the test binaries folder, where the forms find their
        ' files by relative path.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Ecran.Show()
    End Sub

    ''' <summary>
    ''' Arguments follow the Facteurs index order, which Reglage_des_six_facteurs reads back as
    ''' Diluant, Temperature, Distance, Ouverture, Pression and Vitesse; setting Value goes through
    ''' the form's own change handling, which fills those globals.
    ''' </summary>
    Private Sub Regler(ByVal dil As Double, ByVal tem As Double, ByVal dis As Double, ByVal ouv As Double, ByVal pre As Double, ByVal vit As Double)
        Dim v() As Double = {dil, tem, dis, ouv, pre, vit}
        For i As Integer = 0 To 5
            Ecran.Facteurs(i).Value = v(i)
        Next
    End Sub

    ' Les aspects tirés en quelques essais espacés (le tirage se réamorce sur l'horloge).
    Private Function Aspects(ByVal n As Integer) As List(Of String)
        ' The 10 ms pause between draws lets the clock-seeded draw change, so 40 calls give a
        ' spread of aspects instead of one repeated answer.
        Aspects = New List(Of String)
        For i As Integer = 1 To n
            Aspects.Add(ReponseAspect())
            Threading.Thread.Sleep(10)
        Next
    End Function

    <Fact> Sub Demarrage_facteurs_initialises_et_demo()
        ' These are the start values; the bounds are checked against Fact_etu n1 and n2, converted
        ' to Decimal because the controls hold Decimal.
        Dim attendus() As Decimal = {20, 20, 25, 0, 2, 2}
        For i As Integer = 0 To 5
            Assert.Equal(attendus(i), Ecran.Facteurs(i).Value)
            Assert.Equal(CDec(Peinture.GLOBAL.Fact_etu(i).n1), Ecran.Facteurs(i).Minimum)
            Assert.Equal(CDec(Peinture.GLOBAL.Fact_etu(i).n2), Ecran.Facteurs(i).Maximum)
        Next
        Assert.True(Demo)
        Assert.DoesNotContain("SIMDI PE", Ecran.Text)
    End Sub

    <Fact> Sub Reglage_des_six_facteurs()
        ' Mixes a negative and a fractional value so sign and decimals are both checked; the
        ' defaults are set again afterwards for the following tests.
        Regler(35, 12, 28, -2, 3.5, 4)
        Assert.Equal({35.0, 12.0, 28.0, -2.0, 3.5, 4.0}, {CDbl(Diluant), CDbl(Temperature), CDbl(Distance), CDbl(Ouverture), CDbl(Pression), CDbl(Vitesse)})
        Regler(20, 20, 25, 0, 2, 2)
    End Sub

    <Fact> Sub Essai_couleur_et_aspect()
        ' Nb_mesure is read before the click so the test can show that one Essai adds exactly one
        ' measure and that the counter label follows it.
        Dim n As Short = Nb_mesure
        Ecran.Essai.PerformClick()
        Assert.Matches("^Couleur : \d+[.,]\d\d$", Ecran.ec_couleur.Text)
        Assert.Matches("^Aspect : (COULURE|TENDU|ORANGE)$", Ecran.ec_aspect.Text)
        Assert.Equal(n + 1, Nb_mesure)
        Assert.Equal("Essais : " & Nb_mesure, Ecran.NB_essai.Text)
    End Sub

    <Fact> Sub Modele_change_les_deux_reponses()
        Ecran.MenuModèle.PerformClick()
        Dim modele As Peinture.Choix_modèle = Peinture.My.MyProject.Forms.Choix_modèle
        Regler(40, 20, 30, 3, 2, 2)
        ' With dispersion 0 Calcul has no noise, so c1 can be compared exactly with the phase 2
        ' result below.
        dispersion = 0
        modele.Option1.Checked = True
        Assert.Equal(1, CInt(Phase))
        Dim c1 As Double = Calcul()
        ' Lowering the fifth factor to 1 is meant to make COULURE reachable among 40 draws in
        ' phase 1.
        Regler(40, 20, 30, 3, 1, 2)
        Assert.Contains("COULURE", Aspects(40))
        modele.Option2.Checked = True
        Assert.Equal(2, CInt(Phase))
        Regler(40, 20, 30, 3, 2, 2)
        ' At the same settings, phase 2 gives a colour 2 + 1.5 = 3.5 lower than phase 1, checked
        ' to two decimals.
        Assert.Equal(c1 - 2 - 1.5, Calcul(), 2)
        ' Calcul returns Couleur truncated to two decimals: with Couleur 12.349, Int(1234.9) / 100
        ' gives 12.34.
        Assert.Equal(Int(Couleur * 100) / 100, Calcul(), 9)
        ' The dialog is closed and dispersion and factors go back to their defaults, because Ecran
        ' is shared.
        modele.Command1.PerformClick()
        dispersion = 2
        Regler(20, 20, 25, 0, 2, 2)
    End Sub

    <Fact> Sub Urne_de_phase_2_bornee_a_zero()
        ' L'interaction rend la coulure négative : bornée à zéro, l'urne n'a aucune boule COULURE.
        Phase = 2
        ' Phase is set directly, without the model dialog.
        Regler(40, 20, 30, -3, 3.5, 2)
        Assert.DoesNotContain("COULURE", Aspects(40))
        Regler(20, 20, 25, 0, 2, 2)
    End Sub

    <Fact> Sub Dispersion_regle_la_dispersion_de_la_couleur()
        Ecran.MenuDispersion.PerformClick()
        Dim disp As Peinture.Choix_dispersion = Peinture.My.MyProject.Forms.Choix_dispersion
        Dim ecart = Function()
                        ' d keeps the level under test, because each pass sets dispersion to 0 for
                        ' the reference draw.
                        Dim d As Short = dispersion, max As Double = 0
                        For i As Integer = 1 To 40
                            dispersion = 0 : Dim reference As Double = Calcul()
                            dispersion = d : max = Math.Max(max, Math.Abs(Calcul() - reference))
                            Threading.Thread.Sleep(10)
                        Next
                        Return max
                    End Function
        disp.Option1.Checked = True
        Assert.Equal(1S, dispersion)
        ' Level 1 must keep every gap within 0.61; the lower bound 0.61 for level 3 means at least
        ' one of the 40 draws must go past it.
        Assert.InRange(ecart(), 0.0, 0.61)
        disp.Option3.Checked = True
        Assert.Equal(3S, dispersion)
        Assert.InRange(ecart(), 0.61, 2.41)
        ' Level 2 is the default and is selected again before the dialog closes.
        disp.Option2.Checked = True
        disp.Command1.PerformClick()
    End Sub

    <Fact> Sub Gauss_reste_dans_trois_ecarts_types()
        For i As Integer = 1 To 500
            ' 1.2 is three times the 0.4 passed in; 500 draws must all stay inside that band.
            Assert.InRange(gauss(0.4), -1.2, 1.2)
        Next
    End Sub

    ' Moyennes d'interaction, loi F et ajustement du modèle, sur lesquels repose l'analyse.
    <Fact> Sub Analyse_interactions_loi_F_et_plan_sature()
        ' An 8-run table with 7 columns; init_plandexp builds the plan that calcul_interaction
        ' reads.
        Peinture.GLOBAL.table = 8 : Peinture.GLOBAL.Nb_colonne = 7
        Peinture.GLOBAL.init_plandexp()
        For k As Integer = 1 To 8
            ' The eight means are 1.25 to 8.25, and from them the interaction mean for (1, 1, 2)
            ' must come out at 1.75.
            Peinture.GLOBAL.Calc_result(k).Moy = k + 0.25
        Next
        Peinture.GLOBAL.calcul_interaction(1, 1, 2)
        Assert.Equal(1.75, Peinture.GLOBAL.Moy_interactions(1, 1), 9)
        ' F sous 1 : le seuil reste une probabilité (Paulson, puis loi normale symétrique).
        Assert.InRange(Peinture.statistique.LoiF(0.2, 10, 30), 0.0057, 0.0059)
        ' Plan saturé (8 essais, 7 colonnes, une répétition) : pas de résidu, s2 nul et R2 ajusté 1.
        Peinture.GLOBAL.X_lig = 8 : Peinture.GLOBAL.X_col = 7 : Peinture.GLOBAL.Répétition = 1
        ' The arrays run from 0, so bounds 7 and 8 hold 1-based indexes up to X_col = 7 and X_lig
        ' = 8; only one response is set to a nonzero value.
        Peinture.GLOBAL.x = New Double(7, 8) {} : Peinture.GLOBAL.coeft = New Double(7) {}
        Peinture.GLOBAL.Result_essais(1, 1) = 2
        Peinture.matriciel.Calcul_vecteurs_variance()
        Assert.Equal({0.0, 1.0}, {Peinture.GLOBAL.s2, Peinture.GLOBAL.R2ajust})
    End Sub

    <Fact> Sub Mise_en_situation()
        Ecran.MenuSituation.PerformClick()
        Dim s As Peinture.Situation = Peinture.My.MyProject.Forms.Situation
        Assert.Contains("Description de l'installation", s.Texte.Text)
        ' Each button loads a different section into Texte, which the following assertions tell
        ' apart by a heading.
        s.générale.PerformClick()
        Assert.Contains("Présentation générale", s.Texte.Text)
        s.mission.PerformClick()
        Assert.Contains("Votre mission", s.Texte.Text)
        s.Quitter.PerformClick()
        Assert.False(s.Visible)
        ' The temp folder has no Peinture2.rtf, so showing a new Situation brings up a window with
        ' this exact title; FermerFenetre closes it and returns the title.
        Environment.CurrentDirectory = Path.GetTempPath()
        Dim autre As New Peinture.Situation
        Dim titre As String = "Ficher ""Peinture2.rtf"" introuvable, préciser le chemin"
        Assert.Equal(titre, FermerFenetre(titre, AddressOf autre.Show))
        autre.Hide()
    End Sub

    <Fact> Sub Licence_a_propos_quitter()
        Ecran.MenuLicence.PerformClick()
        Dim lic As Peinture.Licence = Peinture.My.MyProject.Forms.Licence
        lic.Button_new.PerformClick()
        Dim fen As Peinture.Fen_installation = Peinture.My.MyProject.Forms.Fen_installation
        Assert.True(fen.Visible)
        ' Installer checks that the name is stored as typed and the password is not stored as
        ' typed; Demo is still true afterwards.
        Installer(fen.UserTxtBox, fen.PwdTxtBox, fen.Button_new)
        Assert.True(Demo)
        fen.Close()
        ' Button2 removes the licence, and VerifierLicenceSupprimee then finds no name and no
        ' password.
        lic.Button2.PerformClick()
        VerifierLicenceSupprimee()
        lic.Close()
        Ecran.Apropos.PerformClick()
        Assert.Contains(Titre, Peinture.My.MyProject.Forms.Aproposde.Texte.Text)
        ' A separate Animation1 is created so that Quitter disposes it and not the shared Ecran
        ' used by the other tests.
        Dim autre As New Peinture.Animation1
        autre.Show()
        autre.Quitter.PerformClick()
        Assert.True(autre.IsDisposed)
    End Sub
End Class
