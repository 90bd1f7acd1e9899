Friend Class MessageWq
	Inherits System.Windows.Forms.Form
	
	
	Private Sub No_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles No.Click
        ' Only No sets this shared flag; Yes leaves it unchanged, so callers can tell the answers
        ' apart.
        Flash.usererr = True
		Me.Hide()
	End Sub
	
	
	''' <summary>
	''' Hides without closing, so the same form instance can be shown again.
	''' </summary>
	Private Sub Yes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Yes.Click
		Me.Hide()
	End Sub
End Class
