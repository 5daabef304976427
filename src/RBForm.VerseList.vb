' Keeps a list of verse references in two parallel stores: the text items of BmkList and the rows
' of BmkTab, whose four columns hold the values shown and saved for each entry. Entries come in
' from the FoundTab search results or from a file picked by the user. They go out as keyed entries
' through WriteIniData, or as one HTML document in Browser_New built from a per-entry query on
' dbConnection. Every handler that changes the list keeps BmkTab row i matching list item i, and
' several handlers overwrite the shared form fields tr, bk, cp, vs and ref as scratch values.
' Option Compare Text makes the string = and Select Case comparisons here ignore case.
Option Compare Text
Imports System.IO
Imports System.Data.OleDb
Imports RoBible.i

Partial Public Class RBForm
    Inherits Form

    Private Sub AddResultsToList(ByVal sender As Object, ByVal e As EventArgs) Handles addall.Click
        ' Runs only when gasite is from 1 to 2000; any other value skips straight to focusing the
        ' browser. Both sides are evaluated, since And does not short-circuit.
        If gasite > 0 And gasite < 2001 Then
            If BmkList.Items.Count > 0 Then
                ' No clears the list without saving.
                r = MsgBox(ai(2131579861), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, ai(2131590669))
                If r = vbCancel Then GoTo FocusText
                ' If the user picks Yes and then dismisses the save dialog, the list is still
                ' cleared by the next line.
                If r = vbYes Then SaveList(salveaza, Nothing)
                BmkList.Items.Clear()
            End If
            ' Row x of FoundTab becomes row x of BmkTab, so the new list replaces the old one and
            ' is indexed from 0. Column 0 is filled from tr_src, and FoundTab columns 0 to 2 shift
            ' into columns 1 to 3.
            For x As Integer = 0 To gasite - 1
                BmkTab(x, 0) = tr_src
                BmkTab(x, 1) = FoundTab(x, 0)
                BmkTab(x, 2) = FoundTab(x, 1)
                BmkTab(x, 3) = FoundTab(x, 2)
                ' Finds the Cartile row whose column 4 equals this result's first column and takes
                ' its column 3 into pr. If no row matches, pr keeps whatever value it had before,
                ' for example from the previous result.
                For y As Integer = 0 To MaxCarti
                    If ((FoundTab(x, 0)) = (Cartile(y, 4))) Then
                        pr = Cartile(y, 3) : Exit For
                    End If
                Next
                BmkList.Items.Add(pr + ai(2131586522) + FoundTab(x, 1) + ai(2131586142) + FoundTab(x, 2) + ai(2131580444) + tr + ai(2131580423))
            Next
            ' The list can now be saved, shown, cleared or reordered.
            salveaza.Enabled = True : view.Enabled = True : delall.Enabled = True : extrage.Enabled = True : MoveDn.Enabled = True : MoveUp.Enabled = True
        End If
