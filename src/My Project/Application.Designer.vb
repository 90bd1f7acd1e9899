Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The licence check runs before the main form is made; it ends the program when it fails.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            CheckLicence.LicenceCheck("Flash Cards")
            Me.MainForm = Global.FlashCards.FlashCard
        End Sub
    End Class
End Namespace
