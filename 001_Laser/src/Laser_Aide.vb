' Help window showing one of three RTF documents in the Texte rich text box. Each menu item's
' Popup handler forwards to its Click handler, so opening or clicking the item loads laser1,
' laser2 or laser3.rtf, resolved against the current working directory. On load the first document
' is shown, and if that fails the user is asked to locate an RTF file instead. Closing is
' cancelled and the form hidden, so the instance reached through F_laser_aide persists.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class Laser_Aide
	Inherits System.Windows.Forms.Form
	Sub fichier1_Popup(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles fichier1.Popup
		fichier1_Click(eventSender, eventArgs)
	End Sub
	Sub fichier1_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles fichier1.Click
        Texte.LoadFile("laser1.rtf")
	End Sub
	Sub fichier2_Popup(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles fichier2.Popup
		fichier2_Click(eventSender, eventArgs)
	End Sub
	Sub fichier2_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles fichier2.Click
        Texte.LoadFile("laser2.rtf")
	End Sub
	Sub fichier3_Popup(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles fichier3.Popup
		fichier3_Click(eventSender, eventArgs)
	End Sub
	Sub fichier3_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles fichier3.Click
        Texte.LoadFile("laser3.rtf")
	End Sub
	
	
	Private Sub Aide_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Any error raised while loading, such as a missing file, jumps to L0 instead of ending
		' the load handler.
		On Error GoTo L0
        Texte.LoadFile("laser1.rtf")
		
		Exit Sub
L0: 
		fic = ""
		OpenFileDialog1.Title = "Ficher Laser.rtf introuvable, préciser le chemin" 'Titre affiché dans la boite de dialogue
		OpenFileDialog1.Filter = "(*.rtf)|*.rtf"
		OpenFileDialog1.ShowDialog()
		' A cancelled dialog leaves FileName empty, so nothing is loaded and the box stays blank.
		If OpenFileDialog1.FileName = "" Then Exit Sub
		fic = OpenFileDialog1.FileName
		If fic <> "" Then
			Nom_fichiercourt = extrait_nom_fichier(fic)
            Texte.LoadFile(Nom_fichiercourt)
		End If
	End Sub
	
	Sub Quitter_Popup(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Quitter.Popup
		Quitter_Click(eventSender, eventArgs)
	End Sub
	Sub Quitter_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Quitter.Click
		F_laser_aide.Close()
	End Sub
	
	Private Sub Laser_Aide_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
	End Sub
End Class
