' Runs the inherited licence check for "SIMDI" and reports the outcome in the UI. Credentials are
' added to or removed from the settings dictionary held by LoggedWatcher.Instance, and the check
' is then rerun. When the base class recognises a licence, LicenceRecognized updates the window
' title and installation label.
Imports El_protect
Public Class Class_protect
    Inherits EllipseProtect
    Public Sub testlicence()
        ' software is set before CheckLicence so the check uses this product name.
        software = "SIMDI"
        CheckLicence(Me)
        NomClient = Me.licenceName
    End Sub
    Public Sub nouvelle_licence(ByVal username As String, ByVal password As String)
        Dim dico As Dictionary(Of String, String) = LoggedWatcher.Instance.GetLicenceSettings()
        ' Only the encrypted form of the password goes into the settings.
        Dim encrypted_password = Crypt.EncryptString(password)
        dico.Item("Password") = encrypted_password
        dico.Item("Username") = username
        ' The whole dictionary is written back, so the keys that were not touched are kept.
        LoggedWatcher.Instance.SetLicenceSettings(dico)
        testlicence()
    End Sub
    Public Sub supprime_licence()
        Dim dico As Dictionary(Of String, String) = LoggedWatcher.Instance.GetLicenceSettings()
        dico.Remove("Password")
        dico.Remove("Username")
        LoggedWatcher.Instance.SetLicenceSettings(dico)
        testlicence()
    End Sub
    Public Sub affichemsg(ByVal message As String, ByVal titre As String)
    End Sub
    Public Overrides Sub LicenceRecognized()
        Simplexe.Text = "SIMDI PE - " + licenceName
        MyBase.Name = licenceName
        Demo = False
        If licenceLocale Then
            If licenceLocaleFast = False Then
                affichemsg("Licence Locale " & daysLeft & "j " & hoursLeft & "h restantes pour vous connecter. ", "Licence Ixsato")
            End If
            Fen_installation.Label_licence.Text = "Licence Locale (" & daysLeft & " j " & hoursLeft & " h) "
        Else
            ' A licence_left of -1 leaves the remaining-licence count out of the label.
            If licence_left = -1 Then
                Fen_installation.Label_licence.Text = "Licence reconnue " & expiration_date
            Else
                Fen_installation.Label_licence.Text = "Licence reconnue " & expiration_date & " Licences restantes :" & licence_left
            End If
        End If
    End Sub
End Class
