''' <summary>Job 12 (plot overview and Merge) and the plots file it reads.</summary>
Public Class PlotTests

    <Fact>
    Public Sub MergeIntoAPlainDocumentWritesSectionsAfterTheCursorFromLevelOne()
        Dim library As New StoryPlannerLibrary()
        ' Each string becomes its own Normal paragraph.
        Dim word = WordWith("My Story", "It was dark.")
        ' "My Story" and its paragraph mark fill offsets 0 to 8, so 16 falls inside "It was
        ' dark.". The expected lines show the plot written after that whole paragraph, not split
        ' at the cursor.
        word.Selection.Start = 16 : word.Selection.End = 16
        Dim form As Form = OpenPlot(library, word, "Rivalry")
        Assert.Equal("Two sides want the same thing, and only one of them can have it.", Control(form, "tbPlotDescription").Text.Trim())
        ' Click waits through Invoke for the button's handler on the window's thread, so the
        ' document is written by the time Lines reads it.
        Click(form, "btnMerge")
        Click(form, "btnExit")
        ' Outside a structure the plot's description comes first as Normal text. Section headings
        ' then take their levels from the plots file.
        Assert.Equal({"Normal: My Story", "Normal: It was dark.",
                      "Normal: Two sides want the same thing, and only one of them can have it.",
                      "Heading 2: Two Sides", "Normal: Introduce both rivals and make each one's claim believable.",
                      "Heading 2: Rising Stakes", "Normal: Each move by one rival forces a stronger answer from the other.",
                      "Heading 2: Showdown", "Normal: The rivals meet head on, and the contest is decided.",
                      "Heading 1: Afterwards", "Normal: Show what the winner gained, what the loser kept, and what both lost."},
                     Lines(word))
    End Sub

    <Fact>
    Public Sub MergeIntoAStructureSetsHeadingsAgainstTheCursorsHeading()
        Dim library As New StoryPlannerLibrary()
        ' The expected lines show each leading # turned into a heading level: "# Act One" becomes
        ' Heading 1 and "## Scene" becomes Heading 2.
        Dim word = WordWith("~Structure~", "# Act One", "## Scene", "text", "# Act Two")
        ' Offset 22 lies in the Scene paragraph. The merged headings land at levels 3 and 2, below
        ' and beside that Heading 2, and all of them come before "text".
        word.Selection.Start = 22 : word.Selection.End = 22
        Dim form As Form = OpenPlot(library, word, "Quest")
        Click(form, "btnMerge")
        Click(form, "btnExit")
        Assert.Equal({"Normal: ~Structure~", "Heading 1: Act One", "Heading 2: Scene", "Normal",
                      "Heading 3: The Call", "Normal", "Heading 3: The Road", "Normal", "Heading 3: The Prize", "Normal",
                      "Heading 2: Coming Home", "Normal", "Normal: text", "Heading 1: Act Two"},
                     Lines(word).Select(Function(line) If(line.StartsWith("Normal: ") AndAlso line.Length > 30, "Normal", line)))
    End Sub

    <Fact>
    Public Sub SecondCallFocusesTheOpenWindowAndAClosedWindowIsForgotten()
        Dim library As New StoryPlannerLibrary()
        Dim word = WordWith("text")
        Dim form As Form = OpenPlot(library, word, "Quest")
        ' gthdPlot is shared module state; keeping a reference shows that the second call reuses
        ' the running thread and window.
        Dim thread As Threading.Thread = gthdPlot
        library.DisplayPlotOverview(word, "Rescue")
        Assert.Same(thread, gthdPlot)
        Assert.Same(form, Field(library, "mfrmPlot"))
        Click(form, "btnExit")
        WaitFor(Function() Field(library, "mfrmPlot") Is Nothing)
        ' WordClosing with the window already gone must still leave the library able to open a new
        ' plot window, as the reopen below checks.
        library.WordClosing()

        Dim reopened As Form = OpenPlot(library, word, "Rescue")
        Assert.NotSame(form, reopened)
        ' With the window open, WordClosing closes it from outside; the field clears and the
        ' window ends hidden.
        library.WordClosing()
        WaitFor(Function() Field(library, "mfrmPlot") Is Nothing)
        Assert.False(reopened.Visible)
    End Sub

    <Fact>
    Public Sub PlotsFileGroupsSectionsByNameTakesTheIntroAndReportsACorruptHeader()
        ' This test rewrites the shared plots file, so Finally writes the shipped text back and
        ' reloads gPlots for later tests.
        Dim plots As String = New StoryPlannerLibrary().AppDataPath() & "SPTFiles\PlotChecklists.txt"
        Dim shipped As String = IO.File.ReadAllText(plots)
        Try
            ' Each header is "#~plottag:" with a title and a code. An Intro header adds a plot
            ' name and starts a new plot, and a section's body is the text after the header's
            ' closing #.
            IO.File.WriteAllText(plots, "#~plottag:Intro:NHL:Alpha#Alpha intro" & vbCrLf & "#~plottag:One:HLS#a1" & vbCrLf &
                                 "#~plottag:Intro:PHL:Beta#Beta intro" & vbCrLf & "#~plottag:Two:XYZ#b2" & vbCrLf)
            ' Clearing gPlots before each construction lets the new library read the rewritten
            ' file, as the arrPlots asserts show.
            gPlots.Clear()
            Assert.Equal({"Alpha", "Beta"}, New StoryPlannerLibrary().arrPlots)
            ' The Intro counts as a section, so Alpha holds two.
            Assert.Equal({"Intro", "One"}, gPlots("Alpha").plPlotSections.Cast(Of PlotSection)().Select(Function(s) s.strTitle))
            ' The overview is the Intro's body with its line end kept.
            Assert.Equal("Beta intro" & vbCrLf, gGetPlotOverview("Beta"))
            Assert.Equal(2, CType(gPlots("Beta").plPlotSections(1), PlotSection).intTitleLevel)

            ' The last plot may have a single section.
            IO.File.WriteAllText(plots, "#~plottag:Intro:NHL:Alpha#a#~plottag:One:HLS#a1#~plottag:Intro:PHL:Beta#b")
            gPlots.Clear()
            Assert.Equal({"Alpha", "Beta"}, New StoryPlannerLibrary().arrPlots)

            IO.File.WriteAllText(plots, "#~plottag:Intro:NHL:Alpha#x" & vbCrLf & "#not a header#y" & vbCrLf)
            gPlots.Clear()
            ' The constructor shows its message box and waits on it. A pool task started first
            ' watches for the box and closes it, and message.Result then holds the box's text.
            Dim message = Threading.Tasks.Task.Run(AddressOf CloseMessageBox)
            Dim library As New StoryPlannerLibrary()
            Assert.Contains("PlotChecklists.txt) is corrupted", message.Result)
        Finally
            IO.File.WriteAllText(plots, shipped)
            gPlots.Clear()
            gReadPlots()
        End Try
    End Sub

    Private Function OpenPlot(library As StoryPlannerLibrary, word As Object, name As String) As Form
        library.DisplayPlotOverview(word, name)
        Return OpenedForm(library, "mfrmPlot")
    End Function

    ''' <summary>Each paragraph as its style and its text.</summary>
    Private Function Lines(word As Microsoft.Office.Interop.Word.Application) As String()
        Return word.ActiveDocument.Content.Paragraphs.Cast(Of Paragraph)().
            Select(Function(p) CStr(p.Style.NameLocal) & ": " & p.Range.Text.TrimEnd(ControlChars.Cr)).ToArray()
    End Function
End Class
