' Copies scripture text from the open translation database to the clipboard, restores earlier
' views from a history list, and switches the translation whose database is open.
' traducere_SelectedIndexChanged opens an OleDb connection for the chosen translation and fills
' Cartile and the book list. setBook maps a book number b to a Cartile row, and copiaza_Click
' reads verses through that connection and shapes them with resource-string substitutions chosen
' by the FormaCpy options, using ConsHtml for the HTML clipboard format. Selecting a HistList
' entry restores translation, book or search fields, and double-click, Enter, back and forward
' re-run the entry. The handlers share form-level state (b, bk, cp, vs, tr, r, poz, status,
' dbConnection), so a translation must be loaded before copying or calling setBook.
Option Compare Text

Partial Public Class RBForm
    Inherits System.Windows.Forms.Form

#Region "									Declararile globale"
#End Region

#Region "				Generarea continutului ferestrei "
    Private Sub charsCb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles charsCb.CheckedChanged
        cautare.Text = RM.GetString("wait")
        ' When charsCb is checked, caseCb is forced on and wordsCb off, and both are locked
        ' until charsCb is cleared.
        If charsCb.Checked = False Then
            caseCb.Enabled = True
            wordsCb.Enabled = True
        Else
            caseCb.Checked = True
            wordsCb.Checked = False
            caseCb.Enabled = False
            wordsCb.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' When the book changes, the start verse for copying takes the displayed verse, or the defBook
    ''' resource string when none is shown, and the end verse is cleared so a range from the
    ''' previous book does not carry over.
    ''' </summary>
    Private Sub carte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles carte.TextChanged
        ver1.Text = ver.Text
        If ver.Text = String.Empty Then ver1.Text = RM.GetString("defBook")
        ver2.Text = String.Empty
    End Sub

    ''' <summary>
    ''' SursaCpy chooses the source: 0 builds text from the database for the selected chapter and
    ''' verse range, 1 copies the browser's current selection, and 2 copies the whole browser page
    ''' as clipboard HTML. Nothing happens without a selected book.
    ''' </summary>
    Private Sub copiaza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles copiaza.Click
        If carte.SelectedIndex = -1 Then Exit Sub
        Dim vb() As Byte
        Dim verseNr As Integer = 1
        ' Verses go into slots 1 to 200 in id order, so a chapter is taken to have at most 200
        ' rows and slot 0 stays unused.
        Dim v(200) As String
        Dim DOdata As New System.Windows.Forms.DataObject
        ' The clipboard is cleared first, so every early exit below leaves it empty.
        My.Computer.Clipboard.Clear()
        script = String.Empty
        Select Case SursaCpy.SelectedIndex
            Case 0
                bk = carte.Text
                cp = cap.Text
                vs = ver1.Text
                Dim vs2 As String = ver2.Text
                ' Column 4 of Cartile is the book number, which also serves as the table name in
                ' the query below.
                b = Cartile(carte.SelectedIndex, 4)
                ' Val returns 0 for empty or non-numeric text, so a missing chapter or start verse
                ' ends here with the NumeGresit message.
                If Val(cp) = 0 Or Val(vs) = 0 Then
                    Dn_SLabel.Text = RM.GetString("NumeGresit")
                    Exit Sub
                End If
                ' A blank end verse means a single verse: start 3 with a blank end becomes the
                ' range 3 to 3.
                If Val(vs2) = 0 Then vs2 = vs
                If Val(vs2) < Val(vs) Then
                    Dn_SLabel.Text = RM.GetString("vs1mare")
                    Exit Sub
                End If
                ' The chapter is passed as a positional parameter. Ordering by id puts the first
                ' row in v(1), the second in v(2), and so on.
                dbCommand = New OleDb.OleDbCommand("select vers from " & Str(b) & " where capitol=? order by id", dbConnection)
                dbCommand.Parameters.AddWithValue("capitol", cp)
                dbReader = dbCommand.ExecuteReader
                If dbReader.HasRows Then
                    Do While dbReader.Read
                        v(verseNr) = dbReader.Item(0).ToString
                        verseNr = verseNr + 1
                    Loop
                    dbReader.Close()
                Else
                    dbReader.Close()
                    Dn_SLabel.Text = RM.GetString("nuexista")
                    Exit Sub
                End If
                ' After reading, verseNr - 1 is the verse count. An end verse past the chapter end is
                ' cut down to the last verse, e.g. 5-99 in a 31-verse chapter becomes 5-31.
                If Val(vs2) > (verseNr - 1) Then vs2 = Trim(Str(verseNr - 1))
                ' Once the end is clamped, a start past the chapter end fails here: start 40 in a
                ' 31-verse chapter gives an end of 31, which is less than 40.
                If Val(vs2) < Val(vs) Then
                    Dn_SLabel.Text = RM.GetString("nuexista")
                    Exit Sub
                End If
                ' Option 8 swaps the book name used in the reference for Cartile column 3.
                If FormaCpy.GetItemChecked(8) = True Then bk = Cartile(carte.SelectedIndex, 3)
                ref = bk & RM.GetString("char1") & cp & RM.GetString("char2") & vs
                If vs <> vs2 Then
                    ref = ref & RM.GetString("cratax") & vs2
                End If
                ' verseNr is reused as the loop counter. Option 2 puts each verse's number before
                ' it, in one of two forms chosen by option 1. Option 1 also chooses charP or char1
                ' as the separator, and no separator follows the last verse.
                For verseNr = Val(vs) To Val(vs2)
                    If FormaCpy.GetItemChecked(2) = True Then
                        If FormaCpy.GetItemChecked(1) = True Then
                            script = script & verseNr & RM.GetString("char9")
                        Else
                            script = script & RM.GetString("char3") & verseNr & RM.GetString("char4")
                        End If
                    End If
                    script = script & v(verseNr)
                    If verseNr < Val(vs2) Then
                        If FormaCpy.GetItemChecked(1) = True Then
                            script = script & RM.GetString("charP")
                        Else
                            script = script & RM.GetString("char1")
                        End If
                    End If
                Next
                ' Order matters: delimiter5 markers already in the verse text become char1 before
                ' the charP separators are turned into delimiter5 on the next lines, so only the
                ' separators added here end up as delimiter5.
                script = Replace(script, RM.GetString("delimiter5"), RM.GetString("char1"))
                script = Replace(script, RM.GetString("delimiter4"), RM.GetString("char1"))
                script = Replace(script, RM.GetString("delimiter3"), "")
                script = Replace(script, RM.GetString("delimiter1"), "")
                script = Replace(script, RM.GetString("charP"), RM.GetString("delimiter5"))
                script = Replace(script, RM.GetString("char0"), RM.GetString("char1"))
                script = Replace(script, RM.GetString("delimiter7"), RM.GetString("delimiter5"))
                script = Replace(script, RM.GetString("delimiter2"), "")
                script = RM.GetString("render1") & script & RM.GetString("div")
                ' Option 5 wraps the text in characters 132 and 148. When option 6 is off, both
                ' are later replaced by the N resource string.
                If FormaCpy.GetItemChecked(5) = True Then script = Chr(132) & script & Chr(148)
                If FormaCpy.GetItemChecked(1) = True Then
                    script = script & RM.GetString("delimiter5")
                Else
                    script = script & RM.GetString("char1")
                End If
                ' Option 3 appends the reference between strong and ostrong, and option 4 adds the
                ' translation name tr after char5.
                If FormaCpy.GetItemChecked(3) = True Then
                    script = script & RM.GetString("strong") & ref
                    If FormaCpy.GetItemChecked(4) = True Then
                        script = script & RM.GetString("char5") & tr
                    End If
                    script = script & RM.GetString("ostrong")
                End If

                ' With option 6 off, a fixed chain of substitutions is applied in this order,
                ' including the two wrapping characters from option 5.
                If FormaCpy.GetItemChecked(6) = False Then
                    script = Replace(script, RM.GetString("delim1"), RM.GetString("rn"))
                    script = Replace(script, RM.GetString("delim2"), RM.GetString("bu"))
                    script = Replace(script, RM.GetString("delim3"), RM.GetString("jn"))
                    script = Replace(script, RM.GetString("delim4"), RM.GetString("ij"))
                    script = Replace(script, RM.GetString("delim5"), RM.GetString("rn"))
                    script = Replace(script, RM.GetString("delim6"), RM.GetString("al"))
                    script = Replace(script, RM.GetString("delim7"), RM.GetString("co"))
                    script = Replace(script, RM.GetString("delim8"), RM.GetString("jt"))
                    script = Replace(script, RM.GetString("delim9"), RM.GetString("pe"))
                    script = Replace(script, RM.GetString("delim10"), RM.GetString("al"))
                    script = Replace(script, Chr(132), RM.GetString("N"))
                    script = Replace(script, Chr(148), RM.GetString("N"))
                    script = Replace(script, RM.GetString("xx"), RM.GetString("cratax"))
                    script = Replace(script, RM.GetString("zz"), RM.GetString("char10"))
                End If
                ' With option 7 on, the rn1 to rn8 markers map to their replacements. With it off,
                ' matches of the delim11 pattern and the rn8 marker are removed.
                If FormaCpy.GetItemChecked(7) = True Then
                    script = Replace(script, RM.GetString("rn1"), RM.GetString("bu1"))
                    script = Replace(script, RM.GetString("rn2"), RM.GetString("jn2"))
                    script = Replace(script, RM.GetString("rn3"), RM.GetString("ij3"))
                    script = Replace(script, RM.GetString("rn4"), RM.GetString("pe4"))
                    script = Replace(script, RM.GetString("rn5"), RM.GetString("al5"))
                    script = Replace(script, RM.GetString("rn6"), RM.GetString("co6"))
                    script = Replace(script, RM.GetString("rn7"), RM.GetString("jt7"))
                    script = Replace(script, RM.GetString("rn8"), RM.GetString("al8"))
                Else
                    script = System.Text.RegularExpressions.Regex.Replace(script, RM.GetString("delim11"), String.Empty)
                    script = Replace(script, RM.GetString("rn8"), String.Empty)
                End If
                ' script1 is the plain-text variant derived from the finished script, while script
                ' itself is kept for the HTML format.
                Dim script1 As String
                script1 = Replace(script, RM.GetString("rtf1"), RM.GetString("char9"))
                script1 = Replace(script1, RM.GetString("delimiter5"), RM.GetString("char7"))
                script1 = System.Text.RegularExpressions.Regex.Replace(script1, RM.GetString("rtf3"), String.Empty)
                ' With option 0 on, one DataObject carries both HTML and plain text, so the
                ' pasting program picks the format. With it off, only Unicode text is placed.
                If FormaCpy.GetItemChecked(0) = True Then
                    ' The UTF-8 bytes are read back through the default code page. With a
                    ' single-byte code page, each byte becomes one character, so the character
                    ' counts ConsHtml uses as offsets match the byte counts.
                    vb = System.Text.Encoding.UTF8.GetBytes(script)
                    script = System.Text.Encoding.Default.GetString(vb)
                    script = RM.GetString("html1") & script & RM.GetString("html2")
                    script = ConsHtml(script)
                    DOdata.SetData(DataFormats.Html, script)
                    ' The second SetDataObject call places the same object again after the text
                    ' format is added, so the clipboard ends up holding both formats.
                    Clipboard.SetDataObject(DOdata)
                    DOdata.SetData(DataFormats.Text, script1)
                    Clipboard.SetDataObject(DOdata)
                Else
                    Clipboard.SetText(script1, TextDataFormat.UnicodeText)
                End If
                Dn_SLabel.Text = RM.GetString("msg9") & ref & RM.GetString("char6")
            Case 1
                Dim doc As HtmlDocument
                doc = Browser_New.Document
                ' Copies whatever is currently selected in the browser document.
                doc.ExecCommand("Copy", False, Nothing)
                Dn_SLabel.Text = RM.GetString("msg10")
            Case 2
                ' The whole page gets the same byte-to-character conversion as option 0 before it
                ' is wrapped by ConsHtml.
                vb = System.Text.Encoding.UTF8.GetBytes(Browser_New.DocumentText)
                txt = System.Text.Encoding.Default.GetString(vb)
                My.Computer.Clipboard.SetText(ConsHtml(txt), TextDataFormat.Html)
                Dn_SLabel.Text = RM.GetString("msg4")
        End Select
    End Sub

    ''' <summary>
    ''' Builds the Windows HTML clipboard format: a Version line, then four offset lines with
    ''' 8-digit zero-padded numbers, then the doctype, the body opening with the StartFragment
    ''' comment, the fragment, and the footer.
    ''' </summary>
    Private Function ConsHtml(ByVal strHTML As String) As String
        ' structura de baza a documentului Clipboard HTML
        Const stdHead As String = "Version:0.9" & vbCrLf
        Const stdDoctype As String = "<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.0 " & _
            "Transitional//EN"">" & vbCrLf
        Const stdBody As String = "<HTML><HEAD></HEAD><BODY><!--StartFragment -->"
        Const stdFoot As String = "<!--EndFragment --></BODY></HTML>"

        ' se calculeaza offset-urile; fiecare offset ocupa 8 caractere si CRLF
        Dim iHeader As Integer = stdHead.Length + RM.GetString("StartHTML").Length + RM.GetString("EndHTML").Length + RM.GetString("StartFragment").Length + RM.GetString("EndFragment").Length + 40
        Dim iStartHTML As Integer = iHeader
        ' stdDoctype is 64 characters and stdBody is 46, so the fragment starts 110 characters
        ' after the header, just past the StartFragment comment.
        Dim iStartFragment As Integer = iStartHTML + stdDoctype.Length + stdBody.Length
        ' Example: with a 100-character header and a 500-character fragment, StartFragment is 210,
        ' EndFragment is 710, and EndHTML is 743, since stdFoot is 33 characters.
        Dim iEndFragment As Integer = iStartFragment + strHTML.Length
        Dim iEndHTML As Integer = iEndFragment + stdFoot.Length

        ' construieste String-ul HTML intr-un StringBuilder
        Dim sbHTML As New System.Text.StringBuilder(stdHead)

        sbHTML.Append(RM.GetString("StartHTML"))
        ' An offset of 100000000 or more would take 9 digits and no longer match the width assumed
        ' in iHeader.
        sbHTML.Append(iStartHTML.ToString.PadLeft(8, "0"c))
        sbHTML.AppendFormat(vbCrLf)
        sbHTML.Append(RM.GetString("EndHTML"))
        sbHTML.Append(iEndHTML.ToString.PadLeft(8, "0"c))
        sbHTML.Append(vbCrLf)
        sbHTML.Append(RM.GetString("StartFragment"))
        sbHTML.Append(iStartFragment.ToString.PadLeft(8, "0"c))
        sbHTML.Append(vbCrLf)
        sbHTML.Append(RM.GetString("EndFragment"))
        sbHTML.Append(iEndFragment.ToString.PadLeft(8, "0"c))
        sbHTML.Append(vbCrLf)

        sbHTML.Append(stdDoctype)
        sbHTML.Append(stdBody)
        sbHTML.Append(strHTML)
        sbHTML.Append(stdFoot)

        ' return the html string
        Return sbHTML.ToString()
    End Function

#End Region

#Region "								Controalele ferestrei"
    ''' <summary>
    ''' The copy options and the verse range only apply to the database source, so they are disabled
    ''' while a browser source is chosen.
    ''' </summary>
    Private Sub SursaCpy_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SursaCpy.SelectedIndexChanged
        If SursaCpy.SelectedIndex > 0 Then
            FormaCpy.Enabled = False
            ver1.Enabled = False
            ver2.Enabled = False
            RefCopy.Enabled = False
        Else
            FormaCpy.Enabled = True
            ver1.Enabled = True
            ver2.Enabled = True
            RefCopy.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter acts as a double-click on the selected entry, and Handled stops further handling of
    ''' that key.
    ''' </summary>
    Private Sub HistList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HistList.KeyPress
        status = RM.GetString("dstBoxStat")
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            HistList_MouseDoubleClick(HistList, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' status is set before the selection changes, so traducere_SelectedIndexChanged, which
    ''' setTranslation may trigger, compares this value against skript, editW and msg13 instead of
    ''' an earlier value.
    ''' </summary>
    Private Sub HistList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HistList.MouseDown
        status = RM.GetString("dstBoxStat")
    End Sub

