' Turns a typed quick reference into a book, chapter and verse selection as the user types, and
' colors the input box to show how usable it is. The text is first normalized, then split by a
' small phase counter into book characters, chapter digits and verse digits. The book part is
' resolved by a prefix match against the rows of Cartile, or, failing that, by a fixed list of
' abbreviations. The chosen book's chapter limit, read from Cartile, then decides the final color.
' Option Compare Text makes both the Like prefix test and the Select Case string matches ignore
' letter case.
Option Compare Text

Partial Public Class RBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses the text in Referinta into book, chapter and verse parts, fills carte, cap and
    ''' ver, and colors Referinta to report how usable the reference is.
    ''' </summary>
    Private Sub Referinta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Referinta.TextChanged

        Dim matchedBook As Integer
        Dim s As String
        ' Faza is the parsing phase: 1 collects the book, 2 the chapter, 3 the verse, and 4 stops
        ' all collecting so any further digits are ignored.
        Dim maxChapter As Integer, charBase As Integer, Faza As Integer
        Dim bookMatches As Integer
        ' Both parts start empty so that += can append to them and Len reports 0 until a digit
        ' arrives.
        Dim chapterText As String = String.Empty, verseText As String = String.Empty

        Faza = 1
        s = Referinta.Text

        ' The four replaced code points below are 536 to 539.
        charBase = 530

        ' The replacements run before any length test, so the lengths checked below count the
        ' replacement text rather than the typed characters.
        s = s.Replace(ChrW(charBase + 7), i.ai(2131580908))
        s = s.Replace(ChrW(charBase + 9), i.ai(2131580887))
        s = s.Replace(ChrW(charBase + 6), i.ai(2131580894))
        s = s.Replace(ChrW(charBase + 8), i.ai(2131580865))

        ' An empty box is shown white, and a single character is shown strong pink (255,160,160);
        ' neither case is parsed, and carte, cap and ver keep their earlier values.
        If Len(s) = 0 Then
            Referinta.BackColor = Drawing.Color.FromArgb(255, 255, 255)
        ElseIf Len(s) = 1 Then
            Referinta.BackColor = Drawing.Color.FromArgb(255, 160, 160)
        Else
            ' Inside this Else the length is always at least 2, so this test always passes.
            If Len(s) > 1 Then
                ' The first character always goes to the book part, whatever it is, so a leading
                ' digit such as in "1Ab" stays part of the book name.
                Dim strBookVal As String = Microsoft.VisualBasic.Left(s, 1)
                s = Microsoft.VisualBasic.Right(s, Len(s) - 1)
                Dim ii As Integer, charCode As Integer
                Dim s1 As String

                ' Example trace for "Ab 12:5": "A" is taken above and "b" is appended. The space
                ' moves Faza to 2, "1" and "2" build chapter "12", the colon moves Faza to 3, and
                ' "5" becomes the verse.
                For ii = 1 To Len(s)
                    s1 = Mid(s, ii, 1)
                    charCode = Asc(s1)
                    ' Codes above 64 cover letters and the symbols after '@'. They are collected
                    ' only in phase 1 and are dropped in later phases.
                    If Faza = 1 And charCode > 64 Then strBookVal += s1
                    ' A digit starts or extends the chapter only once the book has at least two
                    ' characters, which also lets "Ab12" move straight to phase 2 without a
                    ' separator. For "12", the "2" is dropped and the book stays "1".
                    If Faza < 3 And charCode > 47 And charCode < 58 And Len(strBookVal) > 1 Then
                        chapterText += s1
                        Faza = 2
                    End If
                    If Faza = 3 And charCode > 47 And charCode < 58 Then verseText += s1

                    ' And binds tighter than Or, so this is true for codes 1 to 47 (space and most
                    ' punctuation) or 58 to 64 (such as ':' and ';'); letters and digits never
                    ' match.
                    If charCode > 0 And charCode < 48 Or charCode > 57 And charCode < 65 Then
                        ' A separator advances the phase only when the current part is non-empty,
                        ' so repeated separators such as ", " count as one.
                        If Faza = 1 And Len(strBookVal) > 1 Then
                            Faza = 2
                        ElseIf Faza = 2 And Len(chapterText) > 0 Then
                            Faza = 3
                        ElseIf Faza = 3 And Len(verseText) > 0 Then
                            Faza = 4
                        End If
                    End If
                Next ii

                ' Each row from 0 through MaxCarti inclusive is tested, and bookMatches counts how
                ' many of their names start with the typed book text.
                bookMatches = 0
                Dim s2 As String
                For ii = 0 To MaxCarti
                    s2 = Cartile(ii, 0)
                    ' A space in the second position is removed, so a name stored as "1 Xy" is
                    ' compared as "1Xy" and matches typed "1x".
                    If Mid(s2, 2, 1) = " " Then s2 = Microsoft.VisualBasic.Left(s2, 1) + Microsoft.VisualBasic.Right(s2, Len(s2) - 2)
                    ' Under Option Compare Text this Like is a case-insensitive prefix test. Typed
                    ' pattern characters are bracketed, so they match only themselves.
                    ' matchedBook keeps the last match, but it is used only when exactly one book
                    ' matched.
                    If s2 Like System.Text.RegularExpressions.Regex.Replace(strBookVal, "[\[?*#]", "[$0]") & "*" Then bookMatches += 1 : matchedBook = ii
                Next ii
                ' Zero matches and several matches both fall through to the abbreviation list, so
                ' an ambiguous prefix can still resolve through a fixed alias.
                If bookMatches = 1 Then
                    carte.Text = Cartile(matchedBook, 0)
                Else
                    ' The lowercased book text is compared whole, not as a prefix; each Case lists
                    ' alternative spellings that map to one book text.
                    Select Case LCase(strBookVal)
                        Case i.ai(2131574860)
                            carte.Text = i.ai(2131581687)
                        Case i.ai(2131574838), i.ai(2131574843), i.ai(2131574831), i.ai(2131574801), i.ai(2131574811), i.ai(2131574795), i.ai(2131575266), i.ai(2131575252)
                            carte.Text = i.ai(2131579336)
                            carte.Text = i.ai(2131575257)
                        Case i.ai(2131575244), i.ai(2131575222)
                            carte.Text = i.ai(2131582241)
                        Case i.ai(2131575227)
                            carte.Text = i.ai(2131582439)
                        Case i.ai(2131575213)
                            carte.Text = i.ai(2131582395)
                        Case i.ai(2131575191)
                            carte.Text = i.ai(2131581677)
                        Case i.ai(2131575193), i.ai(2131575170), i.ai(2131575158), i.ai(2131575160), i.ai(2131575138), i.ai(2131575122), i.ai(2131575093), i.ai(2131575103)
                            carte.Text = i.ai(2131579284)
                            carte.Text = i.ai(2131575072)
                        Case i.ai(2131575063), i.ai(2131575065)
                            carte.Text = i.ai(2131582238)
                        Case i.ai(2131575042)
                            carte.Text = i.ai(2131582405)
                        Case i.ai(2131578612)
                            carte.Text = i.ai(2131582354)
                        Case i.ai(2131578622)
                            carte.Text = i.ai(2131581659)
                        Case i.ai(2131578592), i.ai(2131578602), i.ai(2131578586)
                            carte.Text = i.ai(2131581613)
                        Case i.ai(2131578557), i.ai(2131578532), i.ai(2131578537), i.ai(2131578514), i.ai(2131578503), i.ai(2131578484), i.ai(2131578459), i.ai(2131578422), i.ai(2131578404), i.ai(2131578410)
                            carte.Text = i.ai(2131582630)
                        Case i.ai(2131578380)
                            carte.Text = i.ai(2131582499)
                        Case i.ai(2131578871)
                            carte.Text = i.ai(2131578975)
                        Case i.ai(2131578878)
                            carte.Text = i.ai(2131582310)
                        Case i.ai(2131578848)
                            carte.Text = i.ai(2131581975)
                        Case i.ai(2131578858), i.ai(2131578841), i.ai(2131578828), i.ai(2131578807), i.ai(2131578809), i.ai(2131578799), i.ai(2131578774), i.ai(2131578777)
                            carte.Text = i.ai(2131579054)
                            carte.Text = i.ai(2131578755)
                        Case i.ai(2131578737), i.ai(2131578720)
                            carte.Text = i.ai(2131582088)
                            carte.Text = i.ai(2131578706)
                        Case i.ai(2131578703), i.ai(2131578686)
                            carte.Text = i.ai(2131582061)
                            carte.Text = i.ai(2131578664)
                        Case i.ai(2131578629), i.ai(2131578635), i.ai(2131578098), i.ai(2131578081), i.ai(2131578091)
                            carte.Text = i.ai(2131582863)
                            carte.Text = i.ai(2131578077)
                        Case i.ai(2131578048), i.ai(2131578036), i.ai(2131578047), i.ai(2131578019), i.ai(2131578026)
                            carte.Text = i.ai(2131582810)
                            carte.Text = i.ai(2131578012)
                        Case i.ai(2131577984), i.ai(2131577995)
                            carte.Text = i.ai(2131582282)
                        Case i.ai(2131577983), i.ai(2131577952), i.ai(2131577963)
                            carte.Text = i.ai(2131582965)
                            carte.Text = i.ai(2131577948)
                        Case i.ai(2131577921)
                            carte.Text = i.ai(2131581617)
                        Case i.ai(2131577928), i.ai(2131577906), i.ai(2131577901)
                            carte.Text = i.ai(2131578924)
                        Case i.ai(2131577876)
                            carte.Text = i.ai(2131579016)
                        Case i.ai(2131577887)
                            carte.Text = i.ai(2131582185)
                        Case i.ai(2131577862)
                            carte.Text = i.ai(2131582766)
                        Case i.ai(2131577865)
                            carte.Text = i.ai(2131582194)
                        Case i.ai(2131578352)
                            carte.Text = i.ai(2131582727)
                        Case i.ai(2131578363), i.ai(2131578351), i.ai(2131578323), i.ai(2131578311), i.ai(2131578298), i.ai(2131578265), i.ai(2131578254), i.ai(2131578239), i.ai(2131578220), i.ai(2131578205)
                            carte.Text = i.ai(2131585577)
                        Case i.ai(2131578183)
                            carte.Text = i.ai(2131582098)
                        Case i.ai(2131578190)
                            carte.Text = i.ai(2131578889)
                        Case i.ai(2131578161), i.ai(2131578168)
                            carte.Text = i.ai(2131582325)
                        Case i.ai(2131578156), i.ai(2131578139), i.ai(2131578125), i.ai(2131577587), i.ai(2131577569), i.ai(2131577579)
                            carte.Text = i.ai(2131582820)
                            carte.Text = i.ai(2131577566)
                        Case i.ai(2131577548), i.ai(2131577522)
                            carte.Text = i.ai(2131582719)
                            carte.Text = i.ai(2131577504)
                        Case i.ai(2131577494), i.ai(2131577477), i.ai(2131577487), i.ai(2131577466), i.ai(2131577448), i.ai(2131577427)
                            carte.Text = i.ai(2131579037)
                            carte.Text = i.ai(2131577412)
                        Case i.ai(2131577395), i.ai(2131577377), i.ai(2131577366)
                            carte.Text = i.ai(2131578976)
                            carte.Text = i.ai(2131577369)
                        Case i.ai(2131577359), i.ai(2131577852), i.ai(2131577832), i.ai(2131577821), i.ai(2131577799)
                            carte.Text = i.ai(2131579248)
                            carte.Text = i.ai(2131577803)
                        Case i.ai(2131577766), i.ai(2131577751), i.ai(2131577731), i.ai(2131577716), i.ai(2131577726)
                            carte.Text = i.ai(2131579243)
                            carte.Text = i.ai(2131577698)
                        Case i.ai(2131577689), i.ai(2131577666), i.ai(2131577654), i.ai(2131577656), i.ai(2131577647)
                            carte.Text = i.ai(2131579202)
                            carte.Text = i.ai(2131577617)
                        Case i.ai(2131577607), i.ai(2131577073), i.ai(2131577058), i.ai(2131577044)
                            carte.Text = i.ai(2131582669)
                            carte.Text = i.ai(2131577054)
                        Case i.ai(2131577035), i.ai(2131577019), i.ai(2131576994), i.ai(2131576979)
                            carte.Text = i.ai(2131576986)
                            carte.Text = i.ai(2131582539)
                        Case i.ai(2131576970), i.ai(2131576953), i.ai(2131576941), i.ai(2131576916), i.ai(2131576927), i.ai(2131576897)
                            carte.Text = i.ai(2131582941)
                            carte.Text = i.ai(2131576885)
                        Case i.ai(2131576889), i.ai(2131576877)
                            carte.Text = i.ai(2131578928)
                            carte.Text = i.ai(2131576860)
                        Case i.ai(2131576847), i.ai(2131577328), i.ai(2131577319), i.ai(2131577321)
                            carte.Text = i.ai(2131582887)
                            carte.Text = i.ai(2131577299)
                        Case i.ai(2131577286), i.ai(2131577271), i.ai(2131577254), i.ai(2131577258), i.ai(2131577228), i.ai(2131577202), i.ai(2131577189)
                            carte.Text = i.ai(2131582677)
                            carte.Text = i.ai(2131577198)
                        Case i.ai(2131577152), i.ai(2131577141), i.ai(2131577145), i.ai(2131577123), i.ai(2131577109), i.ai(2131577115)
                            carte.Text = i.ai(2131579387)
                            carte.Text = i.ai(2131577101)
                        Case i.ai(2131572464), i.ai(2131572453), i.ai(2131572457), i.ai(2131572435), i.ai(2131572421), i.ai(2131572427)
                            carte.Text = i.ai(2131579344)
                            carte.Text = i.ai(2131572413)
                        Case i.ai(2131572384)
                            carte.Text = i.ai(2131582571)
                        Case i.ai(2131572395)
                            carte.Text = i.ai(2131585976)
                        Case i.ai(2131572381), i.ai(2131572353)
                            carte.Text = i.ai(2131572342)
                        Case i.ai(2131572331), i.ai(2131572317)
                            carte.Text = i.ai(2131585240)
                        Case i.ai(2131572294), i.ai(2131572299)
                            carte.Text = i.ai(2131572284)
                        Case i.ai(2131572258)
                            carte.Text = i.ai(2131585837)
                        Case i.ai(2131572244)
                            carte.Text = i.ai(2131572254)
                        Case i.ai(2131572724)
                            carte.Text = i.ai(2131586023)
                        Case i.ai(2131572734)
                            carte.Text = i.ai(2131582149)
                        ' An unrecognized book turns the box strong pink and exits before cap, ver
                        ' and the chapter check, so those fields keep their previous contents.
                        Case Else
                            Referinta.BackColor = Drawing.Color.FromArgb(255, 160, 160)
                            Exit Sub
                    End Select
                End If

                ' These are set even when empty, so a reference with a book but no numbers clears
                ' the chapter and verse fields.
                cap.Text = chapterText
                ver.Text = verseText

                ' Column 2 of the row at carte.SelectedIndex is read as the highest allowed
                ' chapter.
                maxChapter = Val(Cartile(carte.SelectedIndex, 2))

                ' Val of the digit-only chapter text gives 0 when it is empty, so a missing
                ' chapter fails the "< 1" test. With a maximum of 50, chapter "51" also gives
                ' light pink (255,224,224), while "50" gives white.
                If Val(chapterText) > maxChapter Or Val(chapterText) < 1 Then
                    Referinta.BackColor = Drawing.Color.FromArgb(255, 224, 224)
                Else
                    Referinta.BackColor = Drawing.Color.FromArgb(255, 255, 255)
                End If
            End If


        End If




    End Sub


End Class
