' Starts the built program under mono as its own process and drives it from outside through
' xdotool, finding windows by their visible names. WaitForWindow polls until a matching window is
' shown, and ClickContinue clicks the window named exactly "Click to Continue". The test
' alternates the two to step through two messages, then expects the process to end with code 0.
Imports System.IO

Public Class StartTests
    ''' <summary>
    ''' Runs xdotool and gives what it printed. Mono names each control's window after its text.
    ''' </summary>
    Private Shared Function Xdotool(ByVal args As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim said As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return said.Trim()
        End Using
    End Function

    ''' <summary>
    ''' Waits for a shown window whose name matches the pattern and gives its name.
    ''' </summary>
    Private Shared Function WaitForWindow(ByVal pattern As String) As String
        ' Polls every 200 ms until 30 seconds have passed, then throws.
        Dim until As Date = Now.AddSeconds(30)
        Do
            ' xdotool prints one window id per line, and only the first is used; with no match the
            ' output is empty, so element 0 is "" and the loop retries.
            Dim id As String = Xdotool("search --onlyvisible --name """ & pattern & """").Split(CChar(vbLf))(0)
            If id <> "" Then Return Xdotool("getwindowname " & id)
            Threading.Thread.Sleep(200)
        Loop While Now < until
        Throw New TimeoutException("no window named like " & pattern)
    End Function

    Private Shared Sub ClickContinue()
        ' Does not wait, so it relies on a message window having just been found.
        Dim id As String = Xdotool("search --onlyvisible --name ""^Click to Continue$""").Split(CChar(vbLf))(0)
        Xdotool("mousemove --window " & id & " 5 5 click 1")
    End Sub

    <Fact>
    Sub Job01_WithoutLicenceFilesTheStartShowsTheAdviceThenThePurchaseTextAndEnds()
        ' The executable is expected beside the assembly holding FlashCard.
        Dim exe As String = Path.Combine(Path.GetDirectoryName(GetType(FlashCard).Assembly.Location), "FlashCards.exe")
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Dim advice As String = WaitForWindow("is missing or corrupted")
            Assert.Contains("A file needed for 'Flash Cards ' to run", advice)
            Assert.Contains("is unlicensed or its time limit for use has expired.", advice)
            ClickContinue()
            Dim purchase As String = WaitForWindow("^The full version of")
            Assert.Contains("permits use of files of up to 5000 items", purchase)
            ClickContinue()
            ' WaitForExit returns False if 30 seconds pass first.
            Assert.True(program.WaitForExit(30000), "the program did not end")
            Assert.Equal(0, program.ExitCode)
        End Using
        ' After the run, no file of this name may exist in the Files folder beside the executable.
        Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(GetType(FlashCard).Assembly.Location), "Files", "MELBERENSoftware1.gif")))
    End Sub
End Class
