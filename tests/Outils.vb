' Aides des tests : faire tourner la boucle de messages et répondre aux fenêtres modales.
Module Outils
    ' Traite les messages jusqu'à ce que la condition soit vraie, au plus quelques secondes.
    Function Attendre(ByVal condition As Func(Of Boolean), Optional ByVal secondes As Integer = 10) As Boolean
        Dim fin As Date = Now.AddSeconds(secondes)
        Do Until condition()
            If Now > fin Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    ' Lance l'action ; la première fenêtre qui s'ouvre avec ce titre est fermée et son titre rendu.
    Function FermerFenetre(ByVal titre As String, ByVal action As Action) As String
        Dim vue As String = Nothing
        Dim minuterie As New Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       For Each f As Form In Application.OpenForms
                                           If f.Visible AndAlso f.Text = titre Then
                                               vue = f.Text
                                               minuterie.Stop()
                                               f.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        minuterie.Start()
        action()
        Attendre(Function() vue IsNot Nothing, 5)
        minuterie.Dispose()
        Return vue
    End Function
End Module
