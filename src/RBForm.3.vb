Option Compare Text
Imports System.Data.OleDb

Partial Public Class RBForm
    Inherits Form

    Private dw As OleDbConnection, dx As OleDbCommand, dy As OleDbDataReader
    Public StilFont As String
    Public JScontent As String
    Public status As String
    Public b As Int32
    Public c As Int32
    Public r As Integer
    Private Declare Unicode Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringW" (ByVal App As String, ByVal Key As String, ByVal Def As String, ByVal Ret As String, ByVal Size As Integer, ByVal FileName As String) As Integer
    Private Declare Unicode Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringW" (ByVal App As String, ByVal Key As String, ByVal Val As String, ByVal FileName As String) As Integer

    Public Sub afiseaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim v As Integer = 1
        ' With no books loaded there is nothing to show. With no selection the first book is used.
        If ComboBox1.Items.Count = 0 Then Exit Sub
        If ComboBox1.SelectedIndex = -1 Then ComboBox1.SelectedIndex = 0
        ' Column 4 of Cartile holds the book number used in every query and anchor id. Column 2
        ' holds the chapter count, column 3 the history label and column 5 the page header.
        b = Cartile(ComboBox1.SelectedIndex, 4)
        bk = ComboBox1.Text
        cp = ComboBox2.Text
        vs = ComboBox3.Text
        If Val(cp) < 1 Then cp = i18n.ai(2131586844) : ComboBox2.Text = i18n.ai(2131586844)
        ' Non-numeric or zero verse text gives Val 0 and is cleared.
        If Val(vs) < 1 Then vs = String.Empty : ComboBox3.Text = String.Empty
        Label1.Text = String.Empty : txt = String.Empty
        If Val(ComboBox2.Text) < 1 Or Val(ComboBox2.Text) > ComboBox2.Items.Count Then
            Label1.Text = i18n.ai(2131586820) & cp & i18n.ai(2131586295)
            HtmlDoc = WebBrowser1.Document.OpenNew(True) : HtmlDoc = WebBrowser1.Document.OpenNew(True)
            HtmlDoc.Write(i18n.ai(2131586282)) : TextBox1.Text = String.Empty
        Else
            ' Keeps only the whole-number part of the chapter text, so "3.7" becomes "3". Only
            ' digits enter the query text.
            Dim capNr As String = CStr(CInt(Int(Val(cp))))
            dx = New OleDbCommand(i18n.ai(2131586229) & Str(b) & i18n.ai(2131586181) & capNr & i18n.ai(2131586163), dw)
            dy = dx.ExecuteReader
            If dy.HasRows Then
                ' Verse numbers come from row order, starting at 1, and not from the data. After
                ' the loop, v - 1 is the verse count that is checked further down.
                While dy.Read
                    txt = txt & i18n.ai(2131586152) & b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & v & i18n.ai(2131586118) & tr & i18n.ai(2131586142) & b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & v & i18n.ai(2131586110) & v & i18n.ai(2131586077) & dy(0).ToString & i18n.ai(2131586533)
                    v = v + 1
                End While
            End If
            dy.Close()
            If CheckBox3.Enabled And CheckBox3.Checked Then
                txt = Replace(txt, i18n.ai(2131586518), i18n.ai(2131586522)) : txt = Replace(txt, i18n.ai(2131586498), i18n.ai(2131586429))
            Else
                txt = Replace(txt, i18n.ai(2131586348), i18n.ai(2131586522)) : txt = Replace(txt, i18n.ai(2131586321), i18n.ai(2131586522)) : txt = Replace(txt, i18n.ai(2131586331), String.Empty)
                txt = Replace(txt, i18n.ai(2131585788), String.Empty) : txt = Replace(txt, i18n.ai(2131586518), i18n.ai(2131586348)) : txt = Replace(txt, i18n.ai(2131585763), i18n.ai(2131586522))
                txt = Replace(txt, i18n.ai(2131585770), i18n.ai(2131585735))
            End If
            ' An empty verse gives Val 0, so no verse number is marked.
            txt = Replace(txt, i18n.ai(2131585713) & Val(vs) & i18n.ai(2131586077), i18n.ai(2131585713) & Val(vs) & i18n.ai(2131585721))
            titlu = String.Empty
            If CheckBox8.Enabled And CheckBox8.Checked Then
                dx = New OleDbCommand(i18n.ai(2131585665) & Str(b) & i18n.ai(2131586181) & capNr & i18n.ai(2131586163), dw)
                dy = dx.ExecuteReader()
                If dy.HasRows Then
                    Dim a As String
                    While dy.Read
                        a = i18n.ai(2131586152) & b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & dy(3).ToString & i18n.ai(2131585640)
                        ' Each heading row is placed in front of the verse anchor named by its
                        ' column 3. Column 4 holds the heading text.
                        txt = Replace(txt, a, i18n.ai(2131585619) & dy(4).ToString & i18n.ai(2131585604) & a)
                        If dy(3) = i18n.ai(2131585608) Then titlu = i18n.ai(2131585584) & dy(4).ToString & i18n.ai(2131585573)
                    End While
                End If
                dy.Close()
            End If
            Select Case bk
                Case i18n.ai(2131585577) : bk = i18n.ai(2131585536)
                Case i18n.ai(2131586023) : bk = i18n.ai(2131586014)
                Case i18n.ai(2131585976) : bk = i18n.ai(2131585967)
                Case i18n.ai(2131585946) : bk = i18n.ai(2131585934)
                Case i18n.ai(2131585895) : bk = i18n.ai(2131585898)
                Case i18n.ai(2131585837) : bk = i18n.ai(2131585811)
                Case i18n.ai(2131585240) : bk = i18n.ai(2131585226)
            End Select
            txt = i18n.ai(2131585173) & Cartile(ComboBox1.SelectedIndex, 5) & i18n.ai(2131585157) & titlu & i18n.ai(2131585161) & cp & i18n.ai(2131585124) & txt
            If CheckBox6.Enabled And CheckBox6.Checked Then
                ' Note letters run from 97 to 122 (a to z) and then wrap to 65 (A).
                Dim litera As Integer = 97
                dx = New OleDbCommand(i18n.ai(2131585128) & Str(b) & i18n.ai(2131586181) & capNr & i18n.ai(2131586163), dw)
                dy = dx.ExecuteReader()
                If dy.HasRows Then
                    txt = txt & i18n.ai(2131585084)
                    While dy.Read
                        ' When headings are off, notes on the row that matches the chapter-title
                        ' value are skipped. Their heading was never inserted.
                        If Not CheckBox8.Checked And dy(3) = i18n.ai(2131585608) Then
                        Else
                            ' Count 1 replaces only the first marker left, so markers take letters
                            ' in the order the note rows arrive.
                            txt = Replace(txt, i18n.ai(2131585054), i18n.ai(2131585030) & litera & i18n.ai(2131585501) & Chr(litera) & i18n.ai(2131585469), 1, 1)
                            txt = txt & i18n.ai(2131585455) & Chr(litera) & i18n.ai(2131585408) & tr & i18n.ai(2131586142) & b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & dy(3).ToString & i18n.ai(2131585382) & dy(3).ToString & i18n.ai(2131585387) &
                                     litera & i18n.ai(2131585640) & dy(4).ToString & i18n.ai(2131585735) : litera = litera + 1 : If litera > 122 Then litera = 65
                        End If
                    End While
                    txt = Replace(txt, i18n.ai(2131585345), i18n.ai(2131585333))
                    ' The script block is added only when the chapter has notes.
                    txt = i18n.ai(2131585339) & JScontent & i18n.ai(2131585281) & txt & i18n.ai(2131580657)
                End If
                dy.Close()
            Else : txt = Replace(txt, i18n.ai(2131585054), String.Empty)
            End If
            Me.SuspendLayout()
            HtmlDoc = WebBrowser1.Document.OpenNew(True) : HtmlDoc = WebBrowser1.Document.OpenNew(True)
            HtmlDoc.Write(i18n.ai(2131580642) & cale & i18n.ai(2131580556) & StilFont & i18n.ai(2131580485) & txt & i18n.ai(2131580465))
            Me.ResumeLayout()
            ' A verse past the last row is reported and then cleared. The scroll and the history
            ' entry then use the chapter alone.
            If Val(vs) > v - 1 Then Label1.Text = i18n.ai(2131580460) & vs & i18n.ai(2131586295) : vs = String.Empty
            vers = vs : If Val(vs) <> 0 Then vers = i18n.ai(2131586142) & vs
            TextBox1.Text = i18n.ai(2131586522) & bk & i18n.ai(2131586522) & cp & vers & i18n.ai(2131580444) & tr & i18n.ai(2131580423)
            ' HistTab rows are indexed by the history count, so the array needs at least 2000
            ' rows. When status holds the tested value, one display is kept out of history. The
            ' reset below makes this apply only once.
            If status <> i18n.ai(2131580431) And ComboBox4.Items.Count < 2000 Then
                HistTab(ComboBox4.Items.Count, 0) = i18n.ai(2131580913)
                HistTab(ComboBox4.Items.Count, 1) = b & i18n.ai(2131586142) & cp & i18n.ai(2131586142) & vs
                HistTab(ComboBox4.Items.Count, 2) = tr
                ComboBox4.Items.Add(Cartile(ComboBox1.SelectedIndex, 3) & i18n.ai(2131586522) & cp & vers & i18n.ai(2131580444) & tr & i18n.ai(2131580423))
                ComboBox4.SelectedIndex = ComboBox4.Items.Count - 1
            End If
            status = i18n.ai(2131580923)
            Try
                ' If no element has this id, the error is ignored and the page stays at the top.
                WebBrowser1.Document.All(b & i18n.ai(2131586142) & cp & vers).ScrollIntoView(True)
            Catch : End Try
            WebBrowser1.Focus() : Process.GetCurrentProcess.MaxWorkingSet = Process.GetCurrentProcess.MaxWorkingSet
        End If
    End Sub
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then e.Handled = True : ComboBox2.Focus()
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If ComboBox1.SelectedIndex = -1 Then Exit Sub
        ComboBox2.Items.Clear()
        ' The chapter list holds 1 to the chapter count, so item index = chapter - 1. This loop
        ' reuses the field c.
        For c = 1 To Cartile(ComboBox1.SelectedIndex, 2)
            ComboBox2.Items.Add(c)
        Next
        ComboBox2.SelectedIndex = 0 : ComboBox3.Text = String.Empty : TextBox6.Text = ComboBox1.Text & i18n.ai(2131586522) & ComboBox2.Text
    End Sub
    Private Sub ComboBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then e.Handled = True : afiseaza_Click(eb(), Nothing)
    End Sub
    Private Sub ComboBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        TextBox6.Text = ComboBox1.Text & i18n.ai(2131586522) & ComboBox2.Text
        If e.KeyChar = Chr(13) Then e.Handled = True : afiseaza_Click(eb(), Nothing)
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ComboBox3.Text = String.Empty : RichTextBox1.Text = String.Empty : TextBox6.Text = ComboBox1.Text & i18n.ai(2131586522) & ComboBox2.Text
    End Sub
    Private Sub PrevChapter_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' On the first chapter nothing is loaded. Only the focus moves.
        c = ComboBox2.SelectedIndex : If c > 0 Then ComboBox2.SelectedIndex = c - 1 : afiseaza_Click(eb(), Nothing)
        WebBrowser1.Focus()
    End Sub
    Private Sub NextChapter_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If ComboBox1.SelectedIndex = -1 Then Exit Sub
        c = ComboBox2.SelectedIndex
        ' The last index is the count minus 1, so the last chapter does not move forward.
        If c < Cartile(ComboBox1.SelectedIndex, 2) - 1 Then ComboBox2.SelectedIndex = c + 1 : afiseaza_Click(eb(), Nothing)
        WebBrowser1.Focus()
    End Sub

End Class
