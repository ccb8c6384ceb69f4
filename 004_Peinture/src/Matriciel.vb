Imports System.Math

''' <summary>
''' Reduces repeated trial results to per-row statistics, then measures how well a linear model fits
''' them. Calcul_vecteurs_résultats reads Result_essais by (repeat, row) and fills each row's mean,
''' variance, log variance and signal-to-noise ratios in Calc_result. It also sets the Rep_OK flags
''' and the grand mean MG(1). Calcul_vecteurs_variance then predicts each row from x and coeft and
''' compares the prediction with every repeat and with MG(1). From this it derives R2, adjusted R2
''' and s2. Both routines share module-level arrays, so the first must run before the second.
''' </summary>
Module matriciel

    Sub Calcul_vecteurs_résultats()
        Dim k, iess As Short
        Dim somme As Double
        Dim somme2 As Double
        Dim tetaveritaire As Double
        For k = 1 To X_lig
            somme = 0.0#
            somme2 = 0.0#
            For iess = 1 To Répétition
                somme = somme + Result_essais(iess, k)
                somme2 = somme2 + Result_essais(iess, k) * Result_essais(iess, k)
            Next iess
            Calc_result(k).Moy = somme / Répétition
            ' Rep_OK holds -1 (True) or 0; each run overwrites it, so the last run decides.
            Rep_OK(1) = -1
            ' Divides by n, not n-1. Repeats 2 and 4: (20 + 2·9 − 2·3·6)/2 = 1.
            Calc_result(k).Var = (somme2 + Répétition * Calc_result(k).Moy * Calc_result(k).Moy - 2 * Calc_result(k).Moy * somme) / Répétition
            Rep_OK(2) = -1
            'normalement forcément positif
            If (Calc_result(k).Var > 0) Then
                Calc_result(k).LogVar = Log10(Calc_result(k).Var)
                Rep_OK(3) = -1
            Else
                Rep_OK(3) = 0
            End If
            If (Calc_result(k).Var > 0) Then
                ' Mean 3 and variance 1 give 10·log10(9) ≈ 9.54; with no positive variance SNnom
                ' keeps its earlier value.
                Calc_result(k).SNnom = 10 * Log10((Calc_result(k).Moy ^ 2) / Calc_result(k).Var)
                Rep_OK(4) = -1
            Else
                Rep_OK(4) = 0
            End If
            ' Same example gives −10·log10(10) = −10; mean and variance both zero make Log10
            ' return negative infinity, so SNCible becomes positive infinity.
            Calc_result(k).SNCible = -10 * Log10((Calc_result(k).Moy ^ 2) + Calc_result(k).Var)
            Rep_OK(5) = -1
            ' A zero mean leaves SNmin and Rep_OK(6) untouched. Mean 3 and variance 1 give
            ' tetaveritaire 4/3 and SNmin ≈ 8.29.
            If ((Calc_result(k).Moy) <> 0) Then
                tetaveritaire = 1 + 3 * ((Calc_result(k).Var) / (Calc_result(k).Moy ^ 2))
                If tetaveritaire <> 0 Then
                    Calc_result(k).SNmin = -10 * Log10(1 / (Calc_result(k).Moy ^ 2) * tetaveritaire)
                    Rep_OK(6) = -1
                Else
                    Rep_OK(6) = 0
                End If
            End If
        Next k
        somme = 0.0#
        For k = 1 To X_lig
            somme = somme + Calc_result(k).Moy
        Next k
        ' Grand mean; Calcul_vecteurs_variance reads MG(1), so this must run first.
        MG(1) = somme / X_lig
        ' Must follow the loop: one repeat gives no spread, so these flags are cleared.
        If (Répétition = 1) Then
            Rep_OK(2) = 0
            Rep_OK(3) = 0
            Rep_OK(4) = 0
            Rep_OK(5) = 0
            Rep_OK(6) = 0
            Rep_OK(7) = 0
        End If
    End Sub

    Sub Calcul_vecteurs_variance()
        Dim moyenne As Double
        Dim erreur As Double
        Dim som_erreur As Double = 0.0#
        Dim i, iess, j As Short
        Dim nbdata As Short = 0
        Dim SCTot As Double = 0.0#
        Dim SCRes As Double = 0.0#

        For i = 1 To X_lig
            moyenne = 0.0#
            For j = 0 To X_col
                ' j starts at 0, so column 0 of x joins the predicted value with coefficient
                ' coeft(0).
                moyenne = moyenne + x(j, i) * coeft(j)
            Next j
            For iess = 1 To Répétition
                erreur = moyenne - Result_essais(iess, i)
                nbdata += 1
                som_erreur += erreur * erreur
                ' Added once per repeat so it counts the same n terms as SCTot.
                SCRes += (moyenne - MG(1)) ^ 2
                SCTot += (Result_essais(iess, i) - MG(1)) ^ 2
            Next iess
        Next i
On Error GoTo Erreur_division
        ' Zero degrees of freedom would divide by zero below, so error 11 jumps to the fallback.
        If (X_lig * Répétition) - X_col - 1 = 0 Then Err.Raise(11)

        If SCTot <> 0 Then
            R2 = SCRes / SCTot
        Else
            ' Every observation equals the grand mean, so the fit is treated as perfect.
            R2 = 1
        End If
        If SCTot <> 0 Then
            ' n = X_lig·Répétition; e.g. 8 runs, 2 repeats, X_col = 3 gives 1 − (15/12)(1 − R2).
            R2ajust = 1 - ((((X_lig * Répétition) - 1) / ((X_lig * Répétition) - X_col - 1)) * (1 - R2))
        End If
        ' If SCTot is zero, R2ajust is not recomputed and keeps its previous value before this
        ' clamp.
        If R2ajust < 0 Then R2ajust = 0
        ' Residual sum of squares over n − X_col − 1 degrees of freedom.
        s2 = (som_erreur / ((X_lig * Répétition) - X_col - 1))

        Exit Sub

Erreur_division:
        ' Fallback when degrees of freedom are zero: no residual variance, perfect fit.
        s2 = 0
        R2 = 1
        R2ajust = 1
    End Sub

End Module
