' Fills Texte with MaL.rtf from the working directory when the form loads, and falls back to an
' .rtf file the user picks when that load fails.
Imports System.Media
Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrintDocument
Imports System.ComponentModel.ComponentResourceManager
Public Class situation
    Dim fic As String
    Dim Nom_fichiercourt As String
    Private Sub QuitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitterToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub situation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo L0
        Texte.LoadFile("MaL.rtf")
        ' Exit Sub keeps a successful load from falling into the L0 recovery code.
        Exit Sub
L0:
        fic = ""
        OpenFileDialog1.Title = "Ficher MaL.rtf introuvable, préciser le chemin"
        OpenFileDialog1.Filter = "(*.rtf)|*.rtf"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        ' A cancelled dialog leaves FileName empty, so nothing is loaded and Texte stays blank.
        If OpenFileDialog1.FileName <> "" Then
            fic = OpenFileDialog1.FileName
            If fic <> "" Then
                Nom_fichiercourt = extrait_nom_fichier(fic)
                Texte.LoadFile(Nom_fichiercourt)
            End If
        End If
    End Sub
End Class
