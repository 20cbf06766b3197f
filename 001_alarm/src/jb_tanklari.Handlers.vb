' Keeps F1.jb_form_acik in step with this form's lifetime: set to True when the form loads and
' False when its Closing event fires.
Option Strict Off
Option Explicit On
Partial Public Class jb_tanklari
	Inherits System.Windows.Forms.Form
	
	Private Sub jb_tanklari_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		F1.jb_form_acik = True
	End Sub
	
	Private Sub jb_tanklari_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		F1.jb_form_acik = False
	End Sub
	
End Class
