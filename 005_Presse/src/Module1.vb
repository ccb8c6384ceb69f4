Option Strict Off
Option Explicit On

Module Module1

    Public Structure struct_projet
        Public nom As String
        Public path_projet As String
        Public path_installation As String
        Public path_data As String
        Public version As String
    End Structure
    Public projet As struct_projet

    Public Const Titre As String = "SIMDI - Simulateur de presse à injecter "
    Public NomClient As String
    Public Demo As Boolean = True
    Public SonOK As Boolean
    Public cleOK As Boolean
    Public Phase As Short
    Public dispersion As Short
    Public t As Short
    Public nb_cycle As Short = 1

    ' Facteurs codés de -1 à +1 (G vaut -1 ou +1) :
    Public a As Double 'Pression de maintien
    Public B As Double 'Température du polymère
    Public C As Double 'Temps d'injection
    Public D As Double 'Temps de refroidissement
    Public E As Double 'Température du réfrigérant
    Public f As Double 'Débit du réfrigérant
    Public G As Double 'Type de commutation

    Public retrait As Double 'retrait moyen (%) de la dernière injection
    Public retraits() As Double 'retrait (%) de chaque pièce de la dernière injection

    ''' <summary>
    ''' Tirage gaussien centré : les tirages au-delà de 3 sont refaits, le résultat reste donc
    ''' entre -3 et +3 fois ecartype.
    ''' </summary>
    Function gauss(ByVal ecartype As Double) As Double
        Dim res As Double = 5
        Static amorce As Boolean
        Do Until Math.Abs(res) <= 3
            If Not amorce Then Randomize() : amorce = True
            res = Math.Sqrt(-2 * Math.Log(Rnd())) * Math.Cos(2 * Math.PI * Rnd())
        Loop
        gauss = res * ecartype
    End Function

    ''' <summary>
    ''' Retrait, en pourcentage, de chacune des nb_cycle pièces injectées avec les facteurs réglés,
    ''' puis leur moyenne. Les interactions ne comptent qu'en phase 2 ; la dispersion 1, 2 ou 3
    ''' règle la dispersion de chaque pièce.
    ''' </summary>
    Sub Calcul()
        Dim moyen As Double, i As Integer
        moyen = 1.5 - 0.2 * a + 0.15 * B - 0.05 * C - 0.12 * D + 0.08 * E - 0.06 * f + 0.04 * G
        If Phase = 2 Then moyen = moyen + 0.05 * a * B - 0.04 * D * E + 0.03 * a * G
        ReDim retraits(nb_cycle - 1)
        retrait = 0
        For i = 0 To nb_cycle - 1
            retraits(i) = moyen + gauss(0.02 * dispersion)
            retrait = retrait + retraits(i) / nb_cycle
        Next i
    End Sub

    ''' <summary>
    ''' Rend le texte qui suit la dernière barre oblique inverse, ou tout le texte s'il n'y en a pas.
    ''' </summary>
    Function extrait_nom_fichier(ByVal Text As String) As String
        extrait_nom_fichier = Mid(Text, InStrRev(Text, "\") + 1)
    End Function
End Module
