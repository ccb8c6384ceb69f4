' Aides des tests : faire tourner la boucle de messages et répondre aux fenêtres modales.
Imports Xunit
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

    ' Lance l'action ; la première fenêtre qui s'ouvre avec ce titre est fermée, par son bouton
    ' de ce texte s'il est donné (après avoir tapé saisie dans le nom de fichier d'un dialogue),
    ' et son titre rendu.
    Function FermerFenetre(ByVal titre As String, ByVal action As Action, Optional ByVal bouton As String = Nothing, Optional ByVal saisie As String = Nothing) As String
        Dim vue As String = Nothing
        Dim minuterie As New Timer With {.Interval = 50}
        AddHandler minuterie.Tick, Sub()
                                       For Each f As Form In Application.OpenForms
                                           If f.Visible AndAlso f.Text = titre Then
                                               vue = f.Text
                                               minuterie.Stop()
                                               If saisie IsNot Nothing Then f.Controls.OfType(Of ComboBox)().ElementAt(1).Text = saisie
                                               Dim b = f.Controls.OfType(Of Button)().FirstOrDefault(Function(c) c.Text.Replace("&", "") = bouton)
                                               If b IsNot Nothing Then b.PerformClick() Else f.Close()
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

    ' Tape un nombre dans une cellule d'une grille SourceGrid, comme l'utilisateur, puis Entrée.
    Sub Saisir(ByVal grille As SourceGrid.Grid, ByVal ligne As Integer, ByVal colonne As Integer, ByVal texte As String)
        grille.Selection.Focus(New SourceGrid.Position(ligne, colonne), True)
        Appeler(grille, "OnKeyPress", New KeyPressEventArgs(texte(0)))
        Dim editeur As TextBox = grille.Controls.OfType(Of TextBox)().Single()
        editeur.Text = texte
        Appeler(editeur, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ' Tape un texte dans une case d'un DataGridView et valide la saisie.
    Sub SaisirCase(ByVal grille As DataGridView, ByVal colonne As Integer, ByVal ligne As Integer, ByVal texte As String)
        grille.CurrentCell = grille(colonne, ligne)
        grille.BeginEdit(True)
        grille.EditingControl.Text = texte
        grille.EndEdit()
    End Sub

    ' Appelle une méthode privée d'une fenêtre, comme le fait son propre code.
    Function Appeler(ByVal objet As Object, ByVal nom As String, ParamArray ByVal args As Object()) As Object
        Return objet.GetType().GetMethod(nom, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(objet, args)
    End Function

    ' Fait défiler une barre comme l'utilisateur : type de défilement et valeur atteinte.
    Sub Defiler(ByVal barre As ScrollBar, ByVal type As ScrollEventType, ByVal valeur As Integer)
        If type = ScrollEventType.EndScroll Then barre.Value = valeur
        Appeler(barre, "OnScroll", New ScrollEventArgs(type, valeur))
    End Sub

    ' La fenêtre ouverte de ce type (les fenêtres créées par New dans le code de la partie).
    Function Ouverte(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ' Le menu Ixsato lance le compagnon depuis le dossier de la partie ; ailleurs, il prévient.
    Sub CompagnonLanceOuPrevient(ByVal lancer As Action)
        lancer()
        Assert.True(Attendre(Function() Compagnons().Any()))
        For Each p In Compagnons() : p.Kill() : Next
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        Assert.Equal("Fichier introuvable", FermerFenetre("Fichier introuvable", lancer))
    End Sub

    ' Installe une licence par la fenêtre d'installation : nom gardé, mot de passe chiffré.
    Sub Installer(ByVal utilisateur As TextBox, ByVal motDePasse As TextBox, ByVal bouton As Button)
        utilisateur.Text = "client"
        motDePasse.Text = "secret"
        bouton.PerformClick()
        Dim dico = CFRCompliance.LoggedWatcher.Instance.GetLicenceSettings()
        Assert.Equal("client", dico("Username"))
        Assert.NotEqual("secret", dico("Password"))
    End Sub

    ' Après Supprimer licence, ni nom ni mot de passe ne restent enregistrés.
    Sub VerifierLicenceSupprimee()
        Dim dico = CFRCompliance.LoggedWatcher.Instance.GetLicenceSettings()
        Assert.False(dico.ContainsKey("Username"))
        Assert.False(dico.ContainsKey("Password"))
    End Sub

    ' Les processus du programme compagnon Ellipse II en cours.
    Function Compagnons() As IEnumerable(Of Process)
        Return Process.GetProcesses().Where(Function(p)
                                                Try
                                                    Return IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("Ellipse II.exe")
                                                Catch
                                                    Return False
                                                End Try
                                            End Function).ToList()
    End Function
End Module
