Option Strict Off
Option Explicit On
Module Flash
    Public usererr As Boolean
    Public userstatus As Short = -1
    ''' <summary>
    ''' Built once, when the module is first touched, from the application's folder.
    ''' </summary>
    Public helpPath As String = My.Application.Info.DirectoryPath & "\Files\FlashCards.chm"
    Public wronglicence As Boolean = False
    ''' <summary>
    ''' Initialize fills these as the document header, font table, colour table and paragraph setup.
    ''' </summary>
    Public rtf(3) As String '  base font and colour definitions
    ''' <summary>
    ''' Even entries open a document and odd entries hold the matching close, so text placed between
    ''' itemrtf(n) and itemrtf(n+1) forms one complete RTF string.
    ''' </summary>
    Public itemrtf(5) As String '   font parameters for rtf fields
    ''' <summary>
    ''' Values are OLE/COLORREF integers, read back through ColorTranslator.FromOle.
    ''' </summary>
    Public colours(8) As Integer '  user chosen colour settings
    Public cardbackshow As Boolean '   show if information being displayed is on card's front (F) or back (T)
    Public querychoice As Short '  Response to user's periodic query as to whether to quit (MsgBoxResult.Yes indicates reply 'yes')
    Public maxitems As Short '  Max. number of items processed
    Public Declare Function LockWindowUpdate Lib "user32" (ByVal hWnd As Integer) As Integer
    Public Declare Function AddFontResource Lib "Gdi32" Alias "AddFontResourceA" (ByVal LpfileName As String) As Integer
    Public Declare Function RemoveFontResource Lib "Gdi32" Alias "RemoveFontResourceA" (ByVal LpfileName As String) As Integer
    Public Declare Function ReleaseCapture Lib "user32" () As Integer
    ''' <summary>
    ''' Dir returns an empty string when nothing matches. It also accepts wildcards and resets the
    ''' state used by a later parameterless Dir call.
    ''' </summary>
    Public Function FileExist(ByRef sFileName As String) As Boolean
        Return Dir(sFileName) <> ""
    End Function
    ''' <summary>
    ''' RGB packs red + green*256 + blue*65536, the layout FromOle expects, so these values need no
    ''' conversion. For example, RGB(255, 0, 0) gives 255. Slot 8 is not set here.
    ''' </summary>
    Public Sub SetDefaultColours()
        colours(0) = RGB(255, 255, 223)
        colours(1) = RGB(255, 0, 0)
        colours(2) = RGB(223, 255, 255)
        colours(3) = RGB(0, 0, 255)
        colours(4) = RGB(0, 0, 255)
        colours(5) = RGB(0, 127, 0)
        colours(6) = RGB(0, 0, 0)
        colours(7) = RGB(0, 0, 0)
    End Sub
    ''' <summary>
    ''' Must run before any itemrtf entry is used. It registers each font file with GDI for the
    ''' session and then builds the RTF templates.
    ''' </summary>
    Public Sub Initialize()
        Dim Lp1 As Short
        Dim Lp2 As Short
        Dim Fname As String
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\Gentium-R.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\SPIonic_.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\KadmosU.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\SILEOT.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\ScheherazadeRegOT.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\Uttara_NorthernStyleDevanagari.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\TibMachUni-1.901b.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\JSesh_Egyptian.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\CuneiformComposite.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\Aegean.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\Quivira.ttf"
        AddFontResource(Fname)
        Fname = My.Application.Info.DirectoryPath & "\Files\Font\Ahuramazda.ttf"
        AddFontResource(Fname)
        rtf(0) = "{\rtf1\ansi\ansicpg1252\deff0\deflang2057\deflangfe2057"
        ' The family names here must match the names of the fonts registered above, or the
        ' RichTextBox substitutes another font. Only \f0 and \f1 are selected by the prefixes
        ' below.
        rtf(1) = "{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\fswiss\fprq2\fcharset0 Arial Narrow;}" & _
            "{\f2\fswiss\fprq2\fcharset0 Arial Unicode MS;}{\f3\froman\fprq2\fcharset0 Times New Roman;}" & _
            "{\f4\fdecor\fprq2\fcharset0 Comic Sans MS;}{\f5\fmodern\fprq1\fcharset0 Courier New;}" & _
            "{\f6\ftech\fprq2\fcharset2 Symbol;}{\f7\froman\fprq2\fcharset0 Gentium;}" & _
            "{\f10\fprq2 SPIonic;}{\f11\fprq2 KadmosU;}" & _
            "{\f12\fprq2 Ezra SIL;}" & _
            "{\f13\fprq2 Scheherazade;}" & _
            "{\f14\fprq2 Uttara;}" & _
            "{\f15\fprq2 Tibetan_Machine_Uni;}" & _
            "{\f16\fprq2 JSeshFont;}" & _
            "{\f17\fprq2 CuneiformComposite;}" & _
            "{\f18\fprq2 Aegean;}" & _
            "{\f19\fprq2 Quivira;}" & _
            "{\f20\fprq2 Ahuramzda;}}"
        ' The leading semicolon makes entry 0 the automatic colour, so \cf1 is 0,0,0, \cf2 is
        ' 0,0,255 and \cf11 is 0,128,0.
        rtf(2) = "{\colortbl;\red0\green0\blue0;\red0\green0\blue255;\red0\green255\blue255;" & _
            "\red0\green255\blue0;\red255\green0\blue255;\red255\green0\blue0;\red255\green255\blue0;" & _
            "\red255\green255\blue255;\red0\green0\blue192;\red0\green192\blue192;\red0\green128\blue0;" & _
            "\red192\green0\blue192;\red192\green0\blue0;\red192\green192\blue0;\red128\green128\blue128;" & _
            "\red192\green192\blue192;\red255\green192\blue192;}"
        ' \pard resets paragraph formatting, \qc centres the text and \b turns on bold for the
        ' item text.
        rtf(3) = "\viewkind4\uc1\pard\qc\b"
        ' Lp1 takes 0, 2 and 4. Each even slot gets rtf(0) to rtf(3) joined, and the following odd
        ' slot gets "\par}", which closes the group opened in rtf(0).
        For Lp1 = 0 To 5 Step 2
            itemrtf(Lp1) = ""
            For Lp2 = 0 To 3
                itemrtf(Lp1) = itemrtf(Lp1) & rtf(Lp2)
            Next Lp2
            itemrtf(Lp1 + 1) = "\par}"
        Next Lp1
        ' \fs counts half-points, so 108 gives 54-point Arial and 36 gives 18-point Arial Narrow.
        ' The trailing space ends the control word before the text.
        itemrtf(0) = itemrtf(0) & "\cf1\f0\fs108 "
        itemrtf(2) = itemrtf(2) & "\cf2\f1\fs36"
        itemrtf(4) = itemrtf(4) & "\cf11\f1\fs36"
    End Sub
    Public IsExiting As Boolean = False
    ''' <summary>
    ''' Returns True only when the dialog left querychoice at MsgBoxResult.Yes, and only in that case
    ''' are the fonts unregistered.
    ''' </summary>
    Public Function QuitApp(ByVal N As Short) As Boolean
        QuitApp = False
        MessageQs.UserMInfo.Text = "Do you really want to quit?"
        ' Releases any mouse capture held by a window on this thread, so the modal dialog receives
        ' the clicks.
        ReleaseCapture()
        MessageQs.ShowDialog(FlashCard)
        ' querychoice is read right after ShowDialog returns, so the dialog must set it before
        ' closing.
        If querychoice = MsgBoxResult.Yes Then
            QuitApp = True
            Dim Fname As String
            ' The paths must match those passed to AddFontResource in Initialize, one for one, for
            ' each registration to be removed.
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\Gentium-R.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\SPIonic_.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\KadmosU.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\SILEOT.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\ScheherazadeRegOT.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\Uttara_NorthernStyleDevanagari.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\TibMachUni-1.901b.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\JSesh_Egyptian.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\CuneiformComposite.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\Aegean.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\Quivira.ttf"
            RemoveFontResource(Fname)
            Fname = My.Application.Info.DirectoryPath & "\Files\Font\Ahuramazda.ttf"
            RemoveFontResource(Fname)
        End If
    End Function
    ''' <summary>
    ''' Shared scratch text. About and Buy each overwrite entries 0 and 1 before showing their
    ''' dialogs.
    ''' </summary>
    Public messages(10) As String
    ''' <summary>
    ''' True freezes redrawing of hWnd. False passes 0, which unlocks whatever window is locked,
    ''' since LockWindowUpdate allows only one locked window at a time.
    ''' </summary>
    Public Sub LockWindow(ByRef hWnd As Integer, ByRef blnValue As Boolean)
        If blnValue Then
            Call LockWindowUpdate(hWnd)
        Else
            Call LockWindowUpdate(0)
        End If
    End Sub
    ''' <summary>
    ''' Shows a modal dialog owned by FlashCard, with the limit date taken from
    ''' CheckLicence.timelimitdate.
    ''' </summary>
    Public Sub About()
        messages(0) = "Flash Cards RTF ®"
        messages(1) = "Copyright © 24.02.07  J.T.Sample"
        AboutDetails._AboutInfo_0.Text = messages(0)
        AboutDetails._AboutInfo_1.Text = messages(1)
        AboutDetails._AboutInfo_2.Text = "Time limit for use :  " & CheckLicence.timelimitdate
        AboutDetails.ShowDialog(FlashCard)
    End Sub
    Public Sub Buy()
        Dim Lp As Short
        messages(0) = "The full version of 'Tally Flash Cards' is similar to the demo but permits use of " & _
            "files of up to 5000 items each (examples included)." & vbCr & _
            "Please contact me via my website, www.cards-demo.example, if you would like me to " & _
            "email you the additional files it requires in return for a small (UK £5) contribution to " & _
            "my operating costs via PayPal."
        messages(1) = "For further information on Tally Flash Cards," & vbCr & _
            "please see the 'Windows programs' page at" & vbCr & _
            "www.cards-demo.example."
        ' Controls(key) searches only the form's direct children, so labels _PurchaseInfo_0 to
        ' _PurchaseInfo_8 must all sit directly on Purchase, or the lookup gives Nothing and the
        ' Text assignment throws.
        For Lp = 0 To 8
            Purchase.Controls("_PurchaseInfo_" & CStr(Lp)).Text = messages(Lp)
        Next
        Purchase.ShowDialog()
    End Sub
End Module
