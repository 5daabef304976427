Option Compare Text

Partial Public Class RBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses the text in LoadBox_f into book, chapter and verse parts, fills Version_f, Book_f and
    ''' Search_F, and colors LoadBox_f to report how usable the reference is.
    ''' </summary>
    Private Sub cari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadBox_f.TextChanged

        Dim carti1 As Integer
        Dim s As String
        Dim carte As Integer, versLim As Integer, Faza As Integer
        Dim chflag As Integer
        Dim schData As String = String.Empty, strCustom As String = String.Empty

        ' Faza is the part being read: 1 book, 2 chapter, 3 verse, 4 done.
        Faza = 1
        s = LoadBox_f.Text

        ' versLim serves here only as the base 530, so the four replaced code points below are 536
        ' to 539.
        versLim = 530

        ' These replacements run before any character test, so the parser only sees the
        ' replacement text, never these four code points.
        s = s.Replace(ChrW(versLim + 7), i.ai(2131580908))
        s = s.Replace(ChrW(versLim + 9), i.ai(2131580887))
        s = s.Replace(ChrW(versLim + 6), i.ai(2131580894))
        s = s.Replace(ChrW(versLim + 8), i.ai(2131580865))

        ' Colors: white for empty or valid input, strong red for a lone character or an unknown
        ' book, pale red for a chapter out of range.
        If Len(s) = 0 Then
            LoadBox_f.BackColor = Drawing.Color.FromArgb(255, 255, 255)
        ElseIf Len(s) = 1 Then
            LoadBox_f.BackColor = Drawing.Color.FromArgb(255, 160, 160)
        Else
            If Len(s) > 1 Then
                ' The first character always belongs to the book, even a digit, so "1Co" keeps its
                ' leading 1.
                Dim strBookVal As String = Microsoft.VisualBasic.Left(s, 1)
                s = Microsoft.VisualBasic.Right(s, Len(s) - 1)
                Dim ii As Integer, teAsc As Integer
                Dim s1 As String

                For ii = 1 To Len(s)
                    s1 = Mid(s, ii, 1)
                    teAsc = Asc(s1)
                    ' In phase 1 any character above code 64 (letters and a few symbols) extends
                    ' the book; letters typed in later phases are ignored.
                    If Faza = 1 And teAsc > 64 Then strBookVal += s1
                    ' A digit starts the chapter only once the book has at least two characters,
                    ' so in "12" the second digit is dropped. Phase 1 is accepted too, so "Gen3"
                    ' begins the chapter with no separator.
                    If Faza < 3 And teAsc > 47 And teAsc < 58 And Len(strBookVal) > 1 Then
                        schData += s1
                        Faza = 2
                    End If
                    If Faza = 3 And teAsc > 47 And teAsc < 58 Then strCustom += s1

                    ' Codes 1 to 47 and 58 to 64 (space, punctuation, colon) are separators. One
                    ' only advances the phase when the current part is non-empty, so doubled
                    ' separators change nothing. Example: "Gen 3:16" gives book "Gen", chapter
                    ' "3", verse "16"; anything after the verse is ignored.
                    If teAsc > 0 And teAsc < 48 Or teAsc > 57 And teAsc < 65 Then
                        If Faza = 1 And Len(strBookVal) > 1 Then
                            Faza = 2
                        ElseIf Faza = 2 And Len(schData) > 0 Then
                            Faza = 3
                        ElseIf Faza = 3 And Len(strCustom) > 0 Then
                            Faza = 4
                        End If
                    End If
                Next ii

                chflag = 0
                Dim s2 As String
                For ii = 0 To MaxCarti
                    s2 = Cartile(ii, 0)
                    ' A space in second position is removed from the stored name, so "1 Co..."
                    ' compares as "1Co..."; the typed book never holds a space.
                    If Mid(s2, 2, 1) = " " Then s2 = Microsoft.VisualBasic.Left(s2, 1) + Microsoft.VisualBasic.Right(s2, Len(s2) - 2)
                    ' Under Option Compare Text this Like is a case-insensitive prefix test. Typed
                    ' pattern characters are bracketed, so they match only themselves.
                    ' carti1 keeps the last match, but it is used only when exactly one book
                    ' matched.
                    If s2 Like System.Text.RegularExpressions.Regex.Replace(strBookVal, "[\[?*#]", "[$0]") & "*" Then chflag += 1 : carti1 = ii
                Next ii
                If chflag = 1 Then
                    Version_f.Text = Cartile(carti1, 0)
                Else
                    ' Reached when the prefix matched no book or several; the typed book is then
                    ' looked up among fixed abbreviations, also case-insensitively.
                    Select Case LCase(strBookVal)
                        Case i.ai(2131574860)
                            Version_f.Text = i.ai(2131581687)
                        Case i.ai(2131574838), i.ai(2131574843), i.ai(2131574831), i.ai(2131574801), i.ai(2131574811), i.ai(2131574795), i.ai(2131575266), i.ai(2131575252)
                            Version_f.Text = i.ai(2131579336)
                            Version_f.Text = i.ai(2131575257)
                        Case i.ai(2131575244), i.ai(2131575222)
                            Version_f.Text = i.ai(2131582241)
                        Case i.ai(2131575227)
                            Version_f.Text = i.ai(2131582439)
                        Case i.ai(2131575213)
                            Version_f.Text = i.ai(2131582395)
                        Case i.ai(2131575191)
                            Version_f.Text = i.ai(2131581677)
                        Case i.ai(2131575193), i.ai(2131575170), i.ai(2131575158), i.ai(2131575160), i.ai(2131575138), i.ai(2131575122), i.ai(2131575093), i.ai(2131575103)
                            Version_f.Text = i.ai(2131579284)
                            Version_f.Text = i.ai(2131575072)
                        Case i.ai(2131575063), i.ai(2131575065)
                            Version_f.Text = i.ai(2131582238)
                        Case i.ai(2131575042)
                            Version_f.Text = i.ai(2131582405)
                        Case i.ai(2131578612)
                            Version_f.Text = i.ai(2131582354)
                        Case i.ai(2131578622)
                            Version_f.Text = i.ai(2131581659)
                        Case i.ai(2131578592), i.ai(2131578602), i.ai(2131578586)
                            Version_f.Text = i.ai(2131581613)
                        Case i.ai(2131578557), i.ai(2131578532), i.ai(2131578537), i.ai(2131578514), i.ai(2131578503), i.ai(2131578484), i.ai(2131578459), i.ai(2131578422), i.ai(2131578404), i.ai(2131578410)
                            Version_f.Text = i.ai(2131582630)
                        Case i.ai(2131578380)
                            Version_f.Text = i.ai(2131582499)
                        Case i.ai(2131578871)
                            Version_f.Text = i.ai(2131578975)
                        Case i.ai(2131578878)
                            Version_f.Text = i.ai(2131582310)
                        Case i.ai(2131578848)
                            Version_f.Text = i.ai(2131581975)
                        Case i.ai(2131578858), i.ai(2131578841), i.ai(2131578828), i.ai(2131578807), i.ai(2131578809), i.ai(2131578799), i.ai(2131578774), i.ai(2131578777)
                            Version_f.Text = i.ai(2131579054)
                            Version_f.Text = i.ai(2131578755)
                        Case i.ai(2131578737), i.ai(2131578720)
                            Version_f.Text = i.ai(2131582088)
                            Version_f.Text = i.ai(2131578706)
                        Case i.ai(2131578703), i.ai(2131578686)
                            Version_f.Text = i.ai(2131582061)
                            Version_f.Text = i.ai(2131578664)
                        Case i.ai(2131578629), i.ai(2131578635), i.ai(2131578098), i.ai(2131578081), i.ai(2131578091)
                            Version_f.Text = i.ai(2131582863)
                            Version_f.Text = i.ai(2131578077)
                        Case i.ai(2131578048), i.ai(2131578036), i.ai(2131578047), i.ai(2131578019), i.ai(2131578026)
                            Version_f.Text = i.ai(2131582810)
                            Version_f.Text = i.ai(2131578012)
                        Case i.ai(2131577984), i.ai(2131577995)
                            Version_f.Text = i.ai(2131582282)
                        Case i.ai(2131577983), i.ai(2131577952), i.ai(2131577963)
                            Version_f.Text = i.ai(2131582965)
                            Version_f.Text = i.ai(2131577948)
                        Case i.ai(2131577921)
                            Version_f.Text = i.ai(2131581617)
                        Case i.ai(2131577928), i.ai(2131577906), i.ai(2131577901)
                            Version_f.Text = i.ai(2131578924)
                        Case i.ai(2131577876)
                            Version_f.Text = i.ai(2131579016)
                        Case i.ai(2131577887)
                            Version_f.Text = i.ai(2131582185)
                        Case i.ai(2131577862)
                            Version_f.Text = i.ai(2131582766)
                        Case i.ai(2131577865)
                            Version_f.Text = i.ai(2131582194)
                        Case i.ai(2131578352)
                            Version_f.Text = i.ai(2131582727)
                        Case i.ai(2131578363), i.ai(2131578351), i.ai(2131578323), i.ai(2131578311), i.ai(2131578298), i.ai(2131578265), i.ai(2131578254), i.ai(2131578239), i.ai(2131578220), i.ai(2131578205)
                            Version_f.Text = i.ai(2131585577)
                        Case i.ai(2131578183)
                            Version_f.Text = i.ai(2131582098)
                        Case i.ai(2131578190)
                            Version_f.Text = i.ai(2131578889)
                        Case i.ai(2131578161), i.ai(2131578168)
                            Version_f.Text = i.ai(2131582325)
                        Case i.ai(2131578156), i.ai(2131578139), i.ai(2131578125), i.ai(2131577587), i.ai(2131577569), i.ai(2131577579)
                            Version_f.Text = i.ai(2131582820)
                            Version_f.Text = i.ai(2131577566)
                        Case i.ai(2131577548), i.ai(2131577522)
                            Version_f.Text = i.ai(2131582719)
                            Version_f.Text = i.ai(2131577504)
                        Case i.ai(2131577494), i.ai(2131577477), i.ai(2131577487), i.ai(2131577466), i.ai(2131577448), i.ai(2131577427)
                            Version_f.Text = i.ai(2131579037)
                            Version_f.Text = i.ai(2131577412)
                        Case i.ai(2131577395), i.ai(2131577377), i.ai(2131577366)
                            Version_f.Text = i.ai(2131578976)
                            Version_f.Text = i.ai(2131577369)
                        Case i.ai(2131577359), i.ai(2131577852), i.ai(2131577832), i.ai(2131577821), i.ai(2131577799)
                            Version_f.Text = i.ai(2131579248)
                            Version_f.Text = i.ai(2131577803)
                        Case i.ai(2131577766), i.ai(2131577751), i.ai(2131577731), i.ai(2131577716), i.ai(2131577726)
                            Version_f.Text = i.ai(2131579243)
                            Version_f.Text = i.ai(2131577698)
                        Case i.ai(2131577689), i.ai(2131577666), i.ai(2131577654), i.ai(2131577656), i.ai(2131577647)
                            Version_f.Text = i.ai(2131579202)
                            Version_f.Text = i.ai(2131577617)
                        Case i.ai(2131577607), i.ai(2131577073), i.ai(2131577058), i.ai(2131577044)
                            Version_f.Text = i.ai(2131582669)
                            Version_f.Text = i.ai(2131577054)
                        Case i.ai(2131577035), i.ai(2131577019), i.ai(2131576994), i.ai(2131576979)
                            Version_f.Text = i.ai(2131576986)
                            Version_f.Text = i.ai(2131582539)
                        Case i.ai(2131576970), i.ai(2131576953), i.ai(2131576941), i.ai(2131576916), i.ai(2131576927), i.ai(2131576897)
                            Version_f.Text = i.ai(2131582941)
                            Version_f.Text = i.ai(2131576885)
                        Case i.ai(2131576889), i.ai(2131576877)
                            Version_f.Text = i.ai(2131578928)
                            Version_f.Text = i.ai(2131576860)
                        Case i.ai(2131576847), i.ai(2131577328), i.ai(2131577319), i.ai(2131577321)
                            Version_f.Text = i.ai(2131582887)
                            Version_f.Text = i.ai(2131577299)
                        Case i.ai(2131577286), i.ai(2131577271), i.ai(2131577254), i.ai(2131577258), i.ai(2131577228), i.ai(2131577202), i.ai(2131577189)
                            Version_f.Text = i.ai(2131582677)
                            Version_f.Text = i.ai(2131577198)
                        Case i.ai(2131577152), i.ai(2131577141), i.ai(2131577145), i.ai(2131577123), i.ai(2131577109), i.ai(2131577115)
                            Version_f.Text = i.ai(2131579387)
                            Version_f.Text = i.ai(2131577101)
                        Case i.ai(2131572464), i.ai(2131572453), i.ai(2131572457), i.ai(2131572435), i.ai(2131572421), i.ai(2131572427)
                            Version_f.Text = i.ai(2131579344)
                            Version_f.Text = i.ai(2131572413)
                        Case i.ai(2131572384)
                            Version_f.Text = i.ai(2131582571)
                        Case i.ai(2131572395)
                            Version_f.Text = i.ai(2131585976)
                        Case i.ai(2131572381), i.ai(2131572353)
                            Version_f.Text = i.ai(2131572342)
                        Case i.ai(2131572331), i.ai(2131572317)
                            Version_f.Text = i.ai(2131585240)
                        Case i.ai(2131572294), i.ai(2131572299)
                            Version_f.Text = i.ai(2131572284)
                        Case i.ai(2131572258)
                            Version_f.Text = i.ai(2131585837)
                        Case i.ai(2131572244)
                            Version_f.Text = i.ai(2131572254)
                        Case i.ai(2131572724)
                            Version_f.Text = i.ai(2131586023)
                        Case i.ai(2131572734)
                            Version_f.Text = i.ai(2131582149)
                        ' Unknown book: strong red, and the chapter and verse fields keep their
                        ' previous values.
                        Case Else
                            LoadBox_f.BackColor = Drawing.Color.FromArgb(255, 160, 160)
                            Exit Sub
                    End Select
                End If

                ' Chapter and verse are copied even when out of range; only the color below
                ' reports the problem.
                Book_f.Text = schData
                Search_F.Text = strCustom

                ' Column 2 of the row at Version_f.SelectedIndex is read as the highest allowed
                ' chapter.
                carte = Val(Cartile(Version_f.SelectedIndex, 2))

                ' Val("") is 0, so a missing chapter is flagged like an out-of-range one; with a
                ' limit of 50, chapter "51" is flagged too. The verse is not range-checked here.
                If Val(schData) > carte Or Val(schData) < 1 Then
                    LoadBox_f.BackColor = Drawing.Color.FromArgb(255, 224, 224)
                Else
                    LoadBox_f.BackColor = Drawing.Color.FromArgb(255, 255, 255)
                End If
            End If


        End If




    End Sub


End Class
