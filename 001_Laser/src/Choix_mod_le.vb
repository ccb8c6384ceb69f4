' Lets the user pick one of two modes held in the shared Phase variable. Load checks the radio
' button matching Phase, and checking a button writes its number back, keeping both in step.
' Closing is cancelled and the form only hidden, so the instance behind F_choix_modèle is reused.
Option Strict Off
Option Explicit On
Friend Class Choix_modèle
	Inherits System.Windows.Forms.Form
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		F_choix_modèle.Close()
	End Sub
	
	Private Sub Choix_modèle_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Other Phase values leave both buttons as set in the designer.
		If Phase = 1 Then
			Option1.Checked = True
		End If
		If Phase = 2 Then
			Option2.Checked = True
		End If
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
	
	Private Sub Choix_modèle_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
	End Sub
End Class