' Cancel jumps here, leaving the list and BmkTab as they were.
FocusText:
        Browser_New.Focus()
    End Sub
    Private Sub ShowList(ByVal sender As Object, ByVal e As EventArgs) Handles view.Click
        ' Builds all entries into txt first and writes it to the browser once at the end. An empty
        ' list changes nothing except briefly showing the progress bar.
        txt = String.Empty
        status = ai(2131580431)
        Dn_Progress.Visible = True
        If BmkList.Items.Count > 0 Then
            For y As Integer = 0 To BmkList.Items.Count - 1
                ' The division yields a Double that is stored into the integer Value. With 4
                ' entries the bar shows 0, 25, 50 and 75, so it never reaches 100 before it is
                ' hidden at the end.
                Dn_Progress.Value = (y * 100) / BmkList.Items.Count
                ' Each row reassigns tr from its column 0 and calls setTranslation before its
                ' query, so the rows are handled one at a time in list order.
                tr = BmkTab(y, 0) : setTranslation()
                b = BmkTab(y, 1)
                cp = BmkTab(y, 2)
                vs = BmkTab(y, 3)


                ' Looks up bk by matching b against Cartile column 4. On no match, bk keeps its
                ' earlier value.
                For x As Integer = 0 To MaxCarti
                    If b = Cartile(x, 4) Then
                        bk = Cartile(x, 0)
                        Exit For
                    End If
                Next

                ' Val turns each stored string into a number for the command text. "3" gives 3,
                ' "12a" gives 12, and a non-numeric value gives 0.
                dbCommand = New OleDbCommand(ai(2131586229) & Val(b) & ai(2131586181) & Val(cp) & ai(2131579744) & Val(vs) & ai(2131586163), dbConnection)
                dbReader = dbCommand.ExecuteReader()

                If dbReader.HasRows = True Then
                    ' Every returned row appends one block that uses tr, b, cp, vs, bk and the
                    ' first column of the row. A reference with no rows adds nothing.
                    Do While dbReader.Read()
                        txt &= ai(2131579995) & tr & ai(2131586142) & b & ai(2131586142) & cp & ai(2131586142) & vs & _
                        ai(2131579953) & b & ai(2131586142) & cp & ai(2131586142) & vs & ai(2131585640) & _
                        bk & ai(2131586522) & cp & ai(2131586142) & vs & ai(2131579740) & dbReader(0).ToString & ai(2131579724)
                    Loop
                End If
                ' The reader must be closed before the next loop pass runs a new command on the
                ' same OleDb connection, because that connection cannot serve a second command
                ' while a reader is open.
                dbReader.Close()
            Next
            txt = Replace(txt, ai(2131586348), ai(2131586522))
            txt = Replace(txt, ai(2131586321), ai(2131586522))
            txt = Replace(txt, ai(2131586331), String.Empty)
            txt = Replace(txt, ai(2131585788), String.Empty)
            txt = Replace(txt, ai(2131586518), ai(2131586348))
            txt = Replace(txt, ai(2131585763), ai(2131586522))
            txt = Replace(txt, ai(2131579945), ai(2131586348))
            txt = Replace(txt, ai(2131585054), String.Empty)
            RefSrc.Text = String.Empty
            SuspendLayout()
            HtmlDoc = Browser_New.Document.OpenNew(True)
            HtmlDoc = Browser_New.Document.OpenNew(True)
            ' The page is the header text, the cale path, StilFont, the built txt and a closing
            ' text, all written to the document opened just above.
            HtmlDoc.Write(ai(2131580642) + cale + ai(2131580556) + StilFont + _
            ai(2131580377) + txt + ai(2131580336))
            ResumeLayout()
        End If
        Dn_Progress.Visible = False
        Browser_New.Focus()

    End Sub
    Private Sub SaveList(ByVal sender As Object, ByVal e As EventArgs) Handles salveaza.Click
        ' An empty list saves nothing.
        Bmks = BmkList.Items.Count
        If Bmks > 0 Then
            Dim sfd As New SaveFileDialog()
            Dim translation As String
            sfd.CreatePrompt = True
            ' The default file name is the current time formatted with the given pattern.
            sfd.FileName = DateTime.Now.ToString(ai(2131579711))
            sfd.InitialDirectory = cale + ai(2131579665)
            sfd.Filter = ai(2131579649)
            sfd.AddExtension = True
            sfd.DefaultExt = ai(2131579129)
            sfd.CheckFileExists = False
            sfd.CheckPathExists = False
            sfd.OverwritePrompt = True
            sfd.ValidateNames = True
            sfd.CreatePrompt = False
            ' Nothing is written unless the user confirms the dialog.
            If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                fis = sfd.FileName
                numefis = Path.GetFileName(fis)
                For x As Integer = 0 To BmkList.Items.Count - 1
                    translation = BmkTab(x, 0) : bk = BmkTab(x, 1) : cp = BmkTab(x, 2) : vs = BmkTab(x, 3)
                    ' Entry x goes under a key made of a fixed prefix plus x. Its value is the
                    ' four BmkTab columns joined by the same separator that OpenList later splits
                    ' on, which gives four fields per entry.
                    WriteIniData(fis, ai(2131579665), ai(2131579117) & x, translation + ai(2131586142) + bk + ai(2131586142) + cp + ai(2131586142) + vs)
                Next
                ' OpenList stops at the first index whose combined value reads back empty. This
                ' call writes an empty value at index Count, just past the last entry.
                WriteIniData(fis, ai(2131579665), ai(2131579117) & BmkList.Items.Count, String.Empty)
                Dn_SLabel.Text = ai(2131579092) + numefis + ai(2131579081)
            End If
        End If
        Browser_New.Focus()
    End Sub
    Private Sub OpenList(ByVal sender As Object, ByVal e As EventArgs) Handles incarca.Click
        Dim open As New OpenFileDialog()
        Dim lin As Integer = 0
        Dim bookName As String
        Dim fields() As String
        If BmkList.Items.Count > 0 Then
            r = MsgBox(ai(2131579861), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, ai(2131590669))
            ' Cancel leaves the list, BmkTab and the buttons untouched.
            If r = vbCancel Then Exit Sub
            If r = vbYes Then SaveList(salveaza, Nothing)
            BmkList.Items.Clear()
        End If
        salveaza.Enabled = False : view.Enabled = False : delall.Enabled = False : extrage.Enabled = False : MoveDn.Enabled = False : MoveUp.Enabled = False

        open.Filter = ai(2131579649)
        open.FilterIndex = 1
        open.Multiselect = False
        open.InitialDirectory = cale + ai(2131579665)

        If open.ShowDialog = Windows.Forms.DialogResult.OK Then
            fis = open.FileName
