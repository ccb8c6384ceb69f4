' Holds the shared state and helpers of a depth-survey simulation: two fixed 13x13 depth tables,
' the table Grille that calcul reads, a log of measurements, optimizer records and the single
' instances of the forms. calcul turns an (x, y) position into a depth by quadratic Lagrange
' interpolation over Grille, then adds Gaussian noise from gauss scaled by sigma, so repeated
' calls at one point differ. Construit_nb builds typed numeric text per grid cell and remembers
' the last cell in der_row/der_col. The two visu3D routines open a 3D view on a background thread,
' guarded by one shared flag. Option Compare Text makes the string comparisons below
' case-insensitive.
Option Compare Text
Module Module1


    Structure struct_projet
        Dim nom As String
        Dim path_projet As String
        Dim path_installation As String
        Dim path_data As String
        Dim version As String
        Dim langue As langues
    End Structure

    Enum langues
        Francais = 0
        Anglais = 1
    End Enum

    Public projet As struct_projet

    '    ' infos interdites pour développer dans l'edi, mais indispensable pour la protection ???????????????????????????????????????????????????????
    Public Const NumLic As Short = 12
    Public Demo As Boolean = True


    Public NomClient As String

    Public Const Titre = "SIMDI - Méthode du Simplexe "

    Public Hauteur, Largeur, profondeur As Int32

    ''' <summary>
    ''' Measurement log read by historique: rows 1 to nb hold X, Y and depth in columns 1, 2 and 3.
    ''' Row 0 and column 0 are not displayed there, and 1000 is the highest usable row.
    ''' </summary>
    Public tableau(1000, 3) As Integer
    Public nb As Int16 = 0

    'grille de mesures de profondeurs tableau 13x13 connu 
    Public grille1(,) As Integer = New Integer(,) {
    {51,48,45,55,55,57,60,48,40,40,45,49,50},
       {50,45,40,45,50,52,55,40,45,45,50,55,50},
       {40,35,30,35,45,47,50,52,54,50,60,61,55},
       {30,25,20,25,30,32,35,45,55,65,70,72,70},
       {20,15,10,15,20,30,40,57,65,85,80,82,80},
       {30,25,20,25,30,42,45,55,75,100,90,92,90},
       {40,35,30,35,36,50,52,75,100,105,100,102,95},
       {50,45,40,42,47,55,65,85,105,110,105,102,95},
       {45,40,50,60,70,80,90,100,109,120,108,102,95},
       {40,45,55,65,75,85,92,101,103,100,107,103,95},
       {40,43,50,63,72,82,90,97,95,90,95,97,90},
       {40,41,50,60,70,75,80,80,80,82,97,95,90},
       {40,40,50,60,70,75,80,80,80,82,97,95,90}
  }
    'grille de mesures de profondeurs tableau 13x13 inconnu 
    Public grille2(,) As Integer = New Integer(,) {
         {80,80,82,75,65,55,42,42,45,45,46,55,55},
       {80,80,82,75,65,55,42,42,45,45,46,55,55},
       {84,84,86,79,64,55,45,43,54,50,52,50,50},
       {86,86,88,75,64,55,35,45,55,51,50,48,48},
       {88,88,90,74,65,56,53,57,52,45,42,39,39},
             {90,90,92,72,66,53,45,55,45,37,38,35,35},
       {93,93,95,85,82,50,52,33,25,29,32,32,32},
       {98,98,99,101,92,53,33,22,20,25,27,28,28},
             {105,105,115,100,74,72,50,25,13,12,15,25,25},
       {110,110,120,102,75,60,40,32,15,10,13,22,22},
             {105,105,110,99,72,50,35,23,17,16,17,25,25},
             {100,100,99,98,70,50,36,32,27,22,28,32,32},
             {100,100,99,98,70,50,36,32,27,22,28,32,32}
       }

    Public NGrille As Short

    ''' <summary>
    ''' Table that calcul interpolates. Grille(c, r) is the depth at x = A(c), y = A(r), so index 0
    ''' matches coordinate -10 and index 12 matches 110.
    ''' </summary>
    Public Grille(12, 12) As Integer

    'tableau des coordonnées de la grille sur le bateau
    Public A() As Integer = {-10, 0, 10, 20, 30, 40, 50, 60, 70, 80, 90, 100, 110}

    Public mot As String = "correction"
    ''' <summary>
    ''' Cell (row, column) of the previous Construit_nb call. A call for a different cell starts a
    ''' fresh string.
    ''' </summary>
    Public der_row As Short
    Public der_col As Short

    Public simp As simplex
    Structure simplex
        Dim k As Short
        Dim départ() As Double
        Dim pas() As Double
        Dim essais(,) As Double
    End Structure

    Public evop1 As S_EVOP
    Structure S_EVOP
        Dim k As Short
        Dim départ() As Double
        Dim pas() As Double
        Dim essais(,) As Double
    End Structure

    Public maximiser As Boolean = True


    Public essais_tries(,) As Double
    Public nouve_essais(,) As Double

    Public essais_tries1(,) As Double
    Public nouve_essais1(,) As Double

    Public dir_sauvegarde As String
    Public dir_général As String
    ''' <summary>
    ''' Standard deviation of the noise that calcul adds. Paramètres rewrites it and replaces zero,
    ''' negative or unparseable input by 0.5.
    ''' </summary>
    Public sigma As Double = 0.5
    ''' <summary>
    ''' Single instances created with the module. Paramètres and historique cancel Closing and hide,
    ''' so these same objects are reused.
    ''' </summary>
    Public WithEvents F_Passe As New passe
    Public WithEvents F_Historique As New historique
    Public WithEvents F_assistance As New assistance
    Public WithEvents F_Fond As New Fond
    Public WithEvents F_paramètres As New Paramètres
    Public WithEvents F_apropos As New Aproposde
    Public WithEvents F_evop As New EVOP
    Public red As New SourceGrid.Cells.Views.Cell
    Public Yellow As New SourceGrid.Cells.Views.Cell
    Public green As New SourceGrid.Cells.Views.Cell
    Public orange As New SourceGrid.Cells.Views.Cell
    Public gris As New SourceGrid.Cells.Views.Cell
    Public blanc As New SourceGrid.Cells.Views.Cell
    Public cyan As New SourceGrid.Cells.Views.Cell
    Public saumon As New SourceGrid.Cells.Views.Cell
    Public aquamarine As New SourceGrid.Cells.Views.Cell
    ''' <summary>
    ''' Only the latest 3D-view thread is kept here; starting another overwrites the reference.
    ''' </summary>
    Private trd As System.Threading.Thread
    Public visu3D_ouverte As Boolean = False
    ''' <summary>
    ''' Gives each shared cell view its back color and centred text. The grids assign these same
    ''' objects to many cells, so changing one view restyles every cell that uses it.
    ''' </summary>
    Sub init()

        red.BackColor = Color.OrangeRed
        red.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
        Yellow.BackColor = Color.LightYellow
        Yellow.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
        green.BackColor = Color.LightGreen
        green.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
        gris.BackColor = Color.LightSlateGray
        gris.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
        blanc.BackColor = Color.WhiteSmoke
        blanc.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
        cyan.BackColor = Color.LightCyan
        cyan.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
        saumon.BackColor = Color.LightSalmon
        saumon.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
        aquamarine.BackColor = Color.Aquamarine
        aquamarine.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter
        orange.BackColor = Color.Orange
        orange.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter


    End Sub

    ''' <summary>
    ''' Box-Muller draw: r = sqrt(-2 ln r1)·cos(2π r2) is standard normal. Draws with |r| &gt; 3 are
    ''' rejected, so the result lies within ±3·ecartype. r starts at 5 to force the first draw.
    ''' </summary>
    Function gauss(ByRef ecartype As Double) As Double
        Dim v As Double
        Dim r As Double = 5
        Dim r1, r2 As Double
        ' Static, so Randomize seeds the generator only once per run.
        Static amorce As Boolean
        While Math.Abs(r) > 3
            If Not amorce Then Randomize() : amorce = True
            r1 = Rnd()
            r2 = Rnd()
            r = Math.Sqrt(-2 * Math.Log(r1)) * Math.Cos(2 * Math.PI * r2)
        End While
        v = r * ecartype
        Return v
    End Function

    ''' <summary>
    ''' Expects 0 ≤ x, y ≤ 109, because dx = Int(x/10) must stay in 0..10 so that A(dx+2) exists.
    ''' </summary>
    Function calcul(ByVal x As Integer, ByVal y As Integer) As Double
        ' renvoie la profondeur donnée par la grille à la position x et y avec l'ecartype sigma
        Dim i, j, k As Int16
        Dim f As Double
        Dim n, d As Double
        Dim Lx(12), Ly(12), prod(12) As Double

        ' Example: x = 25 gives dx = 2 and nodes A(2..4) = 10, 20, 30. The loop below then yields
        ' weights -0.125, 0.75 and 0.375, which sum to 1.
        Dim dx As Integer = Int(x / 10)
        Dim dy As Integer = Int(y / 10)

        'remplissage du tableau des L
        k = 0
        For j = 0 To 2
            k = k + 1
            n = 1
            d = 1
            For i = 0 To 2
                If i <> j Then
                    n = n * (x - A(dx + i))
                    d = d * (A(dx + j) - A(dx + i))
                End If
            Next
            ' Lx(1..3) belong to nodes A(dx..dx+2); element 0 stays unused.
            Lx(k) = n / d  ' Lagrange
        Next

        k = 0
        ' Same weights along y, written with absolute indices dy..dy+2 instead of offsets.
        For j = dy To dy + 2
            k = k + 1
            n = 1
            d = 1
            For i = dy To dy + 2
                If i <> j Then
                    n = n * (y - A(i))
                    d = d * (A(j) - A(i))
                End If
            Next
            Ly(k) = n / d  ' Lagrange
        Next

        'calcul des produits
        For i = 1 To 3
            prod(i) = 0
            For j = 1 To 3
                ' prod(i) interpolates along x at the y node A(dy+i-1), using Grille columns
                ' dx..dx+2 to match Lx.
                prod(i) = Lx(j) * Grille(j - 1 + dx, i - 1 + dy) + prod(i)
            Next
        Next
        f = 0

        For j = 1 To 3
            ' Weighting the x-interpolated values by Ly gives biquadratic interpolation. Exactly
            ' at a node it returns that Grille value.
            f = f + prod(j) * Ly(j)  ' profondeur via Lagrange
        Next

        ' on rajoute du bruit
        f = f + gauss(sigma)
        ' Because of the added noise, the same point gives a different depth on each call.
        Return f
    End Function

    ''' <summary>
    ''' Returns Chain as given; the key, row and column arguments are not used.
    ''' </summary>
    Function Construit_chain(ByRef KeyAscii As Object, ByRef ligne As Short, ByRef colonne As Short, ByRef Chain As String) As String
        'utilisée pour construire des chaines de caractères Format Courant
        '12 mars 1999 

        Construit_chain = Chain


    End Function

    Function Construit_nb(ByRef KeyAscii As Object, ByRef ligne As Short, ByRef colonne As Short, ByRef Chain As String) As String
        'utilisée pour vérifier la validité des caratères entrés dans un champ Numérique
        ' - interdiction des caractères autres que 0123456789+-,. 
        ' - acceptation du format numérique à la française

        If (ligne <> der_row) Or (colonne <> der_col) Then
            ' Typing has moved to another cell, so the buffer restarts empty.
            Chain = ""
        End If
        ' Remembered for the next call's cell check.
        der_row = ligne
        der_col = colonne

        ' Backspace (8) removes the last character; on an empty string nothing happens.
        If KeyAscii = 8 AndAlso Chain <> "" Then
            Chain = Left(Chain, Len(Chain) - 1)
        End If


        ' CStr(1.1) follows the current culture, so when its separator is a comma, a typed '.'
        ' (46) becomes ',' (44). KeyAscii is ByRef, so the caller sees the change too.
        If KeyAscii = 46 And Mid(CStr(1.1), 2, 1) = "," Then KeyAscii = 44

        ' Only digits, '+', '-', '.' and ',' are appended. Any other key, backspace included, leaves
        ' Chain unchanged.
        If (KeyAscii < 58 And KeyAscii > 47) Or KeyAscii = 43 Or KeyAscii = 45 Or KeyAscii = 46 Or KeyAscii = 44 Then
            Chain = Chain & Chr(KeyAscii)
        End If

        ' Chain is ByRef as well, so the caller's variable already holds this result.
        Construit_nb = Chain
    End Function
    Sub visu3Dfond()
        ' visu3D_ouverte is shared with visu3Dcorrection, so only one of the two 3D windows opens
        ' at a time.
        If visu3D_ouverte = False Then
            ' ShowDialog runs on the new thread, so the caller returns at once. IsBackground lets
            ' the process exit while the window is still open.
            trd = New System.Threading.Thread(AddressOf ThreadTask1)
            trd.IsBackground = True
            trd.Start()
        End If
    End Sub
    Private Sub ThreadTask1()
        ' Set inside the thread and cleared only after the dialog closes, which then allows the
        ' next window.
        visu3D_ouverte = True
        Dim f_visu As New fond_explore
        ' Blocks this thread until the user closes the 3D window.
        f_visu.ShowDialog()
        f_visu.Close()
        visu3D_ouverte = False
    End Sub
    Sub visu3Dcorrection()
        If visu3D_ouverte = False Then
            ' Same launch as visu3Dfond, but for fond_correction, whose surface comes from calcul.
            trd = New System.Threading.Thread(AddressOf ThreadTask2)
            trd.IsBackground = True
            trd.Start()
        End If
    End Sub
    Private Sub ThreadTask2()
        visu3D_ouverte = True
        Dim f_visu As New fond_correction
        f_visu.ShowDialog()
        f_visu.Close()
        visu3D_ouverte = False
    End Sub
End Module
