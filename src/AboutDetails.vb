Friend Class AboutDetails
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Ends the dialog with a result, as MessageWs does, so Flash.About can fill the same labels again.
	''' </summary>
	Private Sub OKBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKBtn.Click
		Me.DialogResult = DialogResult.OK
	End Sub
End Class
