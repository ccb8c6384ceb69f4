''' <summary>
''' Holds the program-wide state for orthogonal-array experiment plans: project settings, factor and
''' column assignments, per-run responses and the L4 to L20 level tables. Initialisation runs
''' init_plandexp, which resets the assignments and fills the TI, TI3 and L tables, then
''' initialise_chaine_virgule for the number patterns, and finally selects the eight-run plan.
''' calcul_interaction reads table, Nb_colonne, Option12, Calc_result and those tables, and writes
''' its result to Moy_interactions. Construit_chain and Construit_nb share der_row and der_col to
''' rebuild one grid cell's text key by key. Log10, PointVirgule and extrait_nom_fichier each
''' convert a single value.
''' </summary>
Module [GLOBAL]
    ''' <summary>
    ''' Groups a project's name, three path strings, version text and language; the module keeps one
    ''' instance of it in projet.
    ''' </summary>
    Public Structure struct_projet
        Public nom As String
        Public path_projet As String
        Public path_installation As String
        Public path_data As String
        Public version As String
        ''' <summary>
        ''' Enum fields start at 0, so a new struct_projet has langue = Francais until something
        ''' sets it.
        ''' </summary>
        Public langue As langues

    End Structure
    Public projet As struct_projet
    ''' <summary>
    ''' The values are fixed explicitly, so reordering the members would not change what a stored 0
    ''' or 1 means.
    ''' </summary>
    Public Enum langues
        Francais = 0
        Anglais = 1
    End Enum
    Public Result_Renamed As Short
    Public Msg As String
    Public MsgBoxName As String
    Public qlen As Short
    Public SonOK As Boolean
    Public Nom_Fichier As String
    Public Chainecopie As String
    Public Nom_fichiercourt As String
    ''' <summary>
    ''' init_plandexp resets this count to 0 along with the factor flags.
    ''' </summary>
    Public Nb_facteur As Short
    Public dir_sauvegarde As String
    Public dir_general As String
    ''' <summary>
    ''' Holds the run count of the current plan as an Object. calcul_interaction recognises 4, 6, 8,
    ''' 9, 12, 16, 18 and 20, and Initialisation sets 8. Loops in this module use it as an upper
    ''' bound into arrays sized 20, so it must not exceed 20.
    ''' </summary>
    Public table As Object
    ''' <summary>
    ''' The number of plan columns that calcul_interaction copies. It must not exceed the first
    ''' bound of the chosen array: 3 for L4, 2 for L6, 7 for L8, 4 for L9, 11 for the 12-run arrays,
    ''' 15 for L16, 8 for L18 and 19 for L20. Above that bound, the copy reads out of range and
    ''' throws.
    ''' </summary>
    Public Nb_colonne As Short
    ''' <summary>
    ''' Read only when table is 12.
    ''' </summary>
    Public Option12 As Short
    ''' <summary>
    ''' init_plandexp sets this back to 1.
    ''' </summary>
    Public Répétition As Short
    Public VarG As Double


    ''' <summary>
    ''' Factor settings. init_plandexp resets all 19 entries (0 to 18) to not studied and "QUANT".
    ''' </summary>
    Structure Facteurs
        Dim Etudié As Boolean
        Dim Nom_long As String
        Dim Nom_court As String
        ''' <summary>
        ''' init_plandexp is the only code in this module that writes this field, and it always
        ''' stores "QUANT".
        ''' </summary>
        Dim Qual_Quant As String
        Dim n1 As Object
        Dim n2 As Object
        Dim N3 As Object
    End Structure


    Public Fact_etu(18) As Facteurs
    Public Num_réponse As Short
    ''' <summary>
    ''' Per-run responses. calcul_interaction selects six of them by number; SNCible and Prevision
    ''' are not selectable there.
    ''' </summary>
    Structure Result
        ''' <summary>
        ''' Each response is an Object. calcul_interaction converts the chosen one to Double, so it
        ''' must hold a value that converts; an unset field reads as 0.
        ''' </summary>
        Dim Moy As Object
        Dim Var As Object
        Dim LogVar As Object
        Dim SNnom As Object
        Dim SNCible As Object
        Dim SNmin As Object
        Dim SNMax As Object
        Dim Prevision As Object
    End Structure
    ''' <summary>
    ''' Pairs a factor number with a value. Prev_result holds 21 of these, indexed 0 to 20.
    ''' </summary>
    Structure prev
        Dim NumFact As Short
        Dim Valeur As Double
    End Structure
    ''' <summary>
    ''' Indexed by run from 1 to table. Index 0 is unused by calcul_interaction.
    ''' </summary>
    Public Calc_result(20) As Result
    Public Prev_result(20) As prev
    ''' <summary>
    ''' Last cell seen by Construit_chain and Construit_nb. Both functions share it, so a call from
    ''' either one on another cell empties the buffer.
    ''' </summary>
    Public der_row As Object
    Public der_col As Short


    ''' <summary>
    ''' Column settings. init_plandexp sets Etat to 0 and Nfact1 to -1 for columns 1 to 19.
    ''' </summary>
    Structure Colonnes
        Dim Etat As Short
        Dim Nfact1 As Short
        Dim Nfact2 As Short

        Dim Nb_niveau As Short

    End Structure

    ''' <summary>
    ''' Indexed from 1 to 20. Etat = 1 marks a column assigned to factor Nfact1, as read by
    ''' Cherche_colonne.
    ''' </summary>
    Public colonne(20) As Colonnes


    Public FacteurModif As Short
    Public Valeur_atteindre As Double
    Public Pos_Graph As Short


    'Pour les différentes tailles de plans d'expériences
    Public Plan3NL As Object 'Longueur du tableau Plan3N
    Public Constp23L As Object 'Longueur du tableau Constp23

    ''' <summary>
    ''' Initialisation sets each of these to 0, except Plan3NL, which it leaves as it is.
    ''' </summary>
    Public PrevL As Object
    Public FacteurL As Object
    Public AnalyseL As Object

    Public EssaisL As Object

    Public formanalL As Object
    Public interactL As Object
    Public panexpL As Object
    Public PeintL As Object
    Public TraceL As Object


    ''' <summary>
    ''' Initialisation sets each of these except Plan3NT: PrevT gets 1200 and the others get 0.
    ''' </summary>
    Public TraceT As Object
    Public peintT As Object
    Public panexpT As Object
    Public interactT As Object
    Public FormanalT As Object
    Public essaisT As Object

    Public AnalyseT As Object
    Public FacteurT As Object
    Public PrevT As Object
    Public Constp23T As Object
    Public Plan3NT As Object
    Public ChoixplanT As Object ' Taille du choix de plan
    Public ChoixplanL As Short ' Longueur du choix du plan
    Public GrilleT As Object  'Taille de la grillle des possibles du choix du plan
    Public GrilleL As Short
    ''' <summary>
    ''' Filled by initialise_chaine_virgule, which must run before any format uses them.
    ''' </summary>
    Public Ch00, Ch000, Ch0000 As String


    ''' <summary>
    ''' Log10's parameter is also named x and shadows this one, so Log10 never reads or writes this
    ''' module-level x.
    ''' </summary>
    Public x, y, coeft, Plan_exp, Mat_var As Object
    Public X_lig As Object
    Public X_col As Short
    Public s2, R2, R2ajust As Double
    Public Comment_colonnes(20) As String
    Public Result_essais(25, 20) As Double
    ''' <summary>
    ''' Cleared over its full 0 to 18 range by init_plandexp.
    ''' </summary>
    Public Interaction_Renamed(18, 18) As Short
    ''' <summary>
    ''' init_plandexp sets only the entries TI(i, j) with 1 ≤ i &lt; j ≤ 15. Each equals the bitwise
    ''' exclusive-or of i and j; for example, TI(5, 6) = 3 because 101 xor 110 = 011. Entries with i
    ''' ≥ j stay 0, so a lookup must put the smaller column first.
    ''' </summary>
    Public TI(18, 19) As Short
    ''' <summary>
    ''' init_plandexp sets only twelve entries. Their first index is 1 or 2, and the other two
    ''' indices run from 1 to 4 with the second smaller than the third. Every other entry stays 0.
    ''' </summary>
    Public TI3(2, 10, 11) As Short
    ''' <summary>
    ''' Plans are dimensioned (columns, runs): L4 has 3 columns of 4 runs, L18 has 8 columns of 18
    ''' runs. Index 0 is unused.
    ''' </summary>
    Public L4(3, 4) As Short
    ''' <summary>
    ''' Column 1 has two levels of three runs each, and column 2 has three levels of two runs each.
    ''' </summary>
    Public L6(2, 6) As Short
    ''' <summary>
    ''' Seven two-level columns, each with four runs at each level.
    ''' </summary>
    Public L8(7, 8) As Short
    ''' <summary>
    ''' Four three-level columns, each with three runs at each level.
    ''' </summary>
    Public L9(4, 9) As Short
    ''' <summary>
    ''' Eleven two-level columns. Column 1 puts runs 1 to 6 at level 1 and runs 7 to 12 at level 2.
    ''' </summary>
    Public L12(11, 12) As Short
    ''' <summary>
    ''' Only columns 1 to 4 are filled: column 1 has three levels of four runs each, and columns 2
    ''' to 4 have two levels. Columns 5 to 11 stay 0, so choosing one of them in calcul_interaction
    ''' finds no runs.
    ''' </summary>
    Public L121(11, 12) As Short
    ''' <summary>
    ''' Only columns 1 to 5 are filled: column 1 has three levels, and columns 2 to 5 have two.
    ''' Columns 6 to 11 stay 0 and match no level.
    ''' </summary>
    Public L122(11, 12) As Short
    ''' <summary>
    ''' Fifteen two-level columns of 16 runs each.
    ''' </summary>
    Public L16(15, 16) As Short
    ''' <summary>
    ''' Column 1 has two levels of nine runs each, and columns 2 to 8 have three levels.
    ''' </summary>
    Public L18(8, 18) As Short
    ''' <summary>
    ''' Nineteen two-level columns. Column 1 splits the runs into 1 to 10 and 11 to 20.
    ''' </summary>
    Public L20(19, 20) As Short
    Public retenu_anavar(19, 2) As Double
    Public Coord(5, 2) As Short
    Public MG(7) As Double
    Public Moy(7, 19, 3) As Double
    Public Effets(7, 19, 3) As Double
    ''' <summary>
    ''' Indexed (level in col1, level in col2) from 1 to 4. Written only by calcul_interaction.
    ''' </summary>
    Public Moy_interactions(4, 4) As Double
    Public Rep_OK(7) As Short
    Structure intit_mat
        Dim Type As Short
        Dim Inti As String
        Dim N_facteur1 As Short
        Dim N_facteur2 As Short
        Dim Quantit As Short
        Dim Mini As Double
        Dim Maxi As Double
    End Structure
    Public Xt(80) As intit_mat ' Tableau XtXb -Yb avec les prev et les diff. entre les prev et exper

    ''' <summary>
    ''' Computes the mean of one response for each pair of levels of columns col1 and col2 in the
    ''' current plan, and writes it to Moy_interactions(level in col1, level in col2). For example,
    ''' with L8 and columns 1 and 2, runs 1 and 2 are at levels (1,1), so Moy_interactions(1,1) is
    ''' the mean of the responses of runs 1 and 2.
    ''' </summary>
    Public Function calcul_interaction(ByRef numRep As Object, ByRef col1 As Object, ByRef Col2 As Object) As Short 'passage en short
        'Utilisé dans l'analyse de la variance des réponses
        Dim Cont, i, j As Short
        ' Local, so it starts at 0 on every call. It holds the chosen plan as (column, run), and
        ' only rows 1 to Nb_colonne are copied into it.
        Dim Position_Numrep(20, 20) As Short
        ' Counts the runs that fall in each level pair. A Short is enough, because no plan here
        ' has more than 20 runs.
        Dim Sommerep_numrep(4, 4) As Short
        ' Holds the selected response of each run, indexed the same way as Calc_result.
        Dim SommeNumRep(20) As Double
        'Initialiser les moyennes-var-... d'interactions en calculant les interactions pour les interactions possibles 
        Select Case table
            ' Each case copies the matching array. With table = 4 and Nb_colonne = 7, the read of
            ' L4(4, 1) is out of range and throws. A table value that matches no case, such as 10,
            ' leaves Position_Numrep all 0, so no run matches and every mean stays 0.
            Case 4
                ' Cont runs over columns and i over runs, which matches the (column, run) layout
                ' of the L arrays.
                For Cont = 1 To Nb_colonne
                    For i = 1 To table
                        Position_Numrep(Cont, i) = L4(Cont, i)
                    Next
                Next


            ' L6 has only two columns, so Nb_colonne must be 2 or less here.
            Case 6
                For Cont = 1 To Nb_colonne
                    For i = 1 To table
                        Position_Numrep(Cont, i) = L6(Cont, i)
                    Next
                Next

            Case 8
                For Cont = 1 To Nb_colonne
                    For i = 1 To table
                        Position_Numrep(Cont, i) = L8(Cont, i)
                    Next
                Next

            ' L9 has four columns, so Nb_colonne must be 4 or less here.
            Case 9
                For Cont = 1 To Nb_colonne
                    For i = 1 To table
                        Position_Numrep(Cont, i) = L9(Cont, i)
                    Next
                Next

            Case 12
                ' Option12 picks the 12-run variant: 0 for L12, 1 for L121, 2 for L122. Any other
                ' value leaves the table empty and every mean 0.
                If Option12 = 0 Then
                    For Cont = 1 To Nb_colonne
                        For i = 1 To table
                            Position_Numrep(Cont, i) = L12(Cont, i)
                        Next
                    Next
                End If
                If Option12 = 1 Then
                    For Cont = 1 To Nb_colonne
                        For i = 1 To table
                            Position_Numrep(Cont, i) = L121(Cont, i)
                        Next
                    Next
                End If
                If Option12 = 2 Then
                    For Cont = 1 To Nb_colonne
                        For i = 1 To table
                            Position_Numrep(Cont, i) = L122(Cont, i)
                        Next
                    Next
                End If

            ' L16, L18 and L20 accept up to 15, 8 and 19 columns respectively.
            Case 16
                For Cont = 1 To Nb_colonne
                    For i = 1 To table
                        Position_Numrep(Cont, i) = L16(Cont, i)
                    Next
                Next

            Case 18
                For Cont = 1 To Nb_colonne
                    For i = 1 To table
                        Position_Numrep(Cont, i) = L18(Cont, i)
                    Next
                Next


            Case 20
                For Cont = 1 To Nb_colonne
                    For i = 1 To table
                        Position_Numrep(Cont, i) = L20(Cont, i)
                    Next
                Next

        End Select


        'Initialisation moyinterac et sommerep-numrep
        For i = 1 To 4
            ' Clearing the shared Moy_interactions means each call replaces the previous result. A
            ' caller that needs two interactions must copy the first before making the second
            ' call.
            For j = 1 To 4
                Moy_interactions(i, j) = 0
                Sommerep_numrep(i, j) = 0
            Next
        Next


        'initialisation sommenumrep selon reponse
        Select Case numRep

            ' A numRep outside 1 to 6 leaves every SommeNumRep at 0. Each pair that has runs then
            ' keeps its count but gets a mean of 0.
            Case 1
                For Cont = 1 To table
                    ' This late-bound conversion turns an unset field into 0 and throws on a value
                    ' that cannot become a Double.
                    SommeNumRep(Cont) = Calc_result(Cont).Moy
                Next

            Case 2
                For Cont = 1 To table
                    SommeNumRep(Cont) = Calc_result(Cont).Var
                Next

            Case 3
                For Cont = 1 To table
                    SommeNumRep(Cont) = Calc_result(Cont).LogVar
                Next

            Case 4
                For Cont = 1 To table
                    SommeNumRep(Cont) = Calc_result(Cont).SNnom
                Next


            Case 5
                For Cont = 1 To table
                    SommeNumRep(Cont) = Calc_result(Cont).SNmin
                Next


            Case 6
                For Cont = 1 To table
                    SommeNumRep(Cont) = Calc_result(Cont).SNMax
                Next


        End Select
        'Calcul de la moyenne de chaque interaction
        For Cont = 1 To table
            ' For any one run, at most one of the sixteen (i, j) pairs can match. A run whose
            ' levels in both columns lie in 1 to 4 is therefore counted exactly once. Take L4 with
            ' col1 = 1 and Col2 = 3: column 3 reads 1, 2, 2, 1, so run 1 lands in (1,1), run 2 in
            ' (1,2), run 3 in (2,2) and run 4 in (2,1).
            For i = 1 To 4
                For j = 1 To 4
                    ' If either column number is 0 or negative, nothing is accumulated and all
                    ' sixteen means stay 0. A column above 20 throws.
                    If col1 > 0 And Col2 > 0 Then
                        ' Only levels 1 to 4 are counted. Unfilled table cells hold 0 and never
                        ' match.
                        If Position_Numrep(CInt(col1), Cont) = i And Position_Numrep(CInt(Col2), Cont) = j Then
                            ' This loop only sums. With L8, columns 1 and 2, and responses 10 and
                            ' 20 for runs 1 and 2, cell (1,1) reaches a sum of 30 with a count of
                            ' 2.
                            Moy_interactions(i, j) = Moy_interactions(i, j) + SommeNumRep(Cont)
                            Sommerep_numrep(i, j) = Sommerep_numrep(i, j) + 1
                        End If
                    End If
                Next
            Next
        Next

        ' The division happens only after every run has been summed. In the example above, 30 / 2
        ' leaves Moy_interactions(1,1) = 15.
        For i = 1 To 4
            For j = 1 To 4
                ' Pairs with no runs are not divided and stay 0, so a 0 here can mean either no
                ' runs or a true zero mean.
                If Sommerep_numrep(i, j) > 0 Then Moy_interactions(i, j) = Moy_interactions(i, j) / Sommerep_numrep(i, j)
            Next
        Next


    End Function

    ''' <summary>
    ''' Returns the highest column number whose Nfact1 equals i with Etat = 1, or 0 when none does.
    ''' If columns 3 and 5 both hold factor 2, the result is 5. The loop runs to table, so table
    ''' must stay within 1 to 20.
    ''' </summary>
    Public Function Cherche_colonne(ByRef i) As Object
        'trouver le numero de colonne correspondant a quel facteur


        Dim Cont4, Npos As Short
        ' Npos is overwritten on each match, so the scan keeps the last match instead of stopping
        ' at the first. After init_plandexp every Etat is 0, so any call returns 0 until some code
        ' sets Etat = 1.
        Npos = 0
        For Cont4 = 1 To table
            If colonne(Cont4).Nfact1 = i And colonne(Cont4).Etat = 1 Then Npos = Cont4
        Next
        ' The Short result is boxed as an Object. A result of 0 means no column, because column
        ' numbers start at 1.
        Return Npos

    End Function
    ''' <summary>
    ''' Builds the text typed into one grid cell key by key. The buffer restarts when the row or
    ''' column differs from the last call, and Chain is ByRef, so the caller's string is updated
    ''' too. Here colonne is the Short parameter, not the module array.
    ''' </summary>
    Public Function Construit_chain(ByRef KeyAscii As Object, ByRef ligne As Object, ByRef colonne As Short, ByRef Chain As String) As Object

        ' der_row starts as Nothing, which compares as 0 against a number, and der_col starts at
        ' 0. The very first call for cell (0, 0) therefore keeps the caller's text instead of
        ' clearing it. The reset happens before the backspace test, so a backspace in a newly
        ' entered cell acts on an empty buffer.
        If ligne <> der_row Or Not (colonne = der_col) Then Chain = ""
        ' Storing the cell here lets the next call, from either function, detect a change of cell.
        der_row = ligne
        der_col = colonne

        ' Backspace on an empty buffer does nothing.
        If KeyAscii = 8 Then If Chain <> "" Then Chain = Left(Chain, Len(Chain) - 1)
        ' And binds tighter than Or, so this accepts codes 32 to 126 and any code above 150.
        ' Backspace (8) is never appended.
        If KeyAscii < 127 And KeyAscii > 31 Or KeyAscii > 150 Then
            ' For example, keys 65, 66, 8 and 67 typed in one cell give "A", "AB", "A" and "AC".
            ' Key 13 leaves the text unchanged, because it is below 32.
            Chain = Chain & Chr(CInt(KeyAscii))
        End If

        ' Returns the same text that it left in the ByRef Chain.
        Construit_chain = Chain

    End Function
    ''' <summary>
    ''' Same cell tracking as Construit_chain, but only numeric characters are kept. Characters are
    ''' filtered, not ordered, so repeated signs or points are appended as typed.
    ''' </summary>
    Public Function Construit_nb(ByRef KeyAscii As Object, ByRef ligne As Object, ByRef colonne As Short, ByRef Chain As String) As Object

        If ligne <> der_row Or Not (colonne = der_col) Then Chain = ""
        der_row = ligne
        der_col = colonne
        ' Backspace is handled before the point conversion and the filter. Since 8 is not an
        ' accepted code, a backspace only deletes.
        If KeyAscii = 8 Then If Chain <> "" Then Chain = Left(Chain, Len(Chain) - 1)
        ' CStr follows the current culture, so the second character of CStr(1.1) is the decimal
        ' separator. On a comma culture a typed point becomes a comma, and because KeyAscii is
        ' ByRef the caller's key code also becomes 44. On a point culture nothing is converted,
        ' and a typed comma is still kept.
        If KeyAscii = 46 And Mid(CStr(1.1), 2, 1) = "," Then KeyAscii = 44 ' Gestion des virgules
        ' Accepted codes are digits 48 to 57, plus (43), minus (45), point (46) and comma (44).
        If KeyAscii < 58 And KeyAscii > 47 Or KeyAscii = 43 Or KeyAscii = 45 Or KeyAscii = 46 Or KeyAscii = 44 Then
            ' On a comma culture, keys 49, 46 and 53 give "1", "1," and "1,5". A letter such as 97
            ' is dropped and leaves the text unchanged.
            Chain = Chain & Chr(CInt(KeyAscii))
        End If
        Construit_nb = Chain
    End Function
    ''' <summary>
    ''' Resets the plan state and fills the TI, TI3 and L tables. The tables are only filled here,
    ''' so this must run before calcul_interaction or any lookup in them.
    ''' </summary>
    Public Sub init_plandexp()
        'initialise etat 0, ,1 fact de base




        Dim i, j As Short

        ' The loop below overrides columns 1 to 19, leaving Nfact1 = -1 there. Column 20 keeps
        ' Nfact1 = 0. Both loops leave Etat at 0, because False is stored as 0.
        For i = 1 To 20
            colonne(i).Etat = 0
            colonne(i).Nfact1 = 0
        Next
        For i = 0 To 18
            ' Only the flag and Qual_Quant are reset. The names and n1, n2 and N3 keep whatever
            ' they held before.
            Fact_etu(i).Etudié = False
            Fact_etu(i).Qual_Quant = "QUANT"
        Next
        Nb_facteur = 0


        Répétition = 1
        For i = 0 To 18
            For j = 0 To 18
                Interaction_Renamed(i, j) = 0
            Next
        Next


        'Initialise le tableau de la matrice d'experience avec des 999999.99


        For i = 1 To 19
            colonne(i).Etat = False
            colonne(i).Nfact1 = -1

        Next



        ' Only rows 1 to 16 and columns 1 to 20 are set. Rows 0 and 17 to 25 keep their previous
        ' values.
        For i = 1 To 16
            For j = 1 To 20
                Result_essais(i, j) = 999999.99
            Next j
        Next i

        '******table TI
        TI(1, 2) = 3
        ' The TI rows below set each pair up to 15 once: fourteen entries in row 1, down to one in
        ' row 14, for 105 in all. A repeated call rewrites the same constants, so the tables come
        ' out the same.
        TI(1, 3) = 2
        TI(1, 4) = 5
        TI(1, 5) = 4
        TI(1, 6) = 7
        TI(1, 7) = 6
        TI(1, 8) = 9
        TI(1, 9) = 8
        TI(1, 10) = 11
        TI(1, 11) = 10
        TI(1, 12) = 13
        TI(1, 13) = 12
        TI(1, 14) = 15
        TI(1, 15) = 14
        TI(2, 3) = 1
        TI(2, 4) = 6
        TI(2, 5) = 7
        TI(2, 6) = 4
        TI(2, 7) = 5
        TI(2, 8) = 10
        TI(2, 9) = 11
        TI(2, 10) = 8
        TI(2, 11) = 9
        TI(2, 12) = 14
        TI(2, 13) = 15
        TI(2, 14) = 12
        TI(2, 15) = 13
        TI(3, 4) = 7
        TI(3, 5) = 6
        TI(3, 6) = 5
        TI(3, 7) = 4
        TI(3, 8) = 11
        TI(3, 9) = 10
        TI(3, 10) = 9
        TI(3, 11) = 8
        TI(3, 12) = 15
        TI(3, 13) = 14
        TI(3, 14) = 13
        TI(3, 15) = 12
        TI(4, 5) = 1
        TI(4, 6) = 2
        TI(4, 7) = 3
        TI(4, 8) = 12
        TI(4, 9) = 13
        TI(4, 10) = 14
        TI(4, 11) = 15
        TI(4, 12) = 8
        TI(4, 13) = 9
        TI(4, 14) = 10
        TI(4, 15) = 11
        TI(5, 6) = 3
        TI(5, 7) = 2
        TI(5, 8) = 13
        TI(5, 9) = 12
        TI(5, 10) = 15
        TI(5, 11) = 14
        TI(5, 12) = 9
        TI(5, 13) = 8
        TI(5, 14) = 11
        TI(5, 15) = 10
        TI(6, 7) = 1
        TI(6, 8) = 14
        TI(6, 9) = 15
        TI(6, 10) = 12
        TI(6, 11) = 13
        TI(6, 12) = 10
        TI(6, 13) = 11
        TI(6, 14) = 8
        TI(6, 15) = 9
        TI(7, 8) = 15
        TI(7, 9) = 14
        TI(7, 10) = 13
        TI(7, 11) = 12
        TI(7, 12) = 11
        TI(7, 13) = 10
        TI(7, 14) = 9
        TI(7, 15) = 8
        TI(8, 9) = 1
        TI(8, 10) = 2
        TI(8, 11) = 3
        TI(8, 12) = 4
        TI(8, 13) = 5
        TI(8, 14) = 6
        TI(8, 15) = 7
        TI(9, 10) = 3
        TI(9, 11) = 2
        TI(9, 12) = 5
        TI(9, 13) = 4
        TI(9, 14) = 7
        TI(9, 15) = 6
        TI(10, 11) = 1
        TI(10, 12) = 6
        TI(10, 13) = 7
        TI(10, 14) = 4
        TI(10, 15) = 5
        TI(11, 12) = 7
        TI(11, 13) = 6
        TI(11, 14) = 5
        TI(11, 15) = 4
        TI(12, 13) = 1
        TI(12, 14) = 2
        TI(12, 15) = 3
        TI(13, 14) = 3
        TI(13, 15) = 2
        TI(14, 15) = 1
        '*******TI3
        TI3(1, 1, 2) = 3
        TI3(1, 1, 3) = 2
        TI3(1, 1, 4) = 2
        TI3(1, 2, 3) = 1
        TI3(1, 2, 4) = 1
        TI3(1, 3, 4) = 1
        TI3(2, 1, 2) = 4
        TI3(2, 1, 3) = 4
        TI3(2, 1, 4) = 3
        TI3(2, 2, 3) = 4
        TI3(2, 2, 4) = 3
        TI3(2, 3, 4) = 2
        '******plans 3NT
        'tableau dans ordre general


        'L4
        L4(1, 1) = 1
        L4(1, 2) = 1
        L4(1, 3) = 2
        L4(1, 4) = 2


        ' Columns 1 and 2 together give each of the four level pairs once. calcul_interaction on
        ' these columns therefore puts one run in each of (1,1), (1,2), (2,1) and (2,2).
        L4(2, 1) = 1
        L4(2, 2) = 2
        L4(2, 3) = 1
        L4(2, 4) = 2

        ' Column 3 is 1 where columns 1 and 2 agree and 2 where they differ, which matches TI(1,
        ' 2) = 3.
        L4(3, 1) = 1
        L4(3, 2) = 2
        L4(3, 3) = 2
        L4(3, 4) = 1


        'L6
        L6(1, 1) = 1
        L6(1, 2) = 1
        L6(1, 3) = 1
        L6(1, 4) = 2
        L6(1, 5) = 2
        L6(1, 6) = 2

        ' Together with column 1, each of the six pairs from (1,1) to (2,3) occurs once. Each mean
        ' from columns 1 and 2 therefore comes from a single run.
        L6(2, 1) = 1
        L6(2, 2) = 2
        L6(2, 3) = 3
        L6(2, 4) = 1
        L6(2, 5) = 2
        L6(2, 6) = 3

        'L8
        L8(1, 1) = 1
        L8(1, 2) = 1
        L8(1, 3) = 1
        L8(1, 4) = 1
        L8(1, 5) = 2
        L8(1, 6) = 2
        L8(1, 7) = 2
        L8(1, 8) = 2

        L8(2, 1) = 1
        L8(2, 2) = 1
        L8(2, 3) = 2
        L8(2, 4) = 2
        L8(2, 5) = 1
        L8(2, 6) = 1
        L8(2, 7) = 2
        L8(2, 8) = 2

        ' Column 3 is 1 exactly where columns 1 and 2 agree. Run 3 has levels 1 and 2, so it reads
        ' 2. This matches TI(1, 2) = 3.
        L8(3, 1) = 1
        L8(3, 2) = 1
        L8(3, 3) = 2
        L8(3, 4) = 2
        L8(3, 5) = 2
        L8(3, 6) = 2
        L8(3, 7) = 1
        L8(3, 8) = 1

        L8(4, 1) = 1
        L8(4, 2) = 2
        L8(4, 3) = 1
        L8(4, 4) = 2
        L8(4, 5) = 1
        L8(4, 6) = 2
        L8(4, 7) = 1
        L8(4, 8) = 2

        ' Column 5 follows the same rule for columns 1 and 4, as TI(1, 4) = 5 gives. Run 5 has
        ' levels 2 and 1, so it reads 2.
        L8(5, 1) = 1
        L8(5, 2) = 2
        L8(5, 3) = 1
        L8(5, 4) = 2
        L8(5, 5) = 2
        L8(5, 6) = 1
        L8(5, 7) = 2
        L8(5, 8) = 1

        L8(6, 1) = 1
        L8(6, 2) = 2
        L8(6, 3) = 2
        L8(6, 4) = 1
        L8(6, 5) = 1
        L8(6, 6) = 2
        L8(6, 7) = 2
        L8(6, 8) = 1

        ' Column 7 is the agreement column of columns 3 and 4, and also of columns 1 and 6 and of
        ' columns 2 and 5. This matches TI(3, 4) = TI(1, 6) = TI(2, 5) = 7.
        L8(7, 1) = 1
        L8(7, 2) = 2
        L8(7, 3) = 2
        L8(7, 4) = 1
        L8(7, 5) = 2
        L8(7, 6) = 1
        L8(7, 7) = 1
        L8(7, 8) = 2

        'L9
        L9(1, 1) = 1
        L9(1, 2) = 1
        L9(1, 3) = 1
        L9(1, 4) = 2
        L9(1, 5) = 2
        L9(1, 6) = 2
        L9(1, 7) = 3
        L9(1, 8) = 3
        L9(1, 9) = 3


        L9(2, 1) = 1
        L9(2, 2) = 2
        L9(2, 3) = 3
        L9(2, 4) = 1
        L9(2, 5) = 2
        L9(2, 6) = 3
        L9(2, 7) = 1
        L9(2, 8) = 2
        L9(2, 9) = 3

        ' Against column 1, column 3 also meets each of the nine level pairs once. Runs 4 to 6
        ' read 2, 3 and 1 while column 1 stays at 2.
        L9(3, 1) = 1
        L9(3, 2) = 2
        L9(3, 3) = 3
        L9(3, 4) = 2
        L9(3, 5) = 3
        L9(3, 6) = 1
        L9(3, 7) = 3
        L9(3, 8) = 1
        L9(3, 9) = 2

        L9(4, 1) = 1
        L9(4, 2) = 2
        L9(4, 3) = 3
        L9(4, 4) = 3
        L9(4, 5) = 1
        L9(4, 6) = 2
        L9(4, 7) = 2
        L9(4, 8) = 3
        L9(4, 9) = 1

        'L12
        L12(1, 1) = 1
        L12(1, 2) = 1
        L12(1, 3) = 1
        L12(1, 4) = 1
        L12(1, 5) = 1
        L12(1, 6) = 1
        L12(1, 7) = 2
        L12(1, 8) = 2
        L12(1, 9) = 2
        L12(1, 10) = 2
        L12(1, 11) = 2
        L12(1, 12) = 2


        ' With column 1, each of the four level pairs covers three runs, so each mean from columns
        ' 1 and 2 averages three responses.
        L12(2, 1) = 1
        L12(2, 2) = 1
        L12(2, 3) = 1
        L12(2, 4) = 2
        L12(2, 5) = 2
        L12(2, 6) = 2
        L12(2, 7) = 1
        L12(2, 8) = 1
        L12(2, 9) = 1
        L12(2, 10) = 2
        L12(2, 11) = 2
        L12(2, 12) = 2

        L12(3, 1) = 1
        L12(3, 2) = 1
        L12(3, 3) = 2
        L12(3, 4) = 1
        L12(3, 5) = 2
        L12(3, 6) = 2
        L12(3, 7) = 2
        L12(3, 8) = 2
        L12(3, 9) = 1
        L12(3, 10) = 2
        L12(3, 11) = 1
        L12(3, 12) = 1

        L12(4, 1) = 1
        L12(4, 2) = 1
        L12(4, 3) = 2
        L12(4, 4) = 2
        L12(4, 5) = 1
        L12(4, 6) = 2
        L12(4, 7) = 2
        L12(4, 8) = 1
        L12(4, 9) = 2
        L12(4, 10) = 1
        L12(4, 11) = 2
        L12(4, 12) = 1

        L12(5, 1) = 1
        L12(5, 2) = 1
        L12(5, 3) = 2
        L12(5, 4) = 2
        L12(5, 5) = 2
        L12(5, 6) = 1
        L12(5, 7) = 1
        L12(5, 8) = 2
        L12(5, 9) = 2
        L12(5, 10) = 1
        L12(5, 11) = 1
        L12(5, 12) = 2

        L12(6, 1) = 1
        L12(6, 2) = 2
        L12(6, 3) = 1
        L12(6, 4) = 1
        L12(6, 5) = 2
        L12(6, 6) = 2
        L12(6, 7) = 1
        L12(6, 8) = 2
        L12(6, 9) = 2
        L12(6, 10) = 1
        L12(6, 11) = 2
        L12(6, 12) = 1

        L12(7, 1) = 1
        L12(7, 2) = 2
        L12(7, 3) = 1
        L12(7, 4) = 2
        L12(7, 5) = 1
        L12(7, 6) = 2
        L12(7, 7) = 2
        L12(7, 8) = 2
        L12(7, 9) = 1
        L12(7, 10) = 1
        L12(7, 11) = 1
        L12(7, 12) = 2

        L12(8, 1) = 1
        L12(8, 2) = 2
        L12(8, 3) = 1
        L12(8, 4) = 2
        L12(8, 5) = 2
        L12(8, 6) = 1
        L12(8, 7) = 2
        L12(8, 8) = 1
        L12(8, 9) = 2
        L12(8, 10) = 2
        L12(8, 11) = 1
        L12(8, 12) = 1

        L12(9, 1) = 1
        L12(9, 2) = 2
        L12(9, 3) = 2
        L12(9, 4) = 1
        L12(9, 5) = 1
        L12(9, 6) = 2
        L12(9, 7) = 1
        L12(9, 8) = 1
        L12(9, 9) = 2
        L12(9, 10) = 2
        L12(9, 11) = 1
        L12(9, 12) = 2

        L12(10, 1) = 1
        L12(10, 2) = 2
        L12(10, 3) = 2
        L12(10, 4) = 1
        L12(10, 5) = 2
        L12(10, 6) = 1
        L12(10, 7) = 2
        L12(10, 8) = 1
        L12(10, 9) = 1
        L12(10, 10) = 1
        L12(10, 11) = 2
        L12(10, 12) = 2

        L12(11, 1) = 1
        L12(11, 2) = 2
        L12(11, 3) = 2
        L12(11, 4) = 2
        L12(11, 5) = 1
        L12(11, 6) = 1
        L12(11, 7) = 1
        L12(11, 8) = 2
        L12(11, 9) = 1
        L12(11, 10) = 2
        L12(11, 11) = 2
        L12(11, 12) = 1

        'L12-1
        L121(1, 1) = 1
        L121(1, 2) = 1
        L121(1, 3) = 1
        L121(1, 4) = 1
        L121(1, 5) = 2
        L121(1, 6) = 2
        L121(1, 7) = 2
        L121(1, 8) = 2
        L121(1, 9) = 3
        L121(1, 10) = 3
        L121(1, 11) = 3
        L121(1, 12) = 3

        ' Against the three levels of column 1, each of the six level pairs covers two runs.
        L121(2, 1) = 1
        L121(2, 2) = 1
        L121(2, 3) = 2
        L121(2, 4) = 2
        L121(2, 5) = 1
        L121(2, 6) = 1
        L121(2, 7) = 2
        L121(2, 8) = 2
        L121(2, 9) = 1
        L121(2, 10) = 1
        L121(2, 11) = 2
        L121(2, 12) = 2

        L121(3, 1) = 1
        L121(3, 2) = 2
        L121(3, 3) = 1
        L121(3, 4) = 2
        L121(3, 5) = 1
        L121(3, 6) = 2
        L121(3, 7) = 1
        L121(3, 8) = 2
        L121(3, 9) = 1
        L121(3, 10) = 2
        L121(3, 11) = 1
        L121(3, 12) = 2

        L121(4, 1) = 1
        L121(4, 2) = 2
        L121(4, 3) = 2
        L121(4, 4) = 1
        L121(4, 5) = 1
        L121(4, 6) = 2
        L121(4, 7) = 2
        L121(4, 8) = 1
        L121(4, 9) = 1
        L121(4, 10) = 2
        L121(4, 11) = 2
        L121(4, 12) = 1

        'L12-2
        L122(1, 1) = 1
        L122(1, 2) = 1
        L122(1, 3) = 1
        L122(1, 4) = 1
        L122(1, 5) = 2
        L122(1, 6) = 2
        L122(1, 7) = 2
        L122(1, 8) = 2
        L122(1, 9) = 3
        L122(1, 10) = 3
        L122(1, 11) = 3
        L122(1, 12) = 3

        L122(2, 1) = 1
        L122(2, 2) = 1
        L122(2, 3) = 2
        L122(2, 4) = 2
        L122(2, 5) = 1
        L122(2, 6) = 1
        L122(2, 7) = 2
        L122(2, 8) = 2
        L122(2, 9) = 1
        L122(2, 10) = 1
        L122(2, 11) = 2
        L122(2, 12) = 2

        L122(3, 1) = 1
        L122(3, 2) = 2
        L122(3, 3) = 1
        L122(3, 4) = 2
        L122(3, 5) = 1
        L122(3, 6) = 2
        L122(3, 7) = 1
        L122(3, 8) = 2
        L122(3, 9) = 1
        L122(3, 10) = 2
        L122(3, 11) = 1
        L122(3, 12) = 2

        L122(4, 1) = 1
        L122(4, 2) = 2
        L122(4, 3) = 1
        L122(4, 4) = 2
        L122(4, 5) = 1
        L122(4, 6) = 2
        L122(4, 7) = 2
        L122(4, 8) = 1
        L122(4, 9) = 2
        L122(4, 10) = 1
        L122(4, 11) = 2
        L122(4, 12) = 1

        ' Column 5 has six runs at each level, and each of its six pairs with column 1 covers two
        ' runs.
        L122(5, 1) = 1
        L122(5, 2) = 2
        L122(5, 3) = 2
        L122(5, 4) = 1
        L122(5, 5) = 2
        L122(5, 6) = 2
        L122(5, 7) = 1
        L122(5, 8) = 1
        L122(5, 9) = 1
        L122(5, 10) = 1
        L122(5, 11) = 2
        L122(5, 12) = 2

        'L16
        L16(1, 1) = 1
        L16(1, 2) = 1
        L16(1, 3) = 1
        L16(1, 4) = 1
        L16(1, 5) = 1
        L16(1, 6) = 1
        L16(1, 7) = 1
        L16(1, 8) = 1
        L16(1, 9) = 2
        L16(1, 10) = 2
        L16(1, 11) = 2
        L16(1, 12) = 2
        L16(1, 13) = 2
        L16(1, 14) = 2
        L16(1, 15) = 2
        L16(1, 16) = 2
        L16(2, 1) = 1
        L16(2, 2) = 1
        L16(2, 3) = 1
        L16(2, 4) = 1
        L16(2, 5) = 2
        L16(2, 6) = 2
        L16(2, 7) = 2
        L16(2, 8) = 2
        L16(2, 9) = 1
        L16(2, 10) = 1
        L16(2, 11) = 1
        L16(2, 12) = 1
        L16(2, 13) = 2
        L16(2, 14) = 2
        L16(2, 15) = 2
        L16(2, 16) = 2

        ' Column 3 is 1 where columns 1 and 2 agree, as TI(1, 2) = 3 gives. Runs 9 to 12 have
        ' levels 2 and 1, so they read 2.
        L16(3, 1) = 1
        L16(3, 2) = 1
        L16(3, 3) = 1
        L16(3, 4) = 1
        L16(3, 5) = 2
        L16(3, 6) = 2
        L16(3, 7) = 2
        L16(3, 8) = 2
        L16(3, 9) = 2
        L16(3, 10) = 2
        L16(3, 11) = 2
        L16(3, 12) = 2
        L16(3, 13) = 1
        L16(3, 14) = 1
        L16(3, 15) = 1
        L16(3, 16) = 1

        L16(4, 1) = 1
        L16(4, 2) = 1
        L16(4, 3) = 2
        L16(4, 4) = 2
        L16(4, 5) = 1
        L16(4, 6) = 1
        L16(4, 7) = 2
        L16(4, 8) = 2
        L16(4, 9) = 1
        L16(4, 10) = 1
        L16(4, 11) = 2
        L16(4, 12) = 2
        L16(4, 13) = 1
        L16(4, 14) = 1
        L16(4, 15) = 2
        L16(4, 16) = 2

        L16(5, 1) = 1
        L16(5, 2) = 1
        L16(5, 3) = 2
        L16(5, 4) = 2
        L16(5, 5) = 1
        L16(5, 6) = 1
        L16(5, 7) = 2
        L16(5, 8) = 2
        L16(5, 9) = 2
        L16(5, 10) = 2
        L16(5, 11) = 1
        L16(5, 12) = 1
        L16(5, 13) = 2
        L16(5, 14) = 2
        L16(5, 15) = 1
        L16(5, 16) = 1
        '    ************* Modif L16(6,8) = 1 , L16(6,7) = 1
        L16(6, 1) = 1
        L16(6, 2) = 1
        L16(6, 3) = 2
        L16(6, 4) = 2
        L16(6, 5) = 2
        L16(6, 6) = 2
        L16(6, 7) = 1
        L16(6, 8) = 1
        L16(6, 9) = 1
        L16(6, 10) = 1
        L16(6, 11) = 2
        L16(6, 12) = 2
        L16(6, 13) = 2
        L16(6, 14) = 2
        L16(6, 15) = 1
        L16(6, 16) = 1
        L16(7, 1) = 1
        L16(7, 2) = 1
        L16(7, 3) = 2
        L16(7, 4) = 2
        L16(7, 5) = 2
        L16(7, 6) = 2
        L16(7, 7) = 1
        L16(7, 8) = 1
        L16(7, 9) = 2
        L16(7, 10) = 2
        L16(7, 11) = 1
        L16(7, 12) = 1
        L16(7, 13) = 1
        L16(7, 14) = 1
        L16(7, 15) = 2
        L16(7, 16) = 2
        L16(8, 1) = 1
        L16(8, 2) = 2
        L16(8, 3) = 1
        L16(8, 4) = 2
        L16(8, 5) = 1
        L16(8, 6) = 2
        L16(8, 7) = 1
        L16(8, 8) = 2
        L16(8, 9) = 1
        L16(8, 10) = 2
        L16(8, 11) = 1
        L16(8, 12) = 2
        L16(8, 13) = 1
        L16(8, 14) = 2
        L16(8, 15) = 1
        L16(8, 16) = 2
        L16(9, 1) = 1
        L16(9, 2) = 2
        L16(9, 3) = 1
        L16(9, 4) = 2
        L16(9, 5) = 1
        L16(9, 6) = 2
        L16(9, 7) = 1
        L16(9, 8) = 2
        L16(9, 9) = 2
        L16(9, 10) = 1
        L16(9, 11) = 2
        L16(9, 12) = 1
        L16(9, 13) = 2
        L16(9, 14) = 1
        L16(9, 15) = 2
        L16(9, 16) = 1

        L16(10, 1) = 1
        L16(10, 2) = 2
        L16(10, 3) = 1
        L16(10, 4) = 2
        L16(10, 5) = 2
        L16(10, 6) = 1
        L16(10, 7) = 2
        L16(10, 8) = 1
        L16(10, 9) = 1
        L16(10, 10) = 2
        L16(10, 11) = 1
        L16(10, 12) = 2
        L16(10, 13) = 2
        L16(10, 14) = 1
        L16(10, 15) = 2
        L16(10, 16) = 1

        L16(11, 1) = 1
        L16(11, 2) = 2
        L16(11, 3) = 1
        L16(11, 4) = 2
        L16(11, 5) = 2
        L16(11, 6) = 1
        L16(11, 7) = 2
        L16(11, 8) = 1
        L16(11, 9) = 2
        L16(11, 10) = 1
        L16(11, 11) = 2
        L16(11, 12) = 1
        L16(11, 13) = 1
        L16(11, 14) = 2
        L16(11, 15) = 1
        L16(11, 16) = 2

        L16(12, 1) = 1
        L16(12, 2) = 2
        L16(12, 3) = 2
        L16(12, 4) = 1
        L16(12, 5) = 1
        L16(12, 6) = 2
        L16(12, 7) = 2
        L16(12, 8) = 1
        L16(12, 9) = 1
        L16(12, 10) = 2
        L16(12, 11) = 2
        L16(12, 12) = 1
        L16(12, 13) = 1
        L16(12, 14) = 2
        L16(12, 15) = 2
        L16(12, 16) = 1
        L16(13, 1) = 1
        L16(13, 2) = 2
        L16(13, 3) = 2
        L16(13, 4) = 1
        L16(13, 5) = 1
        L16(13, 6) = 2
        L16(13, 7) = 2
        L16(13, 8) = 1
        L16(13, 9) = 2
        L16(13, 10) = 1
        L16(13, 11) = 1
        L16(13, 12) = 2
        L16(13, 13) = 2
        L16(13, 14) = 1
        L16(13, 15) = 1
        L16(13, 16) = 2
        L16(14, 1) = 1
        L16(14, 2) = 2
        L16(14, 3) = 2
        L16(14, 4) = 1
        L16(14, 5) = 2
        L16(14, 6) = 1
        L16(14, 7) = 1
        L16(14, 8) = 2
        L16(14, 9) = 1
        L16(14, 10) = 2
        L16(14, 11) = 2
        L16(14, 12) = 1
        L16(14, 13) = 2
        L16(14, 14) = 1
        L16(14, 15) = 1
        L16(14, 16) = 2
        L16(15, 1) = 1
        L16(15, 2) = 2
        L16(15, 3) = 2
        L16(15, 4) = 1
        L16(15, 5) = 2
        L16(15, 6) = 1
        L16(15, 7) = 1
        L16(15, 8) = 2
        L16(15, 9) = 2
        L16(15, 10) = 1
        L16(15, 11) = 1
        L16(15, 12) = 2
        L16(15, 13) = 1
        L16(15, 14) = 2
        L16(15, 15) = 2
        L16(15, 16) = 1

        'L18
        L18(1, 1) = 1
        L18(1, 2) = 1
        L18(1, 3) = 1
        L18(1, 4) = 1
        L18(1, 5) = 1
        L18(1, 6) = 1
        L18(1, 7) = 1
        L18(1, 8) = 1
        L18(1, 9) = 1
        L18(1, 10) = 2
        L18(1, 11) = 2
        L18(1, 12) = 2
        L18(1, 13) = 2
        L18(1, 14) = 2
        L18(1, 15) = 2
        L18(1, 16) = 2
        L18(1, 17) = 2
        L18(1, 18) = 2

        ' Against column 1, each of the six level pairs covers three runs. Runs 1 to 3 fall in
        ' (1,1) and runs 16 to 18 in (2,3).
        L18(2, 1) = 1
        L18(2, 2) = 1
        L18(2, 3) = 1
        L18(2, 4) = 2
        L18(2, 5) = 2
        L18(2, 6) = 2
        L18(2, 7) = 3
        L18(2, 8) = 3
        L18(2, 9) = 3
        L18(2, 10) = 1
        L18(2, 11) = 1
        L18(2, 12) = 1
        L18(2, 13) = 2
        L18(2, 14) = 2
        L18(2, 15) = 2
        L18(2, 16) = 3
        L18(2, 17) = 3
        L18(2, 18) = 3

        L18(3, 1) = 1
        L18(3, 2) = 2
        L18(3, 3) = 3
        L18(3, 4) = 1
        L18(3, 5) = 2
        L18(3, 6) = 3
        L18(3, 7) = 1
        L18(3, 8) = 2
        L18(3, 9) = 3
        L18(3, 10) = 1
        L18(3, 11) = 2
        L18(3, 12) = 3
        L18(3, 13) = 1
        L18(3, 14) = 2
        L18(3, 15) = 3
        L18(3, 16) = 1
        L18(3, 17) = 2
        L18(3, 18) = 3

        L18(4, 1) = 1
        L18(4, 2) = 2
        L18(4, 3) = 3
        L18(4, 4) = 1
        L18(4, 5) = 2
        L18(4, 6) = 3
        L18(4, 7) = 2
        L18(4, 8) = 3
        L18(4, 9) = 1
        L18(4, 10) = 3
        L18(4, 11) = 1
        L18(4, 12) = 2
        L18(4, 13) = 2
        L18(4, 14) = 3
        L18(4, 15) = 1
        L18(4, 16) = 3
        L18(4, 17) = 1
        L18(4, 18) = 2

        L18(5, 1) = 1
        L18(5, 2) = 2
        L18(5, 3) = 3
        L18(5, 4) = 2
        L18(5, 5) = 3
        L18(5, 6) = 1
        L18(5, 7) = 1
        L18(5, 8) = 2
        L18(5, 9) = 3
        L18(5, 10) = 3
        L18(5, 11) = 1
        L18(5, 12) = 2
        L18(5, 13) = 3
        L18(5, 14) = 1
        L18(5, 15) = 2
        L18(5, 16) = 2
        L18(5, 17) = 3
        L18(5, 18) = 1

        L18(6, 1) = 1
        L18(6, 2) = 2
        L18(6, 3) = 3
        L18(6, 4) = 2
        L18(6, 5) = 3
        L18(6, 6) = 1
        L18(6, 7) = 3
        L18(6, 8) = 1
        L18(6, 9) = 2
        L18(6, 10) = 2
        L18(6, 11) = 3
        L18(6, 12) = 1
        L18(6, 13) = 1
        L18(6, 14) = 2
        L18(6, 15) = 3
        L18(6, 16) = 3
        L18(6, 17) = 1
        L18(6, 18) = 2

        L18(7, 1) = 1
        L18(7, 2) = 2
        L18(7, 3) = 3
        L18(7, 4) = 3
        L18(7, 5) = 1
        L18(7, 6) = 2
        L18(7, 7) = 2
        L18(7, 8) = 3
        L18(7, 9) = 1
        L18(7, 10) = 2
        L18(7, 11) = 3
        L18(7, 12) = 1
        L18(7, 13) = 3
        L18(7, 14) = 1
        L18(7, 15) = 2
        L18(7, 16) = 1
        L18(7, 17) = 2
        L18(7, 18) = 3

        L18(8, 1) = 1
        L18(8, 2) = 2
        L18(8, 3) = 3
        L18(8, 4) = 3
        L18(8, 5) = 1
        L18(8, 6) = 2
        L18(8, 7) = 3
        L18(8, 8) = 1
        L18(8, 9) = 2
        L18(8, 10) = 1
        L18(8, 11) = 2
        L18(8, 12) = 3
        L18(8, 13) = 2
        L18(8, 14) = 3
        L18(8, 15) = 1
        L18(8, 16) = 2
        L18(8, 17) = 3
        L18(8, 18) = 1

        'L20
        L20(1, 1) = 1
        L20(1, 2) = 1
        L20(1, 3) = 1
        L20(1, 4) = 1
        L20(1, 5) = 1
        L20(1, 6) = 1
        L20(1, 7) = 1
        L20(1, 8) = 1
        L20(1, 9) = 1
        L20(1, 10) = 1
        L20(1, 11) = 2
        L20(1, 12) = 2
        L20(1, 13) = 2
        L20(1, 14) = 2
        L20(1, 15) = 2
        L20(1, 16) = 2
        L20(1, 17) = 2
        L20(1, 18) = 2
        L20(1, 19) = 2
        L20(1, 20) = 2

        ' With column 1, runs 1 to 5, 6 to 10, 11 to 15 and 16 to 20 fall in (1,1), (1,2), (2,1)
        ' and (2,2), five runs each.
        L20(2, 1) = 1
        L20(2, 2) = 1
        L20(2, 3) = 1
        L20(2, 4) = 1
        L20(2, 5) = 1
        L20(2, 6) = 2
        L20(2, 7) = 2
        L20(2, 8) = 2
        L20(2, 9) = 2
        L20(2, 10) = 2
        L20(2, 11) = 1
        L20(2, 12) = 1
        L20(2, 13) = 1
        L20(2, 14) = 1
        L20(2, 15) = 1
        L20(2, 16) = 2
        L20(2, 17) = 2
        L20(2, 18) = 2
        L20(2, 19) = 2
        L20(2, 20) = 2

        L20(3, 1) = 1
        L20(3, 2) = 1
        L20(3, 3) = 1
        L20(3, 4) = 2
        L20(3, 5) = 2
        L20(3, 6) = 2
        L20(3, 7) = 2
        L20(3, 8) = 2
        L20(3, 9) = 1
        L20(3, 10) = 1
        L20(3, 11) = 1
        L20(3, 12) = 1
        L20(3, 13) = 2
        L20(3, 14) = 2
        L20(3, 15) = 2
        L20(3, 16) = 2
        L20(3, 17) = 2
        L20(3, 18) = 1
        L20(3, 19) = 1
        L20(3, 20) = 1

        L20(4, 1) = 1
        L20(4, 2) = 1
        L20(4, 3) = 2
        L20(4, 4) = 2
        L20(4, 5) = 1
        L20(4, 6) = 1
        L20(4, 7) = 1
        L20(4, 8) = 2
        L20(4, 9) = 2
        L20(4, 10) = 2
        L20(4, 11) = 2
        L20(4, 12) = 1
        L20(4, 13) = 1
        L20(4, 14) = 2
        L20(4, 15) = 2
        L20(4, 16) = 2
        L20(4, 17) = 1
        L20(4, 18) = 1
        L20(4, 19) = 1
        L20(4, 20) = 2


        L20(5, 1) = 1
        L20(5, 2) = 2
        L20(5, 3) = 1
        L20(5, 4) = 1
        L20(5, 5) = 2
        L20(5, 6) = 1
        L20(5, 7) = 2
        L20(5, 8) = 2
        L20(5, 9) = 2
        L20(5, 10) = 1
        L20(5, 11) = 2
        L20(5, 12) = 1
        L20(5, 13) = 2
        L20(5, 14) = 1
        L20(5, 15) = 2
        L20(5, 16) = 1
        L20(5, 17) = 1
        L20(5, 18) = 2
        L20(5, 19) = 1
        L20(5, 20) = 2

        L20(6, 1) = 1
        L20(6, 2) = 1
        L20(6, 3) = 2
        L20(6, 4) = 2
        L20(6, 5) = 1
        L20(6, 6) = 1
        L20(6, 7) = 2
        L20(6, 8) = 1
        L20(6, 9) = 2
        L20(6, 10) = 2
        L20(6, 11) = 1
        L20(6, 12) = 2
        L20(6, 13) = 2
        L20(6, 14) = 1
        L20(6, 15) = 2
        L20(6, 16) = 1
        L20(6, 17) = 2
        L20(6, 18) = 2
        L20(6, 19) = 1
        L20(6, 20) = 1

        L20(7, 1) = 1
        L20(7, 2) = 2
        L20(7, 3) = 1
        L20(7, 4) = 2
        L20(7, 5) = 2
        L20(7, 6) = 1
        L20(7, 7) = 1
        L20(7, 8) = 1
        L20(7, 9) = 2
        L20(7, 10) = 2
        L20(7, 11) = 2
        L20(7, 12) = 1
        L20(7, 13) = 2
        L20(7, 14) = 1
        L20(7, 15) = 1
        L20(7, 16) = 2
        L20(7, 17) = 2
        L20(7, 18) = 1
        L20(7, 19) = 2
        L20(7, 20) = 1


        L20(8, 1) = 1
        L20(8, 2) = 1
        L20(8, 3) = 2
        L20(8, 4) = 1
        L20(8, 5) = 2
        L20(8, 6) = 2
        L20(8, 7) = 1
        L20(8, 8) = 2
        L20(8, 9) = 1
        L20(8, 10) = 2
        L20(8, 11) = 2
        L20(8, 12) = 2
        L20(8, 13) = 2
        L20(8, 14) = 1
        L20(8, 15) = 1
        L20(8, 16) = 2
        L20(8, 17) = 1
        L20(8, 18) = 2
        L20(8, 19) = 1
        L20(8, 20) = 1

        L20(9, 1) = 1
        L20(9, 2) = 2
        L20(9, 3) = 2
        L20(9, 4) = 1
        L20(9, 5) = 2
        L20(9, 6) = 1
        L20(9, 7) = 1
        L20(9, 8) = 2
        L20(9, 9) = 1
        L20(9, 10) = 2
        L20(9, 11) = 1
        L20(9, 12) = 1
        L20(9, 13) = 1
        L20(9, 14) = 2
        L20(9, 15) = 2
        L20(9, 16) = 1
        L20(9, 17) = 2
        L20(9, 18) = 2
        L20(9, 19) = 2
        L20(9, 20) = 1


        L20(10, 1) = 1
        L20(10, 2) = 2
        L20(10, 3) = 2
        L20(10, 4) = 1
        L20(10, 5) = 2
        L20(10, 6) = 2
        L20(10, 7) = 1
        L20(10, 8) = 1
        L20(10, 9) = 2
        L20(10, 10) = 1
        L20(10, 11) = 1
        L20(10, 12) = 2
        L20(10, 13) = 1
        L20(10, 14) = 1
        L20(10, 15) = 2
        L20(10, 16) = 2
        L20(10, 17) = 2
        L20(10, 18) = 1
        L20(10, 19) = 1
        L20(10, 20) = 2

        L20(11, 1) = 1
        L20(11, 2) = 2
        L20(11, 3) = 2
        L20(11, 4) = 1
        L20(11, 5) = 1
        L20(11, 6) = 1
        L20(11, 7) = 2
        L20(11, 8) = 2
        L20(11, 9) = 2
        L20(11, 10) = 1
        L20(11, 11) = 1
        L20(11, 12) = 2
        L20(11, 13) = 2
        L20(11, 14) = 2
        L20(11, 15) = 1
        L20(11, 16) = 2
        L20(11, 17) = 1
        L20(11, 18) = 1
        L20(11, 19) = 2
        L20(11, 20) = 1

        L20(12, 1) = 1
        L20(12, 2) = 2
        L20(12, 3) = 1
        L20(12, 4) = 2
        L20(12, 5) = 1
        L20(12, 6) = 2
        L20(12, 7) = 1
        L20(12, 8) = 2
        L20(12, 9) = 1
        L20(12, 10) = 2
        L20(12, 11) = 1
        L20(12, 12) = 2
        L20(12, 13) = 2
        L20(12, 14) = 1
        L20(12, 15) = 2
        L20(12, 16) = 1
        L20(12, 17) = 1
        L20(12, 18) = 1
        L20(12, 19) = 2
        L20(12, 20) = 2

        L20(13, 1) = 1
        L20(13, 2) = 1
        L20(13, 3) = 1
        L20(13, 4) = 1
        L20(13, 5) = 2
        L20(13, 6) = 2
        L20(13, 7) = 2
        L20(13, 8) = 1
        L20(13, 9) = 2
        L20(13, 10) = 2
        L20(13, 11) = 2
        L20(13, 12) = 2
        L20(13, 13) = 1
        L20(13, 14) = 2
        L20(13, 15) = 2
        L20(13, 16) = 1
        L20(13, 17) = 1
        L20(13, 18) = 1
        L20(13, 19) = 2
        L20(13, 20) = 1

        L20(14, 1) = 1
        L20(14, 2) = 1
        L20(14, 3) = 2
        L20(14, 4) = 2
        L20(14, 5) = 2
        L20(14, 6) = 2
        L20(14, 7) = 1
        L20(14, 8) = 1
        L20(14, 9) = 2
        L20(14, 10) = 1
        L20(14, 11) = 1
        L20(14, 12) = 1
        L20(14, 13) = 2
        L20(14, 14) = 2
        L20(14, 15) = 1
        L20(14, 16) = 1
        L20(14, 17) = 1
        L20(14, 18) = 2
        L20(14, 19) = 2
        L20(14, 20) = 2

        L20(15, 1) = 1
        L20(15, 2) = 2
        L20(15, 3) = 2
        L20(15, 4) = 1
        L20(15, 5) = 1
        L20(15, 6) = 2
        L20(15, 7) = 2
        L20(15, 8) = 1
        L20(15, 9) = 1
        L20(15, 10) = 2
        L20(15, 11) = 2
        L20(15, 12) = 1
        L20(15, 13) = 2
        L20(15, 14) = 2
        L20(15, 15) = 1
        L20(15, 16) = 1
        L20(15, 17) = 2
        L20(15, 18) = 1
        L20(15, 19) = 1
        L20(15, 20) = 2

        L20(16, 1) = 1
        L20(16, 2) = 2
        L20(16, 3) = 1
        L20(16, 4) = 2
        L20(16, 5) = 2
        L20(16, 6) = 1
        L20(16, 7) = 2
        L20(16, 8) = 1
        L20(16, 9) = 1
        L20(16, 10) = 2
        L20(16, 11) = 1
        L20(16, 12) = 2
        L20(16, 13) = 1
        L20(16, 14) = 2
        L20(16, 15) = 1
        L20(16, 16) = 2
        L20(16, 17) = 1
        L20(16, 18) = 2
        L20(16, 19) = 1
        L20(16, 20) = 2

        L20(17, 1) = 1
        L20(17, 2) = 1
        L20(17, 3) = 2
        L20(17, 4) = 2
        L20(17, 5) = 2
        L20(17, 6) = 1
        L20(17, 7) = 2
        L20(17, 8) = 2
        L20(17, 9) = 1
        L20(17, 10) = 1
        L20(17, 11) = 2
        L20(17, 12) = 2
        L20(17, 13) = 1
        L20(17, 14) = 1
        L20(17, 15) = 1
        L20(17, 16) = 1
        L20(17, 17) = 2
        L20(17, 18) = 1
        L20(17, 19) = 2
        L20(17, 20) = 2

        L20(18, 1) = 1
        L20(18, 2) = 2
        L20(18, 3) = 2
        L20(18, 4) = 2
        L20(18, 5) = 1
        L20(18, 6) = 2
        L20(18, 7) = 2
        L20(18, 8) = 1
        L20(18, 9) = 1
        L20(18, 10) = 1
        L20(18, 11) = 2
        L20(18, 12) = 1
        L20(18, 13) = 1
        L20(18, 14) = 1
        L20(18, 15) = 2
        L20(18, 16) = 2
        L20(18, 17) = 1
        L20(18, 18) = 2
        L20(18, 19) = 2
        L20(18, 20) = 1

        L20(19, 1) = 1
        L20(19, 2) = 2
        L20(19, 3) = 1
        L20(19, 4) = 2
        L20(19, 5) = 1
        L20(19, 6) = 2
        L20(19, 7) = 1
        L20(19, 8) = 2
        L20(19, 9) = 2
        L20(19, 10) = 1
        L20(19, 11) = 2
        L20(19, 12) = 2
        L20(19, 13) = 1
        L20(19, 14) = 2
        L20(19, 15) = 1
        L20(19, 16) = 1
        L20(19, 17) = 2
        L20(19, 18) = 2
        L20(19, 19) = 1
        L20(19, 20) = 1

    End Sub
    ''' <summary>
    ''' init_plandexp must run first, because it fills the tables that the default plan below relies
    ''' on.
    ''' </summary>
    Public Sub Initialisation()
        init_plandexp()
        initialise_chaine_virgule()
        ' Default plan is L8. Nb_colonne = 7 matches L8's seven columns, as calcul_interaction
        ' requires.
        table = 8
        Nb_colonne = 7


        ' None of the size values set below is read anywhere in this module.
        peintT = 0
        PeintL = 0  'Largeur généralement fixe



        panexpT = 0
        panexpL = 0 'Largeur généralement fixe


        interactT = 0
        interactL = 0  'Largeur généralement fixe

        FormanalT = 0
        formanalL = 0  'Largeur généralement fixe


        essaisT = 0
        EssaisL = 0  'Largeur généralement fixe


        AnalyseT = 0
        AnalyseL = 0 'Largeur généralement fixe


        FacteurT = 0
        FacteurL = 0  'Largeur généralement fixe

        TraceT = 0
        TraceL = 0 'Largeur généralement fixe

        PrevT = 1200
        PrevL = 0 'Largeur généralement fixe

        Constp23T = 0
        Constp23L = 0  'Largeur généralement fixe

        ' GrilleL and ChoixplanL are Shorts and hold 1000 directly. Most of the other sizes are
        ' Objects.
        GrilleT = 1000
        GrilleL = 1000  'Largeur généralement fixe

        ChoixplanT = 1000
        ChoixplanL = 1000 'Largeur généralement fixe


    End Sub
    ''' <summary>
    ''' A zero argument returns the sentinel -999999999999999 instead of negative infinity. A
    ''' negative argument gives NaN from Math.Log. Log10(1000) comes out about 3, not exactly 3,
    ''' because of the division of two logs.
    ''' </summary>
    Public Function Log10(ByRef x As Object) As Object
        ' Because x is an Object, the comparison is late bound. A numeric string such as "100"
        ' converts and gives about 2, while non-numeric text throws.
        If x <> 0 Then
            Log10 = System.Math.Log(CDbl(x)) / System.Math.Log(10.0#)
        Else
            ' This value is returned whenever x compares equal to 0, so the result stays finite
            ' and can be formatted or compared.
            Log10 = -999999999999999.0#
        End If

    End Function
    ''' <summary>
    ''' Swaps every point and comma in one pass, so "1.234,5" becomes "1,234.5". Applying it twice
    ''' gives back the input. An empty input gives "".
    ''' </summary>
    Public Function PointVirgule(ByRef a As Object) As Object
        'Remplace les points par les virgules et inversement
        Dim [char] As String
        Dim i As Short
        Dim c As String = ""
        For i = 1 To Len(a)
            [char] = Mid(a, i, 1)
            ' Each character is tested once against the input, so a point that was just turned
            ' into a comma is never swapped back. For example, "3.14" gives "3,14".
            If [char] = "." Or [char] = "," Then
                If [char] = "," Then c = c + "." 'point entre guillement
                If [char] = "." Then c = c + "," ' virgule entre guillement

            Else
                c = c + [char]
            End If
        Next
        PointVirgule = c
    End Function
    ''' <summary>
    ''' Returns what follows the last backslash: "C:\qsf\essai.xls" gives "essai.xls". Text with no
    ''' backslash is returned whole, and text ending in a backslash gives "". Forward slashes are
    ''' not treated as separators.
    ''' </summary>
    Public Function extrait_nom_fichier(ByRef Text As String) As String
        'extrait le nom des fichiers complets
        'le nom de l'activechart peut etre C:\qsf\nom_fichier ou juste nom_fichier
        'cette fonction retourne NOM_FICHIER
        Dim i As Short
        Dim chaines As String
        chaines = ""
        ' The loop scans from the end and prepends each character, so the collected name keeps its
        ' order. It stops at the first backslash met from the right.
        For i = Len(Text) To 1 Step -1
            If Mid(Text, i, 1) = "\" Then Exit For
            chaines = Mid(Text, i, 1) + chaines
        Next
        extrait_nom_fichier = chaines
    End Function

    ''' <summary>
    ''' Sets Ch00, Ch000 and Ch0000 to zero-padded patterns with 2, 3 and 4 decimals. A comma
    ''' pattern is used only when the third character of Str(0.2) is a comma.
    ''' </summary>
    Public Sub initialise_chaine_virgule()
        Dim TestValVar1 As String
        Dim var1 As Double
        var1 = 0.2
        TestValVar1 = Str(var1)
        Dim sep As String
        sep = Mid(TestValVar1, 3, 1)
        ' Both branches set all three patterns, so none of them is left Nothing after the call.
        If sep = "," Then
            Ch00 = "0,00"
            Ch000 = "0,000"
            Ch0000 = "0,0000"
        Else
            Ch00 = "0.00"
            Ch000 = "0.000"
            Ch0000 = "0.0000"
        End If
    End Sub
End Module
