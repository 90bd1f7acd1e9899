Friend Class Purchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the user clicks the button labelled Click to Continue, which is the only control
    ''' on this dialog that responds to input.
    ''' </summary>
    Private Sub Continue_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Continue_Renamed.Click
        Dim IsActive As Object = False 'DoEvents isactive might already be false
        ' Ending the dialog with a result leaves the form undisposed, so the same instance and its
        ' labels can be shown again later; unlike Hide, it also lets Mono enable other forms again.
        Me.DialogResult = DialogResult.OK 'continue
    End Sub


    Private Sub Purchase_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Activated
        Dim IsActive As Object = True
    End Sub


    Private Sub Purchase_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate
        Dim IsActive As Object = False
        ' The continue button is now the way to return to the main form
    End Sub
End Class
