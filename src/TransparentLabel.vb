Friend Class TransparentLabel
    Inherits System.Windows.Forms.Label
End Class
