' Remplaçant de la bibliothèque de licence (El_protect) et de son magasin de réglages
' (CFRCompliance) : le serveur de licence n'existe pas ici, CheckLicence refuse donc toujours
' et chaque partie reste en mode démonstration. Seuls les membres appelés par les parties.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace El_protect
    Public Class EllipseProtect
        Inherits Form

        Public software As String
        Public licenceName As String = ""
        Public licenceLocale As Boolean
        Public licenceLocaleFast As Boolean
        Public daysLeft As Integer
        Public hoursLeft As Integer
        Public licence_left As Integer = -1
        Public expiration_date As String = ""

        ' Sans serveur de licence, aucune licence n'est reconnue : LicenceRecognized n'est
        ' jamais appelé.
        Public Sub CheckLicence(ByVal application As EllipseProtect)
            application.licenceName = ""
        End Sub

        Public Overridable Sub LicenceRecognized()
        End Sub

        Public Class Crypt
            Private Shared ReadOnly sel As Byte() = Encoding.UTF8.GetBytes("SIMDI-Licence")

            ' Chiffre en AES avec une clé tirée du nom de l'utilisateur ; le résultat est en base 64.
            Public Shared Function EncryptString(ByVal texte As String) As String
                Using cle As New Rfc2898DeriveBytes(Environment.UserName, sel, 1000), aes As Aes = Aes.Create()
                    aes.Key = cle.GetBytes(32)
                    aes.IV = cle.GetBytes(16)
                    Dim donnees As Byte() = Encoding.UTF8.GetBytes(texte)
                    Using enc As ICryptoTransform = aes.CreateEncryptor()
                        Return Convert.ToBase64String(enc.TransformFinalBlock(donnees, 0, donnees.Length))
                    End Using
                End Using
            End Function
        End Class
    End Class
End Namespace

Namespace CFRCompliance
    ' Magasin des réglages de licence : un fichier clé=valeur dans les données d'application.
    Public Class LoggedWatcher
        Public Shared ReadOnly Property Instance As New LoggedWatcher

        Private ReadOnly Property Fichier As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SIMDI", "licence.txt")
            End Get
        End Property

        Public Function GetLicenceSettings() As Dictionary(Of String, String)
            Dim dico As New Dictionary(Of String, String)
            If File.Exists(Fichier) Then
                For Each ligne As String In File.ReadAllLines(Fichier)
                    Dim i As Integer = ligne.IndexOf("="c)
                    If i > 0 Then dico(ligne.Substring(0, i)) = ligne.Substring(i + 1)
                Next
            End If
            Return dico
        End Function

        Public Sub SetLicenceSettings(ByVal dico As Dictionary(Of String, String))
            Directory.CreateDirectory(Path.GetDirectoryName(Fichier))
            File.WriteAllLines(Fichier, dico.Select(Function(p) p.Key & "=" & p.Value).ToArray())
        End Sub
    End Class
End Namespace
