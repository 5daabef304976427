Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports RoBible

''' <summary>
''' Tests drive RBForm directly through its controls and fields, with its files laid out on disk
''' beforehand; message boxes are closed by a timer so that no test blocks on one.
''' </summary>
Public Class RBFormTests

    ''' <summary>
    ''' The path comes from RBForm's assembly location, so the tests and the form agree on the
    ''' folder whatever the working directory is.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetDirectoryName(GetType(RBForm).Assembly.Location), "Bible")
    ''' <summary>
    ''' Each non-RBForm window that CloseMessages closes is counted here once; tests clear it before
    ''' an action whose messages they count.
    ''' </summary>
    Private ReadOnly messages As New HashSet(Of Form)

    ' Lays out the program's Bible folder: the translations' files, PopTitle.ini if asked, Configuration.ini.
    Private Shared Sub Bible(ByVal settings As String, ByVal popTitle As Boolean, ByVal ParamArray translations() As String)
        ' Deleting first keeps files such as PopTitle.ini or ASV.ROB from an earlier test out of
        ' this one.
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        Directory.CreateDirectory(Path.Combine(Folder, "Bibles"))
        For Each translation As String In translations
            ' The files are empty, so the translation is listed but holds no database, and opening
            ' it gives one message.
            File.WriteAllText(Path.Combine(Folder, "Bibles", translation & ".ROB"), "")
        Next
        If popTitle Then File.WriteAllText(Path.Combine(Folder, "PopTitle.ini"), "")
        ' Settings are joined with vbLf under a [Fonts] section, e.g. "LastBookCol=1" gives the
        ' two lines "[Fonts]" and "LastBookCol=1".
        File.WriteAllText(Path.Combine(Folder, "Configuration.ini"), "[Fonts]" & vbLf & settings)
    End Sub

    ' Runs the action, closing and counting each message box that it opens.
    Private Sub CloseMessages(ByVal action As Action)
        ' The Tick handler runs on the form's message loop, which a modal box keeps pumping, so it
        ' can close the box while action is still blocked inside it; disposing the timer after
        ' action returns stops the ticks.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' ToList takes a snapshot, since closing a form removes it
                                       ' from OpenForms during the loop.
                                       For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) TypeOf f IsNot RBForm).ToList()
                                           ' A box already closed but still listed on a later tick
                                           ' is neither closed again nor counted twice.
                                           If messages.Add(box) Then box.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

    Private Function Start() As RBForm
        Dim form As New RBForm
        ' Show runs the form's start-up, which may open the messages the tests count, so it goes
        ' through CloseMessages.
        CloseMessages(AddressOf form.Show)
        Return form
    End Function

    ' One book, as a translation's StudyBook table gives it, selected in the book list.
    Private Shared Sub OneBook(ByVal form As RBForm)
        ' Only row 0 of Cartile is filled, with MaxCarti 0 and one list entry, so list index 0
        ' matches row 0.
        form.Cartile(0, 0) = "Genesis" : form.Cartile(0, 2) = "50" : form.Cartile(0, 3) = "Gen" : form.Cartile(0, 4) = "1"
        form.MaxCarti = 0
        form.carte.Items.Add("Genesis")
        form.carte.SelectedIndex = 0
    End Sub

    ' Raises a control's event as the control itself does, e.g. OnClick.
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        ' Finds the non-public On method taking exactly e's runtime type, e.g.
        ' OnKeyDown(KeyEventArgs), so handlers run without the control being shown or focused.
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub StartListsTheTranslationsAndChoicesAndReadsTheDisplayOptions()
        Bible("LaunchSplash=1" & vbLf & "LaunchHelpSearch=0" & vbLf & "HelpReadingLaunch=-1", True, "KJV")
        Using form As RBForm = Start()
            Assert.True(form.Visible)
            Assert.Equal({"KJV"}, form.traducere.Items.Cast(Of String)())
            Assert.Equal(4, form.domeniul.Items.Count)
            Assert.Equal(3, form.SursaCpy.Items.Count)
            Assert.Equal({True, False, False, True, False, False, True, True, False}, Enumerable.Range(0, form.FormaCpy.Items.Count).Select(Function(k) form.FormaCpy.GetItemChecked(k)))
            Assert.Equal({True, False, True}, {form.paragrafe.Checked, form.titluri.Checked, form.note.Checked})
            ' KJV.ROB holds no database, so the program says that it can't open it.
            Assert.Equal(1, messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub StartClosesAfterItsMessageWithoutKjvOrPopTitle()
        ' withKjv False lays out ASV with PopTitle.ini; True lays out KJV without it; either way
        ' start shows one message and leaves the form hidden.
        For Each withKjv As Boolean In {False, True}
            Bible("", Not withKjv, If(withKjv, {"KJV"}, {"ASV"}))
            ' The same test instance runs both cases, so the first case's count is cleared.
            messages.Clear()
            Using form As RBForm = Start()
                Assert.Equal(1, messages.Count)
                Assert.False(form.Visible)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub StartWithASavedBookSwitchesToAsvWhenItIsThere()
        ' The saved choice is KJV, yet with ASV present and LastBookCol saved, start lands on ASV.
        Bible("LastBibleSelected=KJV" & vbLf & "LastBookCol=1", True, "KJV", "ASV")
        Using form As RBForm = Start()
            Assert.Equal("ASV", form.traducere.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExitSavesTheTranslationAndDisplayOptionsForTheNextStart()
        Bible("", True, "KJV", "ASV")
        Using form As RBForm = Start()
            ' With no launch keys saved yet, the display options start on.
            Assert.Equal({True, True, True}, {form.paragrafe.Checked, form.titluri.Checked, form.note.Checked})
            ' Choosing ASV opens ASV.ROB, which fails with a message, hence CloseMessages.
            CloseMessages(Sub() form.traducere.Text = "ASV")
            form.paragrafe.Checked = True
            form.titluri.Checked = True
            form.note.Checked = False
            form.inchide.PerformClick()
            Assert.False(form.Visible)
        End Using
        ' Bible is not called between the starts, so this start reads the Configuration.ini the
        ' first form left behind.
        Using form As RBForm = Start()
            Assert.Equal("ASV", form.traducere.Text)
            Assert.Equal({True, True, False}, {form.paragrafe.Checked, form.titluri.Checked, form.note.Checked})
        End Using
    End Sub

    <Fact>
    Public Sub ATranslationThatCannotBeOpenedLeavesNoBooksToCopyOrSearch()
        Bible("", True, "KJV", "ASV")
        Using form As RBForm = Start()
            ' A book is loaded first so that there is a list for the failed switch to empty.
            OneBook(form)
            ' ASV.ROB holds no database: its book list is emptied, so copying and searching do nothing.
            messages.Clear()
            CloseMessages(Sub() form.traducere.Text = "ASV")
            Assert.Equal(1, messages.Count)
            Assert.Empty(form.carte.Items)
            ' Verse and search inputs are filled so the handlers have something to act on; the
            ' empty RefSrc shows the search found nothing.
            form.ver1.Text = "1"
            Raise(form.copiaza, "OnClick", EventArgs.Empty)
            form.fullSearch.Text = "lumina"
            Raise(form.cautare, "OnClick", EventArgs.Empty)
            Assert.Equal("", form.RefSrc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WildcardsCheckAndLockMatchCaseAndClearAndLockWholeWords()
        ' The form is built but not shown, so no Bible folder is needed.
        Using form As New RBForm
            form.charsCb.Checked = True
            Assert.Equal({True, False, False, False}, {form.caseCb.Checked, form.caseCb.Enabled, form.wordsCb.Checked, form.wordsCb.Enabled})
            form.charsCb.Checked = False
            Assert.Equal({True, True}, {form.caseCb.Enabled, form.wordsCb.Enabled})
        End Using
    End Sub

    <Fact>
    Public Sub CopySourceOtherThanVersesDisablesTheCopyOptionsAndVerseBoxes()
        Bible("", True, "KJV")
        Using form As RBForm = Start()
            Dim copyControls As Control() = {form.FormaCpy, form.ver1, form.ver2}
            form.SursaCpy.SelectedIndex = 1
            Assert.All(copyControls, Sub(c) Assert.False(c.Enabled))
            form.SursaCpy.SelectedIndex = 0
            Assert.All(copyControls, Sub(c) Assert.True(c.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub CtrlKeysInTheSearchBoxPutBracketsAndPunctuationAtTheCaret()
        Using form As New RBForm
            Dim box As TextBox = form.fullSearch
            ' "abcd" with "bc" selected: Ctrl+Oem1 replaces the selection with "[", giving "a[d",
            ' and the caret lands at 2, just after the inserted character.
            For Each press As Tuple(Of Keys, String) In {Tuple.Create(Keys.Oem1, "a[d"), Tuple.Create(Keys.Oem1 Or Keys.Shift, "a;d"),
                                                        Tuple.Create(Keys.OemQuotes, "a]d"), Tuple.Create(Keys.OemQuotes Or Keys.Shift, "a'd")}
                box.Text = "abcd"
                box.Select(1, 2)
                Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Control Or press.Item1))
                Assert.Equal(press.Item2, box.Text)
                Assert.Equal(2, box.SelectionStart)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub QuickReferenceBoxColoursEmptyOneCharacterAndUnknownBook()
        Using form As New RBForm
            Dim box As TextBox = form.Referinta
            box.Text = "G"
            ' One character gives pink (255, 160, 160), an empty box white, and an unknown book
            ' pink again.
            Assert.Equal(Color.FromArgb(255, 160, 160), box.BackColor)
            box.Text = ""
            Assert.Equal(Color.FromArgb(255, 255, 255), box.BackColor)
            box.Text = "Xyz 3:16"
            Assert.Equal(Color.FromArgb(255, 160, 160), box.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub VerseListMovesAndDeletesKeepTheRowsInStepAndTheMoveButtonsFollowTheSelection()
        Bible("", True, "KJV")
        Using form As RBForm = Start()
            OneBook(form)
            For Each chapter As String In {"1", "2", "3"}
                ' Verse 0 is the whole chapter: the label names the chapter alone.
                form.cap.Text = chapter : form.ver.Text = "0"
                ' Each click adds a row to both BmkList and BmkTab.
                Raise(form.adauga, "OnClick", EventArgs.Empty)
            Next
            ' Column 2 of BmkTab holds the chapter in this test, so rows lists the chapters in
            ' list order.
            Dim rows = Function() Enumerable.Range(0, form.BmkList.Items.Count).Select(Function(k) form.BmkTab(k, 2)).ToArray()
            ' Each list item must hold NUL, the row's column 2 and " ; KJV", so a move or delete
            ' that shifts only one of the two fails here.
            Dim inStep = Sub() Assert.All(Enumerable.Range(0, form.BmkList.Items.Count), Sub(k) Assert.Contains(ChrW(0) & form.BmkTab(k, 2) & " ; KJV", form.BmkList.Items(k).ToString()))
            Assert.Equal({True, False}, {form.MoveUp.Enabled, form.MoveDn.Enabled})
            ' The last row, chapter 3 at index 2, moves up to 1 and stays selected, giving 1, 3,
            ' 2.
            Raise(form.MoveUp, "OnClick", EventArgs.Empty)
            Assert.Equal({"1", "3", "2"}, rows())
            inStep()
            Assert.Equal({1, True, True}, {form.BmkList.SelectedIndex, form.MoveUp.Enabled, form.MoveDn.Enabled})
            form.BmkList.SelectedIndex = 0
            Assert.Equal({False, True}, {form.MoveUp.Enabled, form.MoveDn.Enabled})
            ' Chapter 1 at index 0 moves down to 1, giving 3, 1, 2; the selection follows it.
            Raise(form.MoveDn, "OnClick", EventArgs.Empty)
            Assert.Equal({"3", "1", "2"}, rows())
            inStep()
            ' The selected row, chapter 1, is removed, leaving 3, 2.
            Raise(form.extrage, "OnClick", EventArgs.Empty)
            Assert.Equal({"3", "2"}, rows())
            inStep()
        End Using
    End Sub

    <Fact>
    Public Sub IniDataRoundTripsAValueAndAMissingKeyReadsEmpty()
        Dim file As String = Path.Combine(Path.GetTempPath(), "robible-tests.ini")
        ' Deleting a missing file does not throw, so the write below always starts from no file.
        IO.File.Delete(file)
        Using form As New RBForm
            form.WriteIniData(file, "Fonts", "Name", "Arial")
            Assert.Equal("Arial", form.ReadIniData(file, "Fonts", "Name"))
            ' Size was never written, so it reads as empty.
            Assert.Equal("", form.ReadIniData(file, "Fonts", "Size"))
        End Using
    End Sub

End Class
