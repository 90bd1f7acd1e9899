Imports System.IO

''' <summary>
''' One test for each job behind the licence gate, through the program's own forms.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' Counts the pixels of the given colour, looking at every stepth pixel across and down.
    ''' </summary>
    Private Shared Function Pixels(ByVal shot As Bitmap, ByVal colour As Color, ByVal stepSize As Integer) As Integer
        For x As Integer = 0 To shot.Width - 1 Step stepSize
            For y As Integer = 0 To shot.Height - 1 Step stepSize
                If shot.GetPixel(x, y).ToArgb() = colour.ToArgb() Then Pixels += 1
            Next
        Next
    End Function

    <Fact>
    Sub Job02_MainWindowShowsThePlaceholderCard()
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Assert.Equal("No flash card file loaded.", fc.FileHeader.Text)
                   Assert.Equal("Please load a flash card file.", fc.HeadInstruc.Text.Trim())
                   Assert.Equal("Click Load File and select a flash card file.", fc.FootInstruc.Text.Trim())
                   Assert.Equal("No flash card file loaded.", fc.CardItem.Text.Trim())
                   Assert.Equal("0", fc._CardNo_1.Text)
                   Assert.Equal("0", fc._CardNo_3.Text)
                   Assert.False(fc.FlipCard.Enabled Or fc.LastCard.Enabled Or fc.NextCard.Enabled)
                   Assert.Equal(Color.FromArgb(255, 255, 223).ToArgb(), fc.CardBack1.FillColor.ToArgb())
                   Assert.Equal(Color.Red.ToArgb(), fc.CardBack1.BorderColor.ToArgb())
                   Assert.False(fc.DemoInfo.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Job03_LoadFileShowsTheFirstCard()
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Ui.LoadFile(Ui.Data("Cards.txt"))
                   Assert.Equal("Cards", fc.FileHeader.Text)
                   Assert.Equal("1", fc._CardNo_1.Text)
                   Assert.Equal("6", fc._CardNo_3.Text)
                   Assert.Equal("Translate into French:", fc.HeadInstruc.Text.Trim())
                   Assert.Equal("Flip the card for the answer.", fc.FootInstruc.Text.Trim())
                   Assert.Equal("the cat", fc.CardItem.Text.Trim())
                   Assert.True(fc.FlipCard.Enabled And fc.LastCard.Enabled And fc.NextCard.Enabled And fc.RandomOnOff.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub Job04_DemoModeLoadsTheDemoFile()
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(0)
                   Assert.True(fc.DemoInfo.Visible)
                   fc.FileLoad.PerformClick()
                   Assert.Equal("Demo Flash Card File", fc.FileHeader.Text)
                   Assert.Equal("6", fc._CardNo_3.Text)
                   Assert.Equal("the cat", fc.CardItem.Text.Trim())
               End Sub)
    End Sub

    <Fact>
    Sub Job05_AFileThatIsNotAFlashCardFileIsRefused()
        Dim shown As String = Nothing
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Ui.Answer(Of MessageEs)(Sub(m)
                                               shown = m.UserMInfo.Text
                                               m.ContBtn.PerformClick()
                                           End Sub)
                   Ui.LoadFile(Ui.CardFile("Notes.txt", "Shopping list", "milk"))
                   Assert.Equal("0", fc._CardNo_3.Text)
                   Assert.False(fc.FlipCard.Enabled)
               End Sub)
        Assert.Equal("This is not a MELBEREN Flash Cards file.", shown)
    End Sub

    <Fact>
    Sub Job06_FlipShowsTheBackInTheBackColours()
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Ui.LoadFile(Ui.Data("Cards.txt"))
                   fc.FlipCard.PerformClick()
                   Assert.Equal("le chat", fc.CardItem.Text.Trim())
                   Assert.Equal("", fc.HeadInstruc.Text)
                   Assert.Equal("", fc.FootInstruc.Text)
                   Assert.Equal(Color.FromArgb(223, 255, 255).ToArgb(), fc.CardBack1.FillColor.ToArgb())
                   Assert.Equal(Color.Blue.ToArgb(), fc.CardBack2.FillColor.ToArgb())
                   Assert.Equal(728, fc.CardBack2.Left)
                   Ui.Key(Keys.OemQuestion)
                   Assert.Equal("the cat", fc.CardItem.Text.Trim())
                   Assert.Equal(8, fc.CardBack2.Left)
               End Sub)
    End Sub

    <Fact>
    Sub Job07_NextAndPreviousWrapAtBothEnds()
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Ui.LoadFile(Ui.Data("Cards.txt"))
                   fc.LastCard.PerformClick()
                   Assert.Equal("6", fc._CardNo_1.Text)
                   Assert.Equal("the sun", fc.CardItem.Text.Trim())
                   fc.NextCard.PerformClick()
                   Assert.Equal("1", fc._CardNo_1.Text)
                   Ui.Key(Keys.OemPeriod)
                   Assert.Equal("2", fc._CardNo_1.Text)
                   Assert.Equal("the dog", fc.CardItem.Text.Trim())
                   Ui.Key(Keys.Oemcomma)
                   Assert.Equal("1", fc._CardNo_1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Job08_RandomOrderNeverShowsACardTwiceRunning()
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Ui.LoadFile(Ui.Data("Cards.txt"))
                   fc.RandomOnOff.CheckState = CheckState.Checked
                   Assert.False(fc.LastCard.Visible)
                   Dim seen As New List(Of String) From {fc._CardNo_1.Text}
                   For n As Integer = 1 To 40
                       fc.NextCard.PerformClick()
                       Assert.NotEqual(seen(seen.Count - 1), fc._CardNo_1.Text)
                       seen.Add(fc._CardNo_1.Text)
                   Next
                   Assert.True(seen.Distinct().Count() > 2)
                   Ui.LoadFile(Ui.CardFile("Few.txt", "* MELBEREN Flash Card File", "0", "one", "un", "0", "0", "two", "deux", "0"))
                   Assert.False(fc.RandomOnOff.Checked Or fc.RandomOnOff.Enabled)
                   Assert.True(fc.LastCard.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Job09_TimerCountsDownThenShowsTimeUpUntilAFlip()
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Ui.LoadFile(Ui.Data("Cards.txt"))
                   fc._TimerChoice_1.Checked = True
                   fc.NextCard.PerformClick()
                   Assert.True(fc.TimerBorder.Visible And fc.TimerFill.Visible)
                   Assert.Equal(Color.FromArgb(0, 255, 0).ToArgb(), fc.TimerFill.BackColor.ToArgb())
                   Ui.Pump(2000)
                   Assert.Equal(Color.FromArgb(255, 255, 0).ToArgb(), fc.TimerFill.BackColor.ToArgb())
                   Ui.Pump(2000)
                   Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), fc.TimerFill.BackColor.ToArgb())
                   Ui.Pump(1800)
                   Assert.False(fc.CardItem.Visible)
                   Assert.True(fc.Timer2.Enabled)
                   Dim blinks As Integer = 0, red As Integer = 0
                   Dim was As Boolean = fc.TimeUp.Visible
                   For n As Integer = 1 To 30
                       Ui.Pump(50)
                       If fc.TimeUp.Visible <> was Then blinks += 1 : was = fc.TimeUp.Visible
                       If was And red = 0 Then
                           Using shot As New Bitmap(fc.TimeUp.Width, fc.TimeUp.Height)
                               fc.TimeUp.DrawToBitmap(shot, New Rectangle(Point.Empty, shot.Size))
                               red = Pixels(shot, Color.Red, 1)
                           End Using
                       End If
                   Next
                   Assert.True(blinks >= 2)
                   Assert.True(red > 100, "the Time up! notice is not drawn")
                   fc.FlipCard.PerformClick()
                   Assert.False(fc.Timer1.Enabled Or fc.Timer2.Enabled Or fc.TimeUp.Visible)
                   Assert.True(fc.CardItem.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Job10_MarkupIsRendered()
        Dim path As String = Ui.CardFile("Markup.txt", "* MELBEREN Flash Card File", "% GreekU-B",
                                         "0", "{b+}caf&#233;{b-}\{R}red|f5 mono", "back", "0",
                                         "0", String.Join(" ", Enumerable.Repeat("a long card text", 25)), "back", "0",
                                         "0", "&#77824; salt &# pepper", "back", "0")
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Ui.LoadFile(path)
                   Dim t As RichTextBox = fc.CardItem
                   Assert.Equal("café" & vbLf & "redmono", t.Text.Trim())
                   t.Select(0, 4)
                   Assert.True(t.SelectionFont.Bold)
                   t.Select(5, 3)
                   Assert.Equal(Color.Red.ToArgb(), t.SelectionColor.ToArgb())
                   Assert.False(t.SelectionFont.Bold)
                   t.Select(8, 4)
                   Assert.Equal(New Font("Courier New", 10).Name, t.SelectionFont.Name)
                   fc.FlipCard.PerformClick()
                   Assert.EndsWith("\f11 \fs110 ", Flash.itemrtf(0))
                   fc.FlipCard.PerformClick()
                   Assert.EndsWith("\f0 \fs110 ", Flash.itemrtf(0))
                   fc.NextCard.PerformClick()
                   Assert.Matches("\\f0 \\fs[2-9][0-9] $", Flash.itemrtf(0))
                   fc.NextCard.PerformClick()
                   Assert.Equal(Char.ConvertFromUtf32(&H13000) & " salt &# pepper", t.Text.Trim())
               End Sub)
    End Sub

    <Fact>
    Sub Job11_PictureCardsShowTheirPictureScaledToFit()
        Dim folder As String = Path.Combine(Path.GetDirectoryName(GetType(FlashCard).Assembly.Location), "Flash Card Pictures", "Pictures")
        Directory.CreateDirectory(folder)
        Using b As New Bitmap(1346, 273)
            b.Save(Path.Combine(folder, "wide.png"))
        End Using
        Using b As New Bitmap(201, 101)
            b.Save(Path.Combine(folder, "small.png"))
        End Using
        Dim cards As String = Ui.CardFile("Pictures.txt", "* MELBEREN Flash Card File", "0", "@wide.png", "back", "0",
                                          "0", "&small.png", "back", "0", "0", "@gone.png", "back", "0")
        Dim missing As String = Nothing
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Ui.LoadFile(cards)
                   Assert.True(fc.ItemImage.Visible And fc.ImageResized.Visible)
                   Assert.False(fc.CardItem.Visible)
                   Assert.Equal(New Size(673, 136), fc.ItemImage.Size)
                   fc.NextCard.PerformClick()
                   Assert.False(fc.ImageResized.Visible)
                   Assert.Equal(New Rectangle(284, 174, 201, 101), fc.ItemImage.Bounds)
                   Ui.Answer(Of MessageE)(Sub(m)
                                              missing = m.UserMInfo.Text
                                              m.ContBtn.PerformClick()
                                          End Sub)
                   fc.NextCard.PerformClick()
               End Sub)
        Assert.Contains("'gone.png'", missing)
        Assert.Contains("must be present in the folder", missing)
    End Sub

    <Fact>
    Sub Job12_SetColoursRepaintsTheCardAtOnce()
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Dim border As Color
                   Ui.Answer(Of ColourSettings)(Sub(cs)
                                                    cs.ColorDialog1.Color = Color.Navy
                                                    Ui.Answer(Of Form)(Sub(d) Ui.Find(Of Button)(d, Function(b) b.Text = "OK").PerformClick(), "Color")
                                                    cs._ColourSet_0.PerformClick()
                                                    Assert.Equal(Color.Navy.ToArgb(), fc.CardBack1.FillColor.ToArgb())
                                                    Assert.Equal(Color.Navy.ToArgb(), fc.CardItem.BackColor.ToArgb())
                                                    Ui.Answer(Of Form)(Sub(d) Ui.Find(Of Button)(d, Function(b) b.Text = "Cancel").PerformClick(), "Color")
                                                    cs._ColourSet_1.PerformClick()
                                                    border = fc.CardBack1.BorderColor
                                                    cs._ColourSet_4.PerformClick()
                                                    Assert.Equal(Color.FromArgb(255, 255, 223).ToArgb(), fc.CardBack1.FillColor.ToArgb())
                                                    cs.ColSetClose.PerformClick()
                                                End Sub)
                   fc.ColourSet.PerformClick()
                   Assert.Equal(Color.Red.ToArgb(), border.ToArgb())
                   Assert.False(My.Forms.ColourSettings.Visible)
                   Assert.True(fc.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub Job13_HelpAsksTheViewerForTheSetupTopic()
        Dim report As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/help-viewer")))
        Environment.SetEnvironmentVariable("HELP_VIEWER_REPORT", report)
        Ui.Run(Sub()
                   Ui.Start(1).mnuSearch.PerformClick()
                   Dim until As Date = Now.AddSeconds(10)
                   Do While New FileInfo(report).Length = 0 And Now < until
                       Ui.Pump(100)
                   Loop
               End Sub)
        Dim said As String = File.ReadAllText(report)
        Assert.Contains(Path.DirectorySeparatorChar & "Files" & Path.DirectorySeparatorChar & "FlashCards.chm,", said)
        Assert.Contains("topic /html/Setup.htm", said)
    End Sub

    <Fact>
    Sub Job14_FullVersionInfoShowsThePurchaseText()
        Dim shown As String = Nothing
        Ui.Run(Sub()
                   Ui.Answer(Of Purchase)(Sub(p)
                                              shown = p._PurchaseInfo_0.Text
                                              p.ContBtn.PerformClick()
                                          End Sub)
                   Ui.Start(1).mnuPurchase.PerformClick()
                   Assert.False(My.Forms.Purchase.Visible)
               End Sub)
        Assert.StartsWith("The full version of 'Tally Flash Cards'", shown)
    End Sub

    <Fact>
    Sub Job15_AboutShowsNameCopyrightAndTimeLimit()
        Dim shown As String() = Nothing
        Ui.Run(Sub()
                   Ui.Answer(Of AboutDetails)(Sub(a)
                                                  shown = {a._AboutInfo_0.Text, a._AboutInfo_1.Text, a._AboutInfo_2.Text}
                                                  a.OKBtn.PerformClick()
                                              End Sub)
                   Ui.Start(1).mnuAbout.PerformClick()
                   Assert.False(My.Forms.AboutDetails.Visible)
               End Sub)
        Assert.Equal("Flash Cards RTF ®", shown(0))
        Assert.Equal("Copyright © 24.02.07  J.T.Sample", shown(1))
        Assert.StartsWith("Time limit for use :", shown(2))
    End Sub

    <Fact>
    Sub Job16_QuitAsksAndOnlyYesQuits()
        Dim asked As New List(Of String)
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Dim answerNo As Action(Of MessageQs) = Sub(q)
                                                              asked.Add(q.UserMInfo.Text)
                                                              q.No.PerformClick()
                                                          End Sub
                   Ui.Answer(answerNo)
                   fc.mnuExit.PerformClick()
                   Assert.True(fc.Visible And fc.Enabled)
                   Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
                   Ui.Answer(answerNo)
                   Ui.CallPrivate("FlashCard_FormClosing", fc, closing)
                   Assert.True(closing.Cancel)
                   Ui.Answer(Of MessageQs)(Sub(q) q.Yes.PerformClick())
                   Assert.True(Flash.QuitApp(0))
                   Assert.Equal(CShort(vbYes), Flash.querychoice)
               End Sub)
        Assert.Equal({"Do you really want to quit?", "Do you really want to quit?"}, asked)
    End Sub

    <Fact>
    Sub TheOverlayShowsTheCardAndTakesTheMouse()
        Ui.Run(Sub()
                   Dim fc As FlashCard = Ui.Start(1)
                   Ui.LoadFile(Ui.Data("Cards.txt"))
                   Dim overlay As Control = fc.CardFrame.Controls(0)
                   Assert.IsType(Of TransparentLabel)(overlay)
                   For Each turn As Action In {Sub() fc.FlipCard.PerformClick(), Sub() fc.NextCard.PerformClick()}
                       turn()
                       Ui.Pump(300)
                       Dim area As Rectangle = fc.CardFrame.RectangleToScreen(fc.CardItem.Bounds)
                       Using shot As New Bitmap(area.Width, area.Height)
                           Using g As Graphics = Graphics.FromImage(shot)
                               g.CopyFromScreen(area.Location, Point.Empty, area.Size)
                           End Using
                           Assert.True(Pixels(shot, Color.Black, 2) > 50, "the card text is not seen through the overlay")
                       End Using
                   Next
                   Dim centre As Point = fc.CardFrame.PointToScreen(New Point(fc.CardItem.Left + fc.CardItem.Width \ 2, fc.CardItem.Top + fc.CardItem.Height \ 2))
                   Process.Start("xdotool", String.Format("mousemove {0} {1} click 1", centre.X, centre.Y)).WaitForExit()
                   Ui.Pump(300)
                   Assert.False(fc.CardItem.Focused)
                   Assert.Equal(0, fc.CardItem.SelectionLength)
               End Sub)
    End Sub
End Class
