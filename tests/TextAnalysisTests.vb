''' <summary>Job 7 (text analysis window) and 8 (button defaults).</summary>
Public Class TextAnalysisTests

    ''' <summary>Opens the text analysis window on the document's whole text (its final mark left out).</summary>
    Private Shared Function OpenParse(word As Microsoft.Office.Interop.Word.Application, ByRef library As StoryPlannerLibrary) As Form
        ' The checks work on the selection, so it must cover the text before ParseDoc.
        ' ChecksDoNothingWithoutASelection clears it later to show that each button reads it when
        ' clicked.
        word.Selection.Start = 0
        word.Selection.End = word.ActiveDocument.Content.End - 1
        ' library is passed ByRef so the caller can close the window and wait on this library's
        ' field.
        library = New StoryPlannerLibrary()
        library.ParseDoc(word)
        Return OpenedForm(library, "mfrmParse")
    End Function

    Private Shared Sub CloseParse(library As StoryPlannerLibrary, form As Form)
        Click(form, "btnExit")
        ' Waiting for the field to clear keeps the next OpenParse in a test from meeting this
        ' window.
        WaitFor(Function() Field(library, "mfrmParse") Is Nothing)
    End Sub

    ''' <summary>Clicks a check's button and waits for its DONE.</summary>
    Private Shared Sub RunCheck(form As Form, button As String)
        Click(form, button)
        ' lblDone shows DONE when a check finishes; the cancel test shows other texts in the same
        ' label.
        WaitFor(Function() Control(form, "lblDone").Text = "DONE")
    End Sub

    ''' <summary>The document's text with [ ] around the runs in the button's colour.</summary>
    Private Shared Function Marked(word As Microsoft.Office.Interop.Word.Application, form As Form, button As String) As String
        ' Marks are found by font colour: a check colours matches in its button's BackColor,
        ' converted here to Word's OLE colour number.
        Dim colour As Integer = Drawing.ColorTranslator.ToOle(Control(form, button).BackColor)
        Dim doc As Document = word.ActiveDocument
        Dim out As New Text.StringBuilder()
        Dim inside As Boolean = False
        ' Walks one character at a time up to Content.End - 2, the last character before the final
        ' paragraph mark. A "[" opens where coloured text begins and "]" closes where it ends, so
        ' "The dog saw" with only "dog" coloured gives "The [dog] saw".
        For position As Integer = 0 To doc.Content.End - 2
            Dim ch As Range = doc.Range(position, position + 1)
            If (ch.Font.Color = colour) <> inside Then
                out.Append(If(inside, "]", "["))
                inside = Not inside
            End If
            out.Append(ch.Text)
        Next
        ' Closes a run that is still open at the end of the text.
        Return out.ToString() & If(inside, "]", "")
    End Function

    ''' <summary>Runs a check on a one-paragraph document and returns what it marked.</summary>
    Private Shared Function Check(text As String, button As String, Optional setUp As Action(Of Form) = Nothing) As String
        Dim word As Microsoft.Office.Interop.Word.Application = WordWith(text)
        Dim library As StoryPlannerLibrary = Nothing
        Dim form As Form = OpenParse(word, library)
        Try
            ' setUp changes controls, so it runs on the window's thread.
            If setUp IsNot Nothing Then OnUi(form, Sub() setUp(form))
            RunCheck(form, button)
            Return Marked(word, form, button)
        Finally
            ' The window is closed even when the check or the marking fails, so the next test
            ' starts with none open.
            CloseParse(library, form)
        End Try
    End Function

    Private Shared Sub Complex(form As Form)
        DirectCast(Control(form, "rbComplex"), RadioButton).Checked = True
    End Sub

    <Fact>
    Public Sub RepetitionFastColoursRepeatedWords()
        ' Fast mode colours only the repeated word. "the" also repeats but is not marked, as
        ' ExcludedWordsNeverStartARepetition shows for such words.
        Assert.Equal("The [dog] saw the cat and the [dog] ran.",
                     Check("The dog saw the cat and the dog ran.", "btnRepetition"))
    End Sub

    <Fact>
    Public Sub RepetitionComplexColoursRepeatedWordRanges()
        ' Complex mode colours a range that includes the following space. Before a period the
        ' period is left out, as the second text shows.
        Assert.Equal("The [dog ]saw the cat and the [dog ]ran.",
                     Check("The dog saw the cat and the dog ran.", "btnRepetition", AddressOf Complex))
        Assert.Equal("The [dog ]saw the [dog]. It ran.", Check("The dog saw the dog. It ran.", "btnRepetition", AddressOf Complex))
    End Sub

    <Fact>
    Public Sub SentenceColoursSentencesOverMaxLength()
        ' With tbSentLength set to 5, "One two three." has 3 words and "Short one." has 2. Only
        ' the 9-word sentence is coloured, with its trailing space.
        Assert.Equal("One two three. [This sentence has far too many words in it. ]Short one.",
                     Check("One two three. This sentence has far too many words in it. Short one.", "btnSentence",
                           Sub(form) Control(form, "tbSentLength").Text = "5"))
    End Sub

    <Fact>
    Public Sub WasingFastColoursWasOrWereAndTheIngWord()
        ' "was cold" is not marked because no -ing word follows. The second text shows that a pair
        ' at the very end of the text is still found.
        Assert.Equal("She [was running] home. It was cold. They [were singing] loudly.",
                     Check("She was running home. It was cold. They were singing loudly.", "btnWasing"))
        Assert.Equal("They [were singing]", Check("They were singing", "btnWasing"))
    End Sub

    <Fact>
    Public Sub WasingComplexColoursBothWordRanges()
        ' The complex range includes the space after "running" but stops before the final period.
        Assert.Equal("She [was running ]home. It was cold. They [were singing].",
                     Check("She was running home. It was cold. They were singing.", "btnWasing", AddressOf Complex))
    End Sub

    <Fact>
    Public Sub WordListButtonColoursItsWords()
        ' Entries can span two words ("It was", "there were"), and "it" alone at the end is left
        ' unmarked, so entries match as wholes.
        Assert.Equal("[It was] cold and [there were] owls; nobody knew it.",
                     Check("It was cold and there were owls; nobody knew it.", "btnTA4"))
    End Sub

    ''' <summary>
    ''' In a text analysis window on the document: Change, pick a button, edit it on the window's
    ''' thread, Save, Exit; then the window is closed.
    ''' </summary>
    Private Shared Sub ChangeButton(word As Microsoft.Office.Interop.Word.Application, ByRef library As StoryPlannerLibrary,
                                    button As String, edit As Action(Of Form))
        Dim form As Form = OpenParse(word, library)
        Click(form, "btnChange")
        ' The defaults dialog is kept in a field of the analysis window itself, reached by the
        ' same field search used for library fields.
        Dim defaults As Form = OpenedForm(form, "frmBtnChange")
        Click(defaults, button)
        OnUi(defaults, Sub() edit(defaults))
        Click(defaults, "btnDef")
        Click(defaults, "btnExit")
        CloseParse(library, form)
    End Sub

    ''' <summary>Opens the next text analysis window, looks at it, closes it.</summary>
    Private Shared Sub NextWindow(word As Microsoft.Office.Interop.Word.Application, ByRef library As StoryPlannerLibrary,
                                  look As Action(Of Form))
        Dim form As Form = OpenParse(word, library)
        look(form)
        CloseParse(library, form)
    End Sub

    <Fact>
    Public Sub ChangeDefaultsSaveShowsInTheNextWindow()
        Dim word As Microsoft.Office.Interop.Word.Application = WordWith("A long night under the moon.")
        Dim library As StoryPlannerLibrary = Nothing
        Try
            ' Changing btn12 in the dialog relabels btnTA12 in the next window. tbSearchStr holds
            ' the words between commas, with commas at both ends.
            ChangeButton(word, library, "btn12", Sub(defaults)
                                                     Control(defaults, "tbText").Text = "Night"
                                                     Control(defaults, "tbSearchStr").Text = ", night, moon,"
                                                     Control(defaults, "tbHelp").Text = "Finds the night."
                                                 End Sub)
            NextWindow(word, library, Sub(form)
                                          Assert.Equal("Night", Control(form, "btnTA12").Text)
                                          RunCheck(form, "btnTA12")
                                          ' Each listed word found in the text is coloured, here
                                          ' "night" and "moon".
                                          Assert.Equal("A long [night] under the [moon].", Marked(word, form, "btnTA12"))
                                      End Sub)
        Finally
            ' CreateDefaults rewrites the button file, undoing the saved change for later tests.
            library.CreateDefaults()
        End Try
    End Sub

    <Fact>
    Public Sub ChangeDefaultsDeleteHidesAButtonAndResetBringsItBack()
        Dim word As Microsoft.Office.Interop.Word.Application = WordWith("He had gone.")
        Dim library As StoryPlannerLibrary = Nothing
        ' Delete is clicked inside edit, on the dialog's thread, after btn5 was chosen.
        ChangeButton(word, library, "btn5", Sub(defaults) DirectCast(Control(defaults, "btnDlt"), Button).PerformClick())
        NextWindow(word, library, Sub(form)
                                      Assert.False(Control(form, "btnTA5").Visible)
                                      ' Reset restores the defaults, so the third window shows
                                      ' btnTA5 again with its default label.
                                      Click(form, "btnReset")
                                  End Sub)
        NextWindow(word, library, Sub(form) Assert.Equal("Had", Control(form, "btnTA5").Text))
    End Sub

