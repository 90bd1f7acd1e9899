''' <summary>
''' The same one-button error message as MessageE, shown for a file that is not a flash card file.
''' </summary>
Friend Class MessageEs
	Inherits MessageE
End Class
