''' <summary>
''' A Windows Forms window that simulates cycles of a press: scroll bars set seven coded factor
''' levels held in shared variables a, B, C, D, E, f and G, and Marche starts a timer that animates
''' the screw and mould pictures over twelve ticks. At the end of a cycle, Calcul is called and the
''' shared retrait is shown as a percentage. Load must run first, because it sets the data paths,
''' the licence check and the default levels that Calcul later reads. Menu items open the companion
''' forms or an external program.
''' </summary>
Friend Class Animation
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    ''' <summary>
    ''' Single shared instance handed out by DefInstance. It is created on first read and again
    ''' after the form is disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Animation
    ''' <summary>
    ''' Set only while DefInstance builds a new form, so the constructor knows to register that form
    ''' as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.Animation)
    End Sub
    Public Sub New()
        MyBase.New()
        ' An instance registers itself only when none exists, either because DefInstance is
        ' creating it or because this class holds the program's entry point. Any exception while
        ' reading the entry point is swallowed, and no instance is registered.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub
    Public Shared Property DefInstance() As Animation
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Animation()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Each Popup handler forwards to its Click handler, so opening the menu item acts the same as
    ''' clicking it.
    ''' </summary>
    Public Sub apropos_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles apropos.Popup
        apropos_Click(eventSender, eventArgs)
    End Sub
    Public Sub apropos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles apropos.Click
        aproposde.Show()
    End Sub
    Public Sub ellipse_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ellipse.Popup
        ellipse_Click(eventSender, eventArgs)
    End Sub
    Public Sub ellipse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ellipse.Click
        On Error GoTo L0
        Dim Path As String, str_pos As Integer
        Path = Application.StartupPath
        ' InStr is 1-based while Remove takes a 0-based index, so the cut keeps the backslash. For
        ' "C:\Prog\SIMDI Plans d'experiences", InStr gives 8 and Remove(8) keeps "C:\Prog\". If
        ' the marker is absent, InStr gives 0 and the path shrinks to the relative part alone.
        str_pos = InStr(Path, "\SIMDI Plans d'experiences")
        Path = Path.Remove(str_pos)
        Path = Path + "Ixsato\Ellipse II.exe"
        ' Any failure in locating or starting the program jumps to L0 and shows a warning instead.
        Process.Start(Path)
        Exit Sub
