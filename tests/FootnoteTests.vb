''' <summary>Jobs 9 (Insert Note) and 10 (notes from a file) in the footnote window.</summary>
Public Class FootnoteTests
    Private ReadOnly L As String = ChrW(1), N As String = ChrW(2), P As String = vbCr

    Private Function OpenFootnotes(word As Microsoft.Office.Interop.Word.Application) As Form
        Dim library As New StoryPlannerLibrary()
        ' CreateFootnote aborts a window thread still ending, and that thread's catch then waits on
        ' a message box; a user never reopens the window that fast.
        If gthdFootnote IsNot Nothing Then WaitFor(Function() Not gthdFootnote.IsAlive)
        library.CreateFootnote(word)
        Return OpenedForm(library, "mfrmFootnote")
    End Function

    ''' <summary>
    ''' Picks the notes file as Open would, ticks the given box, clicks Insert and waits for the
    ''' thread; returns the texts of the message boxes it showed, which are closed as they come.
    ''' </summary>
    Private Function InsertFromFile(form As Form, box As String, ParamArray lines As String()) As List(Of String)
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(file, lines)
        ' The file dialog is skipped by writing the form's private path field directly; if the
        ' name stops matching, GetField returns Nothing and SetValue throws.
        GetType(FootNoteForm).GetField("mstrnotesfilepath", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, file)
        OnUi(form, Sub()
                       DirectCast(Control(form, "TabControl1"), TabControl).SelectedIndex = 1
                       Control(form, "tbNFFFilePath").Text = file
                       ' Late binding through Object lets one line tick either a CheckBox or a
                       ' RadioButton, such as cbBlankLine, rbFootType or rbEbook.
                       Dim ticked As Object = Control(form, box)
                       ticked.Checked = True
                   End Sub)
        Dim messages As New List(Of String)
        ' A box stays in OpenForms until its Close runs on its own thread, so this set keeps a box
        ' from being recorded twice.
        Dim closed As New HashSet(Of Form)
        Dim done As Boolean = False
        Dim closeBoxes As Threading.ThreadStart =
            Sub()
                Do Until done
                    Try
                        ' ToList takes a snapshot, but the Cast enumeration can still see
                        ' OpenForms change, which the Catch below absorbs.
                        For Each shown As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                            If shown.GetType().Name = "MessageBoxForm" AndAlso shown.Visible AndAlso closed.Add(shown) Then
                                messages.Add(CStr(Field(shown, "msgbox_text")))
                                OnUi(shown, Sub() shown.Close())
                            End If
                        Next
                    Catch ex As InvalidOperationException ' the list changed while it was read
                    End Try
                    Threading.Thread.Sleep(50)
                Loop
            End Sub
        Dim closer As New Threading.Thread(closeBoxes)
        closer.Start()
        Try
            Click(form, "btnNFFInsert")
            ' Click returns before the insert finishes, so the test waits on the form's insert
            ' thread before reading the document.
            WaitFor(Function() Not DirectCast(Field(form, "mthdInsertFromFile"), Threading.Thread).IsAlive)
        Finally
            ' Stopping and joining the closer here means messages is complete before it is
            ' returned, even if the click or the wait throws.
            done = True
            closer.Join()
            IO.File.Delete(file)
        End Try
        Return messages
    End Function

    ''' <summary>
    ''' Asserts the document's text, where its superscript characters are and the next note
    ''' number, then closes the window.
    ''' </summary>
    Private Sub AssertDocument(form As Form, doc As Document, text As String, nextNumber As String, ParamArray raised As Integer())
        Try
            Assert.Equal(text, doc.Content.Text)
            ' Any nonzero value counts as raised, so a span reported as True (-1) or as undefined
            ' is listed.
            Assert.Equal(raised, Enumerable.Range(0, text.Length).Where(Function(i) doc.Range(i, i + 1).Font.Superscript <> 0))
            Assert.Equal(nextNumber, Control(form, "tbINnbr").Text)
        Finally
            OnUi(form, Sub() form.Close())
        End Try
    End Sub

    <Fact>
    Public Sub InsertNoteFramesANoteAfterTheParagraphAndPastEarlierNotes()
        Dim word = WordWith("Alpha beta.", "Gamma delta.")
        word.Selection.Start = 5 : word.Selection.End = 5
        Dim form As Form = OpenFootnotes(word)
        Click(form, "btnINinsert")
        Assert.Equal("Alpha1 beta." & P & L & "1 " & P & L & "Gamma delta." & P & P, word.ActiveDocument.Content.Text)
        ' "Alpha1 beta." is 12 characters and the mark sits at 12, so L is at 13, "1 " at 14–15
        ' and the next mark at 16. The selection therefore ends up after the note's number and
        ' space.
        Assert.Equal(16, word.Selection.Start)

        word.Selection.Start = 12 : word.Selection.End = 12
        Click(form, "btnINinsert")
        ' The second note goes past the first one's paragraph, whose line takes its number's superscript.
        AssertDocument(form, word.ActiveDocument, "Alpha1 beta.2" & P & L & "1 " & P & L & "2 " & P & L & L & "Gamma delta." & P & P & P,
                       "3", 5, 12, 14, 15, 18, 19)
    End Sub

    <Fact>
    Public Sub EbookNotesFromAFileGoAfterEachPhrasesParagraphWithABlankLine()
        Dim word = WordWith("The dark night fell.", "A river ran by the town.")
        Dim form As Form = OpenFootnotes(word)
        ' The file lists river first, yet night gets note 1, so notes are numbered in document
        ' order.
        Assert.Empty(InsertFromFile(form, "cbBlankLine", "river~Water", "night ~ Darkness falls"))
        AssertDocument(form, word.ActiveDocument, "The dark night1 fell." & P & L & "1 Darkness falls" & P & P &
                       L & "A river2 ran by the town." & P & L & "2 Water" & P & P & L & P, "3", 14, 22, 23, 49, 68, 69)
    End Sub

    <Theory>
    <InlineData("rbFootType", True)>
    <InlineData("rbEndType", False)>
    Public Sub HardcopyNotesFromAFileAreWordNotesAtEachPhrase(noteType As String, footnotes As Boolean)
        Dim word = WordWith("The dark night fell.", "A river ran by the town.")
        Dim form As Form = OpenFootnotes(word)
        OnUi(form, Sub() DirectCast(Control(form, "rbHbook"), RadioButton).Checked = True)
        Assert.Empty(InsertFromFile(form, noteType, "night~Darkness falls", "river~Water"))
        Dim doc As Document = word.ActiveDocument
        Dim notes As Notes = If(footnotes, doc.Footnotes, doc.Endnotes)
        Assert.Equal(0, If(footnotes, doc.Endnotes, doc.Footnotes).Count)
        Assert.Equal({"Darkness falls", "Water"}, notes.Cast(Of Note)().Select(Function(n) n.Text))
        ' "The dark night" is 14 characters, so the first mark is at 14. The second follows "
        ' fell.", the paragraph mark and "A river" at 29.
        Assert.Equal({14, 29}, notes.Cast(Of Note)().Select(Function(n) n.Reference.Start))
        ' Word notes leave the window's next number at "1".
        AssertDocument(form, doc, "The dark night" & N & " fell." & P & "A river" & N & " ran by the town." & P & P, "1", 14, 29)
    End Sub

    <Fact>
    Public Sub FileLinesNeedOneTildeARepeatKeepsTheFirstNoteAndAMissingPhraseIsReported()
        Dim word = WordWith("Night fell.")
        Dim form As Form = OpenFootnotes(word)
        ' Lines without exactly one tilde and the empty line produce no message. The repeated
        ' phrase is reported once, and each missing phrase is reported separately.
        Dim messages As List(Of String) = InsertFromFile(form, "rbEbook", "night~Dark", "no tilde here", "a~b~c", "", "night~Other", "moon~Absent", "sun~Absent")
        Assert.Equal({"The following phrase occurs multiple times in the footnotes file. 'night'",
                      "Phrase 'moon' does not exist in document.", "Phrase 'sun' does not exist in document."}, messages)
        ' "night" matched "Night", so the match ignores case. The note's line and number land at
        ' 13 and 14.
        AssertDocument(form, word.ActiveDocument, "Night1 fell." & P & L & "1 Dark" & P & L & P, "2", 5, 13, 14)
    End Sub
End Class
