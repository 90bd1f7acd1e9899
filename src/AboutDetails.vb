Friend Class AboutDetails
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Hides instead of closing, so Flash.About can fill the same labels again.
	''' </summary>
	Private Sub OKBtn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKBtn.Click
		Me.Hide()
	End Sub
End Class
