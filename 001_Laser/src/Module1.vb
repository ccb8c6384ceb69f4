Module Module1
    Public Demo As Boolean = True

    Public F_Aproposde As New Aproposde
    Public F_choix_modèle As New Choix_modèle
    Public F_Choix_dispersion As New Choix_dispersion
    Public F_laser_aide As New Laser_Aide


    Public Enum langues
        Francais
        Anglais
    End Enum

    Public Structure struct_projet
        Public nom As String            'nom du projet en cours
        Public path_projet As String    'chemin d'accès complet au projet en cours
        Public path_installation As String    'chemin d'accès complet à l'application
        Public path_data As String
        Public version As String        'version de l'application
        Public langue As langues    'id de la langue du projet-appli
    End Structure

    Public projet As struct_projet

    Public Const NumLic As Short = 3
    Public NomClient As String
    Public Const Titre As String = "SIMDI : Simulateur de soudage laser "
    Public Client

    Public Const MB_OK As Short = 0
    Public Const MB_OKCANCEL As Short = 1
    Public Const MB_YESNOCANCEL As Short = 3
    Public Const MB_YESNO As Short = 4
    Public Const MB_ICONSTOP As Short = 16
    Public Const MB_ICONQUESTION As Short = 32
    Public Const MB_ICONEXCLAMATION As Short = 48
    Public Const MB_ICONINFORMATION As Short = 64
    Public Const MB_DEFBUTTON2 As Short = 256
    Public Const IDYES As Short = 6
    Public Const IDNO As Short = 7
    Public Const IDCANCEL As Short = 2
    Public fic As String
    Public Nom_fichiercourt
    Public Phase
    Public Dispersion As Short
    Public t
    Public couleur_caption As String
    Public Couleur As Double
    Public Nb_mesure As Short
    Public result As Short
    Public Msg As String
    Public MsgBoxName As String
    Public qlen As Short
    Public SonOK
    Public cleOK
    Public nb_cycle
    Public Puissance
    Public Vitesse
    Public défocalisation
    Public spot
    Public profondeur
    Public aspect



    ''' <summary>
    ''' Draws beyond three units are rejected and redrawn, so the result stays within three times
    ''' ecartype either side of zero.
    ''' </summary>
    Public Function gauss(ByRef ecartype As Double)
        ' ' génération d'une variable gaussienne centrée et réduite avec l'algo de Box-Muller.
        ' 'ecartype = écart type pour avoir une autre distribution
        Dim x1, x2 As Object
        Dim y1 As Double
        Static amorce As Boolean
        ' Starting above 3 forces at least one draw.
        y1 = 5
        Do While Math.Abs(y1) > 3
            If Not amorce Then Randomize() : amorce = True
            x1 = Rnd()
            x2 = Rnd()
            y1 = Math.Sqrt(-2 * Math.Log(x1)) * Math.Cos(2 * Math.PI * x2)
        Loop
        gauss = y1 * ecartype
    End Function

    Public Sub Calcul()
        ' 'énergie de soudage nécessaire pour atteindre une profondeur de 1.8 mm
        ' 'rapport entre la puissance et la profondeur de 70% pour être apte à la fusion.( voir web site "L'art du soudage" pour en savoir plus)
        ' ' calcul de la profondeur en fonction de la défocalisation , la puissance et la vitesse voir le web site"L'art et la technique du soudage laser"
        Dim DéfocaFin, DéfocaDeb, puissanceModif, Vitessemodif As Double
        If défocalisation > 2.24 Then
            ' Defocus above 2.24 is mirrored back about 2.24, so 2.5 becomes 1.98.
            DéfocaFin = 2.24 - (défocalisation - 2.24)
        Else
            DéfocaFin = défocalisation
        End If
        If Puissance < -2 Then
            puissanceModif = 2.24 + (-2 + Puissance)
        Else
            puissanceModif = Puissance
        End If

        ' Speed is offset by 1.5, so with zero defocus, power and speed the depth is 731 + 90 - 90
        ' = 731.
        Vitessemodif = Vitesse + 1.5
        profondeur = 731 + 46 * DéfocaFin + 47 * puissanceModif + 60 * Vitessemodif + 55 * DéfocaFin ^ 2 - 80 * puissanceModif ^ 2 - 40 * Vitessemodif ^ 2 - 55 * puissanceModif * Vitessemodif
        ' Depth scatter grows with Dispersion, up to 60 per unit either way; Dispersion 0 leaves
        ' depth unscattered, while aspect keeps its own scatter.
        profondeur = profondeur + gauss(20 * Dispersion)
        aspect = -2.668 + 3.851 * DéfocaFin - 3.5 * puissanceModif + 2.48 * Vitessemodif + 3.271 * puissanceModif ^ 2 - 1.854 * Vitessemodif ^ 2 + 5 * spot + gauss(3)


        'profondeur maxi obtenue par défocalisation négative sans profondeur ni aspect
        If défocalisation > 2.24 And Puissance < -0.84 Then
            ' The threshold grows with power: power -2 gives 1.36 × 0.444 ≈ 0.60.
            DéfocaDeb = (Puissance + 3.36) * 0.444
            ' DéfocaFin now holds the excess above 2.24, not the mirrored value.
            DéfocaFin = défocalisation - 2.24
            If DéfocaFin >= DéfocaDeb Then
                profondeur = profondeur / 2
                aspect = aspect / 3
            End If

        End If

        'correction si pas de profondeur et si aspect pas possible
        If Vitesse > 3.18 And Puissance < -2.35 Then
            profondeur = profondeur / 2
            aspect = aspect / 3

        End If

    End Sub

    ''' <summary>
    ''' Returns the text after the last backslash: the whole text if there is none, empty if it ends
    ''' with one.
    ''' </summary>
    Public Function extrait_nom_fichier(ByRef Text As String) As String
        Dim l As Short, Ch1 As String = "", Ch2 As String
        l = Len(Text)
        Ch2 = ""
        Do While l > 0 AndAlso Mid(Text, l, 1) <> "\"
            Ch2 = Mid(Text, l, 1)
            Ch1 = Ch2 & Ch1
            l -= 1
        Loop
        extrait_nom_fichier = Ch1
    End Function
End Module
