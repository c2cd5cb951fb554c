''' <summary>Jobs 2 to 6: the read-only help windows for emotions, body language, mental disorders,
''' characters and dramatic elements.</summary>
Public Class HelpWindowTests

    ''' <summary>Checks the title of the window the library keeps in the field and returns its text,
    ''' then closes it with Exit.</summary>
    Private Function WindowText(library As StoryPlannerLibrary, fieldName As String, title As String) As String
        ' OpenedForm returns only after the window is visible, has its handle on another thread
        ' and that thread runs a message loop, so the reads and the click below reach a window
        ' that can answer.
        Dim window As Form = FormDriver.OpenedForm(library, fieldName)
        Dim text As String = Nothing
        FormDriver.OnUi(window, Sub() text = window.Text & vbLf & FormDriver.Control(window, "tbShowHelp").Text)
        FormDriver.Click(window, "btnExit")
        ' Waits for the library's field to be empty again after Exit, so a later WindowText of the
        ' same kind in one test waits for a new window rather than reading this one.
        FormDriver.WaitFor(Function() FormDriver.Field(library, fieldName) Is Nothing)
        ' The title is checked only after the window has closed, so a wrong title still leaves no
        ' window open for the next test.
        Assert.StartsWith(title & vbLf, text)
        Return text.Substring(title.Length + 1)
    End Function

    ''' <summary>
    ''' Only the two ends of an entry are compared, its heading and its closing line, so the body
    ''' can change without breaking these tests.
    ''' </summary>
    Private Sub AssertEntry(text As String, first As String, last As String)
        Assert.StartsWith(first, text)
        Assert.EndsWith(last, text)
    End Sub

    ''' <summary>Calls one of the library's private look-ups, as its window thread does.</summary>
    Private Function Lookup(library As StoryPlannerLibrary, method As String, name As String) As Object
        ' The look-ups are private instance methods taking one string, so reflection reaches them
        ' directly and no window is opened.
        Return GetType(StoryPlannerLibrary).GetMethod(method, Reflection.BindingFlags.Instance Or
            Reflection.BindingFlags.NonPublic).Invoke(library, {name})
    End Function

    <Fact>
    Public Sub EmotionWindowShowsTheEntryAndTheBookCredit()
        Dim library As New StoryPlannerLibrary()
        ' The window opens on a library thread; WindowText does the waiting for it.
        library.DisplayEmotion("Grief")
        AssertEntry(WindowText(library, "mfrmEmotion", "Emotion: Grief"), "GRIEF" & vbCrLf,
                    "Get a copy of this book for more complete examples and a more in depth description.")
    End Sub

    <Fact>
    Public Sub BodyLanguageWindowShowsTheEntry()
        Dim library As New StoryPlannerLibrary()
        library.DisplayBodyLanguage("Angry/Aggressive")
        ' The entry begins with its name in capitals and ends with a credit after a line break.
        AssertEntry(WindowText(library, "mfrmBodyLanguage", "BodyLanguage: Angry/Aggressive"), "ANGRY/AGGRESSIVE" & vbCrLf, vbCrLf & "Found online.")
    End Sub

    <Fact>
    Public Sub MentalDisorderWindowShowsTheEntry()
        Dim library As New StoryPlannerLibrary()
        library.DisplayMentalDisorder("Agoraphobia")
        ' Here the heading keeps the name's own case and is followed by an empty line.
        AssertEntry(WindowText(library, "mfrmMentalDisorder", "MentalDisorder: Agoraphobia"),
                    "Agoraphobia" & vbCrLf & vbCrLf & "Agoraphobia attacks", vbCrLf & "Found online.")
    End Sub

    <Fact>
    Public Sub CharacterWindowShowsItsQuestions()
        Dim library As New StoryPlannerLibrary()
        library.DisplayCharacter("Sidekick")
        ' Character and dramatic element windows hold lists of questions, so only their start is
        ' checked.
        Assert.StartsWith("Sidekick: who stands by the protagonist?", WindowText(library, "mfrmCharacter", "Character: Sidekick"))
    End Sub

    <Fact>
    Public Sub DramaticElementWindowShowsItsQuestions()
        Dim library As New StoryPlannerLibrary()
        library.DisplayDramaticEls("Inner Conflict")
        Assert.StartsWith("Inner conflict: what does your main character fight inside?",
                          WindowText(library, "mfrmDE", "Dramatic Element: Inner Conflict"))
    End Sub

    <Fact>
    Public Sub UnknownNamesShowTheCodesOwnPrompt()
        Dim library As New StoryPlannerLibrary()
        library.DisplayEmotion("Glee")
        ' Names with no entry still open a window. Emotion, body language and mental disorder show
        ' a prompt with their credit, while character and dramatic element windows are empty. Each
        ' WindowText waits for its field to clear before the next Display runs.
        Assert.StartsWith("DEFINE EMOTION FIRST!" & vbCrLf & vbCrLf & "Taken from", WindowText(library, "mfrmEmotion", "Emotion: Glee"))
        library.DisplayBodyLanguage("Glee")
        Assert.Equal("DEFINE BodyLanguage FIRST!" & vbCrLf & vbCrLf & "Found online.", WindowText(library, "mfrmBodyLanguage", "BodyLanguage: Glee"))
        library.DisplayMentalDisorder("Glee")
        Assert.Equal("DEFINE MentalDisorder FIRST!" & vbCrLf & vbCrLf & "Found online.", WindowText(library, "mfrmMentalDisorder", "MentalDisorder: Glee"))
        library.DisplayCharacter("Glee")
        Assert.Equal("", WindowText(library, "mfrmCharacter", "Character: Glee"))
        library.DisplayDramaticEls("Glee")
        Assert.Equal("", WindowText(library, "mfrmDE", "Dramatic Element: Glee"))
    End Sub

    <Fact>
    Public Sub EveryNameTheRibbonListsFindsItsOwnEntry()
        Dim library As New StoryPlannerLibrary()
        Dim missed As New List(Of String)
        ' Pairs each ribbon list with the private look-up that maps a name back to a position; any
        ' name whose look-up returns a different index is collected.
        For Each kind In {Tuple.Create(library.arrEmotions, "getEmotionNdx"), Tuple.Create(library.arrBodyLanguage, "getBodyLanguageNdx"),
                          Tuple.Create(library.arrMentalDisorders, "getMentalDisorderNdx"), Tuple.Create(library.arrCharacters, "getCharacterNdx")}
            For index As Integer = 0 To kind.Item1.Length - 1
                Dim name As String = kind.Item1(index) ' arrMentalDisorders ends in an empty slot, no name
                If name IsNot Nothing AndAlso Lookup(library, kind.Item2, name) <> index Then missed.Add(kind.Item2 & ": " & name)
            Next
        Next
        Dim elements As New List(Of String)
        For Each name As String In library.arrDramaticEls
            elements.Add(Lookup(library, "getDramaticElText", name))
            If elements.Last() = "" Then missed.Add("getDramaticElText: " & name)
        Next
        ' Misses are collected first so that a failure lists every wrong name at once.
        Assert.Empty(missed)
        Assert.Equal(elements.Count, elements.Distinct().Count())
    End Sub

    <Fact>
    Public Sub ASecondNameOfTheSameKindReplacesTheWindow()
        Dim library As New StoryPlannerLibrary()
        library.DisplayEmotion("Anger")
        Dim first As Form = FormDriver.OpenedForm(library, "mfrmEmotion")
        ' By the time this call returns, the first window is no longer visible. OpenedForm inside
        ' WindowText accepts only a visible form, so it reaches the new one.
        library.DisplayEmotion("Fear")
        Assert.False(first.Visible)
        Assert.StartsWith("FEAR" & vbCrLf, WindowText(library, "mfrmEmotion", "Emotion: Fear"))
    End Sub
End Class