ReadNext:
            ' Each index lin is tried first under a separate book-name key. If that key is empty,
            ' or its value is not one of the names matched below, the same index is read again in
            ' the combined form at ReadVersion.
            bookName = ReadIniData(fis, ai(2131579665), ai(2131579046) & lin)
            If Not bookName = String.Empty Then

                ' This form has no column-0 value, so tr gets a fixed value for these entries.
                tr = ai(2131590239)
                status = ai(2131580431)
                setTranslation()

                bk = bookName

                ' Option Compare Text makes these matches ignore case. Each matched name is
                ' replaced with its paired value, and that value is then stored in BmkTab column
                ' 1.
                Select Case bk
                    Case ai(2131579054)
                        bk = ai(2131586844)
                    Case ai(2131579037)
                        bk = ai(2131579008)
                    Case ai(2131579016)
                        bk = ai(2131579000)
                    Case ai(2131578976)
                        bk = ai(2131578967)
                    Case ai(2131578975)
                        bk = ai(2131578952)
                    Case ai(2131578928)
                        bk = ai(2131578916)
                    Case ai(2131578924)
                        bk = ai(2131578881)
                    Case ai(2131578889)
                        bk = ai(2131579379)
                    Case ai(2131579387)
                        bk = ai(2131579368)
                    Case ai(2131579344)
                        bk = ai(2131579329)
                    Case ai(2131579336)
                        bk = ai(2131579309)
                    Case ai(2131579284)
                        bk = ai(2131579273)
                    Case ai(2131579248)
                        bk = ai(2131579232)
                    Case ai(2131579243)
                        bk = ai(2131579227)
                    Case ai(2131579202)
                        bk = ai(2131579191)
                    Case ai(2131579198)
                        bk = ai(2131579181)
                    Case ai(2131579156)
                        bk = ai(2131579163)
                    Case ai(2131579138)
                        bk = ai(2131582708)
                    Case ai(2131582719)
                        bk = ai(2131582690)
                    Case ai(2131582677)
                        bk = ai(2131582682)
                    Case ai(2131582669)
                        bk = ai(2131582655)
                    Case ai(2131582630)
                        bk = ai(2131582581)
                    Case ai(2131582588)
                        bk = ai(2131582560)
                    Case ai(2131582571)
                        bk = ai(2131582553)
                    Case ai(2131585577)
                        bk = ai(2131582528)
                    Case ai(2131582539)
                        bk = ai(2131582520)
                    Case ai(2131582499)
                        bk = ai(2131582486)
                    Case ai(2131582489)
                        bk = ai(2131582466)
                    Case ai(2131582965)
                        bk = ai(2131582974)
                    Case ai(2131582945)
                        bk = ai(2131582954)
                    Case ai(2131582941)
                        bk = ai(2131582912)
                    Case ai(2131582923)
                        bk = ai(2131582908)

                    Case ai(2131582887)
                        bk = ai(2131582888)
                    Case ai(2131582867)
                        bk = ai(2131582852)
                    Case ai(2131582863)
                        bk = ai(2131582845)
                    Case ai(2131582820)
                        bk = ai(2131582803)
                    Case ai(2131582810)
                        bk = ai(2131582798)
                    Case ai(2131582769)
                        bk = ai(2131582759)
                    Case ai(2131582766)
                        bk = ai(2131582748)
                    Case ai(2131582727)
                        bk = ai(2131582731)
                    Case ai(2131582194)
                        bk = ai(2131582182)
                    Case ai(2131582185)
                        bk = ai(2131582162)
                    Case ai(2131582149)
                        bk = ai(2131582158)
                    Case ai(2131582129)
                        bk = ai(2131582123)
                    Case ai(2131582098)
                        bk = ai(2131582081)
                    Case ai(2131582088)
                        bk = ai(2131582074)
                    Case ai(2131582061)
                        bk = ai(2131582047)
                    Case ai(2131582022)
                        bk = ai(2131582007)
                    Case ai(2131582014)
                        bk = ai(2131581996)
                    Case ai(2131581975)
                        bk = ai(2131581956)
                    Case ai(2131581967)
                        bk = ai(2131582460)
                    Case ai(2131582439)
                        bk = ai(2131582418)
                    Case ai(2131582405)
                        bk = ai(2131582384)
                    Case ai(2131582395)
                        bk = ai(2131582379)
                    Case ai(2131582354)
                        bk = ai(2131582338)
                    Case ai(2131582325)
                        bk = ai(2131582335)
                    Case ai(2131582310)
                        bk = ai(2131582292)
                    Case ai(2131582303)
                        bk = ai(2131582275)
                    Case ai(2131582282)
                        bk = ai(2131582270)
                    Case ai(2131582241)
                        bk = ai(2131582231)
                    Case ai(2131582238)
                        bk = ai(2131582220)

                    Case ai(2131581687)
                        bk = ai(2131581690)
                    Case ai(2131581677)
                        bk = ai(2131581648)
                    Case ai(2131581659)
                        bk = ai(2131581646)
                    Case ai(2131581617)
                        bk = ai(2131581626)
                    Case ai(2131581613)
                        bk = ai(2131581596)
                    Case Else
                        ' An unmatched name is not an error; the index falls through to the
                        ' combined form.
                        GoTo ReadVersion
                End Select

                cp = ReadIniData(fis, ai(2131579665), ai(2131581575) & lin)
                vs = ReadIniData(fis, ai(2131579665), ai(2131581583) & lin)
                ' Chapter and verse come from their own keys here, so the split at ReadVersion is
                ' skipped.
                GoTo AddEntry
            End If
