' Checks the program's licence at startup using two data files whose bytes hide text in their
' lowest two bits, and ends the program when a file is missing, corrupt or expired, or when the
' install location does not suit the licence type. LicenceCheck pulls the hidden text out with
' Extract, decodes the second file with the padded P and the first file with a key taken from the
' second, then checks the dates and the licence character. After each accepted run it writes the
' current time and date back into the first file through Encode and Embed, and the next run
' rejects a clock set earlier than that. Every failure goes through EndProgMessage, which shows
' the message and ends the process.
Imports System.IO

Module CheckLicence
    Public timelimitdate As String
    Public daysleft As String
    '**** Checks Licence & Network Start ***************************
    Public Declare Ansi Function PathIsNetworkPath Lib "shlwapi" Alias "PathIsNetworkPathA" (ByVal pszPath As String) As Integer

    Sub LicenceCheck(ByRef P As String)
        Dim Date1 As String, fn As Short, Ctr As Short
        Dim Unlimited As String, DatePos As Short, TimeLimitNotice As String
        Dim NotNetVersion As String, NotSingleVersion As String
        Dim Daysdiff As Short, Code1 As String = Nothing, FileContents As String = Nothing
        Dim FileContents2 As String = Nothing, FileContents3 As String = Nothing
        Dim Message As String, LicenceAdvice As String, FileName As String, FileName2 As String
        Dim StoredCode As String = Nothing, TimeL As String = Nothing, UnlimitedString As String
        Dim TimeL1 As String = Nothing
        Dim LoadTimeLimit(1) As String

        If Len(P) / 2 <> Int(Len(P) / 2) Then P = P & " "
        Unlimited = "'" & P & "'"
        FileName = My.Application.Info.DirectoryPath & "\Files\MELBERENSoftware1.gif"
        FileName2 = My.Application.Info.DirectoryPath & "\Files\MELBERENSoftware2.gif"
        TimeLimitNotice = vbCr & "This version of " & Unlimited & " is time-limited" & vbCr & "to function only until ##########." &
                vbCr & vbCr & "If you wish to continue using the program," & vbCr & "please purchase a full version," & vbCr & "or, if you are a pupil at Renvaria School," &
                vbCr & "contact MELBEREN at the school."
        DatePos = InStr(TimeLimitNotice, "#")
        LicenceAdvice = vbCr & "A file needed for " & Unlimited & " to run" & vbCr & "is missing or corrupted." & vbCr & vbCr &
        "This may be because this copy of" & vbCr & Unlimited & vbCr & "is unlicensed or its time limit for use has expired." & vbCr &
        "If so, please obtain a suitable new copy." & vbCr & "Otherwise, please reinstall your existing copy of" & vbCr & Unlimited & "."
        If FileExist(FileName) = False Or FileExist(FileName2) = False Then
            MessageE.UserMInfo.Text = LicenceAdvice
            MessageE.ShowDialog()
            Buy()
            End
        End If
        FileContents3 = Extract(FileName)
        FileContents = Extract(FileName2)
        FileContents2 = ""
        For Ctr = 0 To Len(FileContents) - 1
            ' Each character is XORed with the P character at Ctr Mod Len(P) and with the mirrored
            ' one counted from the end. With Len(P)=6 and Ctr=7 these are positions 2 and 5.
            FileContents2 = FileContents2 & Chr(Asc(Mid$(FileContents, Ctr + 1, 1)) Xor Asc(Mid$(P, Ctr Mod Len(P) + 1, 1)) Xor Asc(Mid$(P, Len(P) - Ctr Mod Len(P), 1)))
        Next Ctr
        CheckInstr(FileContents2, "#12:34:56", LicenceAdvice)
        fn = InStr(FileContents2, "#")
        ' The ten characters right after the nine-character marker form the first date, and the
        ' text before the first "#" becomes the key for the other file.
        TimeL1 = Mid(FileContents2, fn + 9, 10)
        CheckIfDate(TimeL1, LicenceAdvice)
        FileContents2 = Left(FileContents2, fn - 1)
        FileContents = ""
        For Ctr = 0 To Len(FileContents3) - 1
            FileContents = FileContents & Chr(Asc(Mid$(FileContents3, Ctr + 1, 1)) Xor Asc(Mid$(FileContents2, Ctr Mod Len(FileContents2) + 1, 1)) Xor Asc(Mid$(FileContents2, Len(FileContents2) - Ctr Mod Len(FileContents2), 1)))
        Next Ctr
        CheckInstr(FileContents, "12:34:56", LicenceAdvice)
        fn = InStr(FileContents, "12:34:56")
        ' The decoded text has fixed fields: characters 1-8 are the last-run time, 9-18 the
        ' last-run date, 27-36 the dd?mm?yyyy expiry date and 37 the licence-type character.
        Date1 = Mid(FileContents, 27, 10)
        UnlimitedString = Mid(FileContents, 37, 1)
        CheckIfDate(Date1, LicenceAdvice)
        ' Shows the day before the expiry date in the notice, and DateSerial rolls day zero back,
        ' so "01/03/2030" gives 28 February 2030.
        Mid(TimeLimitNotice, DatePos, 10) = DateSerial(Mid(Date1, 7, 4), Mid(Date1, 4, 2), Mid(Date1, 1, 2) - 1)

        LoadTimeLimit(0) = Left(FileContents, 8)
        LoadTimeLimit(1) = Mid(FileContents, 9, 10)
        CheckIfDate(LoadTimeLimit(1), LicenceAdvice)

        ' A year field of 2456 skips every date check and sets timelimitdate to "Unlimited".
        If Val(Mid(Date1, 7, 4)) <> 2456 Then
            ' All three dates must have a year beginning with "20"; otherwise EndProgMessage ends
            ' the program before the label.
            If Val(Mid(Date1, 7, 2)) = 20 And Mid(LoadTimeLimit(1), 7, 2) = "20" And Mid(TimeL1, 7, 2) = "20" Then GoTo DatesValid
            EndProgMessage(LicenceAdvice)

