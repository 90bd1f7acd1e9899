Friend Class ColourSettings
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shared by all five colour buttons. The index is the text after the last underscore in the
	''' sender's Name, so "_ColourSet_3" gives 3; renaming a button breaks this parse.
	''' </summary>
	Private Sub ColourSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _ColourSet_0.Click, _ColourSet_1.Click, _ColourSet_4.Click, _ColourSet_3.Click, _ColourSet_2.Click
        Dim Cmp As String = CType(eventSender, Control).Name
        Dim Index As Short = CShort(Mid(Cmp, InStrRev(Cmp, "_") + 1))
        Select Case Index
            Case 4
                SetDefaultColours()
            ' Slots 0 to 3 are front fill, front border, back fill and back border, which matches
            ' the side offsets used below. The picked colour is stored in OLE form.
            Case 0, 1, 2, 3
                If ColorDialog1.ShowDialog() = DialogResult.OK Then colours(Index) = ColorTranslator.ToOle(ColorDialog1.Color)
        End Select
        ' The offset is Abs(CInt(cardbackshow))*2. True converts to -1, so the back uses slots 2
        ' and 3; False uses 0 and 1. TimeUp always takes slot 0.
        FlashCard.CardBack1.FillColor = ColorTranslator.FromOle(colours(Math.Abs(CInt(cardbackshow)) * 2))
        FlashCard.CardBack1.BorderColor = ColorTranslator.FromOle(colours(Math.Abs(CInt(cardbackshow)) * 2 + 1))
        FlashCard.CardBack2.FillColor = ColorTranslator.FromOle(colours(Math.Abs(CInt(cardbackshow)) * 2 + 1))
        FlashCard.CardBack2.BorderColor = ColorTranslator.FromOle(colours(Math.Abs(CInt(cardbackshow)) * 2 + 1))
        FlashCard.CardItem.BackColor = ColorTranslator.FromOle(colours(Math.Abs(CInt(cardbackshow)) * 2))
        FlashCard.HeadInstruc.BackColor = ColorTranslator.FromOle(colours(Math.Abs(CInt(cardbackshow)) * 2))
        FlashCard.FootInstruc.BackColor = ColorTranslator.FromOle(colours(Math.Abs(CInt(cardbackshow)) * 2))
        FlashCard.TimeUp.BackColor = ColorTranslator.FromOle(colours(0))
    End Sub
	
	Private Sub ColSetClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ColSetClose.Click
		' A result, not Hide, so that Mono enables the main form again.
		Me.DialogResult = DialogResult.OK
	End Sub
End Class
