' Drives the licence check inherited from EllipseProtect: testlicence sets the software
' identifier, runs CheckLicence on this instance and copies the resulting licence name into
' NomClient. Storing or removing credentials reads the LoggedWatcher licence settings, changes
' them and writes them back whole, then re-runs the check so the new state applies at once. The
' LicenceRecognized override updates captions and labels and clears Demo.
Option Strict Off
Option Explicit On
Imports El_protect
Imports CFRCompliance

Public Class Class_protect
    Inherits EllipseProtect


    Public Sub testlicence()
        Software = "SIMDI"
        CheckLicence(Me)
        NomClient = licenceName

    End Sub


    Public Sub nouvelle_licence(ByVal username As String, ByVal Password As String)

        Dim settings = CFRCompliance.LoggedWatcher.Instance.GetLicenceSettings()
        Dim encryptedPassword As String = Crypt.EncryptString(Password)
        settings("Password") = encryptedPassword
        settings("Username") = username
        CFRCompliance.LoggedWatcher.Instance.SetLicenceSettings(settings)

        Me.testlicence()
    End Sub


    Public Sub supprime_licence()
        Dim settings = CFRCompliance.LoggedWatcher.Instance.GetLicenceSettings()
        settings.Remove("Password")
        settings.Remove("Username")
        CFRCompliance.LoggedWatcher.Instance.SetLicenceSettings(settings)
        Me.testlicence()
    End Sub

    Public Sub affichemsg(ByVal message As String, ByVal titre As String)
    End Sub

    Public Overrides Sub LicenceRecognized()

        Animation1.Text = "SIMDI PE - " & licenceName
        Name = licenceName
        Demo = False

        If licenceLocale Then
            'L'application peut être lancée
            If Not licenceLocaleFast Then affichemsg("Licence Locale " & daysLeft & "j " & hoursLeft & "h restantes pour vous connecter. ", "Licence Ixsato")
            Fen_installation.Label_licence.Text = "Licence Locale (" & daysLeft & " j " & hoursLeft & " h) "
        Else
            ' A licence_left of -1 shows only the expiration date, while any other value is
            ' appended as the remaining count.
            If licence_left = -1 Then
                Fen_installation.Label_licence.Text = "Licence reconnue " & expiration_date
            Else
                Fen_installation.Label_licence.Text = "Licence reconnue " & expiration_date & " Licences restantes :" & licence_left
            End If
            'L'application peut être lancée

        End If

    End Sub


End Class
