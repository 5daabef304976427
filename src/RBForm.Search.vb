' Runs a verse search over the open OleDb connection and shows the hits as one HTML page in
' Browser_New; it also handles browser navigation, search-box shortcuts and the bookmark list. The
' search click turns the search text into a table name and a regex pattern, reads that table,
' filters rows by book range and the checkbox options, marks each match, and writes the built
' page. The search text and options are saved in SrcOld as a key, so a repeat of the same search
' skips the database and shows the stored SrcTxt again. Option Compare Text makes every = and <>
' on strings here ignore case, including that key check and the status tests. Navigating to a
' "text" address sets status to "load-retry" in text_browsing, and text_completed then splits the
' saved address into translation, book, chapter and verse. Bookmarks live both in BmkList items
' and in matching rows of BmkTab, which the add and delete handlers keep in step.
Option Compare Text

Imports System.Text.RegularExpressions

Partial Public Class RBForm
    Inherits System.Windows.Forms.Form

    Private Sub cauta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cautare.Click
        Dim k As Integer = 0, i As Integer, j As Integer, h As String, pattern As String, tableName As String, charBase As Integer, cheie As String
        Dim gol As Boolean = False
        ' The trimmed text has four characters at fixed offsets from charBase mapped back to "[",
        ' "]", ";" and "'" before anything else uses it.
        cuv = Trim(fullSearch.Text)
        charBase = 530
        cuv = cuv.Replace(ChrW(charBase + 7), "[")
        cuv = cuv.Replace(ChrW(charBase + 9), "]")
        cuv = cuv.Replace(ChrW(charBase + 6), ";")
        cuv = cuv.Replace(ChrW(charBase + 8), "'")
        ' Writes the normalised text back, so the box shows exactly what was searched.
        fullSearch.Text = cuv
        ' With no books loaded (the translation could not be opened) nothing is searched.
        If cuv = String.Empty Or carte.Items.Count = 0 Then
        Else
            RefSrc.Text = "Cautare " & tr & " : " & cuv & " ..."
            ' Booleans join as "True"/"False", so each option change makes a new key. Because
            ' comparison ignores case, queries that differ only in letter case count as a repeat.
            cheie = tr & cuv & domeniul.SelectedIndex & caseCb.Checked & wordsCb.Checked & charsCb.Checked
            If cheie = SrcOld Then
            Else
                ' Only this branch runs the query. On a repeat, gasite and SrcTxt keep their last
                ' values and gol stays False, so the old results are shown again.
                SrcOld = cheie
                ' The table name and the regex pattern get different rewrites, and the rewrites
                ' also depend on exact-match mode.
                tableName = cuv : pattern = cuv
                ' The double quote is rewritten in both strings, but the apostrophe only in the
                ' table name. The other rewrites touch only the regex pattern.
                tableName = Replace(tableName, Chr(34), ChrW(ascii(0)))
                tableName = Replace(tableName, Chr(39), ChrW(ascii(1)))
                pattern = Replace(pattern, Chr(34), ChrW(ascii(0)))
                pattern = Replace(pattern, ChrW(ascii(33)), ChrW(ascii(34)))
                pattern = Replace(pattern, ChrW(ascii(2)), ChrW(ascii(3)))
                pattern = Replace(pattern, ChrW(ascii(36)), ChrW(ascii(37)))
                pattern = Replace(pattern, ChrW(ascii(6)), ChrW(ascii(7)))
                pattern = Replace(pattern, ChrW(ascii(8)), ChrW(ascii(9)))
                pattern = Replace(pattern, ChrW(ascii(10)), ChrW(ascii(11)))
                ' In charsCb mode, several characters in the table name collapse to one
                ' replacement, and the pattern gets character-class style substitutions. Otherwise
                ' a different, smaller set applies.
                If charsCb.Checked = True Then
                    tableName = Replace(tableName, ChrW(ascii(12)), ChrW(ascii(13)))
                    tableName = Replace(tableName, ChrW(ascii(14)), ChrW(ascii(38)))
                    tableName = Replace(tableName, ChrW(ascii(16)), ChrW(ascii(38)))
                    tableName = Replace(tableName, ChrW(ascii(39)), ChrW(ascii(38)))
                    pattern = Replace(pattern, ChrW(ascii(12)), ChrW(ascii(33)))
                    pattern = Replace(pattern, ChrW(ascii(14)), ChrW(ascii(40)))
                    pattern = Replace(pattern, ChrW(ascii(16)), ChrW(ascii(5)))
                    pattern = Replace(pattern, ChrW(ascii(39)), ChrW(ascii(5)))
                Else
                    tableName = Replace(tableName, ChrW(ascii(13)), ChrW(ascii(15)))
                    tableName = Replace(tableName, ChrW(ascii(38)), ChrW(ascii(41)))
                    pattern = Replace(pattern, ChrW(ascii(12)), ChrW(ascii(42)))
                    pattern = Replace(pattern, ChrW(ascii(14)), ChrW(ascii(43)))
                End If
                ' The rewritten search text itself names the table, inside brackets. If no such
                ' table exists, ExecuteReader throws before the Try below.
                dbCommand = New OleDb.OleDbCommand("Select * FROM [" & tableName & "]", dbConnection)
                dbReader = dbCommand.ExecuteReader
                Try
                    If dbReader.HasRows Then
                        While dbReader.Read
                            ' k counts kept rows and stops at 2000 (0 to 1999). Later rows are
                            ' still read but dropped, so gasite reaching 2000 signals the cap.
                            If k <= 1999 Then
                                ' Column 1 holds the book number. Range index 1 keeps books up to
                                ' 39, index 2 keeps 40 to 66, and index 3 keeps 67 and up; any
                                ' other index keeps all books. For example, b = 45 passes with
                                ' index 2 but is skipped with index 1.
                                b = Val(dbReader.Item(1))
                                If domeniul.SelectedIndex = 1 And b > 39 Then Continue While
                                If domeniul.SelectedIndex = 2 And (b < 40 Or b > 66) Then Continue While
                                If domeniul.SelectedIndex = 3 And b < 67 Then Continue While
                                ' Without charsCb, the regex filters only when a box is ticked.
                                ' Words mode wraps the pattern in ascii(5) on both sides and
                                ' ignores case, while case mode matches case-sensitively. With
                                ' neither box ticked, every row in range is kept. With charsCb,
                                ' the plain pattern must match case-sensitively.
                                If charsCb.Checked = False Then
                                    If wordsCb.Checked = True And Regex.Matches(dbReader.Item(4).ToString(), ChrW(ascii(5)) & pattern & ChrW(ascii(5)), RegexOptions.IgnoreCase).Count = 0 Then Continue While
                                    If caseCb.Checked = True And Regex.Matches(dbReader.Item(4).ToString(), pattern).Count = 0 Then Continue While
                                Else
                                    If Regex.Matches(dbReader.Item(4).ToString(), pattern).Count = 0 Then Continue While
                                End If
                                ' FoundTab columns 0 to 3 take row items 1 to 4, and item 4 is the
                                ' text that gets marked.
                                FoundTab(k, 0) = dbReader.Item(1).ToString : FoundTab(k, 1) = dbReader.Item(2).ToString : FoundTab(k, 2) = dbReader.Item(3).ToString : FoundTab(k, 3) = dbReader.Item(4).ToString
                                k += 1
                            End If
                        End While
                    End If
                    ' Set inside the Try, so the reader is closed whether or not reading fails.
                    gasite = k
                Finally
                    dbReader.Close()
                End Try
                Dn_Progress.Visible = True
                SrcTxt = String.Empty
                If gasite > 0 Then
                    If wordsCb.Checked = True And charsCb.Checked = False Then
                        ' Wraps the pattern the same way the filter did, so marking finds the same
                        ' spans.
                        pattern = ChrW(ascii(5)) & pattern & ChrW(ascii(5))
                    End If
                    For i = 0 To gasite - 1
                        Dn_Progress.Value = i * 100 / gasite
                        script = FoundTab(i, 3)
                        ' The match list is rebuilt on the already-marked script at each step, so
                        ' Item(k) points into the current string; the loop bound is taken once.
                        ' For example, "ab ab" with "ab" first becomes vbLf+"ab"+ChrW(2)+" ab",
                        ' and the second match is then found at index 5.
                        For k = 0 To Regex.Matches(script, pattern, RegexOptions.IgnoreCase).Count - 1
                            poz = Regex.Matches(script, pattern, RegexOptions.IgnoreCase).Item(k).Index
                            h = Regex.Matches(script, pattern, RegexOptions.IgnoreCase).Item(k).Captures.Item(0).Value
                            script = Strings.Left(script, poz) & vbLf & h & ChrW(2) & Strings.Right(script, Len(script) - Len(h) - poz)
                        Next
                        ' Finds the row of Cartile whose column 4 equals the hit's book number and
                        ' takes its column 0 into bk. If no row matches, bk keeps its previous
                        ' value.
                        For j = 0 To MaxCarti
                            If FoundTab(i, 0) = Cartile(j, 4) Then
                                bk = Cartile(j, 0)
                                Exit For
                            End If
                        Next
                        ' Each hit becomes one fragment. The book, chapter and verse joined by
                        ' ascii(4) give the same form of key that the scroll step below looks up.
                        SrcTxt &= ChrW(ascii(17)) & tr & ChrW(ascii(4)) & FoundTab(i, 0) & ChrW(ascii(4)) & FoundTab(i, 1) & ChrW(ascii(4)) & FoundTab(i, 2) & ChrW(ascii(20)) & FoundTab(i, 0) & ChrW(ascii(4)) & FoundTab(i, 1) & ChrW(ascii(4)) & FoundTab(i, 2) & ChrW(ascii(21)) & bk & ChrW(ascii(22)) & FoundTab(i, 1) & ChrW(ascii(4)) & FoundTab(i, 2) & ChrW(ascii(19)) & script & ChrW(ascii(23))
                    Next
                    ' These replacements depend on their order. Existing ascii(24) characters
                    ' first become ascii(22); then fragment ends (ascii(23)) become ascii(24) and
                    ' later ascii(28), so the two end up different.
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(24)), ChrW(ascii(22)))
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(25)), ChrW(ascii(22)))
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(44)), String.Empty)
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(18)), String.Empty)
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(23)), ChrW(ascii(24)))
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(26)), ChrW(ascii(22)))
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(45)), ChrW(ascii(24)))
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(14)), String.Empty)
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(19)), ChrW(ascii(27)))
                    SrcTxt = Replace(SrcTxt, ChrW(ascii(24)), ChrW(ascii(28)))

                    ' History is skipped while status is "first_load" and stops at 2000 entries.
                    ' Column 2 keeps the translation and every option joined by ascii(4).
                    If status <> "first_load" And HistList.Items.Count < 2000 Then
                        HistTab(HistList.Items.Count, 0) = "script" : HistTab(HistList.Items.Count, 1) = cuv : HistTab(HistList.Items.Count, 2) = tr & ChrW(ascii(4)) & domeniul.SelectedIndex & ChrW(ascii(4)) & wordsCb.Checked & ChrW(ascii(4)) & caseCb.Checked & ChrW(ascii(4)) & charsCb.Checked
                        HistList.Items.Add(cuv & " ; " & tr & " ; " & gasite)
                        HistList.SelectedIndex = HistList.Items.Count - 1
                    End If
                    tr_src = tr
                Else
                    gol = True
                End If
            End If
            ' gol is True only when a fresh query found nothing, so a cached repeat still redraws.
            If Not gol Then
                Me.SuspendLayout()
                ' The cale text is placed inside the head, ahead of the font style.
                HtmlDoc = Browser_New.Document.OpenNew(True)
                HtmlDoc = Browser_New.Document.OpenNew(True)
                HtmlDoc.Write("<html dir=ltr><head><meta content=" & ChrW(ascii(29)) & "text/html; charset=utf-16" & ChrW(ascii(29)) & " http-equiv=" & ChrW(ascii(29)) & "Content-Type" & ChrW(ascii(29)) & ">" & cale & "<style>body {font-family: " & StilFont & " }</style></head><body>" & SrcTxt & "</body></html>")
                Me.ResumeLayout()
                ' Scrolls to the element keyed by the current book, chapter and verse. If the
                ' lookup fails, the exception is ignored and the page stays at the top.
                Try
                    Browser_New.Document.All.Item(Cartile(carte.SelectedIndex, 4) & ChrW(ascii(4)) & cap.Text & ChrW(ascii(4)) & ver.Text).ScrollIntoView(True)
                Catch ex As Exception
                    Exit Try
                End Try
                ' h is the label suffix: one hit takes the singular form, and every other count
                ' takes the plural.
                Select Case gasite
                    Case 1 : h = " capitolul ]"
                    Case 2 To 19, 101 To 119, 201 To 219, 301 To 319, 401 To 419, 501 To 519, 601 To 619, 701 To 719, 801 To 819, 901 To 919, 1001 To 1019, 1101 To 1119, 1201 To 1219, 1301 To 1319, 1401 To 1419, 1501 To 1519, 1601 To 1619, 1701 To 1719, 1801 To 1819, 1901 To 1919 : h = " capitole ]"
                    Case Else : h = " capitole ]"
                End Select
                ' Exactly 2000 means the row cap was hit, so the message says there were more.
                If gasite = 2000 Then
                    Dn_SLabel.Text = "Mai mult de 2000 de verset corespund criteriilor impuse !"
                Else
                    Dn_SLabel.Text = "Cautare completa ! [ " & gasite & h
                End If
                status = "done" : cautare.Text = "Afiseaza" : addall.Enabled = True
            Else
                Dn_SLabel.Text = "Nici un verset corespunde criteriilor impuse !"
                HtmlDoc = Browser_New.Document.OpenNew(True)
                HtmlDoc = Browser_New.Document.OpenNew(True)
                HtmlDoc.Write("<html dir=ltr><head><title></title></head><body></body></html>")
            End If
            Dn_Progress.Visible = False
            Browser_New.Focus()
        End If
    End Sub

    '---- Browser ----

    Private Sub text_completed(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles Browser_New.Navigated
        Dn_SLabel.Text = ""
        ' Runs only after text_browsing has flagged a "text" navigation. The address splits into
        ' at most four parts: translation, book number, chapter and verse. An empty first part
        ' keeps the current translation.
        If status = "load-retry" Then
            Dim parti() As String = Split(UrlAdr, ChrW(ascii(4)), 4, CompareMethod.Text)
            If (parti(0) <> String.Empty) Then
                tr = parti(0) : setTranslation()
            End If
            b = Val(parti(1)) : setBook()
            ' When r is not -1 after setBook, the controls are filled in and the chapter is shown.
            ' Otherwise the page is blanked.
            If r <> -1 Then
                carte.Text = bk : cap.Text = parti(2) : ver.Text = parti(3) : afiseaza_Click(afiseaza, Nothing)
            Else
                HtmlDoc = Browser_New.Document.OpenNew(True)
                HtmlDoc = Browser_New.Document.OpenNew(True)
                HtmlDoc.Write("<html dir=ltr><head><title></title></head><body></body></html>")
            End If
            ' Matches the SuspendLayout call made when text_browsing set "load-retry".
            Me.ResumeLayout()
        End If
        Browser_New.Focus()
    End Sub

    Private Sub text_browsing(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles Browser_New.Navigating
        ' The protocol is the first four characters, and the address is everything after the first
        ' six.
        UrlStr = e.Url.ToString : protocol = Strings.Left(UrlStr, 4) : UrlAdr = Strings.Right(UrlStr, UrlStr.Length - 6)
        If protocol = "text" And UrlAdr <> "blank" Then
            status = "load-retry" : Me.SuspendLayout()
        End If
        If protocol = "http" Then
            ' Web addresses go into history, with the same "first_load" and 2000-entry limits as
            ' searches.
            If status <> "first_load" And HistList.Items.Count < 2000 Then
                HistTab(HistList.Items.Count, 0) = "http" : HistTab(HistList.Items.Count, 1) = UrlStr : HistList.Items.Add(UrlStr) : HistList.SelectedIndex = HistList.Items.Count - 1
            End If
            status = "running"
        End If
    End Sub

    Private Sub cuvint_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles fullSearch.KeyDown
        Dim key As String = String.Empty, pos As Integer, lung As Integer
        cautare.Text = "CTRL+Z (Undo)    CTRL+Y (Redo)"
        ' Enter is suppressed so the box gets no newline, and the search runs at once.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : cauta_Click(cautare, Nothing)
        cuv = fullSearch.Text : pos = fullSearch.SelectionStart : lung = fullSearch.SelectionLength
        ' Ctrl with a bracket, semicolon, quote or pipe key inserts one of two characters, chosen
        ' by Shift, in place of the selection. For example, with "abcd", pos 1, lung 2 and key
        ' "[", the result is "a[d" with the caret at 2.
        If e.Control = True Then
            Select Case e.KeyCode
                Case Keys.OemOpenBrackets
                    If (e.Shift = False) Then key = ChrW(ascii(46))
                    If (e.Shift = True) Then key = ChrW(ascii(30))
                Case Keys.OemCloseBrackets
                    If (e.Shift = False) Then key = ChrW(ascii(31))
                    If (e.Shift = True) Then key = ChrW(ascii(32))
                Case Keys.OemSemicolon
                    If (e.Shift = False) Then key = "["
                    If (e.Shift = True) Then key = ";"
                Case Keys.OemQuotes
                    If (e.Shift = False) Then key = "]"
                    If (e.Shift = True) Then key = "'"
                Case Keys.OemPipe
                    If (e.Shift = False) Then key = ChrW(ascii(35))
                    If (e.Shift = True) Then key = ChrW(ascii(47))
            End Select
            If key <> String.Empty Then
                fullSearch.Text = Strings.Left(cuv, pos) & key & Strings.Right(cuv, Len(cuv) - pos - lung)
                fullSearch.SelectionStart = pos + 1 : e.SuppressKeyPress = True
            End If
        End If
    End Sub

    Private Sub bmk_add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles adauga.Click
        ' Bmks is the current item count, so the new BmkTab row and the new list item share the
        ' same index.
        If carte.SelectedIndex = -1 Then Exit Sub
        Bmks = BmkList.Items.Count
        If Bmks < 2001 Then
            cp = cap.Text : vs = ver.Text : vers = String.Empty
            ' The verse is shown only when its number is non-zero, but BmkTab column 3 always
            ' stores the raw verse text.
            If Val(vs) <> 0 Then vers = ChrW(ascii(4)) & vs
            BmkTab(Bmks, 0) = tr : BmkTab(Bmks, 1) = Cartile(carte.SelectedIndex, 4) : BmkTab(Bmks, 2) = cp : BmkTab(Bmks, 3) = vs
            BmkList.Items.Add(Cartile(carte.SelectedIndex, 3) & ChrW(ascii(22)) & cp & vers & " ; " & tr & ChrW(ascii(2)))
            BmkList.SelectedIndex = Bmks
            salveaza.Enabled = True : view.Enabled = True : delall.Enabled = True : extrage.Enabled = True
        End If
    End Sub

    Private Sub bmk_delete(ByVal sender As Object, ByVal e As System.EventArgs) Handles extrage.Click
        Dim k As Integer, bmk As Integer
        ' Setting status to "first_load" stops navigation caused by this change from being added
        ' to history.
        status = "first_load" : bmk = BmkList.SelectedIndex
        If BmkList.Items.Count > 0 And bmk <> -1 Then
            ' Each BmkTab row from the deleted index onward is copied from the row below it,
            ' keeping rows aligned with the list once the item is removed.
            If bmk < BmkList.Items.Count - 1 Then
                For k = bmk To BmkList.Items.Count - 1
                    BmkTab(k, 0) = BmkTab(k + 1, 0) : BmkTab(k, 1) = BmkTab(k + 1, 1) : BmkTab(k, 2) = BmkTab(k + 1, 2) : BmkTab(k, 3) = BmkTab(k + 1, 3)
                Next
            End If
            BmkList.Items.RemoveAt(bmk)
            ' Selection stays at the same index, or moves to the previous item when the last one
            ' was removed.
            If bmk < BmkList.Items.Count Then
                BmkList.SelectedIndex = bmk
            Else
                If BmkList.Items.Count > 0 Then
                    BmkList.SelectedIndex = bmk - 1
                End If
            End If
        End If
        If BmkList.Items.Count = 0 Then
            salveaza.Enabled = False : view.Enabled = False : delall.Enabled = False : extrage.Enabled = False
        End If
    End Sub

    Private Sub bmk_clear(ByVal sender As Object, ByVal e As System.EventArgs) Handles delall.Click
        If BmkList.Items.Count > 0 Then
            ' Only the list items are cleared. BmkTab rows stay and are overwritten by later adds,
            ' since their index comes from the item count.
            r = MsgBox("Stergeti toate `CARTILE DE VEGHERE` ?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "RoBible")
            ' Cancel keeps everything. Both Yes and No clear the list, and only Yes runs
            ' SaveList first.
            If r = vbCancel Then
                Browser_New.Focus() : Exit Sub
            ElseIf r = vbYes Then
                SaveList(salveaza, Nothing)
            End If
            BmkList.Items.Clear()
        End If
        ' The buttons are disabled even when the list was already empty.
        salveaza.Enabled = False : view.Enabled = False : delall.Enabled = False : extrage.Enabled = False : MoveDn.Enabled = False : MoveUp.Enabled = False
        Browser_New.Focus()
    End Sub
End Class
