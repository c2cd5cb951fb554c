<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Job 1 (start), 14 (app data), 17 (customer code) and 18 (NotesDictionary).</summary>
Public Class StartTests

    <Fact>
    Public Sub NewBuildsAppDataAndFillsTheRibbonLists()
        ' Constructing the library alone builds any missing app data and fills the ribbon lists.
        Dim library As New StoryPlannerLibrary()
        Dim appData As String = library.AppDataPath()
        Assert.True(IO.File.Exists(appData & "SPTFiles\helpQuestions.txt"))
        Assert.True(IO.File.Exists(appData & "SPTFiles\PlotChecklists.txt"))
        Assert.True(IO.File.Exists(appData & "Structures\ThreeAct.txt"))
        Assert.Contains("Anger", library.arrEmotions)
        Assert.Contains("Agoraphobia", library.arrMentalDisorders)
        ' An exact, ordered match: the shipped plots file holds these three plots.
        Assert.Equal({"Quest", "Rescue", "Rivalry"}, library.arrPlots)
        ' With the shipped question file the customer code is empty.
        Assert.Equal("", library.PurchasedCustomerCode)
    End Sub

    <Fact>
    Public Sub AppDataIsRebuiltKeepingOnlyWhatIsThere()
        Dim library As New StoryPlannerLibrary()
        Dim appData As String = library.AppDataPath()
        Dim plots As String = appData & "SPTFiles\PlotChecklists.txt"
        ' Only the plots file is edited and one structure removed, to show that a rebuild adds
        ' what is missing and keeps what is there.
        IO.File.WriteAllText(plots, "#~plottag:Intro:NHL:Mine#text" & vbCrLf & "#~plottag:Start:HLS#go" & vbCrLf)
        IO.File.Delete(appData & "Structures\Mythic.txt")
        library.BuildAppDataIfNeeded()
        Assert.Contains("Mine", IO.File.ReadAllText(plots))
        Assert.True(IO.File.Exists(appData & "Structures\Mythic.txt"))

        ' Reset rewrites the files, so the edited plot is gone.
        library.ResetAppData()
        Assert.DoesNotContain("Mine", IO.File.ReadAllText(plots))

        ' Deleting removes the whole folder, and the following rebuild starts from nothing.
        library.DeleteAppData()
        Assert.False(IO.Directory.Exists(appData))
        library.BuildAppDataIfNeeded()
        Assert.True(IO.File.Exists(plots))
    End Sub

    <Fact>
    Public Sub CreateDefaultsRewritesTheButtonFile()
        Dim library As New StoryPlannerLibrary()
        Dim buttons As String = library.AppDataPath() & "SPTFiles\button.spd"
        ' An empty button file must be written again in full by CreateDefaults.
        IO.File.WriteAllText(buttons, "")
        library.CreateDefaults()
        Assert.True(New IO.FileInfo(buttons).Length > 0)
    End Sub

    <Fact>
    Public Sub CustomerCodeIsTheQuestionFilesFirstSection()
        Dim library As New StoryPlannerLibrary()
        Dim questions As String = library.AppDataPath() & "SPTFiles\helpQuestions.txt"
        Dim shipped As String = IO.File.ReadAllText(questions)
        Try
            ' The added line becomes the file's first section, which a new library reads as the
            ' code. StartsWith allows more text after it.
            IO.File.WriteAllText(questions, "CODE-1" & vbCrLf & shipped)
            Assert.StartsWith("CODE-1", New StoryPlannerLibrary().PurchasedCustomerCode)
        Finally
            IO.File.WriteAllText(questions, shipped)
        End Try
    End Sub

    <Fact>
    Public Sub NotesDictionaryTakesStringsAndRefusesOtherTypes()
        Dim notes As New NotesDictionary()
        notes.Add("night", "See chapter 2")
        notes("day") = "dawn"
        Assert.Equal("See chapter 2", notes("night"))
        Assert.True(notes.Contains("day"))
        ' Through the non-generic IDictionary, keys and values are Object. A non-string key or
        ' value is refused with ArgumentException, including a value set by index.
        Dim asDictionary As IDictionary = notes
        Assert.Throws(Of ArgumentException)(Sub() asDictionary.Add(1, "one"))
        Assert.Throws(Of ArgumentException)(Sub() asDictionary.Add("two", 2))
        Assert.Throws(Of ArgumentException)(Sub() asDictionary("night") = 3)
    End Sub
End Class
