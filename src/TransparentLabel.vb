''' <summary>
''' A label laid in front of the card face so that the mouse meets it and not the read-only text
''' boxes, while the controls behind it stay seen. Windows draws them through the transparent
''' window style; Mono ignores that style, so there the label paints them itself.
''' </summary>
Friend Class TransparentLabel
	Inherits System.Windows.Forms.Label
	
	Protected Overrides ReadOnly Property CreateParams() As CreateParams
		Get
			Dim cp As CreateParams = MyBase.CreateParams
			' WS_EX_TRANSPARENT: the siblings behind are painted first and show through.
			cp.ExStyle = cp.ExStyle Or &H20
			Return cp
		End Get
	End Property
	
	Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
		If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
		' Later controls lie further back, so they are painted first.
		For i As Integer = Parent.Controls.Count - 1 To Parent.Controls.GetChildIndex(Me) + 1 Step -1
			Dim c As Control = Parent.Controls(i)
			If c.Visible And c.Bounds.IntersectsWith(Bounds) Then
				Using b As New Bitmap(c.Width, c.Height)
					c.DrawToBitmap(b, New Rectangle(0, 0, c.Width, c.Height))
					e.Graphics.DrawImage(b, c.Left - Left, c.Top - Top)
				End Using
			End If
		Next
	End Sub
	
	''' <summary>
	''' Any change behind the label, such as a new card, a flip or a hidden picture, repaints it.
	''' </summary>
	Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
		MyBase.OnParentChanged(e)
		For Each c As Control In Parent.Controls
			If c IsNot Me Then
				AddHandler c.Invalidated, Sub() Invalidate()
				AddHandler c.VisibleChanged, Sub() Invalidate()
			End If
		Next
	End Sub
End Class