DatesValid:
            ' Rejects a run on or after the expiry date, before the first date, before the
            ' last-run date, or on the last-run date at a time no later than the stored one. In
            ' those cases both files are deleted first.
            If Today >= DateValue(Date1) Or Today < DateValue(TimeL1) Or Today < DateValue(LoadTimeLimit(1)) Or (Today = DateValue(LoadTimeLimit(1)) And TimeOfDay <= TimeValue(LoadTimeLimit(0))) Then
                Kill(FileName)
                Kill(FileName2)
                EndProgMessage(TimeLimitNotice)
            End If
            ' Replaces the last-run time and date while keeping characters 19-37, so the expiry
            ' date and licence character survive for the next run.
            StoredCode = TimeOfDay & Today & Mid(FileContents, 19, 19)
            Code1 = Encode(StoredCode, FileContents2)
            fn = Embed(FileName, Code1)
            timelimitdate = CStr(DateSerial(Mid(FileContents, 33, 4), Mid(FileContents, 30, 2), Mid(FileContents, 27, 2) - 1))
            Daysdiff = CShort(DateValue(Date1).ToOADate - Today.ToOADate)
            If Daysdiff <= 30 Then daysleft = Trim(Str(Daysdiff)) & " day" & IIf(Daysdiff > 1, "s", "")
        Else
            timelimitdate = "Unlimited"
        End If
        userstatus = 0
        Select Case UnlimitedString
            Case "§"
                userstatus = 1   'Single-user (Stand-alone)
            Case "ñ"
                userstatus = 2   'Network version
            Case Else
                userstatus = 0   'Demonstration
        End Select
        If userstatus < 2 And PathIsNetworkPath(My.Application.Info.DirectoryPath) Then
            NotSingleVersion = vbCr & "This is a single-user version of " & Unlimited & ";" & vbCr & "it will run only from a hard " &
            "drive on a stand-alone computer." & vbCr & vbCr & "If you wish to run " & Unlimited & " from a server to use across a network, you will need " & "to purchase the network version."
            EndProgMessage(NotSingleVersion)
        End If
        If userstatus = 2 And PathIsNetworkPath(My.Application.Info.DirectoryPath) = False Then
            NotNetVersion = vbCr & "This is the network version of " & Unlimited & ";" & vbCr & "it will run only from a server on a client computer." _
                & vbCr & vbCr & "If you wish to run " & Unlimited & " on a stand-alone computer, you will need " & "to purchase the single-user version."
            EndProgMessage(NotNetVersion)
        End If
    End Sub

    ''' <summary>
    ''' EndProgMessage ends the process, so callers of these checks continue only when the check
    ''' passes.
    ''' </summary>
    Sub CheckInstr(ByRef s1 As String, ByRef s2 As String, ByRef Message As String)
        Dim fn As Short
        fn = InStr(s1, s2)
        If (fn < 1) Then EndProgMessage(Message)
    End Sub
    Sub CheckIfDate(ByRef D As String, ByRef Message As String)
        If IsDate(D) = False Then EndProgMessage(Message)
    End Sub
    Sub EndProgMessage(ByRef M As String)
        MessageE.UserMInfo.Text = M
        MessageE.ShowDialog()
        Buy()
        End
    End Sub

    ''' <summary>
    ''' Starting at byte 14, each output character is built from the low two bits of four bytes in
    ''' turn, lowest pair first, and reading stops at an assembled value of 255. Low bits 01, 10,
    ''' 00, 01 give 1+8+0+64 = 73.
    ''' </summary>
    Function Extract(ByRef filename As String) As String
        Dim DoneSoFar As Byte, BitCount As Byte, pos As Integer, OrigLetter As Byte, NewLetter As Byte
        Dim SearchFor As Byte
        SearchFor = 1
        pos = 14

        Extract = ""
        Dim F1 As Short = FreeFile()
        FileOpen(F1, filename, OpenMode.Binary)
RepeatSearch:

        Application.DoEvents()
        DoneSoFar = 0
        BitCount = 0
RepeatECosMe:

        NewLetter = 0
        FileGet(F1, OrigLetter, pos)
        If (OrigLetter And 1) <> 0 Then NewLetter = NewLetter Or 2 ^ (BitCount)
        If (OrigLetter And 2) <> 0 Then NewLetter = NewLetter Or 2 ^ (BitCount + 1)
        DoneSoFar = DoneSoFar Or NewLetter
        pos = pos + SearchFor
        BitCount = BitCount + 2
        If BitCount <= 7 Then GoTo RepeatECosMe
        If DoneSoFar = 255 Then GoTo ExtractDone
        Extract = Extract & Chr(DoneSoFar)
        GoTo RepeatSearch

ExtractDone:

        FileClose(F1)
    End Function

    Private Function Encode(ByRef Message As String, ByRef Y0 As String) As String
        Dim Ctr As Short, Y1 As String, x1 As String, Y2 As String
        If Len(Y0) / 2 <> Int(Len(Y0) / 2) Then Y0 = Y0 & " "
        Y1 = StrReverse(Y0)
        x1 = ""
        Encode = ""

        Y2 = ""
        If Y0 <> "" Then
            For Ctr = 0 To Len(Message) - 1
                x1 = x1 & Chr(Asc(Mid$(Message, Ctr + 1, 1)) Xor Asc(Mid$(Y0, Ctr Mod Len(Y0) + 1, 1)))
            Next Ctr
        End If
        If Y1 = "" Or x1 = "" Then GoTo KeepX1
        For Ctr = 0 To Len(x1) - 1
            Y2 = Y2 & Chr(Asc(Mid$(x1, Ctr + 1, 1)) Xor Asc(Mid$(Y1, Ctr Mod Len(Y1) + 1, 1)))
        Next Ctr
KeepX1:
        If Y2 = "" Then Y2 = x1
        Encode = Y2
    End Function

    ''' <summary>
    ''' Returns 1 if the file is missing, 2 if the data runs past the limit, and 0 otherwise. The
    ''' appended Chr(255) is the terminator that Extract stops on.
    ''' </summary>
    Function Embed(ByRef filename As String, ByRef Message As String) As Byte
        Dim pos As Integer, fn As Short, BytesPerChar As Integer, Ctr As Short
        Dim NewLetter As Byte, OrigLetter As Byte, weight As Byte, RepeatCount As Byte, BitCount As Byte
        Embed = 0
        Message = Message & Chr(255)
        If Dir(filename, vbNormal) = "" Then Embed = 1 : Exit Function

        fn = FreeFile()
        FileOpen(fn, filename, OpenMode.Binary)
        FileGet(fn, weight, 11)
        FileClose(fn)
        weight = weight And 7

        ' The low three bits of byte 11 set the position limit. A value of 3 gives 48, so
        ' positions 14 to 47 hold only eight full characters.
        BytesPerChar = ((2 ^ (weight + 1)) * 3)

        RepeatCount = 1
        pos = 14
        fn = FreeFile()
        FileOpen(fn, filename, OpenMode.Binary)
        For Ctr = 1 To Len(Message)
            NewLetter = Asc(Mid(Message, Ctr, 1))
            BitCount = 0

RepeatLoop:

            OrigLetter = 0
            If (NewLetter And 2 ^ (BitCount)) <> 0 Then OrigLetter = OrigLetter Or 1
            If (NewLetter And 2 ^ (BitCount + 1)) <> 0 Then OrigLetter = OrigLetter Or 2

            FileGet(fn, weight, pos)
            ' Keeps the top six bits of the file byte and puts two message bits in the lowest two,
            ' lowest pair first, mirroring Extract.
            weight = weight And 252
            weight = weight Or OrigLetter
            FilePut(fn, weight, pos)
            pos = pos + RepeatCount
            If pos >= BytesPerChar Then GoTo TooMuchData
            BitCount = BitCount + 2
            If BitCount <= 7 Then GoTo RepeatLoop
        Next Ctr
        FileClose(fn)

        Exit Function
TooMuchData:

        FileClose(fn)
        Embed = 2
    End Function


End Module
