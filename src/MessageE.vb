Friend Class MessageE
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Hides instead of closing, so the form object stays alive for reuse.
	''' </summary>
	Private Sub Cont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ContBtn.Click
		Me.Hide()
	End Sub
End Class
