Module statistique
    'Ce module contient un certain nombre de fonctions de calcul scientifique

    Public Function pi()
        ' 4 * Atan(1) gives 3.14159...; with no As clause the result is an Object.
        pi = 4 * Math.Atan(1)
    End Function

    ''' <summary>
    ''' Only x &gt; 0 gives a real result; Student passes Cos(teta), which stays positive for finite
    ''' t.
    ''' </summary>
    Function puiss(ByRef x As Double, ByRef y As Double) As Double
        'Cette fonction calcule la puissance y eme d'un nombre x
        puiss = Math.Exp(y * Math.Log(x))
    End Function

    Function LoiF(ByRef f As Double, ByRef n1 As Short, ByRef n2 As Short) As Double
        'Cette fonction détermine la valeur en degré 1 pour le seuil de significativité rho en degré 2 
        'd'un valeur de F calculée avec les paramètres n1 et n2
        Dim t As Double = ((f ^ (1 / 3) * (1 - (2 / (9 * n2))) + 2 / (9 * n1) - 1) / Math.Sqrt(2 / (9 * n1) + (f ^ (2 / 3)) * (2 / (9 * n2))))
        LoiF = LoiNormale(t)
    End Function

    Function LoiNormale(ByRef u) As Double
        'Cette fonction donne la valeur du seuil de significativité associée à une valeur de u de la loi normale 
        If u < 0 Then Return 1 - LoiNormale(-u)
        Dim p As Double = 1 / (1 + 0.2316419 * u)
        Dim epe As Double = 1 / Math.Sqrt(2 * pi) * Math.Exp(-0.5 * u ^ 2)
        LoiNormale = 1 - epe * (0.31938153 * p - 0.356563782 * p ^ 2 + 1.781477937 * p ^ 3 - 1.821255978 * p ^ 4 + 1.330274429 * p ^ 5)
    End Function

    Function Student(ByRef t As Double, ByRef n As Short) As Double
        'Cette fonction calcule la valeur du seuil de significativité associée à la valeur de t de student
        'en tenant compte de l'effectif n
        Dim teta As Object = Math.Atan(t / Math.Sqrt(n))
        Dim k, sse, pro, den As Object
        ' With one degree of freedom the closed form applies; t = 1 gives 1 - 0.75 = 0.25.
        If n = 1 Then
            Student = 1 - (0.5 + 1 / pi() * Math.Atan(t))
        ElseIf Int((n + 1) / 2) = n / 2 Then
            sse = 1
            pro = 1
            den = 1
            For k = 1 To n - 2 Step 2
                pro = pro * k
                den = den * (k + 1)
                sse = sse + (pro / den) * puiss(Math.Cos(teta), k + 1)
            Next k
            Student = (1 - sse * Math.Sin(teta)) / 2
        Else
            sse = Math.Cos(teta)
            pro = 1
            den = 1
            For k = 2 To n - 3 Step 2
                pro = pro * k
                den = den * (k + 1)
                sse = sse + (pro / den) * puiss(Math.Cos(teta), k + 1)
            Next k
            Student = (1 - (sse * Math.Sin(teta) + teta) * (2 / pi())) / 2
        End If
    End Function

End Module
