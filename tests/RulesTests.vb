Imports System.IO

''' <summary>
''' The rules that loading rests on, through ProcessVocab as FileLoad_Click hands it the file's lines.
''' </summary>
Public Class RulesTests
    Private Const Magic As String = "* MELBEREN Flash Card File"

    ''' <summary>
    ''' Parses the lines in full-version mode and gives the text of each dialog it showed, in order.
    ''' </summary>
    Private Shared Function Parse(ByVal answerYes As Boolean, ByVal ParamArray lines As String()) As List(Of String)
        Dim shown As New List(Of String)
        Ui.Forget()
        Ui.Start(1)
        Flash.maxitems = 5000
        Ui.Answer(Of MessageE)(Sub(m)
                                   shown.Add(m.UserMInfo.Text)
                                   m.ContBtn.PerformClick()
                               End Sub)
        Ui.Answer(Of MessageWs)(Sub(m)
                                    shown.Add(m.UserMInfo.Text)
                                    m.ContBtn.PerformClick()
                                End Sub)
        Ui.Answer(Of MessageWq)(Sub(m)
                                    shown.Add(m.UserMInfo.Text)
                                    If answerYes Then m.Yes.PerformClick() Else m.No.PerformClick()
                                End Sub)
        Ui.CallPrivate("ProcessVocab", New ArrayList(lines))
        Return shown
    End Function

    <Fact>
    Sub FaultyLinesStopTheLoadNamingTheirLine()
        Dim cases As New Dictionary(Of String, String()) From {
            {"at line 2" & vbCr & "A header or footer line", {Magic, "#1Header"}},
            {"at line 3" & vbCr & "A header or footer line", {Magic, "#1 Header", "#2.5 Footer"}},
            {"at line 4" & vbCr & "An item must consist", {Magic, "0", "front", "back"}},
            {"at line 3" & vbCr & "The first and last lines of an item", {Magic, "#1 Header", "2", "front", "back", "1"}},
            {"at line 6" & vbCr & "The first and last lines of an item", {Magic, "#1 Header", "1", "front", "back", "3", "#3 Footer"}}}
        For Each c In cases
            Ui.Run(Sub()
                       Dim shown As List(Of String) = Parse(True, c.Value)
                       Assert.Equal(1, shown.Count)
                       Assert.StartsWith("Question file error" & vbCr & c.Key, shown(0))
                       Assert.Equal("0", My.Forms.FlashCard._CardNo_3.Text)
                       Assert.False(My.Forms.FlashCard.FlipCard.Enabled)
                   End Sub)
        Next
    End Sub

    <Fact>
    Sub AnOverlongItemAsksAndOnlyYesGoesOn()
        Dim longText As String = New String("x"c, 501)
        Ui.Run(Sub()
                   Dim shown As List(Of String) = Parse(False, Magic, "0", "front", longText, "0")
                   Assert.StartsWith("Item length warning" & vbCr & "at line 4" & vbCr, shown(0))
                   Assert.Equal("0", My.Forms.FlashCard._CardNo_3.Text)
                   shown = Parse(True, Magic, "0", longText, "back", "0", "0", "front", "back", "0")
                   Assert.StartsWith("Item length warning" & vbCr & "at line 3" & vbCr, shown(0))
                   Assert.Equal("2", My.Forms.FlashCard._CardNo_3.Text)
                   Assert.Empty(Parse(False, Magic, "% 1", "0", longText, "back", "0"))
                   Assert.Equal("1", My.Forms.FlashCard._CardNo_3.Text)
               End Sub)
    End Sub

    <Fact>
    Sub LoadingStopsAtTheItemAndHeaderLimits()
        Ui.Run(Sub()
                   Dim lines As New List(Of String) From {Magic}
                   For n As Integer = 1 To 11
                       lines.AddRange({"0", "front " & n, "back", "0"})
                   Next
                   Flash.userstatus = 0
                   Ui.Answer(Of MessageWs)(Sub(m)
                                               Assert.Equal("The maximum number of items (10) for a demo flash card file has now been loaded.", m.UserMInfo.Text)
                                               m.ContBtn.PerformClick()
                                           End Sub)
                   Flash.maxitems = 10
                   Ui.CallPrivate("ProcessVocab", New ArrayList(lines))
                   Assert.Equal("10", My.Forms.FlashCard._CardNo_3.Text)

                   lines = New List(Of String) From {Magic, "0", "front", "back", "0"}
                   For n As Integer = 1 To 101
                       lines.Add("#" & n & " header " & n)
                   Next
                   Dim shown As List(Of String) = Parse(True, lines.ToArray())
                   Assert.Equal({"The maximum number of header and footer lines (100) for a flash card file has now been loaded."}, shown)
                   Assert.Equal("1", My.Forms.FlashCard._CardNo_3.Text)
               End Sub)
    End Sub

    <Fact>
    Sub DemoModeWithoutTheDemoFileSaysSo()
        Dim demo As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flash Card Files", "Demo Flash Card File.txt")
        File.Move(demo, demo & ".away")
        Dim shown As String = Nothing
        Try
            Ui.Run(Sub()
                       Ui.Answer(Of MessageE)(Sub(m)
                                                  shown = m.UserMInfo.Text
                                                  m.ContBtn.PerformClick()
                                              End Sub)
                       Ui.Start(0).FileLoad.PerformClick()
                   End Sub)
        Finally
            File.Move(demo & ".away", demo)
        End Try
        Assert.StartsWith("This is a Demo version of 'Flash Cards'.", shown)
    End Sub

    <Fact>
    Sub MarkupBecomesRtfAndMeasuresAsPlainText()
        Ui.Run(Sub()
                   Ui.Start(1)
                   Dim args As Object() = {"{b+}Bold{b-} {u.}{i+}it{i-}\{R}x &#945; {g}|f3 {ca}{curly}"}
                   Ui.CallPrivate("ReplaceRTFcode", args)
                   Assert.Equal("\b Bold\b0  \uld \i it\i0 \par \cf6 x {\u945?} \cf11 \f3 \qc \{curly\}", args(0))
                   Assert.Equal("Bold it" & vbCrLf & "x α 3 {curly}", Ui.CallPrivate("StripRTFcodes", args(0)))
               End Sub)
    End Sub
End Class
