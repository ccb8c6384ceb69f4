''' <summary>
''' Fenêtre principale du poste de vernissage : les six facteurs, l'essai et ses deux réponses.
''' </summary>
Public Class Animation1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The six factor boxes are created in Load, not in the constructor; each box's index is also
    ''' its Tag and follows the same order as Fact_etu and the valeurs array.
    ''' </summary>
    Friend Facteurs(5) As NumericUpDown
    Friend WithEvents Essai As New Button With {.Text = "Essai", .Location = New Point(300, 20), .Size = New Size(100, 40)}
    Friend ec_couleur As New Label With {.Location = New Point(300, 80), .AutoSize = True}
    Friend ec_aspect As New Label With {.Location = New Point(300, 110), .AutoSize = True}
    Friend NB_essai As New Label With {.Location = New Point(300, 140), .AutoSize = True}
    Friend WithEvents Quitter As New MenuItem("Quitter")
    Friend WithEvents MenuModèle As New MenuItem("Modèle")
    Friend WithEvents MenuDispersion As New MenuItem("Dispersion")
    Friend WithEvents MenuSituation As New MenuItem("Mise en situation")
    Friend WithEvents MenuLicence As New MenuItem("Licence")
    Friend WithEvents Apropos As New MenuItem("?")

    Public Sub New()
        Text = Titre
        ClientSize = New Size(420, 200)
        Menu = New MainMenu({Quitter, New MenuItem("Paramétrage", {MenuModèle, MenuDispersion, MenuSituation}), MenuLicence, Apropos})
        Controls.AddRange({Essai, ec_couleur, ec_aspect, NB_essai})
    End Sub

    Private Sub Animation1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialisation1 and the licence check run before the loop, which reads the Fact_etu
        ' bounds and the six current factor values.
        Initialisation1()
        Class_protect.testlicence()
        Dim valeurs() As Object = {Diluant, Temperature, Distance, Ouverture, Pression, Vitesse}
        For i As Integer = 0 To 5
            Controls.Add(New Label With {.Text = Fact_etu(i).Nom_long, .Location = New Point(12, 22 + 28 * i), .AutoSize = True})
            ' Object initializers assign in the order written, so Minimum and Maximum are in place
            ' before Value; a starting value outside n1..n2 makes NumericUpDown throw.
            Facteurs(i) = New NumericUpDown With {.DecimalPlaces = 1, .Increment = 0.1D, .Minimum = Fact_etu(i).n1, .Maximum = Fact_etu(i).n2,
                .Value = valeurs(i), .Tag = i, .Location = New Point(120, 20 + 28 * i), .Size = New Size(80, 20)}
            AddHandler Facteurs(i).ValueChanged, AddressOf Facteur_ValueChanged
            Controls.Add(Facteurs(i))
        Next
    End Sub

    ''' <summary>
    ''' The handler relies on late binding for sender.Value and sender.Tag; the Tag picks the global
    ''' factor, so a change in the box with Tag 2 writes Distance.
    ''' </summary>
    Private Sub Facteur_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim v As Double = sender.Value
        Select Case sender.Tag
            Case 0 : Diluant = v
            Case 1 : Temperature = v
            Case 2 : Distance = v
            Case 3 : Ouverture = v
            Case 4 : Pression = v
            Case 5 : Vitesse = v
        End Select
    End Sub

    ''' <summary>
    ''' Both answers are computed from the global factor values that the boxes have already written;
    ''' the trial counter goes up after each computation, and "0.00" rounds 12.345 to "12.35".
    ''' </summary>
    Private Sub Essai_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Essai.Click
        ec_couleur.Text = "Couleur : " & Format(Calcul(), "0.00")
        ec_aspect.Text = "Aspect : " & ReponseAspect()
        Nb_mesure += 1
        NB_essai.Text = "Essais : " & Nb_mesure
    End Sub

    Private Sub Quitter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Quitter.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The parameter windows open as modeless default instances, so they can stay open alongside
    ''' this window while trials continue.
    ''' </summary>
    Private Sub MenuModèle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuModèle.Click
        Choix_modèle.Show()
    End Sub

    Private Sub MenuDispersion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDispersion.Click
        Choix_dispersion.Show()
    End Sub

    Private Sub MenuSituation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSituation.Click
        Situation.Show()
    End Sub

    Private Sub MenuLicence_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuLicence.Click
        Licence.Show()
    End Sub

    Private Sub Apropos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Apropos.Click
        Aproposde.Show()
    End Sub
End Class
