''' <summary>
''' Form that shows one of three RTF texts in the Texte box. The Load handler and the three buttons
''' each try to load a fixed file by relative name, which resolves against the current working
''' directory. If that load fails, On Error sends control to a block that asks the user for the file
''' with OpenFileDialog1. The chosen path is then passed through [GLOBAL].extrait_nom_fichier, and
''' that result is what gets loaded. Closing only hides the form, so the same instance and its text
''' stay in place for later display.
''' </summary>
Public Class Situation

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Situation_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancelling the close keeps the form and its controls alive; Quitter's Close also ends
        ' here.
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub Quitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quitter.Click
        Me.Close()
    End Sub

    Private Sub générale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles générale.Click
        ' Any error raised by LoadFile, such as a missing file, jumps to L0.
        On Error GoTo L0
        Texte.LoadFile("Peinture1.rtf")
        Exit Sub
L0:
        Dim f As String = ""
        OpenFileDialog1.Title = "Ficher ""Peinture1.rtf"" introuvable, préciser le chemin"
        OpenFileDialog1.Filter = "(*.rtf)|*.rtf"
        ' If the user cancels, the current text stays unchanged.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName = "" Then Exit Sub
        f = OpenFileDialog1.FileName
        If f <> "" Then
            ' The path given to LoadFile is whatever extrait_nom_fichier returns, not the dialog's
            ' path itself.
            Dim g As String = [GLOBAL].extrait_nom_fichier(f)
            Texte.LoadFile(g)
        End If
    End Sub

    Private Sub description_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles description.Click
        On Error GoTo L0
        Texte.LoadFile("Peinture2.rtf")
        Exit Sub
L0:
        Dim f As String = ""
        OpenFileDialog1.Title = "Ficher ""Peinture2.rtf"" introuvable, préciser le chemin"
        OpenFileDialog1.Filter = "(*.rtf)|*.rtf"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName = "" Then Exit Sub
        f = OpenFileDialog1.FileName
        If f <> "" Then
            Dim g As String = [GLOBAL].extrait_nom_fichier(f)
            Texte.LoadFile(g)
        End If
    End Sub

    Private Sub mission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mission.Click
        On Error GoTo L0
        Texte.LoadFile("Peinture3.rtf")
        Exit Sub
L0:
        Dim f As String = ""
        OpenFileDialog1.Title = "Ficher ""Peinture3.rtf"" introuvable, préciser le chemin"
        OpenFileDialog1.Filter = "(*.rtf)|*.rtf"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName = "" Then Exit Sub
        f = OpenFileDialog1.FileName
        If f <> "" Then
            Dim g As String = [GLOBAL].extrait_nom_fichier(f)
            Texte.LoadFile(g)
        End If
    End Sub

    Private Sub Situation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo L0
        ' The form opens on the same text that the description button shows.
        Texte.LoadFile("Peinture2.rtf")
        Exit Sub
L0:
        Dim f As String = ""
        OpenFileDialog1.Title = "Ficher ""Peinture2.rtf"" introuvable, préciser le chemin"
        OpenFileDialog1.Filter = "(*.rtf)|*.rtf"
        ' The dialog result is not checked here, so only an empty FileName stops the load.
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = "" Then Exit Sub
        f = OpenFileDialog1.FileName
        If f <> "" Then
            Dim g As String = [GLOBAL].extrait_nom_fichier(f)
            Texte.LoadFile(g)
        End If
    End Sub
End Class