ReadVersion:
            ref = ReadIniData(fis, ai(2131579665), ai(2131579117) & lin)
            ' An empty combined value ends loading. At that point lin equals the number of entries
            ' loaded.
            If ref = String.Empty Then GoTo ListLoaded
            ' Split with a limit of 4 keeps any extra separators inside the last field. The value
            ' must hold at least three separators, because fields 1 to 3 are read directly.
            fields = Split(ref, ai(2131586142), 4, CompareMethod.Text)
            tr = fields(0)
            status = ai(2131580431)
            setTranslation()
            bk = fields(1)
            cp = fields(2)
            vs = fields(3)
AddEntry:
            BmkTab(lin, 0) = tr
            BmkTab(lin, 1) = bk
            BmkTab(lin, 2) = cp
            BmkTab(lin, 3) = vs
            ' Same lookup as in AddResultsToList. On no match, pr keeps its previous value.
            For x As Integer = 0 To MaxCarti
                If bk = Cartile(x, 4) Then pr = Cartile(x, 3) : Exit For
            Next
            vers = String.Empty
            ' A verse of zero or empty adds nothing. Chapter "3" with verse "16" shows as 3,
            ' separator, 16.
            If Not Val(vs) = 0 Then vers = ai(2131586142) + vs
            BmkList.Items.Add(pr + ai(2131586522) + cp + vers + ai(2131580444) + tr + ai(2131580423))
            lin += 1
            ' Loading reads indices 0 through 2000 at most, then stops even if the file holds
            ' more.
            If Not lin = 2001 Then GoTo ReadNext
