Friend Class MessageWq
	Inherits System.Windows.Forms.Form
	
	
	Private Sub No_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles No.Click
        ' Only No sets this shared flag; Yes leaves it unchanged, so callers can tell the answers
        ' apart.
        Flash.usererr = True
		Me.DialogResult = DialogResult.No
	End Sub
	
	
	''' <summary>
	''' Ends the dialog with a result, which leaves the form undisposed, so the same form instance
	''' can be shown again; unlike Hide, a result also lets Mono enable the owner again.
	''' </summary>
	Private Sub Yes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Yes.Click
		Me.DialogResult = DialogResult.Yes
	End Sub
End Class
