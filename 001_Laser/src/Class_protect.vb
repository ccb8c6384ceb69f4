' Runs the EllipseProtect licence check for this application and keeps the stored credentials in
' step with it. testlicence calls CheckLicence on this object and copies licenceName into
' NomClient. nouvelle_licence and supprime_licence rewrite the Username and Password entries of
' the settings held by LoggedWatcher, then call testlicence again so the result reflects the
' change. LicenceRecognized takes the main window out of demo mode.
Option Strict Off
Option Explicit On
Public Class Class_protect
    Inherits El_protect.EllipseProtect
    Sub testlicence()
        software = "SIMDI" 'pour test
        CheckLicence(Me)
        NomClient = licenceName
    End Sub
    ' Ecrit une nouvelle licence à partir de celle-ci (à utiliser dans setup)
    Sub nouvelle_licence(username As String, password As String)
        Dim dico As Dictionary(Of String, String) = CFRCompliance.LoggedWatcher.Instance.GetLicenceSettings()
        ' Only the password is encrypted before storage; the username is saved as given.
        Dim encryptedpassword As String = EllipseProtect.Crypt.EncryptString(password)
        dico("Password") = encryptedpassword
        dico("Username") = username
        CFRCompliance.LoggedWatcher.Instance.SetLicenceSettings(dico)
        testlicence()
    End Sub
    Sub supprime_licence()
        Dim dico As Dictionary(Of String, String) = CFRCompliance.LoggedWatcher.Instance.GetLicenceSettings()
        ' Dictionary.Remove returns False for an absent key, so removing credentials that are
        ' already gone does not fail.
        dico.Remove("Password")
        dico.Remove("Username")
        CFRCompliance.LoggedWatcher.Instance.SetLicenceSettings(dico)
        testlicence()
    End Sub
    ' Nouvelle implémentation pour inhiber les messages d'information
    Sub affichemsg(message As String, titre As String)
        'Ne fera rien
    End Sub
    ' Fonction qui dépend de votre application
    Public Overrides Sub LicenceRecognized()
        Animation1.Text = "SIMDI PE - " & licenceName
        Name = licenceName
        Demo = False
        Animation1.En_Marche.Enabled = True
        ' Only a local licence that is not in fast mode reaches affichemsg, which here shows
        ' nothing.
        If licenceLocale Then
            If Not licenceLocaleFast Then
                affichemsg("Licence Locale " & daysLeft & "j " & hoursLeft & "h restantes pour vous connecter. ", "Licence Ixsato")
            End If
        End If
    End Sub
End Class
