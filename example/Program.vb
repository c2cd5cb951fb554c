' The example host: it plays the part of Word and of the add-in's ribbon. It loads a text file
' into the Word stand-in's document, creates StoryPlannerLibrary and reads one command a line
' from standard input, each calling the library member that the ribbon would call.
Module Program

    Private ReadOnly Word As New Application()
    Private Library As StoryPlannerLibrary

    Sub Main(args As String())
        ' The document is added before InsertFile so the file's text lands in it at the selection;
        ' with no argument the document stays empty.
        Word.Documents.Add()
        If args.Length > 0 Then Word.Selection.InsertFile(args(0))
        Library = New StoryPlannerLibrary()
        Console.WriteLine("ready")
        Do
            Dim line As String = Console.ReadLine()
            ' ReadLine returns Nothing at end of input, so the loop also ends when piped input
            ' runs out, not only on quit.
            If line Is Nothing OrElse line.Trim() = "quit" Then Exit Do
            ' Any exception a command throws is printed and the loop goes on, so one bad command
            ' does not end the session.
            Try
                Run(line.Trim())
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
            End Try
        Loop
        ' WordClosing is called once, after the loop; Environment.Exit then ends the process even
        ' if foreground threads are still running.
        Library.WordClosing()
        Environment.Exit(0)
    End Sub

    Private Sub Run(line As String)
        ' Splits at the first space only: "plot Hero Journey" gives command "plot" and name "Hero
        ' Journey"; with no space the name is "".
        Dim space As Integer = line.IndexOf(" "c)
        Dim command As String = If(space < 0, line, line.Substring(0, space))
        Dim name As String = If(space < 0, "", line.Substring(space + 1).Trim())
        Select Case command
            Case "lists"
                For Each list As String() In {Library.arrEmotions, Library.arrBodyLanguage, Library.arrMentalDisorders,
                                              Library.arrCharacters, Library.arrDramaticEls, Library.arrPlots}
                    Console.WriteLine(String.Join(", ", list))
                Next
            Case "select"
                ' "select 5 12" sets Start 5 and End 12; a missing second number or non-numeric
                ' text throws here, and Main prints the error.
                Dim parts As String() = name.Split(" "c)
                If name = "all" Then
                    Word.Selection.Start = 0
                    Word.Selection.End = Word.ActiveDocument.Content.End
                Else
                    Word.Selection.Start = CInt(parts(0))
                    Word.Selection.End = CInt(parts(1))
                End If
            Case "show" : Show(Word.ActiveDocument)
            Case "parse" : Library.ParseDoc(Word)
            Case "footnote" : Library.CreateFootnote(Word)
            Case "synonyms" : Library.FindSynonyms()
            Case "plot" : Library.DisplayPlotOverview(Word, name)
            Case "emotion" : Library.DisplayEmotion(name)
            Case "bodylanguage" : Library.DisplayBodyLanguage(name)
            Case "disorder" : Library.DisplayMentalDisorder(name)
            Case "character" : Library.DisplayCharacter(name)
            Case "element" : Library.DisplayDramaticEls(name)
            Case "structures"
                Console.WriteLine(Library.StructuresPath())
                ' Sorting by full path within one folder orders the files by name.
                For Each file As String In IO.Directory.GetFiles(Library.StructuresPath(), "*.txt").OrderBy(Function(f) f)
                    Console.WriteLine(IO.Path.GetFileNameWithoutExtension(file))
                Next
            Case "structure"
                If name.StartsWith("new ") Then
                    ' Substring(4) drops "new ", so "structure new Draft" creates a structure
                    ' named Draft.
                    Library.CreateStoryStructure(Word, name.Substring(4).Trim(), "txt")
                ElseIf name = "save" Then
                    Library.SaveStructureAs(Word, "txt")
                ElseIf name = "delete" Then
                    Library.DeleteStructure(Word, "txt")
                End If
            Case "appdata"
                Select Case name
                    Case "build" : Library.BuildAppDataIfNeeded()
                    Case "delete" : Library.DeleteAppData()
                    Case "reset" : Library.ResetAppData()
                    Case "path" : Console.WriteLine(Library.AppDataPath())
                    Case "defaults" : Library.CreateDefaults()
                End Select
            Case "help" : Library.help()
            Case "code"
                ' With no argument the code is printed; otherwise the argument becomes the new
                ' code.
                If name = "" Then Console.WriteLine(Library.PurchasedCustomerCode) Else Library.PurchasedCustomerCode = name
            Case Else
                Console.WriteLine("unknown command: " & command)
        End Select
    End Sub

    ''' <summary>
    ''' Prints the document a paragraph a line: its style, its text with {Colour|...} around
    ''' coloured runs, ^[...] around superscript runs, ---- for a horizontal line and [n] for a
    ''' note's mark; then the notes.
    ''' </summary>
    Private Sub Show(doc As Document)
        ' Maps each note reference's start position to its label; the ChrW(2) case below looks
        ' labels up by that same position.
        Dim marks As New Dictionary(Of Integer, String)
        Dim notes As New List(Of String)
        ' Footnotes are numbered before endnotes, each counting up from its own StartingNumber:
        ' two footnotes from 1 give footnote 1 and footnote 2.
        For Each kind As Notes In {doc.Footnotes, doc.Endnotes}
            Dim number As Integer = kind.StartingNumber
            For Each note As Note In kind
                Dim label As String = If(kind Is doc.Footnotes, "footnote ", "endnote ") & number.ToString()
                marks(note.Reference.Start) = label
                notes.Add(label & ": " & note.Text)
                number += 1
            Next
        Next
        Dim index As Integer = 1
        For Each para As Paragraph In doc.Content.Paragraphs
            Dim out As New Text.StringBuilder()
            Dim colour As String = "", superscript As Boolean = False
            ' Stopping at End - 2 leaves out the paragraph mark: for a range 10 to 16 positions 10
            ' to 14 are read.
            For position As Integer = para.Range.Start To para.Range.End - 2
                Dim ch As Range = doc.Range(position, position + 1)
                Dim nowColour As String = ColourName(ch.Font.Color)
                Dim nowSuper As Boolean = ch.Font.Superscript <> 0
                ' Superscript closes before colour and colour opens before superscript, so the
                ' markers nest, as in {Red|^[x]}.
                If nowSuper <> superscript OrElse nowColour <> colour Then
                    If superscript Then out.Append("]")
                    If colour <> "" Then out.Append("}")
                    If nowColour <> "" Then out.Append("{" & nowColour & "|")
                    If nowSuper Then out.Append("^[")
                    colour = nowColour : superscript = nowSuper
                End If
                Select Case ch.Text
                    Case ChrW(1) : out.Append("----")
                    Case ChrW(2) : out.Append("[" & marks(position) & "]")
                    Case Else : out.Append(ch.Text)
                End Select
            Next
            ' Markers still open at the paragraph's end are closed here, so each printed line is
            ' balanced.
            If superscript Then out.Append("]")
            If colour <> "" Then out.Append("}")
            Console.WriteLine(index & " (" & para.Style.NameLocal & ") " & out.ToString())
            index += 1
        Next
        For Each note As String In notes
            Console.WriteLine(note)
        Next
    End Sub

    Private Function ColourName(ole As Integer) As String
        ' Word's automatic colour value gives an empty name, so text in the default colour gets no
        ' braces.
        If ole = -16777216 Then Return ""
        Dim colour As Drawing.Color = Drawing.ColorTranslator.FromOle(ole)
        ' The first known colour in enum order with the same ARGB wins; system colours are
        ' skipped, so only names such as Red are returned.
        For Each known As Drawing.KnownColor In [Enum].GetValues(GetType(Drawing.KnownColor))
            Dim candidate As Drawing.Color = Drawing.Color.FromKnownColor(known)
            If Not candidate.IsSystemColor AndAlso candidate.ToArgb() = colour.ToArgb() Then Return candidate.Name
        Next
        ' "X8" gives AARRGGBB and Substring(2) drops the alpha byte, so FF123456 prints as
        ' #123456.
        Return "#" & colour.ToArgb().ToString("X8").Substring(2)
    End Function
End Module

