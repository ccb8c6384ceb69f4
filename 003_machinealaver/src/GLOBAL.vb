Module [GLOBAL]


    ''''''''''''''''''''''''''''''''''''''''''
    ''' définition des paramètres de l'ihm ''
    ''' les couleurs des cases de saisie  ''
    ''''''''''''''''''''''''''''''''''''''''''
    Public Enum langues
        Francais
        Anglais
    End Enum
    Public Structure struct_projet
        Dim nom As String
        Dim path_projet As String
        Dim path_installation As String
        Dim path_data As String
        Dim version As String
        Dim langue As langues
    End Structure
    Public projet As struct_projet
    Public couleur_caption As String
    ''''''''''''''''''''''''''''''''''''''''''
    Public Const Titre As String = "SIMDI - Simulateur de Machine à Laver "

    Public Const NumLic As Short = 4
    Public Client As String
    Public NomClient As String
    Public NumeroClient As String
    Public Date_Licence As String
    Public Nb_mesure As Short
    Public result As Short
    Public Msg As String, MsgBoxName As String
    Public qlen As Short
    Public SonOK As Boolean

    Public a As Double ' temps approximatif de plastification
    Public Tmoule As Double, B As Double
    Public Tmatiere As Double, C As Double
    Public Pression1 As Double, D As Double
    Public E As Double, Pression2 As Double
    Public f As Double, G As Double
    Public Vinject As Double, H As Double, ContreP As Double

    Public Agitation As Double, Rotation As Double
    Public rangement As Double, Temps1 As Double
    Public Temps2 As Double, Conc_grais As Double
    Public Matiere As Double, Magnetisme As Double
    Public dispersion As Double, t As Double

    ''' <summary>
    ''' Phase 1 selects the model without interaction and 2 the model with interaction; the modèles
    ''' dialog reads and sets it.
    ''' </summary>
    Public Phase As Double = 2

    ''' <summary>
    ''' Returns the part of Text after its last backslash, e.g. "C:\data\essai.txt" gives
    ''' "essai.txt".
    ''' </summary>
    Public Function extrait_nom_fichier(ByRef Text) As String
        'si le nom de fichier comporte un chemin d'accès
        'cette procédure retourne le nom du fichier
        'avec son extension
        Dim ret As String
        Dim n As Short
        ' With no backslash the scan stops at position 0 and the whole text is returned; text
        ' too long for a Short index raises an error, so the function returns Nothing.
        On Error GoTo L0
        ret = ""
        n = Len(Text)
        Do While n > 0 AndAlso Mid(Text, n, 1) <> "\"
            ret = Mid(Text, n, 1) & ret
            n = n - 1
        Loop
        extrait_nom_fichier = ret
        Exit Function
L0:
    End Function
End Module
