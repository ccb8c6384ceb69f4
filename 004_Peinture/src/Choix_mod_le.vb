' Lets the user set the shared Phase value to 1 or 2 with two option buttons, writing it as soon
' as a button becomes checked. Activation re-checks the matching button, and the Closing handler
' turns every close into a hide.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class Choix_modèle
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
	End Sub
	
	Private Sub Choix_modèle_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
	End Sub
	
	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
		If eventSender.Checked Then
			Phase = 1
		End If
		
	End Sub
	
	
	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		If eventSender.Checked Then
			Phase = 2
		End If
		
	End Sub
	
	Private Sub Choix_modèle_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		' If Phase holds any value other than 1 or 2, neither button is touched and both keep
		' their last state.
		If Phase = 1 Then Option1.Checked = True
		If Phase = 2 Then Option2.Checked = True
	End Sub
	
	Private Sub Choix_modèle_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		e.Cancel = True
		Me.Hide()
	End Sub
End Class