#End Region

#Region "						Controalele listboxului si subrutina de afisare-executie"
    ''' <summary>
    ''' Column 0 of each HistTab row holds the entry kind. The fields are already restored by
    ''' HistList_SelectedIndexChanged, and this handler only re-runs the display, search or
    ''' navigation. It is also called with no event data from KeyPress, back and forward.
    ''' </summary>
    Private Sub HistList_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HistList.MouseDoubleClick

        poz = HistList.SelectedIndex
        If poz <> -1 Then
            status = RM.GetString("dstBoxStat")
            ' Option Compare Text makes these kind checks case-insensitive. The "http" entry
            ' navigates to UrlStr, which HistList_SelectedIndexChanged sets when the selection changes.
            If HistTab(poz, 0) = "versete" Then afiseaza_Click(afiseaza, Nothing)
            If HistTab(poz, 0) = "script" Then cauta_Click(cautare, Nothing)
            If HistTab(poz, 0) = "http" Then Browser_New.Navigate(UrlStr)
        End If
    End Sub

    Private Sub HistList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HistList.SelectedIndexChanged
        poz = HistList.SelectedIndex
        If poz <> -1 Then
            If HistTab(poz, 0) = "versete" Then
                Dim verseParts() As String
                ' Column 1 splits into at most three parts: book number, chapter and verse. With
                ' char2 as the separator, "5", "3" and "16" give book 5, chapter 3, verse 16.
                ' Column 2 holds the translation.
                verseParts = Split(HistTab(poz, 1), RM.GetString("char2"), 3)
                tr = HistTab(poz, 2)
                ' The translation is set first so that Cartile belongs to that translation before
                ' setBook looks up b.
                setTranslation()
                b = Val(verseParts(0))
                setBook()
                ' When the book does not exist in this translation, r is -1 and the book, chapter
                ' and verse fields are left unchanged.
                If r <> -1 Then
                    carte.Text = bk
                    cap.Text = verseParts(1)
                    ver.Text = verseParts(2)
                End If
            End If
            If HistTab(poz, 0) = "script" Then
                fullSearch.Text = HistTab(poz, 1)
                ' Column 2 holds five parts: translation, domain index, and the word, case and
                ' character flags as Boolean text.
                Dim searchParts() As String = Split(HistTab(poz, 2), RM.GetString("char2"), 5)
                tr = searchParts(0)
                setTranslation()
                domeniul.SelectedIndex = Val(searchParts(1))
                wordsCb.Checked = CBool(searchParts(2))
                caseCb.Checked = CBool(searchParts(3))
                ' charsCb is set last. When it becomes True, its handler forces caseCb on and
                ' wordsCb off, overriding the two values just restored.
                charsCb.Checked = CBool(searchParts(4))
            End If
            If HistTab(poz, 0) = "http" Then
                UrlStr = HistTab(poz, 1)
                WebAddress.Text = RM.GetString("char1") & UrlStr
            End If
            ' Back is disabled on the first entry and forward on the last.
            If HistList.SelectedIndex = 0 Then
                Me.back.Enabled = False
            Else
                Me.back.Enabled = True
            End If
            If HistList.SelectedIndex = HistList.Items.Count - 1 Then
                Me.forward.Enabled = False
            Else
                Me.forward.Enabled = True
            End If
        End If
        Me.HistList.Focus()
    End Sub

    ''' <summary>
    ''' Changing SelectedIndex restores the fields through HistList_SelectedIndexChanged, and the
    ''' double-click call then re-runs the entry. Focus then moves to the browser, replacing the
    ''' focus that handler gave the list.
    ''' </summary>
    Private Sub back_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles back.Click
        If HistList.SelectedIndex > 0 Then
            status = RM.GetString("dstBoxStat")
            HistList.SelectedIndex = HistList.SelectedIndex - 1
            HistList_MouseDoubleClick(HistList, Nothing)
        End If
        Browser_New.Focus()
    End Sub

    Private Sub forward_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles forward.Click
        If HistList.SelectedIndex < HistList.Items.Count - 1 Then
            status = RM.GetString("dstBoxStat")
            HistList.SelectedIndex = HistList.SelectedIndex + 1
            HistList_MouseDoubleClick(HistList, Nothing)
        End If
        Browser_New.Focus()
    End Sub

    Private Sub traducere_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles traducere.SelectedIndexChanged
        Dim newTest, cnt As Integer
        cautare.Text = RM.GetString("wait")
        ' The current book number, chapter and verse are saved before the reload, so the same
        ' place can be reselected in the new translation.
        If carte.SelectedIndex <> -1 Then b = Cartile(carte.SelectedIndex, 4)
        cp = cap.Text
        vs = ver.Text
        tr = traducere.Text
        Dn_SLabel.Text = String.Empty
        ' Column 0 of BibTab is the database file name for each translation.
        mdbFileName = BibTab(traducere.SelectedIndex, 0)
        ' Each call builds a new connection for the translation selected in traducere. The database
        ' file is looked up in the folder held by cale. The previous connection is closed first.
        If dbConnection IsNot Nothing Then dbConnection.Close()
        dbConnection = New OleDb.OleDbConnection(RM.GetString("op") & cale & RM.GetString("pp") & mdbFileName & RM.GetString("pp1") & cale & RM.GetString("ej"))
        Try
            dbConnection.Open()

        Catch ex As Exception
            ' If the file cannot be opened, the book list is emptied so no book from the previous
            ' translation stays selectable.
            carte.Items.Clear()
            MsgBox(RM.GetString("msg1") & mdbFileName & RM.GetString("msg1a"), MsgBoxStyle.Exclamation, RM.GetString("title"))
            Exit Sub
        End Try
        ' Bible holds name and value pairs in columns 1 and 2. Up to 30 go into InfoTab. BtnLeft,
        ' BtnRight and Load enable buttons through string-to-Boolean conversion.
        dbCommand = New OleDb.OleDbCommand("select * from Bible", dbConnection)
        dbReader = dbCommand.ExecuteReader
        If dbReader.HasRows() Then
            While dbReader.Read() And cnt < 30
                InfoTab(cnt, 0) = dbReader.Item(1).ToString
                InfoTab(cnt, 1) = dbReader.Item(2).ToString
                If dbReader.Item(1) = "FullName" Then BibleFullName = dbReader.Item(2).ToString
                If dbReader.Item(1) = "NewTest" Then newTest = Val(dbReader.Item(2))
                If dbReader.Item(1) = "BtnLeft" Then note.Enabled = dbReader.Item(2).ToString
                If dbReader.Item(1) = "BtnRight" Then paragrafe.Enabled = dbReader.Item(2).ToString
                If dbReader.Item(1) = "Load" Then titluri.Enabled = dbReader.Item(2).ToString
                cnt = cnt + 1
            End While
            dbReader.Close()
        End If
        ' MaxParam is the last filled InfoTab index, or -1 when Bible has no rows.
        MaxParam = cnt - 1
        ' Books load only when NewTest is 3. Any other value, or a missing NewTest row that leaves
        ' 0, clears the book list and shows msg2.
        If newTest <> 3 Then
            carte.Items.Clear()
            MsgBox(RM.GetString("msg2") & tr & RM.GetString("msg2b"), MsgBoxStyle.Exclamation)
        Else
            carte.Items.Clear()
            MaxCarti = -1
            ' StudyBook fills at most 100 rows, MaxCarti 0 to 99. Cartile column 0 takes the name
            ' shown in carte, column 4 the book number from column 3, and column 3 the name used
            ' by copy option 8.
            dbCommand = New OleDb.OleDbCommand("select * from StudyBook", dbConnection)
            dbReader = dbCommand.ExecuteReader
            If dbReader.HasRows() Then
                While dbReader.Read() And MaxCarti < 99
                    carte.Items.Add(dbReader.Item(1).ToString)
                    Cartile(MaxCarti + 1, 0) = dbReader.Item(1).ToString
                    Cartile(MaxCarti + 1, 1) = dbReader.Item(2).ToString
                    Cartile(MaxCarti + 1, 2) = dbReader.Item(4).ToString
                    Cartile(MaxCarti + 1, 3) = dbReader.Item(5).ToString
                    Cartile(MaxCarti + 1, 4) = dbReader.Item(3).ToString
                    Cartile(MaxCarti + 1, 5) = dbReader.Item(6).ToString
                    MaxCarti = MaxCarti + 1
                End While
                dbReader.Close()
                ' setBook with the saved b reselects the same book. If it is found, the chapter
                ' and verse come back and the passage is shown again when status is skript.
                ' Otherwise, with status skript, the browser gets the htmlDoc page.
                setBook()
                If r <> -1 Then
                    carte.Text = bk
                    cap.Text = cp
                    ver.Text = vs
                    If status = RM.GetString("skript") Then afiseaza_Click(afiseaza, Nothing)
                Else
                    If status = RM.GetString("skript") Then
                        WebAddress.Text = String.Empty
                        HtmlDoc = Browser_New.Document.OpenNew(True)
                        HtmlDoc = Browser_New.Document.OpenNew(True)
                        HtmlDoc.Write(RM.GetString("htmlDoc"))
                    End If
                End If
                ' The status value decides which earlier action is re-run for the new translation:
                ' the search or the reference box.
                If status = RM.GetString("editW") Then cauta_Click(cautare, Nothing)
                If status = RM.GetString("msg13") Then Referinta_TextChanged(Nothing, Nothing)
                ' The full translation name fills the status label only when nothing above has
                ' written a message there.
                If Dn_SLabel.Text = String.Empty Then Dn_SLabel.Text = BibleFullName
            Else
                MsgBox(RM.GetString("msg3"), MsgBoxStyle.Exclamation, RM.GetString("title"))
            End If
            Browser_New.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Setting a ComboBox's Text selects the item with that exact text, which can raise
    ''' traducere_SelectedIndexChanged and reopen the database. With no matching item, the index is
    ''' -1 and the traducerea resource string is used instead.
    ''' </summary>
    Public Sub setTranslation()
        If traducere.Text <> tr Then
            traducere.Text = tr
        End If
        If traducere.SelectedIndex = -1 Then
            Dn_SLabel.Text = RM.GetString("msg5") & tr & RM.GetString("msg5a")
            tr = RM.GetString("traducerea")
            traducere.Text = tr
        End If
    End Sub

    Public Sub setBook()
        ' r is the Cartile row whose column 4 holds book number b, and bk its name; -1 when none.
        For r = 0 To MaxCarti
            If Cartile(r, 4) = CStr(b) Then
                bk = Cartile(r, 0)
                Exit Sub
            End If
        Next
        r = -1
    End Sub
#End Region

End Class
