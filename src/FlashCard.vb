Option Strict Off
Option Explicit On

Friend Class FlashCard
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Card table. Rows run from 1 to numitems, and row 0 stays empty because counting starts at 1.
	''' Column 0 is the header number, 1 the front, 2 the back and 3 the footer number. ProcessVocab
	''' fills it and DisplayCard reads it.
	''' </summary>
	Dim item(5001, 3) As String
	''' <summary>
	''' Header and footer table, rows 1 to hfin. Column 0 holds the line's number as trimmed text
	''' and column 1 its text after ReplaceRTFcode.
	''' </summary>
	Dim head(101, 1) As String
	''' <summary>
	''' Number of cards loaded. Zero means nothing can be shown, and FlipCard_Click and NextLastCard
	''' both check it.
	''' </summary>
	Dim numitems As Short
	''' <summary>
	''' fileP is the full path. fileN is the name after the last backslash. fileNN is that name
	''' without its last four characters; it is shown in FileHeader and names the picture subfolder.
	''' </summary>
	Dim fileP As String
	Dim fileN As String
	Dim fileNN As String
	''' <summary>
	''' Set by DisplayCard for a front starting with "&amp;" and containing no "#".
	''' AdjustCaptionSizePos and the picture code then switch to the vertical layout.
	''' </summary>
	Dim vertical As Boolean
	''' <summary>
	''' 1-based row in item. Zero means no file is loaded, and FlipToFront then shows the
	''' placeholder card.
	''' </summary>
	Dim currentcardno As Short
	''' <summary>
	''' Last card shown; random picking never repeats it twice in a row.
	''' </summary>
	Dim previouscardno As Short
	Dim randomizeon As Boolean
	''' <summary>
	''' Timer choice 0, 1 or 2, taken from the radio button name suffix. The countdown lasts timeopt
	''' * 5 seconds.
	''' </summary>
	Dim timeopt As Short
	''' <summary>
	''' TimerFill.Top in twips, captured once in Load. All timer bar geometry is computed from it in
	''' twips and converted back to pixels.
	''' </summary>
	Dim timerfilltop As Short
	''' <summary>
	''' Milliseconds left. TimerOn resets it to timeopt * 5000, and each Timer1 tick subtracts 250.
	''' </summary>
	Dim timeleft As Short
	''' <summary>
	''' Script code from a % command. The magnitude picks a font in DisplayCard, the sign picks the
	''' side (positive front, negative back), and 0 means none.
	''' </summary>
	Dim lang As Short
	
	''' <summary>
	''' Set once QuitApp confirms, so later FormClosing calls do not ask again.
	''' </summary>
	Dim IsClosing As Boolean
	''' <summary>
	''' Kept False while Load sets up controls, so handlers fired by those property changes exit at
	''' once.
	''' </summary>
	Dim IsInitialized As Boolean
	
	
	Private Sub FlashCard_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		IsInitialized = False
		' Randomize seeds Rnd, which supplies the random card order.
		Flash.Initialize()
		Randomize()
		
		' SizeTest is a hidden measuring label. AutoSize lets its height follow the wrapped text
		' that AdjustCaptionSizePos measures.
		SizeTest.AutoSize = True
		SizeTest.Width = 664
		ImageResized.Text = "Image" & vbCr & "reduced"
		
		' colours(0) is the card-front fill. Every control on the card face gets it so they blend
		' into CardBack1.
		Flash.SetDefaultColours()
		CardItem.BackColor = System.Drawing.ColorTranslator.FromOle(Flash.colours(0))
		CardBack1.FillColor = System.Drawing.ColorTranslator.FromOle(Flash.colours(0))
		HeadInstruc.BackColor = System.Drawing.ColorTranslator.FromOle(Flash.colours(0))
		FootInstruc.BackColor = System.Drawing.ColorTranslator.FromOle(Flash.colours(0))
		TimeUp.BackColor = System.Drawing.ColorTranslator.FromOle(Flash.colours(0))
		
		'Resize card
		CardItem.Width = 664
		CardItem.Height = 278
		CardItem.Left = 48
		CardItem.Top = 88
		
		Flash.cardbackshow = False
		randomizeon = False
		
		DemoInfo.Visible = False
		' A userstatus of 0 is the limited mode, which shows the DemoInfo label and fixes the file
		' loaded.
		If Flash.userstatus = 0 Then
			DemoInfo.Visible = True
		End If
		
		timeopt = 0
		' 250 ms matches the 250 that Timer1_Tick subtracts on each tick.
		Timer1.Interval = 250
		timerfilltop = PixelsToTwipsY(TimerFill.Top)
		TimeUp.Visible = False
		' Timer2 blinks the TimeUp label and stays off until a countdown runs out.
		Timer2.Enabled = False
		TimerOn(False, False)
		
		' Shows the placeholder card and disables flip and navigation until a file loads.
		NoFileLoadedCard()
		CardControlsOn(False)
		
		' The overlay spans from the header box top (24) to the footer box bottom (368 + 57 = 425)
		' and is brought in front of the card face.
		Dim TL1 As New TransparentLabel
		CardFrame.Controls.Add(TL1)
		TL1.Left = 48
		TL1.Top = 24
		TL1.Width = 664
		TL1.Height = 401
		TL1.Enabled = True
		TL1.Visible = True
		TL1.BringToFront()
		
		IsInitialized = True
		
		' F1 on the form opens the help file at the Setup topic; mnuSearch_Click relies on this by
		' sending F1.
		HelpProvider1.HelpNamespace = Flash.helpPath
		HelpProvider1.SetShowHelp(Me, True)
        HelpProvider1.SetHelpNavigator(Me, HelpNavigator.Topic)
        HelpProvider1.SetHelpKeyword(Me, "/html/Setup.htm")

	End Sub
	
	
    Private Sub FlashCard_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
		' Resize can fire during InitializeComponent, before Load has run.
		If Not IsInitialized Then Exit Sub
		
		'Resize MainFrame.Frame to center
		MainFrame.Left = (Me.Width - MainFrame.Width) \ 2
		' Centres the frame. For example, a form 870 wide with an 854-wide frame gives Left = 16 \
		' 2 = 8.
		MainFrame.Top = (Me.Height - MainFrame.Height) \ 2
		
	End Sub
	
	Private Sub FlashCard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		
		' IsExiting is shared state. Application.Exit raises FormClosing again, and this early
		' exit stops a second prompt.
		If IsExiting Then Exit Sub
		
		If IsClosing = False Then
			' QuitApp(0) decides whether to close; False cancels the close.
			If QuitApp(0) = True Then
				IsClosing = True
			Else
				e.Cancel = True
			End If
		End If
		
        If IsClosing Then
            IsExiting = True
            ' With a message loop running, Application.Exit lets forms close normally; otherwise
            ' End stops the process.
            If Application.MessageLoop Then
                Application.Exit()
            Else
                End
            End If
        End If
		
	End Sub
	
    Private Sub FlashCard_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
		' Every activation, including a return from any dialog, stops the countdown.
		Timer1.Enabled = False
		FileLoad.Focus()
		
	End Sub
	
    ''' <summary>
    ''' Picks the file (fixed in limited mode, a dialog otherwise), reads it into a list of lines
    ''' and hands the list to ProcessVocab.
    ''' </summary>
    Private Sub FileLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FileLoad.Click

        If Not IsInitialized Then Exit Sub

		Dim dlg As New OpenFileDialog
		Dim L1 As String
		Dim TX1 As String
		Dim vocArrLst As ArrayList
		Dim appstartupdir As String
		
		appstartupdir = My.Application.Info.DirectoryPath
		
		' maxitems is shared with ProcessVocab, which stops once more than this many items are
		' found. Limited mode caps it at 10.
		maxitems = 5000
		If userstatus = 0 Then maxitems = 10
		
		fileP = appstartupdir & "\Flash Card Files\Demo Flash Card File.txt"
		If userstatus = 0 And Not FileExist(fileP) Then
			L1 = "This is a Demo version of 'Flash Cards'." & vbCr & vbCr & "The file 'Demo Flash Card File.txt' must be present in the folder 'Flash Card Files' " & vbCr & "for this version to work."
			MessageE.UserMInfo.Text = L1
			MessageE.ShowDialog(Me)
			Exit Sub
		End If
		
		If userstatus > 0 Then
			dlg.Title = "Please Select a File"
			dlg.InitialDirectory = appstartupdir & "\Flash Card Files\"
			
			dlg.Filter = "Text Files (*.txt)|*.txt"
			
			' Cancelling the dialog leaves fileP empty, which ends the handler below.
			fileP = ""
			If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
				fileP = dlg.FileName
			End If
		End If
		
		If fileP = "" Then Exit Sub
		
		' For example, "C:\x\Verbs.txt" gives fileN "Verbs.txt" and fileNN "Verbs". The cut
		' assumes a four-character extension, as the *.txt filter gives.
		fileN = Mid(fileP, InStrRev(Replace(fileP, "/", "\"), "\", -1, CompareMethod.Binary) + 1)
		fileNN = Microsoft.VisualBasic.Left(fileN, Len(fileN) - 4)
		
		'Import vocabulary into a list
		vocArrLst = New ArrayList
		
		Try
			Dim MyReader As IO.StreamReader
			MyReader = New IO.StreamReader(fileP, System.Text.Encoding.UTF8)

			' Reads the whole file as UTF-8 lines; Peek returns -1 at the end.
			Do While MyReader.Peek >= 0
				TX1 = MyReader.ReadLine()
                ' Removes that literal entity text from the start of a line, so the first line can
                ' still match the exact text ProcessVocab requires.
                If Microsoft.VisualBasic.Left(TX1, 8) = "&#65279;" Then TX1 = Mid(TX1, 9)
                ' Turns that entity at the start of a line into the literal character written in
                ' its place.
                If Microsoft.VisualBasic.Left(TX1, 6) = "&#172;" Then TX1 = "¬" & Mid(TX1, 7)
                vocArrLst.Add(TX1)
			Loop
			MyReader.Close()
			
		Catch ex As Exception
			
			' After the message, execution still reaches ProcessVocab with whatever lines were
			' read before the failure.
			L1 = "A load error has occurred;" & vbCr & "(" & Err.Number & " : " & ErrorToString(Err.Number) & ")" & vbCr & vbCr & "Please close this message box to continue."
			MessageE.UserMInfo.Text = L1
			MessageE.ShowDialog(Me)
			
		End Try
		
		ProcessVocab(vocArrLst)
		
    End Sub

	''' <summary>
	''' Parses the line list into head and item. The first line must be the fixed marker text. After
	''' it, "#n text" lines define headers and footers, "%cmd" lines set options, and any other line
	''' starts a four-line item: header number, front, back, footer number. Blank lines and lines
	''' starting with "." are skipped only between entries. Parsing stops at the end of the list, on
	''' usererr, or past the item or header limit.
	''' </summary>
	Private Sub ProcessVocab(ByVal vocArrLst As ArrayList)

		Dim D(3) As String
		Dim footerfound As Boolean
		Dim headerfound As Boolean
		Dim lengthcheck As Boolean
		Dim h As Short
		Dim i As Short
		Dim j As Short
		Dim k As Short
		Dim hfin As Short
		Dim TX1 As String
		
		' The timer and controls stop before the arrays are cleared, so nothing reads a
		' half-loaded set.
		CardControlsOn(False)
		TimerOn(False, False)
		
		' Clearing both tables keeps cards from the previous file from surviving into the new one.
		Array.Clear(item, 0, item.Length)
		Array.Clear(head, 0, head.Length)
		
		RandomOnOff.Enabled = True
		
		' usererr is shared state; FileError sets it on any fatal error.
		usererr = False
		numitems = 0
		i = 0
		hfin = 0
		j = 0
		
		' While lengthcheck is True, fronts and backs over 500 characters raise a warning. A "% 1"
		' line turns it off.
		lengthcheck = True
		lang = 0
		
		'Check that file starts with magic code "MELBEREN Flash Card File"
		If vocArrLst.Count > 0 Then TX1 = vocArrLst(j)
        ' On a wrong first line, numitems is already 0 and the arrays are empty. currentcardno 0
        ' makes FlipToFront show the placeholder.
        If TX1 <> "* MELBEREN Flash Card File" Then
            TX1 = "This is not a MELBEREN Flash Cards file."
            MessageEs.UserMInfo.Text = TX1
            MessageEs.ShowDialog(Me)
            currentcardno = 0
            FlipToFront()
            Exit Sub
        End If

		j = j + 1
		
		' hfin > 100 and i > maxitems are reached only by the increments inside, which then jump
		' straight to Out2.
		Do Until j >= vocArrLst.Count Or usererr = True Or i > maxitems Or hfin > 100
			' Skips blank lines and lines beginning with "."; j always points at the next unread
			' line.
			Do
				TX1 = Trim(vocArrLst(j))
				j = j + 1
			Loop Until TX1 <> "" And Microsoft.VisualBasic.Left(TX1, 1) <> "." Or j >= vocArrLst.Count
			' Trailing blank or comment lines end parsing normally, without an error.
			If j >= vocArrLst.Count And (TX1 = "" Or Microsoft.VisualBasic.Left(TX1, 1) = ".") Then GoTo Out2
			
			' For example, "#12 Translate:" stores number 12 with text "Translate:".
			If Microsoft.VisualBasic.Left(TX1, 1) = "#" Then
				'Extract header lines
				hfin = hfin + 1
				If hfin > 100 Then GoTo Out2
				
				TX1 = Mid(TX1, 2)
				k = InStr(1, TX1, " ", CompareMethod.Binary)
				If k = 0 Then
					FileError(j, 3)
					GoTo Out2
				End If
				
				Dim HN1 As Single
				HN1 = Val(Microsoft.VisualBasic.Left(TX1, k - 1))
				' The number must be a whole value from 1 to 9999. "#2.5 x" fails because Int(2.5)
				' <> 2.5, and "#abc x" fails because Val gives 0.
				If HN1 < 1 Or HN1 > 9999 Or Int(HN1) <> HN1 Then
					FileError(j, 3)
					GoTo Out2
				End If

				' Stored as trimmed number text, so "#007 x" is stored as "7". Item lines are
				' compared as text, so an item line "007" would not match it.
				head(hfin, 0) = Trim(Str(HN1))
				TX1 = Trim(Mid(TX1, k + 1))
				ReplaceRTFcode(TX1)
				head(hfin, 1) = TX1
				
				If usererr Then GoTo Out2
				
				If j >= vocArrLst.Count Then GoTo Out2
			ElseIf Microsoft.VisualBasic.Left(TX1, 1) = "%" Then 
				'Extract formatting commands
				TX1 = Trim(Mid(TX1, 2))
				' Only the exact text "1" passes both tests, since TX1 is already trimmed.
				If Len(TX1) = 1 And Val(TX1) = 1 Then lengthcheck = False
				' "-F" codes give a positive lang (front) and "-B" codes a negative one (back). A
				' later command overrides an earlier one, and unknown commands are ignored.
				If TX1 = "Greek-F" Then lang = 1
				If TX1 = "Greek-B" Then lang = -1
				If TX1 = "GreekU-F" Then lang = 2
				If TX1 = "GreekU-B" Then lang = -2
				If TX1 = "HebrewU-F" Then lang = 3
				If TX1 = "HebrewU-B" Then lang = -3
				If TX1 = "ArabicU-F" Then lang = 4
				If TX1 = "ArabicU-B" Then lang = -4
				If TX1 = "DevanagariU-F" Then lang = 5
				If TX1 = "DevanagariU-B" Then lang = -5
				If TX1 = "TibetanU-F" Then lang = 6
				If TX1 = "TibetanU-B" Then lang = -6
				If TX1 = "EgyptHieroU-F" Then lang = 7
				If TX1 = "EgyptHieroU-B" Then lang = -7
				If TX1 = "CuneiformU-F" Then lang = 8
				If TX1 = "CuneiformU-B" Then lang = -8
				If TX1 = "AegeanU-F" Then lang = 9
				If TX1 = "AegeanU-B" Then lang = -9
				If TX1 = "MultiScript01U-F" Then lang = 10
				If TX1 = "MultiScript01U-B" Then lang = -10

				If TX1 = "AvestanU-F" Then lang = 11
				If TX1 = "AvestanU-B" Then lang = -11

			Else
				'Extract items
				i = i + 1
				If i > maxitems Then GoTo Out2
				D(0) = Trim(TX1)
				For k = 1 To 3
					' Running out of lines partway through an item is fatal error 2.
					If j >= vocArrLst.Count Then
						FileError(j, 2)
						GoTo Out2
					End If
					D(k) = vocArrLst(j)
					j = j + 1
					D(k) = Trim(D(k))
				Next k

				headerfound = False
				footerfound = False
				For h = 1 To hfin
					' The header number must match a header defined earlier in the file, or be "0"
					' for none. Headers defined after the item do not count.
					If D(0) = Trim(head(h, 0)) Then
						headerfound = True
						Exit For
					End If
				Next h

				If D(0) = "0" Then headerfound = True
				If Not headerfound Then
					' After reading four lines, j is the 0-based index of the item's first line
					' plus 4. So j - 3 is the 1-based number of the header-number line, while the
					' unchanged j below is the 1-based number of the footer line.
					j = j - 3
					FileError(j, 4)
					GoTo Out2
				End If

				For h = 1 To hfin
					If D(3) = Trim(head(h, 0)) Then
						footerfound = True
						Exit For
					End If
				Next h
				If D(3) = "0" Then footerfound = True
				If Not footerfound Then
					FileError(j, 4)
					GoTo Out2
				End If

				' Only the front and back are converted to RTF; the two numbers stay plain text.
				For k = 1 To 2
					ReplaceRTFcode(D(k))
				Next
				For k = 0 To 3
					item(i, k) = D(k)
				Next k

				' The front is line j - 2 and the back line j - 1.
				For k = 1 To 2
					If Len(item(i, k)) > 500 And lengthcheck Then
						FileError(CShort(j + k - 3), 1)
						If usererr Then Exit For
					End If
				Next k
				If usererr Then GoTo Out2
				If j >= vocArrLst.Count Then GoTo Out2
			End If
		Loop
		
' Target of every early exit from the parse loop.
Out2:   
		' The item that went over the limit was counted but never stored. For example, an 11th
		' item with a limit of 10 gives i = 11, which is cut back to 10.
		If i > maxitems Then
			TX1 = "The maximum number of items " & "(" & Trim(Str(maxitems)) & ") for a "
			If userstatus = 0 Then TX1 = TX1 & "demo "
			TX1 = TX1 & "flash card file has now been loaded."
			MessageWs.UserMInfo.Text = TX1
			MessageWs.ShowDialog(Me)
			i = maxitems
		ElseIf hfin > 100 Then 
			TX1 = "The maximum number of header and footer lines (100) for a flash card file has now been loaded."
			MessageWs.UserMInfo.Text = TX1
			MessageWs.ShowDialog(Me)
			' Header 101 was counted but, like an extra item, jumped here before being stored.
			hfin = 100
        End If
		
		If usererr Then
			' numitems stays 0 from the reset above, so the controls stay disabled and the
			' placeholder is shown.
			currentcardno = 0
			FlipToFront()
			Exit Sub
		Else
			numitems = i
			' Files of five or fewer cards force sequential order and lock the checkbox.
			If numitems <= 5 Then
				RandomOnOff.CheckState = System.Windows.Forms.CheckState.Unchecked
				RandomOnOff.Enabled = False
				randomizeon = False
			End If
			
			FileHeader.Text = fileNN
			_CardNo_3.Text = Trim(Str(numitems))
			
			If randomizeon Then
				' Rnd is in [0, 1), so h lies in 1 to numitems. For example, 8 cards and Rnd =
				' 0.93 give Int(7.44) + 1 = 8.
				h = Int(Rnd() * numitems) + 1
				currentcardno = h
				previouscardno = currentcardno
			Else                
                currentcardno = 1
                previouscardno = currentcardno
			End If
			
			FlipToFront()
			_CardNo_1.Text = Trim(Str(currentcardno))
			CardControlsOn(True)
			Timer1.Enabled = False
			' With the timer off, the bar stays hidden and the choices stay usable. Otherwise the
			' countdown starts and the choices are locked.
			If timeopt = 0 Then
				TimerOn(False, True)
			Else
				TimerOn(True, False)
			End If
			
			FlipCard.Focus()
		End If
		
	End Sub
	
	''' <summary>
	''' Converts file markup into RTF in place. A backslash is replaced first, becoming "\par ", so
	''' a backslash in the file means a line break. Coming first also keeps the backslashes inserted
	''' below from being changed again.
	''' </summary>
	Private Sub ReplaceRTFcode(ByRef T As String)
		
		T = Replace(T, "\", "\par ")
		T = Replace(T, "{b+}", "\b ")
		T = Replace(T, "{b-}", "\b0 ")
		T = Replace(T, "{i+}", "\i ")
		T = Replace(T, "{i-}", "\i0 ")
		T = Replace(T, "{u+}", "\ul ")
		T = Replace(T, "{u-}", "\ul0 ")
		T = Replace(T, "{u.}", "\uld ")
		T = Replace(T, "{u_}", "\uldash ")
		T = Replace(T, "{u'}", "\uldashd ")
		T = Replace(T, "{u!}", "\uldashdd ")
		T = Replace(T, "{u~}", "\ulwave ")
		T = Replace(T, "{S+}", "\super ")
		T = Replace(T, "{s+}", "\sub ")
		T = Replace(T, "{s-}", "\nosupersub ")
		T = Replace(T, "{=+}", "\strike ")
		T = Replace(T, "{=-}", "\strike0 ")
		
		' "|f" also matches the start of "|fs", so "|fs24" already becomes "\fs24" on this line.
		T = Replace(T, "|f", "\f")
		T = Replace(T, "|fs", "\fs")
		
		T = Replace(T, "{la}", "\ql ")
		T = Replace(T, "{ra}", "\qr ")
		T = Replace(T, "{ca}", "\qc ")
		T = Replace(T, "{ja}", "\qj ")
		
        ' Each colour tag becomes a colour-table index, cf1 to cf16, in the RTF prefix that is
        ' stored in itemrtf.
        T = Replace(T, "{K}", "\cf1 ")
        T = Replace(T, "{B}", "\cf2 ")
        T = Replace(T, "{C}", "\cf3 ")
        T = Replace(T, "{G}", "\cf4 ")
        T = Replace(T, "{M}", "\cf5 ")
        T = Replace(T, "{R}", "\cf6 ")
        T = Replace(T, "{Y}", "\cf7 ")
        T = Replace(T, "{W}", "\cf8 ")

        T = Replace(T, "{b}", "\cf9 ")
        T = Replace(T, "{c}", "\cf10 ")
        T = Replace(T, "{g}", "\cf11 ")
        T = Replace(T, "{m}", "\cf12 ")
        T = Replace(T, "{r}", "\cf13 ")
        T = Replace(T, "{y}", "\cf14 ")
        T = Replace(T, "{k}", "\cf15 ")
        T = Replace(T, "{w}", "\cf16 ")
		
		'Replace curly brackets with \{ in RTF to display as stated
		T = Replace(T, "{", "\{")        
		T = Replace(T, "}", "\}")

		Dim M As Short
		Dim P1 As String
		Dim N As Short

		Do
			M = InStr(T, "&#")
			If M > 0 Then
				N = InStr(M, T, ";")
				' With no ";" after it, the "&#" and what follows stay as plain text.
				If N = 0 Then Exit Do
				P1 = Mid(T, M + 2, N - M - 2)
				' \u takes 16 bits, so a character above 65535 is written as its two surrogate halves.
				If Val(P1) > 65535 Then P1 = AscW(Char.ConvertFromUtf32(Val(P1))) & "?}{\u" & AscW(Char.ConvertFromUtf32(Val(P1)).Chars(1))
				' The "?" is the stand-in character that \uc1 tells a reader to skip after \uN;
				' without it, a reader may skip the first letter after the group instead.
				T = Microsoft.VisualBasic.Left(T, M - 1) & "{\u" & P1 & "?}" & Mid(T, N + 1)
			End If
		Loop While M <> 0

    End Sub
	
	''' <summary>
	''' Builds and shows a message for a file problem at a given line. N = 1 is the long-item
	''' warning, asked as a question. N = 2 is an incomplete item, N = 3 a bad header line and N = 4
	''' an unknown header reference; these are fatal and set usererr.
	''' </summary>
	Private Sub FileError(ByVal line As Short, ByVal N As Short)
		
		Dim TX1 As String
		Dim TX11 As String
		
		TX1 = "Question file error"
		If N = 1 Then TX1 = "Item length warning"
		TX1 = TX1 & vbCr & "at line " & Trim(Str(line)) & vbCr
		
		TX11 = ""
		
		Dim TX3 As String = vbCr & "MELBEREN Flash Cards cannot load this file."
		If N = 1 Then TX3 = vbCr & "Items longer than 500 characters may not display correctly."
		If N = 2 Then TX11 = "An item must consist of a header number, a card front, a card back, and a footer number." & vbCr
		If N = 3 Then TX11 = "A header or footer line must consist of an integer between 1 and 9999 followed by a space and at least one other character." & vbCr
		If N = 4 Then TX11 = "The first and last lines of an item must be the number (an integer 1 or greater) of a header/footer line already defined or 0." & vbCr
		
		If N > 1 Then
			MessageE.UserMInfo.Text = TX1 & TX11 & TX3
			MessageE.ShowDialog(Me)
			usererr = True
		Else
			MessageWq.UserMInfo.Text = TX1 & TX11 & TX3 & vbCr & "Do you wish to ignore this and continue loading?"
			MessageWq.ShowDialog(Me)
		End If
		
	End Sub
	
	''' <summary>
	''' Shows card N, front when fb = 1 and back when fb = -1. Window redraw is locked while the
	''' boxes are moved and resized, and unlocked at the end, even when the display fails.
	''' </summary>
	Private Sub DisplayCard(ByVal N As Short, ByVal fb As Short)
		
		Dim TX3 As String
		Dim M As String
		Dim f As Short
		Dim W As Short
		Dim H As Short
		Dim L As Short
		Dim T As Short
		Dim longside As Short
		Dim shortside As Short
		Dim ratio_w As Double
		Dim ratio_h As Double
		
        LockWindow(Me.Handle.ToInt32, True)
        Try

        vertical = False
        ' Restores the default boxes, because a previous vertical or picture card may have moved
        ' them.
        ResetCaptionSize(Me.CardItem, 48, 88, 664, 278)
        ResetCaptionSize(Me.HeadInstruc, 48, 24, 664, 57)
        ResetCaptionSize(Me.FootInstruc, 48, 368, 664, 57)

        'NB Do not encode beginning and end of the vertical text with &#999; characters
        If fb = 1 And (Microsoft.VisualBasic.Left(item(N, 1), 1) = "&" And InStr(1, item(N, 1), "#", CompareMethod.Binary) = 0) Then vertical = True

		' W and H hold the header and footer numbers here and are reused later for picture size.
		W = Val(item(N, 0))
		H = Val(item(N, 3))
		
		Dim m1 As Short
        ' The layout runs twice; the second pass starts from the box sizes the first pass left.
        For m1 = 0 To 1
            ' The back never shows a header or footer, and 0 means none.
            If W = 0 Or fb = -1 Then
                Me.HeadInstruc.Rtf = ""
            Else
                f = 0
                ' Linear search for the matching row. It relies on ProcessVocab having accepted
                ' only numbers that were defined.
                Do
                    f = f + 1
                Loop Until Val(head(f, 0)) = W
                AdjustCaptionSizePos(head(f, 1), HeadInstruc, 18, 8, 1)
            End If

            If H = 0 Or fb = -1 Then
                Me.FootInstruc.Rtf = ""
            Else
                f = 0
                Do
                    f = f + 1
                Loop Until Val(head(f, 0)) = H
                AdjustCaptionSizePos(head(f, 1), FootInstruc, 18, 8, 2)
            End If

        Next m1

		' f becomes the item column: 1 for the front, 2 for the back.
		If fb = 1 Then
			f = 1
		ElseIf fb = -1 Then 
			f = 2
        End If
        TimeUp.Visible = False
        Timer2.Enabled = False
        ItemImage.Visible = False
        ' Normal mode is set here so that AutoSize below reports the picture's natural size.
        ItemImage.SizeMode = PictureBoxSizeMode.Normal
        ImageResized.Visible = False
        CardItem.Visible = True
		
		'Display a flash card picture or text item
        If fb = 1 And (Microsoft.VisualBasic.Left(item(N, 1), 1) = "@" Or (Microsoft.VisualBasic.Left(item(N, 1), 1) = "&" And InStr(1, item(N, 1), "#", CompareMethod.Binary) = 0)) Then
            'NB Do not encode beginning and end of the vertical text with &#999; characters
            'display a picture
            TX3 = My.Application.Info.DirectoryPath & "\Flash Card Pictures\" & fileNN & "\" & Mid(item(N, 1), 2)

            ' For example, front "@cat.png" from "Animals.txt" looks for Flash Card
            ' Pictures\Animals\cat.png under the application folder.
            If Not FileExist(TX3) Then
                M = "The picture " & vbCr & "'" & Mid(item(N, 1), 2) & "'" & vbCr & "must be present in the folder" & vbCr & "'" & fileNN & "'" & vbCr & "in the folder" & vbCr & "'Flash Card Pictures'."
                MessageE.UserMInfo.Text = M
                MessageE.ShowDialog(Me)
                ItemImage.Image = Nothing
            Else
                ' The fit box is 673 × 273 at (48, 88), or 387 × 387 at (191, 31) for the vertical
                ' layout.
                longside = 673
                shortside = 273
                L = 48
                T = 88
                If vertical Then
                    longside = 387
                    shortside = 387
                    L = 191
                    T = 31
                End If
                ItemImage.Left = L
                ItemImage.Top = T
                ItemImage.SizeMode = PictureBoxSizeMode.AutoSize

                'See Microsoft Article ID: 320914
                ItemImage.Image = System.Drawing.Image.FromFile(Replace(TX3, "\", IO.Path.DirectorySeparatorChar))
                ' The picture's own size, which AutoSize gives the box; Mono resizes the box only later.
                W = ItemImage.Image.Width
                H = ItemImage.Image.Height
                ' Scales by the larger ratio, keeping proportions. For example, 1346 × 273 gives
                ' ratio_w 2 and ratio_h 1, so the picture becomes 673 × 136 (136.5 rounds to
                ' even).
                If W > longside Or H > shortside Then
                    ratio_w = W / longside
                    ratio_h = H / shortside
                    If ratio_w >= ratio_h Then
                        W = W / ratio_w
                        H = H / ratio_w
                    Else
                        W = W / ratio_h
                        H = H / ratio_h
                    End If
                    ItemImage.Width = W
                    ItemImage.Height = H
                    ItemImage.SizeMode = PictureBoxSizeMode.Zoom
                    ImageResized.Visible = True
                End If
                ' Centres the picture in the box. For the example above, Left = 48 + 0 and Top =
                ' 88 + 68.5, which becomes 156.
                ItemImage.Left = L + (longside - W) / 2
                ItemImage.Top = T + (shortside - H) / 2
            End If
            ' CardItem is hidden even when the picture is missing, leaving the card face empty.
            ItemImage.Visible = True
            CardItem.Visible = False
        Else
            Dim ls1 As String
            ' Default font \f0, or \f7 for scripts 3 and up on the other side. On the side
            ' matching lang's sign, the font is 9 + |lang|. For example, lang -4 gives \f13 on the
            ' back and \f7 on the front.
            ls1 = "\f0 "
            If Math.Abs(lang) >= 3 Then ls1 = "\f7 "
            If Math.Sign(fb) = Math.Sign(lang) Then
                Select Case Math.Abs(lang)
                    Case 1
                        ls1 = "\f10 "
                    Case 2
                        ls1 = "\f11 "
                    Case 3
                        ls1 = "\f12 "
                    Case 4
                        ls1 = "\f13 "
                    Case 5
                        ls1 = "\f14 "
                    Case 6
                        ls1 = "\f15 "
                    Case 7
                        ls1 = "\f16 "
                    Case 8
                        ls1 = "\f17 "
                    Case 9
                        ls1 = "\f18 "
                    Case 10
                        ls1 = "\f19 "
                    Case 11
                        ls1 = "\f20 "
                End Select
            End If
            itemrtf(0) = itemrtf(0) & ls1
            AdjustCaptionSizePos(item(N, f), CardItem, 55, 18, 0)
        End If
		
		_CardNo_1.Text = Trim(Str(currentcardno))

        Finally
        LockWindow(Me.Handle.ToInt32, False)
        End Try
		
	End Sub

	''' <summary>
	''' Fits content into box D: N = 0 is the card item, 1 the header and 2 the footer. N also
	''' selects the RTF prefix and suffix pair itemrtf(N*2) and itemrtf(N*2+1). The font shrinks one
	''' point at a time until the measured plain text fits or minfontsize is reached.
	''' </summary>
	Private Sub AdjustCaptionSizePos(ByVal content As String, ByVal D As System.Windows.Forms.RichTextBox, ByVal origfontsize As Short, ByVal minfontsize As Short, ByVal N As Short)
		
		'NB RichTextBox does not support word wrap when it is a label object
		'Calcs are done twice because short captions must follow wrap and cent calcs

		'Initialize caption to original font size
		Dim S1 As Short
		Dim textheight As Integer
		D.Left = 48
		D.Width = 664

		Select Case N
			Case 0
				D.Top = 88
				D.Height = 278
				If vertical Then
					D.Top = 31
					D.Left = 185
					D.Height = 392
					D.Width = 392
				End If
			Case 1
				D.Top = 24
				D.Height = 57
				If vertical Then
					D.Height = 400
					D.Width = 135
				End If
			Case 2
				D.Top = 368
				D.Height = 57
				If vertical Then
					D.Top = 24
					D.Left = 577
					D.Height = 400
					D.Width = 135
				End If
		End Select

		S1 = origfontsize
		' Measures the plain text, so RTF control words do not add to the measured size.
		SizeTest.Text = StripRTFcodes(content)
		SizeTest.AutoSize = True
		' A zero maximum height lets the AutoSize label wrap at the box width and grow only
		' downward.
		SizeTest.MaximumSize = New System.Drawing.Size(D.Width, 0)
		SizeTest.Width = D.Width
		
		' For example, the item box is 278 high and starts at 55 points. If the text measures 300
		' high it tries 54, 53 and so on, stopping at the first fit or at 18.
		Dim oldFont As System.Drawing.Font
		Do 
			oldFont = SizeTest.Font
			SizeTest.Font = New System.Drawing.Font(SizeTest.Font.Name, S1, SizeTest.Font.Style)
			oldFont.Dispose()
            SizeTest.Width = D.Width
            ' The wrapped height at the box width, read this way because an AutoSize label under
            ' Mono keeps the height of one line.
            textheight = SizeTest.GetPreferredSize(New System.Drawing.Size(D.Width, 0)).Height

			If textheight > D.Height Then S1 = S1 - 1
		Loop Until S1 <= minfontsize Or textheight <= D.Height

        'Add blank row if text, while underlining etc processing, requires it
		'No need to modify Top if text smaller than textbox height
        If textheight < D.Height - S1 + 4 Then
            D.Top = D.Top + (D.Height - textheight) / 2 - (S1 + 4) / 2
            D.Height = textheight + S1 + 4 - 12 * (Math.Abs(lang) = 3) - 40 * (Math.Abs(lang) = 5) - 40 * (Math.Abs(lang) = 6) - 40 * (Math.Abs(lang) = 8)
        End If

        ' RTF font size is in half-points, so 55 points gives "\fs110 ".
        itemrtf(N * 2) = itemrtf(N * 2) & "\fs" & Trim(Str(S1 * 2)) & " "
        D.Rtf = itemrtf(N * 2) & content & itemrtf(N * 2 + 1)

	End Sub

	Private Sub ResetCaptionSize(ByVal D As System.Windows.Forms.RichTextBox, ByVal L As Short, ByVal T As Short, ByVal W As Short, ByVal H As Short)
		
		D.Location = New Point(L, T)
		D.Size = New Size(W, H)
		
	End Sub

	''' <summary>
	''' Turns RTF from ReplaceRTFcode back into plain text for measuring. Longer codes go before
	''' their prefixes, such as \b0 before \b and \cf16 before \cf1, so no code is cut short.
	''' Unicode escapes become the characters they name.
	''' </summary>
	Private Function StripRTFcodes(ByVal T As String) As String
		
		T = Replace(T, "\par ", vbCrLf)
		T = Replace(T, "\b0 ", "")
		T = Replace(T, "\b ", "")
		T = Replace(T, "\i0 ", "")
		T = Replace(T, "\i ", "")
		T = Replace(T, "\ul0 ", "")
		T = Replace(T, "\ul ", "")
		T = Replace(T, "\uld ", "")
		T = Replace(T, "\uldash ", "")
		T = Replace(T, "\uldashd ", "")
		T = Replace(T, "\uldashdd ", "")
		T = Replace(T, "\ulwave ", "")
		T = Replace(T, "\super ", "")
		T = Replace(T, "\sub ", "")
		T = Replace(T, "\nosupersub ", "")
		T = Replace(T, "\strike ", "")
		T = Replace(T, "\strike0 ", "")
		
		T = Replace(T, "\fs", "")
		T = Replace(T, "\f", "")
		
        T = Replace(T, "\ql ", "")
		T = Replace(T, "\qr ", "")
		T = Replace(T, "\qc ", "")
        T = Replace(T, "\qj ", "")

        T = Replace(T, "\cf16 ", "")
        T = Replace(T, "\cf15 ", "")
        T = Replace(T, "\cf14 ", "")
        T = Replace(T, "\cf13 ", "")
        T = Replace(T, "\cf12 ", "")
        T = Replace(T, "\cf11 ", "")
        T = Replace(T, "\cf10 ", "")
        T = Replace(T, "\cf9 ", "")

        T = Replace(T, "\cf8 ", "")
        T = Replace(T, "\cf7 ", "")
        T = Replace(T, "\cf6 ", "")
        T = Replace(T, "\cf5 ", "")
        T = Replace(T, "\cf4 ", "")
        T = Replace(T, "\cf3 ", "")
        T = Replace(T, "\cf2 ", "")
        T = Replace(T, "\cf1 ", "")

        T = Replace(T, "\cf0 ", "")

		Dim M, N As Short
		Dim P1 As String
		
		Do 
			M = InStr(T, "{\u")
			If M > 0 Then
				N = InStr(M, T, "}")
				P1 = Mid(T, M + 3, N - M - 3)
				T = Microsoft.VisualBasic.Left(T, M - 1) & ChrW(Val(P1)) & Mid(T, N + 1)
			End If
		Loop Until M = 0
		
		T = Replace(T, "\{", "{")
		T = Replace(T, "\}", "}")
		
		StripRTFcodes = T
		
	End Function
	
    Private Sub FlipCard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FlipCard.Click

        If numitems = 0 Then Exit Sub
        ' Any flip stops the countdown and re-enables the timer choices.
        TimerOn(False, True)

        If cardbackshow = False Then
            FlipToBack()
        Else
            FlipToFront()
        End If

    End Sub
	
	Private Sub FlipToBack()
		
		cardbackshow = True

        SetCardColours(2)
        ' The oval moves to 728 on the back and back to 8 on the front.
        CardBack2.Left = 91 * 8

        DisplayCard(currentcardno, -1)
		
	End Sub
	
	Private Sub FlipToFront()
		
		cardbackshow = False

        SetCardColours(0)
        CardBack2.Left = 8

        If currentcardno = 0 Then
            NoFileLoadedCard()
        Else
            DisplayCard(currentcardno, 1)
        End If
		
	End Sub

    ''' <summary>
    ''' colours(N) is the fill and colours(N + 1) the border: N = 0 for the front, 2 for the back.
    ''' </summary>
    Private Sub SetCardColours(ByVal N As Short)

        Me.CardBack1.FillColor = System.Drawing.ColorTranslator.FromOle(colours(N))
        Me.CardBack1.BorderColor = System.Drawing.ColorTranslator.FromOle(colours(N + 1))
        Me.CardItem.BackColor = System.Drawing.ColorTranslator.FromOle(colours(N))
        Me.HeadInstruc.BackColor = System.Drawing.ColorTranslator.FromOle(colours(N))
        Me.FootInstruc.BackColor = System.Drawing.ColorTranslator.FromOle(colours(N))

        Me.CardBack2.FillColor = System.Drawing.ColorTranslator.FromOle(colours(N + 1))
        Me.CardBack2.BorderColor = System.Drawing.ColorTranslator.FromOle(colours(N + 1))

    End Sub
	
    Private Sub LastCard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LastCard.Click

        NextLastCard(-1)

    End Sub

    Private Sub NextCard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NextCard.Click

        NextLastCard(1)

    End Sub

    ''' <summary>
    ''' Needs at least two cards. Random mode picks any card except the previous one, and the loop
    ''' ends because another card exists. Sequential mode wraps: with 5 cards, next from 5 gives 6
    ''' Mod 6 = 0, which becomes 1, and back from 1 gives 5.
    ''' </summary>
    Private Sub NextLastCard(ByVal NL As Short)

        If numitems <= 1 Then Exit Sub

        If randomizeon Then
            Dim random_cardno As Short
            Do
                random_cardno = Int(Rnd() * numitems) + 1
            Loop Until random_cardno <> previouscardno
            currentcardno = random_cardno
        Else
            If NL = 1 Then
                currentcardno = (currentcardno + 1) Mod (numitems + 1)
                If currentcardno = 0 Then currentcardno = 1
            Else
                currentcardno = currentcardno - 1
                If currentcardno = 0 Then currentcardno = numitems
            End If
        End If

        previouscardno = currentcardno

        FlipToFront()
        ' With a timer set, every move starts a fresh countdown.
        If timeopt > 0 Then TimerOn(True, False)

    End Sub
	
	''' <summary>
	''' Placeholder card. The texts carry RTF control words directly because AdjustCaptionSizePos
	''' places content inside its RTF wrapper as given.
	''' </summary>
	Private Sub NoFileLoadedCard()
		
		ItemImage.Visible = False
		CardItem.Visible = True
		
        FileHeader.Text = "No flash card file loaded."
        AdjustCaptionSizePos("Please load a flash card file.", HeadInstruc, 18, 8, 1)
        AdjustCaptionSizePos("Click \cf6Load File\cf11  and select a flash card file.", FootInstruc, 18, 8, 2)
		AdjustCaptionSizePos("\f0 No flash card file loaded.", CardItem, 55, 18, 0)
		_CardNo_1.Text = "0"
		_CardNo_3.Text = "0"
		
	End Sub
	
    Private Sub RandomOnOff_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RandomOnOff.CheckStateChanged

        If Not IsInitialized Then Exit Sub

        ' Random mode hides and disables the "<" button; unchecking restores it.
        randomizeon = True
        LastCard.Enabled = False
        LastCard.Visible = False

        If Me.RandomOnOff.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            randomizeon = False
            LastCard.Enabled = True
            LastCard.Visible = True
        End If

    End Sub
	
	Private Sub CardControlsOn(ByVal COn As Boolean)
		
		FlipCard.Enabled = COn
		LastCard.Enabled = COn
		NextCard.Enabled = COn
		
	End Sub
	
	''' <summary>
	''' Each 250 ms tick shortens the bar. The bottom stays at timerfilltop + 5000 twips and the
	''' height is timeleft / 2. For example, timeopt 1 starts at 5000 ms, Top = timerfilltop + 2500
	''' and height 2500, matching TimerOn.
	''' </summary>
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		'Monitor progress of timer fill
		timeleft = timeleft - 250
		If timeleft >= 0 Then
			'Change colour of timer fill according to timer fill time remaining
			If timeleft > 3500 Then
				TimerFill.BackColor = System.Drawing.Color.FromArgb(0, 255, 0)
			ElseIf timeleft > 1500 Then
				TimerFill.BackColor = System.Drawing.Color.FromArgb(255, 255, 0)
			Else
				TimerFill.BackColor = System.Drawing.Color.FromArgb(255, 0, 0)
			End If
			TimerFill.Top = TwipsToPixelsY(CInt(timerfilltop - 2500 * (timeopt - 2) + 2500 * timeopt - timeleft / 2))
			TimerFill.Height = TwipsToPixelsY(CInt(timeleft / 2))
		Else
			' The tick after timeleft goes negative hides the card content, starts the Timer2
			' blink and stops itself.
			CardItem.Visible = False
			ItemImage.Visible = False
			ImageResized.Visible = False
			Timer2.Enabled = True
			Timer1.Enabled = False
		End If
		
	End Sub

    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick

        ' Static keeps the state between ticks, so the label toggles every 500 ms.
        Static timeron As Boolean

        'Flash Time's up notice
        If timeron Then
            timeron = False
            TimeUp.Visible = False
        Else
            timeron = True
            TimeUp.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Resets the bar to full, with its top and height depending on timeopt as in Timer1_Tick. TOn
    ''' shows or hides the bar and runs or stops Timer1, and TC enables or disables the timer
    ''' choices.
    ''' </summary>
    Private Sub TimerOn(ByVal TOn As Boolean, ByVal TC As Boolean)

        'TOn = False blanks timer fill and inactivates timer; TOn=True starts time cycle
        'TC - enable or disable timer controls
        If timeopt > 0 Then timeleft = timeopt * 5000
        TimerFill.BackColor = System.Drawing.Color.FromArgb(0, 255, 0)
        TimerFill.Top = TwipsToPixelsY(CInt(timerfilltop - 2500 * (timeopt = 1)))
        TimerFill.Height = TwipsToPixelsY(CInt(5000 + 2500 * (timeopt = 1)))
        _TimerChoice_0.Enabled = TC
        _TimerChoice_1.Enabled = TC
        _TimerChoice_2.Enabled = TC
        TimerBorder.Visible = TOn
        TimerFill.Visible = TOn
        Timer1.Enabled = TOn

    End Sub

    Private Sub TimerChoice_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TimerChoice_0.CheckedChanged, _TimerChoice_1.CheckedChanged, _TimerChoice_2.CheckedChanged
		'Timer options buttons are used to read in timer settings (Off, 5, or 10s)
		'into timeopt
		
		If Not IsInitialized Then Exit Sub
		
        ' CheckedChanged fires for the button turning off as well; only the newly checked one
        ' acts. For example, "_TimerChoice_2" gives 2.
        If eventSender.Checked Then

            Dim N As String

            N = CType(eventSender, System.Windows.Forms.Control).Name
            timeopt = CShort(Mid(N, InStrRev(N, "_") + 1))
            TimerFill.Top = TwipsToPixelsY(timerfilltop)
            TimerFill.Height = TwipsToPixelsY(5000)
            TimerFill.BackColor = System.Drawing.Color.FromArgb(0, 255, 255)
            ' The bar is reset to full cyan, and hidden when the timer is off or the back is
            ' showing.
            If timeopt = 0 Or cardbackshow Then
                TimerBorder.Visible = False
                TimerFill.Visible = False
            Else
                TimerBorder.Visible = True
                TimerFill.Visible = True
            End If

        End If

    End Sub
	
    Private Sub ColourSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ColourSet.Click

        ColourSettings.ShowDialog(Me)

    End Sub
	
	Private Sub FlashCard_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Dim KeyCode As Short = eventArgs.KeyCode

        ' Comma goes back, period goes forward and the question-mark key flips, with KeyPreview on
        ' so the form sees the keys first.
        If KeyCode = System.Windows.Forms.Keys.OemComma Then NextLastCard(-1)
        If KeyCode = System.Windows.Forms.Keys.OemPeriod Then NextLastCard(1)
        If KeyCode = System.Windows.Forms.Keys.OemQuestion Then
            FlipCard_Click(FlipCard, New System.EventArgs())
        End If
        ' F1 opens the help file and topic that Load gave HelpProvider1. Showing it here, and
        ' marking the key handled, does on every host what the provider itself does only on Windows.
        If KeyCode = System.Windows.Forms.Keys.F1 Then
            eventArgs.Handled = True
            Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpProvider1.GetHelpKeyword(Me))
        End If

	End Sub
	
	Private Function FileExist(ByVal sFileName As String) As Boolean
        ' Dir returns an empty string when nothing matches the name.
        FileExist = Dir(sFileName) <> ""
	End Function

	''' <summary>
	''' 1440 twips per inch. For example, 5000 twips at 96 dpi gives 5000 × 96 / 1440 = 333 pixels.
	''' </summary>
	Private Function TwipsToPixelsX(ByVal intTwips As Integer) As Integer
        Dim g As System.Drawing.Graphics = Me.CreateGraphics()
        TwipsToPixelsX = intTwips * g.DpiX / 1440!
        g.Dispose()
	End Function
	
    Private Function TwipsToPixelsY(ByVal intTwips As Integer) As Integer
        Dim g As System.Drawing.Graphics = Me.CreateGraphics()
        TwipsToPixelsY = intTwips * g.DpiY / 1440!
        g.Dispose()
	End Function
	
    ''' <summary>
    ''' Reverse conversion. For example, the bar's 215-pixel top at 96 dpi gives 215 / 96 × 1440 =
    ''' 3225 twips.
    ''' </summary>
    Private Function PixelsToTwipsX(ByVal intPixels As Integer) As Integer
        Dim g As System.Drawing.Graphics = Me.CreateGraphics()
        PixelsToTwipsX = CInt(intPixels / g.DpiX * 1440!)
        g.Dispose()
	End Function

    Private Function PixelsToTwipsY(ByVal intPixels As Integer) As Integer
        Dim g As System.Drawing.Graphics = Me.CreateGraphics()
        PixelsToTwipsY = CInt(intPixels / g.DpiY * 1440!)
        g.Dispose()
    End Function

    Private Sub MnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        About()
    End Sub

    Private Sub MnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        ' End stops the process at once if QuitApp confirms.
        If QuitApp(0) = True Then End
    End Sub
    Private Sub mnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearch.Click
        ' Hands F1 to FlashCard_KeyDown, which answers it with the help file and topic set up in
        ' Load. (Mono's SendKeys sends "{F1}" as the letter P.)
        FlashCard_KeyDown(Me, New KeyEventArgs(Keys.F1))
    End Sub
	
    Public Sub mnuPurchase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPurchase.Click
        Buy()
    End Sub

End Class
