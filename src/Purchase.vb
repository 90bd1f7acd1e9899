Friend Class Purchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the user clicks the button labelled Click to Continue, which is the only control
    ''' on this dialog that responds to input.
    ''' </summary>
    Private Sub Cont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ContBtn.Click
        ' Ending the dialog with a result leaves the form undisposed, so the same instance and its
        ' labels can be shown again later; unlike Hide, it also lets Mono enable other forms again.
        Me.DialogResult = DialogResult.OK 'continue
    End Sub
End Class
