''' <summary>Job 13 (story structures): new from a structure, save as a structure, delete structures.</summary>
Public Class StructureTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so every test gets its
    ''' own library and cleanup.
    ''' </summary>
    Private ReadOnly library As New StoryPlannerLibrary()
    Private ReadOnly folder As String = library.StructuresPath()

    ''' <summary>Removes the structures the tests wrote (all named Test...).</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only Test*.txt files are removed, leaving the four standard structures that the last
        ' test counts.
        For Each file As String In IO.Directory.GetFiles(folder, "Test*.txt")
            IO.File.Delete(file)
        Next
    End Sub

    ''' <summary>Starts a library call that shows modal windows on its own thread, as the ribbon's would.</summary>
    Private Shared Function Start(libraryCall As Action) As Threading.Thread
        ' The save and delete calls block on modal dialogs and message boxes until these close.
        ' They run on this worker while the test thread drives the windows.
        Dim worker As New Threading.Thread(Sub() libraryCall())
        worker.Start()
        Return worker
    End Function

    ''' <summary>Waits for a window of this kind to be shown.</summary>
    Private Shared Function Shown(Of T As Form)() As T
        Dim found As T = Nothing
        WaitFor(Function()
                    ' ToArray copies OpenForms before the search, so a window opening or closing
                    ' on another thread does not change the collection being read. The window is
                    ' chosen by its class and must be visible.
                    found = Windows.Forms.Application.OpenForms.Cast(Of Form)().ToArray().OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                    Return found IsNot Nothing
                End Function)
        Return found
    End Function

    ''' <summary>Waits for the call's closing message box, closes it, waits for the call to end and gives the message.</summary>
    Private Shared Function Message(worker As Threading.Thread) As String
        ' The box is closed before Join, because the call ends only after its box is closed, so
        ' joining first would block.
        Dim text As String = CloseMessageBox()
        worker.Join()
        Return text
    End Function

    Private Function SaveAs(word As Object, name As String) As String
        Dim worker As Threading.Thread = Start(Sub() library.SaveStructureAs(word, "txt"))
        ' The name is typed into this dialog on its own thread before OK is clicked.
        Dim ask As DialogBox = Shown(Of DialogBox)()
        OnUi(ask, Sub() Control(ask, "tbResponse").Text = name)
        Click(ask, "btnOK")
        Return Message(worker)
    End Function

    <Fact>
    Public Sub NewOpensADocumentHoldingTheStructure()
        Dim word = WordWith("My story.")
        Dim story As Document = word.ActiveDocument
        library.CreateStoryStructure(word, "ThreeAct", "txt")
        Assert.NotSame(story, word.ActiveDocument)
        Dim paragraphs As Paragraphs = word.ActiveDocument.Content.Paragraphs
        ' Range.Text keeps the paragraph mark vbCr at its end.
        Assert.Equal("~Structure~" & vbCr, paragraphs(1).Range.Text)
        Assert.Equal("Heading 2", paragraphs(4).Style.NameLocal)
        Assert.Equal("Act One: Setup" & vbCr, paragraphs(4).Range.Text)
    End Sub

    <Fact>
    Public Sub SaveStoresTheActiveDocumentUnderTheNameAsked()
        Dim word = WordWith("~Structure~", "# Mine", "A line.")
        Assert.StartsWith("Story Structure Created.", SaveAs(word, "TestSaved"))
        ' The saved file holds the document's paragraphs as plain lines, in order.
        Assert.Equal({"~Structure~", "# Mine", "A line."}, IO.File.ReadAllLines(folder & "TestSaved.txt"))
    End Sub

    <Fact>
    Public Sub SaveRefusesAnExistingName()
        IO.File.WriteAllText(folder & "TestTaken.txt", "kept")
        ' An existing name is refused, and the file keeps its old text.
        Assert.StartsWith("Story Structure already exists.", SaveAs(WordWith("new"), "TestTaken"))
        Assert.Equal("kept", IO.File.ReadAllText(folder & "TestTaken.txt"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheTickedStructures()
        IO.File.WriteAllText(folder & "TestGone.txt", "")
        IO.File.WriteAllText(folder & "TestKept.txt", "")
        Dim worker As Threading.Thread = Start(Sub() library.DeleteStructure(WordWith(""), "txt"))
        Dim dialog As DeleteStructureDialog = Shown(Of DeleteStructureDialog)()
        ' One check box is shown per deletable structure, labelled with the file name without
        ' extension. Only the Test files appear, so the four standard ones are left out.
        Dim boxes As CheckBox() = dialog.Controls.OfType(Of CheckBox)().ToArray()
        Assert.Equal({"TestGone", "TestKept"}, boxes.Select(Function(c) c.Text).OrderBy(Function(n) n).ToArray())
        ' Ticking changes a control, so it runs on the dialog's thread.
        OnUi(dialog, Sub() boxes.First(Function(c) c.Text = "TestGone").Checked = True)
        Click(dialog, "btnOK")
        Assert.Equal("Done.", Message(worker))
        Assert.False(IO.File.Exists(folder & "TestGone.txt"))
        Assert.True(IO.File.Exists(folder & "TestKept.txt"))
    End Sub

    <Fact>
    Public Sub DeleteWithNothingTickedDeletesNothing()
        IO.File.WriteAllText(folder & "TestKept.txt", "")
        Dim worker As Threading.Thread = Start(Sub() library.DeleteStructure(WordWith(""), "txt"))
        ' OK with nothing ticked still ends in "Done.".
        Click(Shown(Of DeleteStructureDialog)(), "btnOK")
        Assert.Equal("Done.", Message(worker))
        Assert.True(IO.File.Exists(folder & "TestKept.txt"))
    End Sub

    <Fact>
    Public Sub TheFourStandardStructuresAreNeverOfferedForDeletion()
        ' Ordinal order puts the upper-case names before "sptNormal". This also checks that no
        ' Test files are left from other tests.
        Assert.Equal({"Mythic", "RollerCoaster", "ThreeAct", "sptNormal"},
                     IO.Directory.GetFiles(folder).Select(Function(f) IO.Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())
        Dim worker As Threading.Thread = Start(Sub() library.DeleteStructure(WordWith(""), "txt"))
        ' With only the standard four present no dialog opens, and the call goes straight to its
        ' message.
        Assert.StartsWith("No structures exist that can be deleted.", Message(worker))
    End Sub
End Class