L0:
        MsgBox("Le fichier Ellipse II.exe est introuvable, lancer directement ce fichier depuis le menu démarrer de Windows", MsgBoxStyle.Exclamation, "Fichier introuvable")
    End Sub
    Public Sub fixe_dispersion_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fixe_dispersion.Popup
        fixe_dispersion_Click(eventSender, eventArgs)
    End Sub
    Public Sub fixe_dispersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fixe_dispersion.Click
        Choix_dispersion.Show()
    End Sub

    Private Sub Animation_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Path As String, str_pos As Integer
        projet.path_installation = Application.StartupPath
        Path = Application.CommonAppDataPath
        ' Same truncation as in ellipse_Click: everything up to and including the backslash before
        ' "SIMDI" is kept, and the data folder name is appended.
        str_pos = InStr(Path, "\SIMDI")
        Path = Path.Remove(str_pos)
        Path = Path + "SIMDI SUITE PE"
        projet.path_data = Path
        Class_protect.testlicence()
        t = 0
        Phase = 2
        dispersion = 2
        ' Factors start at the centre level 0. G starts at -1, the value CmdG_Scroll gives for a
        ' scroll value of 1.
        a = 0
        B = 0
        C = 0
        D = 0
        E = 0
        f = 0
        G = -1
        Cout.Text = 0
        SonOK = True
        cleOK = True
    End Sub

    Private Sub horloge_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Horloge.Tick
        ' With the 250 ms interval set by Marche_Click, a cycle is 12 ticks, about 3 seconds.
        ' Ticks 7, 9 and 10 change nothing, so those frames stay on screen longer.
        t = t + 1
        If t = 1 Then
            ' All level controls and Marche are locked for the whole cycle, so the factors Calcul
            ' reads cannot change mid-cycle.
            CmdA.Enabled = False
            cmdB.Enabled = False
            CmdC.Enabled = False
            CmdD.Enabled = False
            cmdE.Enabled = False
            CmdF.Enabled = False
            CmdG.Enabled = False
            ec_retrait.Text = ""
            Marche.Enabled = False
            Moule1.Visible = False
            Moule2.Visible = True
        End If
        If t = 2 Then
            Vis1.Visible = False
            Vis1b.Visible = True
        End If
        If t = 3 Then
            Vis1b.Visible = False
            Vis2.Visible = True
        End If
        If t = 4 Then
            Vis2.Visible = False
            Vis2b.Visible = True
        End If
        If t = 5 Then
            Vis2b.Visible = False
            vis3.Visible = True
        End If

        If t = 6 Then
            vis3.Visible = False
            vis3b.Visible = True
        End If

        If t = 8 Then

            vis3b.Visible = False
            vis4.Visible = True
            Moule3.Visible = True

        End If
        If t = 11 Then
            vis4.Visible = False
            Vis1.Visible = True

        End If
        If t = 12 Then

            Moule3.Visible = False
            Moule2.Visible = False
            Moule1.Visible = True
            ' The timer stops and t returns to 0 before Calcul runs, so the sequence starts again
            ' at tick 1 on the next run.
            Horloge.Enabled = False
            t = 0
            Calcul()

            ' For example, a retrait of 3.5 is displayed as "03.50%".
            ec_retrait.Text = Format(retrait, "00.00") + "%"
            CmdA.Enabled = True
            cmdB.Enabled = True
            CmdC.Enabled = True
            CmdD.Enabled = True
            cmdE.Enabled = True
            CmdF.Enabled = True
            CmdG.Enabled = True
            If SonOK Then Beep()
            Marche.Enabled = True
            ' NB_essai is compared after the cycle has been counted. With one cycle per run,
            ' Marche is disabled once the third run ends.
            If Demo And Val(NB_essai.Text) > 2 Then
                Marche.Enabled = False
                MsgBox("Le logiciel en mode Démonstration, limité à 3 cycles", MsgBoxStyle.Exclamation, "SIMDI 2006")
            End If
        End If
    End Sub
    Public Sub modèle_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles modèle.Popup
        modèle_Click(eventSender, eventArgs)
    End Sub
    Public Sub modèle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles modèle.Click
        Choix_modèle.Show()
    End Sub
    Public Sub Quitter_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Quitter_Click(eventSender, eventArgs)
    End Sub
    Public Sub Quitter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Animation.DefInstance.Close()
    End Sub
    Public Sub situation_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles situation.Popup
        situation_Click(eventSender, eventArgs)
    End Sub
    Public Sub situation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles situation.Click
        Aide.DefInstance.Show()
    End Sub

    Private Sub Marche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Marche.Click
        Horloge.Interval = 250
        Horloge.Enabled = True
        t = 0
        ' Str puts a leading space before positive numbers, and Val skips that space and stops at
        ' the euro sign. So "0" becomes " 50 €", and the next run reads 50 and shows " 100 €".
        Cout.Text = Str(Val(Cout.Text) + 50) + " €"
        NB_essai.Text = Val(NB_essai.Text) + nb_cycle

    End Sub

    Private Sub Moule3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Moule3.Click

    End Sub

    Private Sub CmdA_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CmdA.Scroll
        AffA.Text = CmdA.Value
        ' Each scroll handler turns the physical setting into a coded level centred on 0. For
        ' example, 500 gives (500-400)/100 = 1 and 300 gives -1.
        a = (CmdA.Value - 400) / 100
    End Sub

    Private Sub cmdB_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles cmdB.Scroll
        AffB.Text = cmdB.Value
        B = (cmdB.Value - 225) / 15
    End Sub

    Private Sub CmdC_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CmdC.Scroll
        ' The label shows a tenth of the scroll value. A value of 30 is shown as 3 and codes to
        ' (30-22)/8 = 1.
        AffC.Text = CmdC.Value / 10
        C = (CmdC.Value - 22) / 8
    End Sub

    Private Sub CmdD_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CmdD.Scroll
        AffD.Text = CmdD.Value
        D = (CmdD.Value - 32) / 8
    End Sub

    Private Sub cmdE_Scroll(ByVal sender As Object, ByVal e1 As System.Windows.Forms.ScrollEventArgs) Handles cmdE.Scroll
        AffE.Text = cmdE.Value
        E = (cmdE.Value - 35) / 10
    End Sub

    Private Sub CmdF_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CmdF.Scroll
        AffF.Text = CmdF.Value
        f = (CmdF.Value - 12) / 4
    End Sub

    Private Sub CmdG_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles CmdG.Scroll
        If CmdG.Value = 1 Then
            AffG.Text = "Pression hydraulique"
        Else : AffG.Text = "Pression Moule"
        End If
        AffF.Text = CmdF.Value
        ' Negating 0 gives 0, which the next line turns into 1. So a scroll value of 0 codes to 1
        ' and a value of 1 codes to -1.
        G = -CmdG.Value
        If G = 0 Then G = 1

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Remplir runs before Show, so the window is filled before it becomes visible.
        Wmesure.Remplir()
        Wmesure.Show()
    End Sub

    Private Sub NumericEdit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericEdit.ValueChanged
        ' Convert.ToInt16 rounds a fractional value to a whole number and throws if the value lies
        ' outside the Int16 range. The result is the count added to NB_essai on each run.
        nb_cycle = Convert.ToInt16(NumericEdit.Value)
    End Sub

    Private Sub Fichiers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fichiers.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Fen_installation.Show()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Class_protect.supprime_licence()
    End Sub

    
End Class
