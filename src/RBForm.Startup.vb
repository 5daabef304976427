' Startup and shutdown for the reading form. Load reads Configuration.ini from the Bible folder
' beside the executable, builds the font style, lists the installed .ROB translations and fills
' the shared fields (cale, IniFile, StilFont, BibTab, tr, b). It then fills the controls and hands
' off to setTranslation, setBook and a display handler to restore the last position. FormClosing
' writes the same ini keys back through WriteIniData, so what Load reads depends on what the
' previous close managed to write. Option Compare Text makes every string comparison here
' case-insensitive, including "KJV" and "true".
Option Compare Text
Imports System.IO
Partial Public Class RBForm
    Inherits System.Windows.Forms.Form

    ' The following function is used to retrieve the value of the specified key under the specified section
    ' of the windows ini file
    Public Function ReadIniData(ByVal FileName As String, ByVal Section As String, ByVal Key As String) As String
        Dim strTemp As String
        Dim lLen As Integer
        ' The API returns how many characters it copied, and that count is used to cut the value
        ' out of the padded buffer. For example, a stored Size=14 returns 2, giving "14".
        strTemp = Space(1024) '' allocate some room
        lLen = GetPrivateProfileString(Section, Key, "", strTemp, strTemp.Length, FileName)
        ' A missing section or key returns the empty default with a count of 0, so callers treat
        ' String.Empty as "use the built-in default".
        If lLen > 0 Then
            ReadIniData = strTemp.Substring(0, lLen)
        Else
            ReadIniData = String.Empty
        End If

    End Function
    ' The following function is used to create a new entry in the specified section of
    ' the windows ini file
    Public Sub WriteIniData(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal Value As String)
        WritePrivateProfileString(Section, Key, Value, FileName)
    End Sub
    ''' <summary>
    ''' Reads the whole file as one string. On any exception it stores the message in ErrInfo and
    ''' returns String.Empty, so an empty file and a failed read can only be told apart through
    ''' ErrInfo. If ErrInfo is omitted, the message is lost.
    ''' </summary>
    Public Function GetFileContents(ByVal FullPath As String, _
   Optional ByRef ErrInfo As String = Nothing) As String

        Dim strContents As String
        Dim objReader As StreamReader
        Try

            objReader = New StreamReader(FullPath)
            strContents = objReader.ReadToEnd()
            objReader.Close()
            Return strContents
        Catch Ex As Exception
            ErrInfo = Ex.Message

            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Each step depends on the one before. Fonts come first, then the translation list and the KJV
    ''' check, then PopTitle.ini, controls and tooltips, and last the saved position, which relies
    ''' on the lists being filled.
    ''' </summary>
    Private Sub RBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim readError As String
        Dim files As String()
        Dim contor As Integer = 0
        Dim translation As String
        Dim asvFound As Integer = 0
        ' Every data path below is built from cale, so the Bible folder must sit next to the
        ' executable.
        cale = (My.Application.Info.DirectoryPath + "\Bible\")
        IniFile = cale + "Configuration.ini"
        NumeFont = ReadIniData(IniFile, "Fonts", "Name")
        If NumeFont = String.Empty Then
            NumeFont = "Arial"
        End If
        ' Val gives 0 for an empty or non-numeric value, so a missing or invalid size falls back
        ' to 14. A value like "12pt" still yields 12.
        DimFont = Val(ReadIniData(IniFile, "Fonts", "Size"))
        If DimFont = 0 Then
            DimFont = 14
        End If
        ItalicFont = ReadIniData(IniFile, "Fonts", "Italic")
        BoldFont = ReadIniData(IniFile, "Fonts", "Bold")
        ' For Arial, size 14 and italic "true", this ends as "font-family:Arial;
        ' font-size:14pt;font-style:italic;}".
        StilFont = "font-family:" & NumeFont & "; font-size:" & DimFont & "pt;"
        ' Any other value, including "1", leaves the style off.
        If ItalicFont = "true" Then
            StilFont = StilFont + "font-style:italic;"
        End If
        If BoldFont = "true" Then
            StilFont = StilFont + "font-weight:bold;"
        End If
        StilFont = StilFont + "}"

        Try
            ' GetFiles throws when the Bibles folder is missing. Load then stops after the
            ' message, and the form stays open with no translation listed.
            files = Directory.GetFiles(cale + "Bibles\", "*.ROB")
        Catch ex As Exception
            MsgBox(Microsoft.VisualBasic.ChrW(32) & "N" & "u " & "am g" & "a" & "sit " & "can" & "tit" _
 & "atile " & "Bi" & "blie", MsgBoxStyle.Exclamation, "R" & "oBible" & Microsoft.VisualBasic.ChrW(32) & "En" & "gl" & "is" & "h")
            Exit Sub
        End Try
        Dim szItem As String
        flg = 0
        For Each szItem In files
            ' The translation code is the file name without extension, trimmed and upper-cased.
            ' For example, "kjv.ROB" becomes "KJV".
            translation = Trim(UCase(Path.GetFileNameWithoutExtension(szItem)))
            ' Row contor of BibTab holds the file name in column 0 and the code in column 1. Rows
            ' are added in the same order as the traducere items, so a list index matches a BibTab
            ' row.
            BibTab(contor, 0) = Path.GetFileName(szItem)
            BibTab(contor, 1) = translation
            contor += 1
            traducere.Items.Add(translation)
            If translation = "KJV" Then
                flg = 1
            End If
            If translation = "ASV" Then
                asvFound = 1
            End If
        Next
        ' A KJV file is required. Without one, the form shows the message and closes.
        If flg = 0 Then
            MsgBox(Microsoft.VisualBasic.ChrW(32) & "N" & "u " & "am g" & "a" & "sit " & "tr" _
 & "ad" & "u" & "ce" & "rea " & "Re" & "gi" & "s" & "t" & "ru" _
 & "l " & "K" & "J" & "V " & "i" & "n" & "c" _
 & "lu" & "sa " & "a" & "sh" & "ez" & "at" & "a " & "Bi" & "bl" _
 & "i" & "a " & "R" & "o" & "B" & "i" & "b" & "le", MsgBoxStyle.Exclamation, "RoBi" _
 & "ble" & Microsoft.VisualBasic.ChrW(32) & "En" & "gl" & "ish")
            ' Close raises FormClosing, so the save handler runs even on this early exit.
            Me.Close()
            Exit Sub
        End If

        ' The saved translation is used if present. Otherwise it falls back to KJV, which the
        ' check above guarantees is installed.
        tr = ReadIniData(IniFile, "Fonts", "LastBibleSelected")
        If tr = String.Empty Then
            tr = "KJV"
        End If

        readError = String.Empty
        ' The whole text of PopTitle.ini is kept in JScontent.
        JScontent = GetFileContents(cale + "PopTitle.ini", readError)
        ' Failure is detected through readError, which GetFileContents fills only when reading
        ' throws.
        If readError <> String.Empty Then
            MsgBox(Microsoft.VisualBasic.ChrW(32) & "N" & "u " & "am g" & "a" & "sit " & "fi" _
 & "si" & "ce" & "l" & "e " & "RB" & " n" & "ec" & "es" & "ar" _
 & "e " & "RoB" & "i" & "bl" & "e", MsgBoxStyle.Exclamation, "R" & "oBible" & Microsoft.VisualBasic.ChrW(32) & "En" & "gl" & "is" & "h")
            Me.Close()
            Exit Sub
        End If

        Dim LaunchSplash As String = ReadIniData(IniFile, "Fonts", "LaunchSplash")
        Dim LaunchSearchHelp As String = ReadIniData(IniFile, "Fonts", "LaunchHelpSearch")
        Dim LaunchReadingHelp As String = ReadIniData(IniFile, "Fonts", "HelpReadingLaunch")
        ' A missing key defaults to "1", so on a first run all three boxes start checked. Only a
        ' value that Val reads as 0 unchecks a box.
        If LaunchSplash = String.Empty Then LaunchSplash = "1"
        If LaunchSearchHelp = String.Empty Then LaunchSearchHelp = "1"
        If LaunchReadingHelp = String.Empty Then LaunchReadingHelp = "1"
        paragrafe.Checked = Not (Val(LaunchSplash) = 0)
        titluri.Checked = Not (Val(LaunchSearchHelp) = 0)
        note.Checked = Not (Val(LaunchReadingHelp) = 0)
        ' This gives the browser a document before any later code writes to it.
        If (Me.Browser_New.Document Is Nothing) Then
            Me.Browser_New.DocumentText = "<html>"
        End If
        Me.domeniul.Items.Add("Quick selection")
        Me.domeniul.Items.Add("Only Old Test.")
        Me.domeniul.Items.Add("Only New Test.")
        Me.domeniul.Items.Add("All Bible")
        Me.domeniul.SelectedIndex = 0
        Me.SursaCpy.Items.Add("Higher")
        Me.SursaCpy.Items.Add("Middle")
        Me.SursaCpy.Items.Add("Elementary")
        Me.SursaCpy.SelectedIndex = 0
        ' The second argument is each item's initial checked state.
        Me.FormaCpy.Items.Add("Dictionary", True)
        Me.FormaCpy.Items.Add("Commentates BC", False)
        Me.FormaCpy.Items.Add("Commentates HR", False)
        Me.FormaCpy.Items.Add("Bible History", True)
        Me.FormaCpy.Items.Add("Atlas BC", False)
        Me.FormaCpy.Items.Add("Treasure of wisdom RG", False)
        Me.FormaCpy.Items.Add("Treasure of wisdom FR", True)
        Me.FormaCpy.Items.Add("Overview of the Bible RJ", True)
        Me.FormaCpy.Items.Add("Synopsis 2v", False)

        ' The handler is called directly with Nothing for both arguments to apply the initial
        ' SursaCpy selection, so it must not depend on sender or e.
        SursaCpy_SelectedIndexChanged(Nothing, Nothing)
        Me.BkTips_toolTip.SetToolTip(Me.traducere, "Choose the target translation to read")
        Me.BkTips_toolTip.SetToolTip(Me.paragrafe, "Launch RoBible with splash")
        Me.BkTips_toolTip.SetToolTip(Me.titluri, "Launch RoBible with help page on search")
        Me.BkTips_toolTip.SetToolTip(Me.note, "Launch RoBible with help page on reading")
        Me.BkTips_toolTip.SetToolTip(Me.copiaza, "Print current page")
        Me.BkTips_toolTip.SetToolTip(Me.ajutor, "Help on using this appliaction")
        Me.BkTips_toolTip.SetToolTip(Me.carte, "Select a bible book")
        Me.BkTips_toolTip.SetToolTip(Me.cap, "Select a chapter to open")
        Me.BkTips_toolTip.SetToolTip(Me.ver, "Type the verse to start reading")
        Me.BkTips_toolTip.SetToolTip(Me.cautare, "Start searching text")
        Me.BkTips_toolTip.SetToolTip(Me.back, "Save your favorites bible book to a file")
        Me.BkTips_toolTip.SetToolTip(Me.Referinta, "Goto a certain Page from last search")
        Me.BkTips_toolTip.SetToolTip(Me.fullSearch, "Type the text to search for")
        Me.BkTips_toolTip.SetToolTip(Me.afiseaza, "Start reading")
        Me.BkTips_toolTip.SetToolTip(Me.Dn_f, "Open the next bible book")
        Me.BkTips_toolTip.SetToolTip(Me.domeniul, "Choose the Bible Test. to search on")
        Me.BkTips_toolTip.SetToolTip(Me.forward, "Save your favorites bible book to a file")
        Me.BkTips_toolTip.SetToolTip(Me.Dn_Up_F, "Open the previous bible book")
        Me.BkTips_toolTip.SetToolTip(Me.PrevCap, "Go to the previous chapter")
        Me.BkTips_toolTip.SetToolTip(Me.NextCap, "Go to the next chapter")
        Me.BkTips_toolTip.SetToolTip(Me.SursaCpy, " Choose between SDA teaching levels")
        Me.BkTips_toolTip.SetToolTip(Me.charsCb, "Active the favorites bible book")
        Me.BkTips_toolTip.SetToolTip(Me.wordsCb, "Active the second favorites bible book")
        Me.BkTips_toolTip.SetToolTip(Me.FormaCpy, "Select the Quick find colection")
        Me.BkTips_toolTip.SetToolTip(Me.addall, "Download the current Sabbath School Lesson")
        Me.BkTips_toolTip.SetToolTip(Me.ver1, "Type the verse's position in the SDA lesson")
        Me.BkTips_toolTip.SetToolTip(Me.ver2, "Shows the current SDA Lesson")
        Me.BkTips_toolTip.SetToolTip(Me.BmkList, "Read availible SDA Lessons")
        Me.BkTips_toolTip.SetToolTip(Me.HistList, "Jump to a certain comment")
        ' An empty string gives these controls no visible tooltip.
        Me.BkTips_toolTip.SetToolTip(Me.incarca, "")
        Me.BkTips_toolTip.SetToolTip(Me.salveaza, "")
        Me.BkTips_toolTip.SetToolTip(Me.view, "")
        Me.BkTips_toolTip.SetToolTip(Me.remove_savedL, "")
        Me.BkTips_toolTip.SetToolTip(Me.delall, "")
        Me.BkTips_toolTip.SetToolTip(Me.extrage, "")
        Me.BkTips_toolTip.SetToolTip(Me.MoveUp, "")
        Me.BkTips_toolTip.SetToolTip(Me.adauga, "")
        Me.BkTips_toolTip.SetToolTip(Me.MoveDn, "")


        ' Val turns a missing LastBookCol into 0, so a first run takes the default branch below.
        ' FormClosing stores Cartile(index, 4) under this key.
        b = Val(ReadIniData(IniFile, "Fonts", "LastBookCol"))
        If b < 1 Then
            'No collection exist in the ini file
            charsCb_CheckedChanged(Nothing, Nothing)
            setTranslation()
            Me.ajutor.Text = "Default"
        Else
            ' When an ASV file is installed, this branch replaces the saved translation with ASV
            ' and calls Referinta_TextChanged instead of showing the passage.
            If asvFound = 1 Then
                tr = "ASV"
                setTranslation()
                ' When R is -1 after setBook, the saved chapter and verse are not put back into
                ' the boxes.
                setBook()
                If R <> -1 Then
                    Me.carte.Text = bk
                    Me.cap.Text = ReadIniData(IniFile, "Fonts", "LastChapterSaved")
                    Me.ver.Text = ReadIniData(IniFile, "Fonts", "LastVerseSaved")
                End If
                Referinta_TextChanged(Nothing, Nothing)
            Else
                setTranslation()
                setBook()
                If R <> -1 Then
                    Me.carte.Text = bk
                    Me.cap.Text = ReadIniData(IniFile, "Fonts", "LastChapterSaved")
                    Me.ver.Text = ReadIniData(IniFile, "Fonts", "LastVerseSaved")
                    ' afiseaza is passed as sender, so the handler sees this call as coming from the
                    ' read button.
                    Me.afiseaza_Click(Me.afiseaza, Nothing)
                End If
            End If
        End If
        ' Focus goes to the browser last, after every control has been filled.
        Me.Browser_New.Focus()

    End Sub
    ''' <summary>
    ''' Saves the session to the ini keys that Load reads.
    ''' </summary>
    Private Sub RBForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any exception jumps to the empty Catch, skipping every later write and dbConnection.Close. Keep
        ' the most needed settings first.
        Try

            WriteIniData(IniFile, "Fonts", "LastBibleSelected", tr)
            WriteIniData(IniFile, "Fonts", "LastChapterSaved", Me.cap.Text)
            WriteIniData(IniFile, "Fonts", "LastVerseSaved", Me.ver.Text)
            ' Checkbox states pass through Val, so a checked box is stored as a nonzero number and
            ' an unchecked box as 0. This matches the Not (Val(...) = 0) test in Load.
            WriteIniData(IniFile, "Fonts", "LaunchSplash", Val(Me.paragrafe.Checked))
            WriteIniData(IniFile, "Fonts", "LaunchHelpSearch", Val(Me.titluri.Checked))
            WriteIniData(IniFile, "Fonts", "HelpReadingLaunch", Val(Me.note.Checked))
            ' The database connection is closed here, before the book write that may throw.
            dbConnection.Close()
            ' SelectedIndex is -1 when no book is selected. In that case the index is outside
            ' Cartile's range and the line throws, so it comes last, after every other setting.
            WriteIniData(IniFile, "Fonts", "LastBookCol", Cartile(Me.carte.SelectedIndex, 4))

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Closing through this button raises FormClosing, so the settings are saved the same way as
    ''' when the window is closed.
    ''' </summary>
    Sub iesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inchide.Click
        Me.Close()
    End Sub
End Class