ListLoaded:
            Dn_SLabel.Text = ai(2131581559)
            ' This single-line If applies all four assignments only when at least one entry was
            ' loaded.
            If lin > 0 Then salveaza.Enabled = True : view.Enabled = True : delall.Enabled = True : extrage.Enabled = True
        End If
        Browser_New.Focus()
    End Sub
    Private Sub BookmarkList_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles BmkList.KeyPress
        status = ai(2131580431)
        ' Enter is consumed and acts like a double-click, so both gestures open the selected entry
        ' the same way.
        If e.KeyChar = ControlChars.Cr Then e.Handled = True : BookmarkList_DoubleClick(BmkList, Nothing)
    End Sub
    Private Sub BookmarkList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BmkList.SelectedIndexChanged
        ' poz records the selected row for other handlers. A cleared selection (-1) leaves the
        ' fields and the move buttons as they were.
        poz = BmkList.SelectedIndex
        If poz = -1 Then Exit Sub

        tr = BmkTab(poz, 0) : setTranslation()

        ' Column 1 is converted with Val before setBook, so a non-numeric value becomes 0.
        b = Val(BmkTab(poz, 1)) : setBook()

        If Not r = -1 Then
            carte.Text = bk : cap.Text = BmkTab(poz, 2) : ver.Text = BmkTab(poz, 3)
        End If
        ' With one item, index 0 is both first and last, so both move buttons are disabled.
        If BmkList.SelectedIndex = 0 Then
            MoveUp.Enabled = False
        Else
            MoveUp.Enabled = True
        End If
        If BmkList.SelectedIndex = BmkList.Items.Count - 1 Then
            MoveDn.Enabled = False
        Else
            MoveDn.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The same status value is set when the form loads and when it starts closing.
    ''' </summary>
    Private Sub SetLoadingStatus(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load, Me.FormClosing
        status = ai(2131580431)
    End Sub
    Private Sub BookmarkList_DoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles BmkList.MouseDoubleClick
        poz = BmkList.SelectedIndex
        If poz = -1 Then Exit Sub
        ' A status value different from the one the other handlers use is set just before
        ' afiseaza_Click runs.
        status = ai(2131580923)
        afiseaza_Click(afiseaza, Nothing)
    End Sub
    Private Sub MoveUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MoveUp.Click
        ' Fewer than two items leaves nothing to swap.
        If BmkList.Items.Count > 1 Then
            Dim selected As Integer
            selected = BmkList.SelectedIndex
            status = ai(2131580431)
            ' selected > 0 rules out both no selection (-1) and the top item.
            If selected > 0 Then
                ' tr, bk, cp and vs act as temporaries for the swap, so their earlier values are
                ' lost. The selection change at the end reloads tr through the selection handler.
                tr = BmkTab(selected, 0) : bk = BmkTab(selected, 1) : cp = BmkTab(selected, 2) : vs = BmkTab(selected, 3)

                BmkTab(selected, 0) = BmkTab(selected - 1, 0)
                BmkTab(selected, 1) = BmkTab(selected - 1, 1)
                BmkTab(selected, 2) = BmkTab(selected - 1, 2)
                BmkTab(selected, 3) = BmkTab(selected - 1, 3)
                BmkTab(selected - 1, 0) = tr
                BmkTab(selected - 1, 1) = bk
                BmkTab(selected - 1, 2) = cp
                BmkTab(selected - 1, 3) = vs

                ' The list text is swapped in step with BmkTab, so row i still matches item i. ref
                ' holds the item during the swap.
                ref = BmkList.Items(selected)
                BmkList.Items(selected) = BmkList.Items(selected - 1)
                BmkList.Items(selected - 1) = ref
                ' Reselecting the moved item raises SelectedIndexChanged, which updates the form
                ' fields and the move buttons for its new position.
                BmkList.SelectedIndex = selected - 1
            End If
        End If
    End Sub
    Private Sub MoveDn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MoveDn.Click
        If BmkList.Items.Count > 1 Then
            Dim selected As Integer
            selected = BmkList.SelectedIndex
            status = ai(2131580431)
            ' Requires a selection that is not the last item. For example, with 5 items, index 3
            ' swaps with 4; once 4 is selected, MoveDn is disabled.
            If selected >= 0 And selected < BmkList.Items.Count - 1 Then
                tr = BmkTab(selected, 0) : bk = BmkTab(selected, 1) : cp = BmkTab(selected, 2) : vs = BmkTab(selected, 3)
                BmkTab(selected, 0) = BmkTab(selected + 1, 0)
                BmkTab(selected, 1) = BmkTab(selected + 1, 1)
                BmkTab(selected, 2) = BmkTab(selected + 1, 2)
                BmkTab(selected, 3) = BmkTab(selected + 1, 3)
                BmkTab(selected + 1, 0) = tr
                BmkTab(selected + 1, 1) = bk
                BmkTab(selected + 1, 2) = cp
                BmkTab(selected + 1, 3) = vs

                ref = BmkList.Items(selected)
                BmkList.Items(selected) = BmkList.Items(selected + 1)
                BmkList.Items(selected + 1) = ref
                ' Selecting the new position fires SelectedIndexChanged, which updates the form
                ' fields and the move buttons just as in MoveUp_Click.
                BmkList.SelectedIndex = selected + 1
            End If
        End If
    End Sub

End Class
