''' <summary>
''' Runs a laser trial simulator form: the knobs and track bar turn settings into shared factor
''' values, and the start button flashes the beam on a timer before the results are computed and
''' shown. Load sets the data paths and starting factor values, checks the licence and disables the
''' start button. Each start resets the tick counter, starts the timer, counts the trial and adds 80
''' to the cost. When the timer reaches 20 ticks it stops, calls Calcul and shows depth and aspect.
''' Menu items open help, about and installation windows or remove the licence.
''' </summary>
Public Class Animation1
    Dim t As Short
    ''' <summary>
    ''' Opening the menu shows the about window through the click handler.
    ''' </summary>
    Sub apropos_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Apropos.Popup
        apropos_Click(eventSender, eventArgs)
    End Sub

    Sub apropos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Apropos.Click
        F_Aproposde.Show()
    End Sub

    Private Sub fixe_dispersion_Click()
        F_Choix_dispersion.Show()
    End Sub

    Sub Dispersion1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dispersion1.Click
        F_Choix_dispersion.Show()
    End Sub


    Private Sub Animation_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        projet.path_installation = Application.StartupPath
        Dim n As String = Application.UserAppDataPath
        ' InStr is 1-based, so Remove keeps the text up to and including the backslash before
        ' SIMDI; if SIMDI is missing, InStr gives 0 and only "SIMDI SUITE PE" remains.
        Dim i As Integer = InStr(n, "\SIMDI")
        n = n.Remove(i)
        n = n + "SIMDI SUITE PE"
        projet.path_data = n

        En_Marche.Enabled = False
        Class_protect.testlicence()
        ' Factors start at 0, with spot, dispersion and phase at 2.
        défocalisation = 0
        Puissance = 0
        Vitesse = 0
        spot = 2
        Dispersion = 2
        Phase = 2
        Nb_mesure = 0
        SonOK = True
        cleOK = True
    End Sub

    Private Sub horloge_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Horloge.Tick
        ' Each tick flips the beam's visibility, so 20 ticks give 10 flashes.
        If faisceau.Visible = False Then
            faisceau.Visible = True
            nb_cycle = nb_cycle + 1
        Else
            faisceau.Visible = False
            nb_cycle = nb_cycle + 1
        End If
        If nb_cycle = 20 Then 'le cycle dure 0,2 s
            Horloge.Stop()
            If Demo = False Then En_Marche.Enabled = True
            faisceau.Visible = False
            Calcul()
            ' Aspect gains 30 after each Calcul, but is reset to 0 when depth is 0 or below.
            aspect = aspect + 30
            If profondeur <= 0 Then
                profondeur = 0
                aspect = 0
            End If
            ' Depth is shown divided by 10, with two digits.
            ec_profondeur.Text = Format(profondeur / 10, "00")
            If aspect < 0 Then aspect = 0
            Ec_aspect.Text = Format(aspect, "00")
        Else

        End If
    End Sub

    Private Sub modèle_Click()
        F_choix_modèle.Show()
    End Sub

    Private Sub En_Marche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles En_Marche.Click
        ' Resetting the counter gives the next run a full 20 ticks.
        nb_cycle = 0
        Horloge.Start()
        En_Marche.Enabled = False
        NB_essai.Text = Val(NB_essai.Text) + 1
        Dim cout_essai As Integer
        ' Val reads the leading number and ignores the trailing " €", so a cost of " 80 €" becomes
        ' 160.
        cout_essai = Val(cout.Text) + 80
        cout.Text = Str(cout_essai) + " €"

    End Sub

    Private Sub situation_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles situation.Click
        F_laser_aide.Show()
    End Sub

    Private Sub Ellipse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ellipse.Click
        On Error GoTo localError
        Dim j As Integer
        Dim N As String = Application.StartupPath
        ' The Ellipse II path is built beside the install folder; any failure to start it jumps to
        ' the message below.
        j = InStr(N, "\SIMDI Plans d'experiences")
        N = N.Remove(j)
        N = N + "Ixsato\Ellipse II.exe"
        Process.Start(N)
        Exit Sub
localError:
        MsgBox("Le fichier Ellipse II.exe est introuvable, lancer directement ce fichier depuis le menu démarrer de Windows", MsgBoxStyle.Exclamation, "Fichier introuvable")

    End Sub


    Private Sub GabKnob1_KnobValueChanged(ByVal KnobValue As Integer) Handles GabKnob1.KnobValueChanged
        aff_vit.Text = "Vitesse (Vit) = " + Str(GabKnob1.KnobValeur * 5)
        ' A knob value of 16 gives speed 80 and a factor of 1.68*(80-50)/30 = 1.68, while 10 gives
        ' speed 50 and a factor of 0.
        Vitesse = 1.68 * (GabKnob1.KnobValeur * 5 - 50) / 30
    End Sub

    Private Sub GabKnob2_KnobValueChanged(ByVal KnobValue As Integer) Handles GabKnob2.KnobValueChanged
        Aff_pui.Text = "Puissance (Pui) = " + Str(GabKnob2.KnobValeur * 10)
        ' Power is centred on 500 with a step of 200, so a knob value of 70 gives 700 and a factor
        ' of 1.68.
        Puissance = 1.68 * (GabKnob2.KnobValeur * 10 - 500) / 200
    End Sub

    Private Sub GabKnob3_KnobValueChanged(ByVal KnobValue As Integer) Handles GabKnob3.KnobValueChanged
        Aff_def.Text = "Défocalisation (Def) = " + Str(GabKnob3.KnobValeur)
        ' Defocus is 0 at 25 and changes by 1.68 for every 7.5 units.
        défocalisation = 1.68 * (GabKnob3.KnobValeur - 25) / 7.5
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Aff_spot.Text = "Type de spot (Spo) = S" + Str(TrackBar1.Value)
        spot = TrackBar1.Value
    End Sub

    Private Sub Fichier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fichier.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        fen_installation.Show()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Class_protect.supprime_licence()
    End Sub


End Class
