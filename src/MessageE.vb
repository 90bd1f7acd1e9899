Friend Class MessageE
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Ends the dialog with a result. A form shown by ShowDialog is then hidden, not disposed, so
	''' the form object stays alive for reuse; unlike Hide, a result also lets Mono enable the owner again.
	''' </summary>
	Private Sub Cont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ContBtn.Click
		Me.DialogResult = DialogResult.OK
	End Sub
End Class
