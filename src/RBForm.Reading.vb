' Displays one chapter of the book chosen in carte. afiseaza_Click reads the chapter's rows
' through the shared dbConnection and wraps each row in markup. It can add headings and lettered
' notes from further commands, then writes the page into Browser_New. The other handlers keep the
' cap list and RefCopy in step with carte and cap, and send Enter keys and the previous/next
' buttons into afiseaza_Click. State is shared through form-level fields such as b, cp, vs, txt,
' status, HistTab and the Cartile table. Option Compare Text makes the =, <> and Select Case
' string comparisons below ignore case.
Option Compare Text
Imports System.Data.OleDb

Partial Public Class RBForm
    Inherits Form

    Public Sub afiseaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles afiseaza.Click
        ' v numbers each row read, starting at 1, so once the loop ends v - 1 is the count of rows
        ' returned.
        Dim v As Integer = 1
        If carte.Items.Count = 0 Then Exit Sub
        If carte.SelectedIndex = -1 Then carte.SelectedIndex = 0
        b = Cartile(carte.SelectedIndex, 4)
        bk = carte.Text
        cp = cap.Text
        vs = ver.Text
        ' Val gives 0 for empty or non-numeric text, so such a chapter falls back to a fixed
        ' default, while a missing verse is cleared, meaning no verse is marked or scrolled to.
        If Val(cp) < 1 Then cp = i18n.ai(2131586844) : cap.Text = i18n.ai(2131586844)
        If Val(vs) < 1 Then vs = String.Empty : ver.Text = String.Empty
        Dn_SLabel.Text = String.Empty : txt = String.Empty
        ' With 5 chapters listed, a typed "7" fails this check, shows a message and blanks the
        ' browser and RefSrc instead of querying.
        If Val(cap.Text) < 1 Or Val(cap.Text) > cap.Items.Count Then
            Dn_SLabel.Text = i18n.ai(2131586820) & cp & i18n.ai(2131586295)
            HtmlDoc = Browser_New.Document.OpenNew(True) : HtmlDoc = Browser_New.Document.OpenNew(True)
            HtmlDoc.Write(i18n.ai(2131586282)) : RefSrc.Text = String.Empty
        Else
            ' Int drops any fraction, so "3.7" yields "3" for all three commands, while cp keeps
            ' the typed text for display and element names.
            Dim capNr As String = CStr(CInt(Int(Val(cp))))
            ' Str puts a leading space before a non-negative number, so b enters the command text
            ' as " " plus its digits.
            dbCommand = New OleDbCommand(i18n.ai(2131586229) & Str(b) & i18n.ai(2131586181) & capNr & i18n.ai(2131586163), dbConnection)
            dbReader = dbCommand.ExecuteReader
            If dbReader.HasRows Then
                While dbReader.Read
                    ' Each row's column 0 is wrapped with the b, cp and v values joined by one
                    ' separator string; the heading search and the final scroll rebuild this same
                    ' pattern, so the formats must stay in step.
                    txt = txt & i18n.ai(2131586152) & b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & v & i18n.ai(2131586118) & tr & i18n.ai(2131586142) & b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & v & i18n.ai(2131586110) & v & i18n.ai(2131586077) & dbReader(0).ToString & i18n.ai(2131586533)
                    v = v + 1
                End While
            End If
            ' The reader is closed before dbReader is reused for the next command on the same
            ' connection.
            dbReader.Close()
            If paragrafe.Enabled And paragrafe.Checked Then
                txt = Replace(txt, i18n.ai(2131586518), i18n.ai(2131586522)) : txt = Replace(txt, i18n.ai(2131586498), i18n.ai(2131586429))
            Else
                txt = Replace(txt, i18n.ai(2131586348), i18n.ai(2131586522)) : txt = Replace(txt, i18n.ai(2131586321), i18n.ai(2131586522)) : txt = Replace(txt, i18n.ai(2131586331), String.Empty)
                txt = Replace(txt, i18n.ai(2131585788), String.Empty) : txt = Replace(txt, i18n.ai(2131586518), i18n.ai(2131586348)) : txt = Replace(txt, i18n.ai(2131585763), i18n.ai(2131586522))
                txt = Replace(txt, i18n.ai(2131585770), i18n.ai(2131585735))
            End If
            ' Only the requested verse's markup is changed here; with vs cleared, Val(vs) is 0.
            txt = Replace(txt, i18n.ai(2131585713) & Val(vs) & i18n.ai(2131586077), i18n.ai(2131585713) & Val(vs) & i18n.ai(2131585721))
            titlu = String.Empty
            ' Each heading row's column 3 rebuilds the verse prefix used when the rows were
            ' wrapped, and its column 4 text is inserted before it; a row whose column 3 equals
            ' the fixed value also fills titlu for the chapter header.
            If titluri.Enabled And titluri.Checked Then
                dbCommand = New OleDbCommand(i18n.ai(2131585665) & Str(b) & i18n.ai(2131586181) & capNr & i18n.ai(2131586163), dbConnection)
                dbReader = dbCommand.ExecuteReader()
                If dbReader.HasRows Then
                    Dim a As String
                    While dbReader.Read
                        a = i18n.ai(2131586152) & b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & dbReader(3).ToString & i18n.ai(2131585640)
                        txt = Replace(txt, a, i18n.ai(2131585619) & dbReader(4).ToString & i18n.ai(2131585604) & a)
                        If dbReader(3) = i18n.ai(2131585608) Then titlu = i18n.ai(2131585584) & dbReader(4).ToString & i18n.ai(2131585573)
                    End While
                End If
                dbReader.Close()
            End If
            ' Book names not listed here keep carte.Text for RefSrc.
            Select Case bk
                Case i18n.ai(2131585577) : bk = i18n.ai(2131585536)
                Case i18n.ai(2131586023) : bk = i18n.ai(2131586014)
                Case i18n.ai(2131585976) : bk = i18n.ai(2131585967)
                Case i18n.ai(2131585946) : bk = i18n.ai(2131585934)
                Case i18n.ai(2131585895) : bk = i18n.ai(2131585898)
                Case i18n.ai(2131585837) : bk = i18n.ai(2131585811)
                Case i18n.ai(2131585240) : bk = i18n.ai(2131585226)
            End Select
            ' titlu stays empty unless headings were on and the matching row was found.
            txt = i18n.ai(2131585173) & Cartile(carte.SelectedIndex, 5) & i18n.ai(2131585157) & titlu & i18n.ai(2131585161) & cp & i18n.ai(2131585124) & txt
            If note.Enabled And note.Checked Then
                ' litera is a character code: 97 gives "a", after 122 ("z") it wraps to 65, so the
                ' 27th note is lettered "A".
                Dim litera As Integer = 97
                dbCommand = New OleDbCommand(i18n.ai(2131585128) & Str(b) & i18n.ai(2131586181) & capNr & i18n.ai(2131586163), dbConnection)
                dbReader = dbCommand.ExecuteReader()
                If dbReader.HasRows Then
                    txt = txt & i18n.ai(2131585084)
                    While dbReader.Read
                        ' When headings are off or disabled, notes on the row that matches the
                        ' chapter-title value are skipped. Their heading was never inserted.
                        If Not (titluri.Enabled And titluri.Checked) And dbReader(3) = i18n.ai(2131585608) Then
                        Else
                            ' Start 1 and count 1 replace only the first remaining marker, so each
                            ' note claims the next marker in text order.
                            txt = Replace(txt, i18n.ai(2131585054), i18n.ai(2131585030) & litera & i18n.ai(2131585501) & Chr(litera) & i18n.ai(2131585469), 1, 1)
                            txt = txt & i18n.ai(2131585455) & Chr(litera) & i18n.ai(2131585408) & tr & i18n.ai(2131586142) & b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & dbReader(3).ToString & i18n.ai(2131585382) & dbReader(3).ToString & i18n.ai(2131585387) &
                                     litera & i18n.ai(2131585640) & dbReader(4).ToString & i18n.ai(2131585735) : litera = litera + 1 : If litera > 122 Then litera = 65
                        End If
                    End While
                    txt = Replace(txt, i18n.ai(2131585345), i18n.ai(2131585333))
                    txt = i18n.ai(2131585339) & JScontent & i18n.ai(2131585281) & txt & i18n.ai(2131580657)
                End If
                dbReader.Close()
            Else : txt = Replace(txt, i18n.ai(2131585054), String.Empty)
            End If
            ' Layout is suspended while the document is replaced and rewritten.
            Me.SuspendLayout()
            HtmlDoc = Browser_New.Document.OpenNew(True) : HtmlDoc = Browser_New.Document.OpenNew(True)
            HtmlDoc.Write(i18n.ai(2131580642) & cale & i18n.ai(2131580556) & StilFont & i18n.ai(2131580485) & txt & i18n.ai(2131580465))
            Me.ResumeLayout()
            ' If 20 rows came back, v ends at 21, so a request for verse 25 shows a message and
            ' clears vs.
            If Val(vs) > v - 1 Then Dn_SLabel.Text = i18n.ai(2131580460) & vs & i18n.ai(2131586295) : vs = String.Empty
            ' vers is either empty or the separator followed by the verse, matching the element
            ' names written for each row.
            vers = vs : If Val(vs) <> 0 Then vers = i18n.ai(2131586142) & vs
            RefSrc.Text = i18n.ai(2131586522) & bk & i18n.ai(2131586522) & cp & vers & i18n.ai(2131580444) & tr & i18n.ai(2131580423)
            ' HistTab is filled at the index equal to the list count before Add, so table row and
            ' list index stay aligned, up to 2000 entries; status is overwritten just below, so a
            ' value set before the call affects only that call.
            If status <> i18n.ai(2131580431) And HistList.Items.Count < 2000 Then
                HistTab(HistList.Items.Count, 0) = i18n.ai(2131580913)
                HistTab(HistList.Items.Count, 1) = b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & vs
                HistTab(HistList.Items.Count, 2) = tr
                HistList.Items.Add(Cartile(carte.SelectedIndex, 3) & i18n.ai(2131586522) & cp & vers & i18n.ai(2131580444) & tr & i18n.ai(2131580423))
                HistList.SelectedIndex = HistList.Items.Count - 1
            End If
            status = i18n.ai(2131580923)
            Try
                ' If no element has that name, the empty Catch lets the display finish without
                ' scrolling.
                Browser_New.Document.All(b & i18n.ai(2131586142) & cp & vers).ScrollIntoView(True)
            Catch : End Try
            Browser_New.Focus()
        End If
    End Sub
    Private Sub carte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles carte.KeyPress
        ' Enter is consumed and moves focus on to the chapter box.
        If e.KeyChar = ControlChars.Cr Then e.Handled = True : cap.Focus()
    End Sub
    Private Sub carte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles carte.SelectedIndexChanged
        If carte.SelectedIndex = -1 Then Exit Sub
        cap.Items.Clear()
        ' c is a form-level field also used by the previous/next handlers; setting SelectedIndex
        ' to 0 afterwards raises cap_SelectedIndexChanged.
        For c = 1 To Cartile(carte.SelectedIndex, 2)
            cap.Items.Add(c)
        Next
        cap.SelectedIndex = 0 : ver.Text = String.Empty : RefCopy.Text = carte.Text & i18n.ai(2131586522) & cap.Text
    End Sub
    Private Sub ver_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ver.KeyPress
        ' e is passed as Nothing, which afiseaza_Click does not read.
        If e.KeyChar = ControlChars.Cr Then e.Handled = True : afiseaza_Click(afiseaza, Nothing)
    End Sub
    Private Sub cap_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cap.KeyPress
        ' KeyPress runs before the typed character reaches cap.Text, so RefCopy shows the text as
        ' it was before this key.
        RefCopy.Text = carte.Text & i18n.ai(2131586522) & cap.Text
        If e.KeyChar = ControlChars.Cr Then e.Handled = True : afiseaza_Click(afiseaza, Nothing)
    End Sub
    Private Sub cap_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cap.SelectedIndexChanged
        ver.Text = String.Empty : Referinta.Text = String.Empty : RefCopy.Text = carte.Text & i18n.ai(2131586522) & cap.Text
    End Sub
    Private Sub PrevChapter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrevCap.Click
        ' Index 0 is chapter 1, so from there neither the move nor the redisplay happens, though
        ' focus still goes to the browser.
        c = cap.SelectedIndex : If c > 0 Then cap.SelectedIndex = c - 1 : afiseaza_Click(afiseaza, Nothing)
        Browser_New.Focus()
    End Sub
    Private Sub NextChapter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextCap.Click
        If carte.SelectedIndex = -1 Then Exit Sub
        c = cap.SelectedIndex
        ' The last index is the chapter count minus one; at the last chapter nothing is
        ' redisplayed.
        If c < Cartile(carte.SelectedIndex, 2) - 1 Then cap.SelectedIndex = c + 1 : afiseaza_Click(afiseaza, Nothing)
        Browser_New.Focus()
    End Sub

End Class
