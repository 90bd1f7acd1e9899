Friend Class MessageQs
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Each answer leaves its value in Flash.querychoice, which QuitApp reads as soon as the dialog
	''' is hidden.
	''' </summary>
	Private Sub No_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles No.Click
		Flash.querychoice = MsgBoxResult.No
		Me.Hide()
	End Sub
	
	Private Sub Yes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Yes.Click
		Flash.querychoice = MsgBoxResult.Yes
		Me.Hide()
	End Sub
End Class
