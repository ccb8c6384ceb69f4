Option Strict Off
Option Explicit On
Imports El_protect

Public Class Class_protect
    Inherits EllipseProtect

    ''' <summary>
    ''' software is set before CheckLicence, and licenceName is copied into NomClient only after the
    ''' check has run.
    ''' </summary>
    Public Sub testlicence()
        software = "SIMDI"
        CheckLicence(Me)
        NomClient = licenceName
    End Sub

    ' Le mot de passe est enregistré chiffré, puis la licence est vérifiée de nouveau.
    Public Sub nouvelle_licence(ByVal username As String, ByVal password As String)
        ' The stored settings are read, changed and written back as a whole, and testlicence then
        ' runs again so that the new credentials are checked at once.
        Dim dico As Dictionary(Of String, String) = CFRCompliance.LoggedWatcher.Instance.GetLicenceSettings()
        dico("Password") = Crypt.EncryptString(password)
        dico("Username") = username
        CFRCompliance.LoggedWatcher.Instance.SetLicenceSettings(dico)
        testlicence()
    End Sub

    Public Sub supprime_licence()
        Dim dico As Dictionary(Of String, String) = CFRCompliance.LoggedWatcher.Instance.GetLicenceSettings()
        ' Dictionary.Remove ignores absent keys, so this also works when no licence was stored.
        dico.Remove("Password")
        dico.Remove("Username")
        CFRCompliance.LoggedWatcher.Instance.SetLicenceSettings(dico)
        testlicence()
    End Sub

    Public Sub affichemsg(ByVal message As String, ByVal titre As String)
    End Sub

    Public Overrides Sub LicenceRecognized()
        Animation.Text = "SIMDI PE - " & licenceName
        Name = licenceName
        ' Demo starts True in Module1 and becomes False only when a licence is recognized.
        Demo = False
        ' Example: for a local licence with daysLeft 2 and hoursLeft 7, the label reads "Licence
        ' Locale (2 j 7 h) "; a licence_left of -1 leaves out the remaining count.
        If licenceLocale Then
            If Not licenceLocaleFast Then affichemsg("Licence Locale " & daysLeft & "j " & hoursLeft & "h restantes pour vous connecter. ", "Licence Ixsato")
            Fen_installation.Label_licence.Text = "Licence Locale (" & daysLeft & " j " & hoursLeft & " h) "
        ElseIf licence_left = -1 Then
            Fen_installation.Label_licence.Text = "Licence reconnue " & expiration_date
        Else
            Fen_installation.Label_licence.Text = "Licence reconnue " & expiration_date & " Licences restantes :" & licence_left
        End If
    End Sub
End Class
