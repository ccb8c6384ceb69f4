''' <summary>
''' Runs a timed trial of a simulated process whose eight factor settings come from scroll bars and
''' are held in shared variables. Each scroll handler copies the released value into its label and
''' its shared variable. Marche_Click then locks the scroll bars, adds one trial and 1300 to the
''' cost, and starts horloge. horloge_Tick steps through the pos images, calls Calcul at tick 23 to
''' show a noisy response built from the shared factors, and unlocks everything at tick 26. Calcul
''' draws its noise from gauss, with a spread chosen by dispersion.
''' </summary>
Public Class principale
    Dim t As Short

    ''' <summary>
    ''' Seeds every factor that Calcul reads, so a run made before any scroll bar is moved uses
    ''' these values. In this class only horloge_Tick re-enables Marche, at t = 26.
    ''' </summary>
    Private Sub Mach_lav_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
        dispersion = 2 'facteur de dispersion par défaut
        Nb_mesure = 0
        t = 0

        Agitation = 2
        Rotation = 2
        rangement = 0
        Temps1 = 40
        Temps2 = 40
        Conc_grais = 3
        Matiere = 2
        Magnetisme = 20

        Marche.Enabled = False
        Class_protect.testlicence() 'appel de la classe protège-logiciel
    End Sub

    Private Function Calcul()
        Dim a As Double
        a = 24 - Agitation ^ 2 * 1.1 - Math.Log(Rotation ^ 4 + 1) - Math.Log((Temps1 - 20) * 3 + 4)
        a = a - Math.Log((Temps2 - 20) * 4 + 5) + Conc_grais ^ 2
        a = a + Math.Exp(Math.Sqrt(Matiere)) * 2 + Math.Log(1 + Magnetisme ^ 2) * 1.2
        'Terme en intéraction
        a = a - rangement * (Temps1 - 20) / 500 - Rotation * Math.Sqrt(Temps1 / 2)
        a = a - ((Temps2 - 40) * (Temps1 - 40)) / 80

        ' The Phase 2 terms are weighted by (90 - rangement) / 90: full weight at rangement 0 and
        ' none at 90.
        If Phase = 2 Then
            a = a - (Temps1 - 20) * Magnetisme / 180 - Matiere * Math.Sqrt(Temps2) / 6
            a = a - (2 - Rotation) * (2 - Conc_grais) * 0.8 + (3 - Rotation) * (Magnetisme / 10)
            a = a - ((90 - rangement) / 90) * Math.Log(1 + Magnetisme ^ 2) * 0.6 - ((90 - rangement) / 90) * Conc_grais ^ 2 * 0.6
            a = a + (Agitation - 1) * (Conc_grais - 3) * 1.2
        End If

        Dim b As Double
        ' Maps dispersion 1, 2 and 3 to a standard deviation of 2, 5 and 15. Any other value
        ' leaves b at 0, so no noise is added.
        Select Case dispersion
            Case 1
                b = 2
            Case 2
                b = 5
            Case 3
                b = 15
        End Select
        ' Int rounds toward minus infinity, for example 23.64 + 1.8 = 25.44 gives 25, and 23.64 -
        ' 0.3 = 23.34 gives 23.
        a = Int(a + gauss(b))
        If a < 1 Then
            a = 1
        End If

        ' The "00" format pads to two digits, so 7 becomes "07", while 123 stays "123".
        Calcul = a.ToString("00")
    End Function

    ''' <summary>
    ''' These Change routines run only from the matching Scroll handler, once the thumb is released.
    ''' Each keeps the label and the variable Calcul reads in step.
    ''' </summary>
    Private Sub Cmd_agitation_Change(ByVal newScrollValue As Integer)
        Ec_agitation.Text = CStr(newScrollValue)
        Agitation = newScrollValue
    End Sub

    Private Sub Cmd_conc_grais_Change(ByVal newScrollValue As Integer)
        Ec_conc_grais.Text = CStr(newScrollValue)
        Conc_grais = newScrollValue
    End Sub

    Private Sub cmd_magnetisme_Change(ByVal newScrollValue As Integer)
        ec_magnetisme.Text = CStr(newScrollValue)
        Magnetisme = newScrollValue
    End Sub

    Private Sub cmd_matiere_Change(ByVal newScrollValue As Integer)
        ec_matiere.Text = CStr(newScrollValue)
        Matiere = newScrollValue
    End Sub

    ''' <summary>
    ''' Only 0 shows "Horizontal", and any other position shows "Vertical". The raw number is still
    ''' what enters Calcul's rangement terms.
    ''' </summary>
    Private Sub Cmd_rangement_Change(ByVal newScrollValue As Integer)
        If newScrollValue = 0 Then
            Ec_rangement.Text = "Horizontal"
        Else
            Ec_rangement.Text = "Vertical"
        End If
        rangement = newScrollValue
    End Sub

    Private Sub Cmd_rotation_Change(ByVal newScrollValue As Integer)
        Ec_rotation.Text = CStr(newScrollValue)
        Rotation = newScrollValue
    End Sub

    Private Sub Cmd_temps1_Change(ByVal newScrollValue As Integer)
        Ec_temps1.Text = CStr(newScrollValue)
        Temps1 = newScrollValue
    End Sub

    Private Sub Cmd_temps2_Change(ByVal newScrollValue As Integer)
        Ec_temps2.Text = CStr(newScrollValue)
        Temps2 = newScrollValue
    End Sub

    ''' <summary>
    ''' Shell looks for PlanTaguchi.exe by name. Any error raised there jumps to L0, which lets the
    ''' user pick an executable instead. Cancelling the dialog ends the routine without starting
    ''' anything.
    ''' </summary>
    Sub Ellipse_Click(eventSender As System.Object, eventArgs As System.EventArgs)
        On Error GoTo L0
        Call Shell("PlanTaguchi.exe", vbNormalFocus)
        Exit Sub
L0:
        Dim nom_fich As String = ""
        OpenFileDialog1.Title = "Ficher ""PlanTaguchi.exe"" introuvable, préciser le chemin"
        OpenFileDialog1.Filter = "(*.exe)|*.exe"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName <> "" Then

            nom_fich = OpenFileDialog1.FileName
            If nom_fich <> "" Then
                Call Shell(nom_fich, vbNormalFocus)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the Box-Muller transform to turn two uniform draws into a standard normal r. Draws with
    ''' |r| &gt; 3 are rejected, so the result always lies within three standard deviations. r
    ''' starts at 5 to force the first pass. For a = 0.5 and b = 0, r = sqrt(1.386) × 1 = 1.177,
    ''' which times 5 gives 5.89.
    ''' </summary>
    Function gauss(ByRef ecartype As Double) As Double
        Dim r As Double = 5
        Dim a As Double
        Dim b As Double
        Dim y As Double
        ' A Static local keeps its value between calls, so Randomize runs only on this form
        ' instance's first call.
        Static amorce As Boolean

        'Calcul d'une valeur aléatoire à distribution normale
        Do While Math.Abs(r) > 3
            If Not amorce Then Randomize() : amorce = True
            a = Rnd()
            b = Rnd()
            r = Math.Sqrt(-2 * Math.Log(a)) * Math.Cos(2 * Math.PI * b)
        Loop
        y = r * ecartype
        gauss = y
    End Function

    ''' <summary>
    ''' t counts 100 ms ticks from Marche_Click. The images go pos1 to pos5 and back to pos2, then
    ''' pos6 to pos10 and back to pos1, swapping visibility in pairs. Ticks with no matching line,
    ''' such as 6, 7 and 16 to 19, keep the current image. Each single-line If applies to every
    ''' statement after Then, colons included.
    ''' </summary>
    Private Sub horloge_Tick(eventSender As System.Object, eventArgs As System.EventArgs) Handles horloge.Tick
        t += 1S
        If t = 2 Then pos1.Visible = False : pos2.Visible = True
        If t = 3 Then pos2.Visible = False : pos3.Visible = True
        If t = 4 Then pos3.Visible = False : pos4.Visible = True
        If t = 5 Then pos4.Visible = False : pos5.Visible = True
        If t = 8 Then pos5.Visible = False : pos4.Visible = True
        If t = 9 Then pos4.Visible = False : pos3.Visible = True
        If t = 10 Then pos3.Visible = False : pos2.Visible = True
        If t = 11 Then pos2.Visible = False : pos6.Visible = True
        If t = 12 Then pos6.Visible = False : pos7.Visible = True
        If t = 13 Then pos7.Visible = False : pos8.Visible = True
        If t = 14 Then pos8.Visible = False : pos9.Visible = True
        If t = 15 Then pos9.Visible = False : pos10.Visible = True
        If t = 20 Then pos10.Visible = False : pos9.Visible = True
        If t = 21 Then pos9.Visible = False : pos8.Visible = True
        If t = 22 Then pos8.Visible = False : pos7.Visible = True
        ' Calcul runs once per trial. The scroll bars are locked from Marche_Click until t = 26,
        ' so it sees the settings in force when the run started.
        If t = 23 Then pos7.Visible = False : pos6.Visible = True : résidus.Text = Calcul()
        If t = 24 Then pos6.Visible = False : pos2.Visible = True
        If t = 25 Then pos2.Visible = False : pos1.Visible = True
        ' Stopping horloge here keeps t from reaching later values. Unlocking the controls lets
        ' the next trial begin.
        If t = 26 Then
            horloge.Enabled = False
            Marche.Enabled = True
            Cmd_agitation.Enabled = True
            Cmd_rotation.Enabled = True
            Cmd_rangement.Enabled = True
            Cmd_temps1.Enabled = True
            Cmd_temps2.Enabled = True
            Cmd_conc_grais.Enabled = True
            cmd_matiere.Enabled = True
            cmd_magnetisme.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' horloge raises Tick on the UI thread, so resetting t after enabling it still happens before
    ''' the first tick.
    ''' </summary>
    Private Sub Marche_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles Marche.Click
        Marche.Enabled = False
        horloge.Interval = 100 'base de temps de l'horloge
        horloge.Enabled = True 'démarre l'horloge
        t = 0
        Cmd_agitation.Enabled = False
        Cmd_rotation.Enabled = False
        Cmd_rangement.Enabled = False
        Cmd_temps1.Enabled = False
        Cmd_temps2.Enabled = False
        Cmd_conc_grais.Enabled = False
        cmd_matiere.Enabled = False
        cmd_magnetisme.Enabled = False
        ' CDbl throws if either label holds non-numeric text. From "3" and "2600" a run gives "4"
        ' and "3900".
        Nb_essai.Text = CStr(CDbl(Nb_essai.Text) + 1)
        Cout.Text = CStr(CDbl(Cout.Text) + 1300)
    End Sub

    Sub Quitter_Popup(eventSender As System.Object, eventArgs As System.EventArgs)
        ' Forwards to Quitter_Click, so both close the form in the same way.
        Call Quitter_Click(eventSender, eventArgs)
    End Sub


    Sub Quitter_Click(eventSender As System.Object, eventArgs As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only EndScroll is acted on, so intermediate drag positions never reach the label or the
    ''' shared variable. The other six Scroll handlers follow the same pattern.
    ''' </summary>
    Private Sub Cmd_agitation_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles Cmd_agitation.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Dim ScrollEventTypeEnumVariable As System.Windows.Forms.ScrollEventType = eventArgs.Type
        Select Case ScrollEventTypeEnumVariable
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Cmd_agitation_Change(newScrollValue)
        End Select

    End Sub

    Private Sub Cmd_conc_grais_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles Cmd_conc_grais.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Dim ScrollEventTypeEnumVariable As System.Windows.Forms.ScrollEventType = eventArgs.Type
        Select Case ScrollEventTypeEnumVariable
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Cmd_conc_grais_Change(newScrollValue)
        End Select

    End Sub

    Private Sub cmd_magnetisme_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles cmd_magnetisme.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Dim ScrollEventTypeEnumVariable As System.Windows.Forms.ScrollEventType = eventArgs.Type
        Select Case ScrollEventTypeEnumVariable
            Case System.Windows.Forms.ScrollEventType.EndScroll
                cmd_magnetisme_Change(newScrollValue)
        End Select

    End Sub

    Private Sub cmd_matiere_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles cmd_matiere.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Dim ScrollEventTypeEnumVariable As System.Windows.Forms.ScrollEventType = eventArgs.Type
        Select Case ScrollEventTypeEnumVariable
            Case System.Windows.Forms.ScrollEventType.EndScroll
                cmd_matiere_Change(newScrollValue)
        End Select

    End Sub
    Private Sub Cmd_rangement_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles Cmd_rangement.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Dim ScrollEventTypeEnumVariable As System.Windows.Forms.ScrollEventType = eventArgs.Type
        Select Case ScrollEventTypeEnumVariable
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Cmd_rangement_Change(newScrollValue)
        End Select

    End Sub

    Private Sub Cmd_rotation_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles Cmd_rotation.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Dim ScrollEventTypeEnumVariable As System.Windows.Forms.ScrollEventType = eventArgs.Type
        Select Case ScrollEventTypeEnumVariable
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Cmd_rotation_Change(newScrollValue)
        End Select

    End Sub

    Private Sub Cmd_temps1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles Cmd_temps1.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Dim ScrollEventTypeEnumVariable As System.Windows.Forms.ScrollEventType = eventArgs.Type
        Select Case ScrollEventTypeEnumVariable
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Cmd_temps1_Change(newScrollValue)
        End Select

    End Sub

    Private Sub Cmd_temps2_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles Cmd_temps2.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Dim ScrollEventTypeEnumVariable As System.Windows.Forms.ScrollEventType = eventArgs.Type
        Select Case ScrollEventTypeEnumVariable
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Cmd_temps2_Change(newScrollValue)
        End Select

    End Sub


    Private Sub DispersionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DispersionToolStripMenuItem.Click
        ' A new instance is created on each click, so repeated clicks open several independent
        ' windows. The handlers at the end use the default form instances instead.
        Dim disp As New dispersions
        disp.Show()
    End Sub

    Private Sub ModèleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModèleToolStripMenuItem.Click
        Dim mod_form As New modèles
        mod_form.Show()
    End Sub

    Private Sub EllipseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EllipseToolStripMenuItem.Click
        Dim chem As String, pos As Integer

        On Error GoTo L0
        chem = Application.StartupPath
        ' InStr is 1-based and Remove keeps that many characters, so the path is cut just after
        ' the backslash before the folder. For example, "C:\X\BRIRENEX Plans d'experiences\bin"
        ' gives "C:\X\". If the folder is absent, InStr returns 0 and only the relative file name
        ' remains; a failing start jumps to L0.
        pos = InStr(chem, "\BRIRENEX Plans d'experiences")
        Process.Start(chem.Remove(pos) & "Ixsato\Ellipse II.exe")
        Exit Sub
L0:
        ' Any failure in the block above lands here, including Process.Start not finding the
        ' executable at the composed path.
        MsgBox("Le fichier Ellipse II.exe est introuvable, lancer directement ce fichier depuis le menu démarrer de Windows", vbExclamation, "Fichier introuvable")
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' Closes the form in the same way as Quitter_Click.
        Me.Close()
    End Sub

    Private Sub MiseEnSituationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MiseEnSituationToolStripMenuItem.Click
        ' Uses Visual Basic's default form instance, so repeated clicks show the same window
        ' rather than new ones.
        situation.Show()
    End Sub

    Private Sub AProposToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AProposToolStripMenuItem.Click
        Aproposde.Show()
    End Sub

    Private Sub InstallerLicenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstallerLicenceToolStripMenuItem.Click
        Fen_installation.Show()
    End Sub

    Private Sub SupprimerLicenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerLicenceToolStripMenuItem.Click
        Class_protect.supprime_licence()
    End Sub
End Class