#Region "Rules the checks rest on"
    <Fact>
    Public Sub ExcludedWordsNeverStartARepetition()
        Const text As String = "The the and and had had was was is is a a dog dog ran."
        ' Every other word pair is made of excluded words, so only "dog" counts. Fast mode marks
        ' each "dog", and complex mode marks one run "dog dog " with its trailing space.
        Assert.Equal("The the and and had had was was is is a a [dog] [dog] ran.", Check(text, "btnRepetition"))
        Assert.Equal("The the and and had had was was is is a a [dog dog ]ran.", Check(text, "btnRepetition", AddressOf Complex))
    End Sub

    <Fact>
    Public Sub WordListsMatchWholeWordsAtTheTextsStartAndEnd()
        ' "glass", "cast" and "was" contain "as" but are not marked, since only whole words match.
        ' The text's first and last words are still found.
        Assert.Equal("[As] the glass was cast, she sat [as]",
                     Check("As the glass was cast, she sat as", "btnTA6"))
    End Sub

    <Fact>
    Public Sub RepetitionLooksOnlyWithinTheRepetitionRange()
        ' The two "dog"s start 57 characters apart (offsets 2 and 59). A range of 40 misses the
        ' pair and a range of 80 catches it.
        Const text As String = "A dog sat by the gate for a very long while before another dog came."
        Dim range As Func(Of String, Action(Of Form)) = Function(chars) Sub(form) Control(form, "tbRepChars").Text = chars
        Assert.Equal(text, Check(text, "btnRepetition", range("40")))
        Assert.Equal("A [dog] sat by the gate for a very long while before another [dog] came.",
                     Check(text, "btnRepetition", range("80")))
        ' A window that ends inside a word takes the whole word, in the text's second half too.
        Assert.Equal("Far away in a quiet town one [dog] ran and my [dog] sat.",
                     Check("Far away in a quiet town one dog ran and my dog sat.", "btnRepetition", range("17")))
        ' Complex mode keeps the same range limit, so it also finds nothing at 40.
        Assert.Equal(text, Check(text, "btnRepetition", Sub(form)
                                                            range("40")(form)
                                                            Complex(form)
                                                        End Sub))
    End Sub

    <Fact>
    Public Sub CancelStopsARunningCheck()
        ' 1500 repeats make the complex repetition check long enough to be still extracting words
        ' when Cancel is clicked.
        Dim word = WordWith(String.Join(" ", Enumerable.Repeat("The dog ran far.", 1500)))
        Dim library As StoryPlannerLibrary = Nothing
        Dim form As Form = OpenParse(word, library)
        OnUi(form, Sub() Complex(form))
        Click(form, "btnRepetition")
        ' Cancel waits until the label shows the check has started, so it stops a running check
        ' rather than an idle one.
        WaitFor(Function() Control(form, "lblDone").Text = "Extracting words from selection")
        Click(form, "btnCancel")
        WaitFor(Function() Control(form, "lblDone").Text = "CANCELED")
        CloseParse(library, form)
    End Sub

    <Fact>
    Public Sub ChecksDoNothingWithoutASelection()
        Dim word = WordWith("The dog saw the dog. It was a very long sentence of many words indeed.")
        Dim library As StoryPlannerLibrary = Nothing
        Dim form As Form = OpenParse(word, library)
        ' The selection is cleared after the window opens, so the checks see an empty selection
        ' when their buttons are clicked.
        word.Selection.End = 0
        For Each check As String In {"btnRepetition", "btnSentence"}
            Click(form, check)
        Next
        ' mthdRep and mthdSentence are the window's check threads. Both must end before asserting,
        ' so that an empty label means neither reported anything.
        WaitFor(Function() Not CType(Field(form, "mthdRep"), Threading.Thread).IsAlive AndAlso
                           Not CType(Field(form, "mthdSentence"), Threading.Thread).IsAlive)
        Assert.Equal("", Control(form, "lblDone").Text)
        Assert.Equal(-16777216, word.ActiveDocument.Content.Font.Color) ' automatic: nothing coloured
        CloseParse(library, form)
    End Sub
#End Region
End Class
