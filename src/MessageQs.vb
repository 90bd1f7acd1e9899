Friend Class MessageQs
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Each answer leaves its value in Flash.querychoice, which QuitApp reads as soon as the dialog
	''' ends. A result ends it, as in MessageWq.
	''' </summary>
	Private Sub No_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles No.Click
		Flash.querychoice = MsgBoxResult.No
		Me.DialogResult = DialogResult.No
	End Sub
	
	Private Sub Yes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Yes.Click
		Flash.querychoice = MsgBoxResult.Yes
		Me.DialogResult = DialogResult.Yes
	End Sub
End Class
