' Simulates a varnish spraying process using shared late-bound module variables for the settings
' (pressure, distance, opening, speed, thinner, temperature) and Phase, which selects the model
' variant. Initialisation1 sets these to defaults and fills the factor table and result grids.
' Calcul turns the current settings into a noisy colour reading through gauss, and ReponseAspect
' turns them into one randomly drawn surface outcome. Both read the globals as they stand at call
' time.
Option Strict Off
Option Explicit On

Imports CFRClient

Module Module1

    Public Demo As Boolean = True

    Public Const NumLic As Short = 1
    Public NomClient As String

    'Partie demo :
    Public Nb_coulure As Short = 0
    Public Nb_tendu As Short = 0
    Public Nb_Orange As Short = 0


    Public Const Titre As String = "SIMDI : Simulation de processus de vernissage "
    ''' <summary>
    ''' Phase is compared only with 1 and 2. With any other value, ReponseAspect's estimates stay 0
    ''' and Calcul uses only its base formula.
    ''' </summary>
    Public Phase As Object
    ''' <summary>
    ''' Calcul maps 1, 2 and 3 to noise standard deviations 0.2, 0.4 and 0.8. Any other value gives
    ''' no noise.
    ''' </summary>
    Public dispersion As Short
    '''  Partie Capteur

    ' Partie simulation :
    Public t As Object
    Public Diluant As Object
    Public Temperature As Object
    Public Vitesse As Object
    Public Pression As Object
    Public Distance As Object
    Public Ouverture As Object
    Public couleur_caption As String
    ''' <summary>
    ''' Calcul stores its noiseless colour here, before adding noise and truncating.
    ''' </summary>
    Public Couleur As Double
    Public Nb_mesure As Short



    Public Result_Renamed As Short
    Public Msg As String
    Public MsgBoxName As String
    Public qlen As Short

    ' Protection nanoserver
    Public cleOK As Object


    Public a As Object 'Moule
    Public Tmoule As Object 'CAPTEURS  DE MOULE
    Public B As Object 'Materiau
    Public Tmatiere As Object 'CAPTEUR MATERIAU
    Public C As Object 'Pression1
    Public Pression1 As Object 'Capteur pression 1
    Public D As Object 'Pression2
    Public E As Object 'Température
    Public Pression2 As Object 'capteur de pression 2
    Public f As Object 'Vstab
    Public G As Object 'Vinject
    Public Vinject As Object 'Capteur Vitesse injection
    Public H As Object 'ContreP
    Public ContreP As Object 'Capteur contre pression

    '**********************************************************************************************
    '**                  Libre à votre convenance pour le modèle de prévision du défaut          **
    '**********************************************************************************************

    Function gauss(ByRef ecartype As Double) As Double

        ' Builds a Box-Muller normal deviate, rejects draws beyond ±3, then scales by ecartype. An
        ' ecartype of 0 therefore yields 0.
        Dim res As Double
        Dim a, b As Double
        ' Static, so Randomize runs only on the first call.
        Static amorce As Boolean

        res = 5

        ' If Rnd returns 0, Log gives negative infinity. The infinite or NaN result fails this
        ' test too, so it is redrawn.
        Do Until (Math.Abs(res) <= 3)
            If Not amorce Then Randomize() : amorce = True
            a = Rnd()
            b = Rnd()
            res = Math.Sqrt(-2 * Math.Log(a)) * Math.Cos(2 * Math.PI * b)
        Loop

        gauss = res * ecartype

    End Function

    ''' <summary>
    ''' Fills an urn with about ten balls per unit of Esti1 labelled 1, up to ten per unit of Esti2
    ''' labelled 2, and the rest labelled 3. It then draws one ball, so each outcome's chance is
    ''' proportional to its share.
    ''' </summary>
    Function ReponseAspect() As String

        Static Allumage(200) As Short
        Static trait(200) As Short
        Dim Esti1 As Double 'coulure
        Dim Esti2 As Double 'defaut tendu
        Dim max_y As Double ' prob = 100/Nb_boule
        Dim j As Integer
        Dim Nb_boule, Hasard As Integer
        Dim ii As Integer

        Select Case Phase
            Case 1
                ' Each term is coded to -1..+1 over the ranges set in Initialisation1, e.g.
                ' (Pression - 2.25) / 1.25 for 1..3.5. Example: Pression 2.25, Ouverture 0 and
                ' Temperature 20 give 23 balls of 1, 68 of 2 and 8 of 3, out of 99.
                Esti1 = 2.375 - 1.125 * (Pression - 2.25) / 1.25 +
                        1.125 * Ouverture / 3
                Esti2 = (6.875 + 0.875 * (Pression - 2.25) / 1.25 -
                        1.125 * Ouverture / 3 + 0.625 * (Temperature - 20) / 10)
                max_y = 0.75 + 0.25 * (Pression - 2.25) / 1.25 -
                        0.5 * (Temperature - 20) / 10
            Case 2
                Esti1 = (2.375 - 1.125 * (Pression - 2.25) / 1.25 +
                        1.125 * Ouverture / 3 - 0.5 * ((Distance - 25) / 5) * ((Diluant - 25) / 15))
                ' Phase 2 floors Esti1, and max_y below, at zero after adding the
                ' Distance-by-Diluant term.
                If Esti1 < 0 Then Esti1 = 0
                Esti2 = (6.875 + 0.875 * (Pression - 2.25) / 1.25 -
                        1.125 * Ouverture / 3 + 0.625 * (Temperature - 20) / 10 +
                        0.625 * ((Distance - 25) / 5) * ((Diluant - 25) / 15))
                max_y = (0.75 + 0.3 * (Pression - 2.25) / 1.25 -
                         0.5 * (Temperature - 20) / 10 - 0.5 * ((Distance - 25) / 5) * ((Diluant - 25) / 15))
                If max_y < 0 Then max_y = 0
        End Select

        'Fin
        'standard+
        Nb_boule = Int(10 * Esti1) + Int(10 * Esti2) + Int(10 * max_y) + 1

        'partie -  defaut ?
        ' tirage de sans remise

        ii = 0 : j = 0
        Do While (ii <> Int(10 * Esti1))
            ii = ii + 1
            Allumage(ii) = 1
        Loop
        ' Stops after Int(10 * Esti2) balls or when Nb_boule is reached.
        Do Until (ii = Nb_boule Or j = Int(10 * Esti2))
            ii = ii + 1
            j = j + 1
            Allumage(ii) = 2
        Loop

        'Partie standard
        Do While (ii <> Nb_boule)
            ' The +1 in Nb_boule means at least one ball is labelled, so the urn is never empty.
            ii = ii + 1
            Allumage(ii) = 3
        Loop
        Randomize()

        ' The result lies in 0..Nb_boule-1, so adding 1 picks uniformly among positions
        ' 1..Nb_boule.
        ii = Int(Rnd() * Nb_boule)
        Hasard = Allumage(ii + 1)

        ReponseAspect = "TENDU"

        Select Case Hasard
            Case 1
                ReponseAspect = "COULURE"
            Case 2
                ReponseAspect = "TENDU"
            Case 3
                ReponseAspect = "ORANGE"
        End Select

    End Function

    ''' <summary>
    ''' Example with Initialisation1 defaults: 28 - 3·ln 2 - 2·0.8 + e^0 ≈ 25.32. The Phase 2 terms
    ''' add 0 because Ouverture is 0.
    ''' </summary>
    Function Calcul() As Double

        Dim invRO, Alpha As Double

        ' 4·Atan(1) is pi, so the sine argument spans -pi/2..+pi/2 as Diluant goes from 10 to 40.
        Alpha = 4 * Math.Atan(1)
        Couleur = 28 + Ouverture * 2 - 3 * Math.Log(Pression) - Vitesse * 0.8 +
                     Math.Exp((25 - Distance) * 0.2)
        If Phase = 2 Then Couleur = Couleur + (Pression - 3) * (2 * Ouverture / 3) -
            Ouverture / 2 * Math.Sin(Alpha / 2 * ((Diluant - 25) / 15))

        If dispersion = 1 Then invRO = 0.2
        If dispersion = 2 Then invRO = 0.4
        If dispersion = 3 Then invRO = 0.8

        ' Int floors, so two decimals are kept, rounding toward negative infinity; for example,
        ' 25.3287 becomes 25.32.
        Calcul = Int((Couleur + gauss(invRO)) * 100) / 100

    End Function

    ''' <summary>
    ''' Resets the process settings and builds six factors with names, short codes and n1/n2 bounds.
    ''' Five are marked studied, all except Température, which matches Nb_facteur = 5.
    ''' </summary>
    Sub Initialisation1()

        Dim fact As Object
        Dim col As Object

        dispersion = 2
        Diluant = 20
        Temperature = 20
        Distance = 25 'distance
        Pression = 2
        Ouverture = 0
        Vitesse = 2
        Phase = 2
        Nb_mesure = 0

        SonOK = True

        init_plandexp()
        table = 8 ' Table L8
        Nb_colonne = 7
        Coord(0, 1) = 7800 : Coord(0, 2) = 2000
        Coord(1, 1) = 7800 : Coord(1, 2) = 2700
        Coord(2, 1) = 8400 : Coord(2, 2) = 1600
        Coord(3, 1) = 9000 : Coord(3, 2) = 2000
        Coord(4, 1) = 9000 : Coord(4, 2) = 2700
        Coord(5, 1) = 8400 : Coord(5, 2) = 3100

        peintT = 0
        PeintL = 0
        panexpT = 0
        panexpL = 0
        interactT = 0
        interactL = 0
        FormanalT = 0
        formanalL = 0
        essaisT = 0
        EssaisL = 0
        AnalyseT = 0
        AnalyseL = 0
        TraceT = 0
        TraceL = 0
        For col = 1 To 19
            colonne(col).Etat = 0
            colonne(col).Nfact1 = -1
        Next col

        ' All slots 0..18 are cleared first, then only the first six are filled.
        For fact = 0 To 18
            Fact_etu(fact).Etudié = False
            Fact_etu(fact).Qual_Quant = "QUANT"
        Next fact
        Nb_facteur = 5
        Répétition = 1
        Fact_etu(0).Nom_long = "Diluant" : Fact_etu(0).Nom_court = "Dil"
        Fact_etu(1).Nom_long = "Température" : Fact_etu(1).Nom_court = "tem"
        Fact_etu(2).Nom_long = "Distance" : Fact_etu(2).Nom_court = "Dis"
        Fact_etu(3).Nom_long = "Ouverture" : Fact_etu(3).Nom_court = "Ouv"
        Fact_etu(4).Nom_long = "Pression" : Fact_etu(4).Nom_court = "Pre"
        Fact_etu(5).Nom_long = "Vitesse" : Fact_etu(5).Nom_court = "Vit"
        Fact_etu(0).n1 = 10 : Fact_etu(1).n1 = 10
        Fact_etu(2).n1 = 20 : Fact_etu(3).n1 = -3
        Fact_etu(4).n1 = 1 : Fact_etu(5).n1 = 1
        Fact_etu(0).n2 = 40 : Fact_etu(1).n2 = 30
        Fact_etu(2).n2 = 30 : Fact_etu(3).n2 = 3
        Fact_etu(4).n2 = 3.5 : Fact_etu(5).n2 = 5
        Fact_etu(0).Qual_Quant = "QUANT"
        Fact_etu(1).Qual_Quant = "QUANT"
        Fact_etu(2).Qual_Quant = "QUANT"
        Fact_etu(3).Qual_Quant = "QUANT"
        Fact_etu(4).Qual_Quant = "QUANT"
        Fact_etu(5).Qual_Quant = "QUANT"

        Fact_etu(0).Etudié = True
        Fact_etu(2).Etudié = True
        Fact_etu(3).Etudié = True
        Fact_etu(4).Etudié = True
        Fact_etu(5).Etudié = True

        ' Only rows 1..10 and columns 1..20 are set. Index 0 is left untouched.
        For fact = 1 To 10
            For col = 1 To 20
                Result_essais(fact, col) = 999999.99
            Next col
        Next fact
        For fact = 0 To 14
            For col = 0 To 14
                Interaction_Renamed(fact, col) = 0
            Next col
        Next fact
    End Sub

End Module
