' Lets the user pick one of three values for the shared dispersion setting with three option
' buttons, writing the value as soon as a button becomes checked, so closing needs no save step.
' Each activation re-checks the button that matches the current value, and closing only hides the
' form so the same instance and its state are reused.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class Choix_dispersion
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
	End Sub
	
	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
		' Unchecking a button also raises this event, so only the newly checked button writes its
		' value.
		If eventSender.Checked Then
			dispersion = 1
		End If
		
	End Sub
	
	
	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
		If eventSender.Checked Then
			dispersion = 2
		End If
		
	End Sub
	
	
	Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
		If eventSender.Checked Then
			dispersion = 3
		End If
		
	End Sub
	
	Private Sub Choix_dispersion_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		If dispersion = 1 Then Option1.Checked = True
		If dispersion = 2 Then Option2.Checked = True
		If dispersion = 3 Then Option3.Checked = True
	End Sub
	
	Private Sub Choix_dispersion_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		e.Cancel = True
		Me.Hide()
	End Sub
End Class
