' Holds program-wide state in one module: threads, forms, quest texts, the twelve button
' definitions and the plot dictionary, plus the routines that load them from the user's
' application data folder. gGetApplDataFolder builds the data folder path and prepares it. When
' the folder is missing, it creates it and seeds it from backup files beside the assembly. When
' the binary button file is absent or empty, it regenerates it. gReadQuestionFile splits a
' $$$-delimited text file into the quest strings, gWriteDefFile and gReadDefaultFile move the
' button records between the parallel arrays and disk, and gReadPlots parses a #-delimited
' checklist file once into gPlots.
Option Explicit On
Imports System.Threading

Friend Module GlobalVars
    Public gstrWorkingTitle As String
    Public Const NbrOfCharacters As Integer = 8
    Public Const NbrOfDramEls As Integer = 8
    Public Const StNdxDE As Integer = NbrOfCharacters + 1
    Public gstrRichText As String
    Public gstrPath As String
    Public gobjProcess As Process
    Public gstrStoryStructure As String
    Public Const spVersion As Integer = 4
    ''' <summary>
    ''' The following variables define the threads used by the program.
    ''' </summary>
    Public gthdTechNotes As Thread
    Public gthdUserNotes As Thread
    Public gthdTextAnal As Thread
    Public gthdEmotions As Thread
    Public gthdBodyLanguages As Thread
    Public gthdMentalDisorders As Thread
    Public gthdParse As Thread
    Public gthdFootnote As Thread
    Public gthdDramaticEls As Thread
    Public gthdSynonyms As Thread
    Public gthdPlot As Thread
    Public gthdCharacter As Thread
    ''' <summary>
    ''' The following variables defines the forms "called" by the several threads.
    ''' </summary>
    Public gfrmTechNotes As Form
    Public gfrmUserNotes As Form
    Public gfrmTextAnal As Form
    Public gfrmEmotions As Form
    Public gfrmBodyLanguage As Form
    ''' <summary>
    ''' The following variable defines the default search-and-counter file.
    ''' </summary>
    Public gstrDefaultFileName As String = "button.spd"

    Public gstrRepInterval As String = "100"
    Public gstrToBeWords() As String = {" was ", " be ", " were ", " is ", " was.", " were.", " be."}
    Public gstrRepsToAvoid() As String = {"to", "and", "for", "the", "a", "an", "of", "had"}
    ''' <summary>
    ''' The following arrays define the contents of the buttons.
    ''' </summary>
    Public gstrBtnWords(11)() As String
    Public gclrBtnColor(11) As System.Drawing.Color
    Public gstrBtnHelp(11) As String
    Public gstrBtnTitle(11) As String
    Public gstrEmotions(35) As String
    Public gstrBodyLanguages(56) As String
    Public gstrMentalDisorder(55) As String
    Public gstrCustomerCode As String = ""
    ''' <summary>
    ''' Upper bound NbrOfCharacters gives nine slots, 0 to 8, while gReadQuestionFile fills 0 to 7.
    ''' </summary>
    Public gstrCharacterQuests(NbrOfCharacters) As String

    ''' <summary>
    ''' Filled by gReadPlots, keyed by the plot name taken from the fourth field of a ~plottag
    ''' header.
    ''' </summary>
    Public gPlots As New Collections.Generic.Dictionary(Of String, Plot)

    ''' <summary>
    ''' One record of the binary button file. FilePut and FileGet move its fields in declaration
    ''' order, so reordering or adding fields changes the layout and no longer matches files already
    ''' written.
    ''' </summary>
    Public Structure DefaultFile
        Public strButtonText As String
        Public strButtonHelp As String
        Public strButtonBackground As String
        Public strSearch() As String
        Public Sub New(pstrTitle As String)
            strButtonText = ""
            strButtonHelp = ""
            strButtonBackground = ""
            ReDim strSearch(0)
        End Sub
    End Structure
    ''' <summary>
    ''' Also acts as a sentinel: gGetQuests throws with exactly this text, and gReadQuestionFile
    ''' compares ex.Message against it to choose which message to show.
    ''' </summary>
    Private mstrCorrupted As String = "The Help file appears to be corrupted."
    ''' <summary>
    ''' Appends lines, each followed by vbCrLf, until a line starting with $$$; the marker line is
    ''' consumed but not kept, so the next call starts on the following section. Reaching end of
    ''' file first throws mstrCorrupted. Example: lines "A", "B", "$$$" give "A" &amp; vbCrLf &amp;
    ''' "B" &amp; vbCrLf.
    ''' </summary>
    Public Sub gGetQuests(ByRef psrInpt As IO.StreamReader, ByRef pstrQuests As String)
        pstrQuests = ""
        Dim strReadline As String = psrInpt.ReadLine
        ' Left on Nothing yields an empty string, so at end of file the Left test does not throw
        ' and the Is Nothing test ends the loop.
        Do Until Left(strReadline, 3) = "$$$" Or strReadline Is Nothing
            pstrQuests &= strReadline & vbCrLf
            strReadline = psrInpt.ReadLine
        Loop
        If strReadline Is Nothing Then Throw New Exception(mstrCorrupted)
    End Sub
    Public gstrStoryAndPlotQuests As String
    Public gstrPassionQuests As String
    Public gstrThemeQuests As String
    Public gstrPremiseQuests As String
    Public gstrConflictQuests As String
    Public gstrGeneralQuests As String

    ''' <summary>
    ''' Groups text and checked flags for passion, theme, premise, story and plot, flags for
    ''' beginning, middle and end, and nine strChar/blnChar pairs; the constructor stores the name
    ''' and resets every other field to empty or False.
    ''' </summary>
    Public Structure BasicDefs
        Public strName As String
        Public strPassion As String
        Public strTheme As String
        Public strPremise As String
        Public strStory As String
        Public strPlot As String
        Public blnPassion As Boolean
        Public blnTheme As Boolean
        Public blnPremise As Boolean
        Public blnStory As Boolean
        Public blnPlot As Boolean
        Public blnBeginning As Boolean
        Public blnMiddle As Boolean
        Public blnEnd As Boolean
        Public strCharProtag As String
        Public strCharAntag As String
        Public strCharSidekick As String
        Public strCharContag As String
        Public strCharReason As String
        Public strCharEmotion As String
        Public strCharSkeptic As String
        Public strCharGuardian As String
        Public strCharOther As String
        Public blnCharProtag As Boolean
        Public blnCharAntag As Boolean
        Public blnCharSidekick As Boolean
        Public blnCharContag As Boolean
        Public blnCharReason As Boolean
        Public blnCharEmotion As Boolean
        Public blnCharSkeptic As Boolean
        Public blnCharGuardian As Boolean
        Public blnCharOther As Boolean
        Public Sub New(pstrName As String)
            strName = pstrName
            strPassion = ""
            strTheme = ""
            strPremise = ""
            strStory = ""
            strPlot = ""
            blnPassion = False
            blnTheme = False
            blnPremise = False
            blnStory = False
            blnPlot = False
            blnBeginning = False
            blnMiddle = False
            blnEnd = False
            strCharProtag = ""
            strCharAntag = ""
            strCharSidekick = ""
            strCharContag = ""
            strCharReason = ""
            strCharEmotion = ""
            strCharSkeptic = ""
            strCharGuardian = ""
            strCharOther = ""
            blnCharProtag = False
            blnCharAntag = False
            blnCharSidekick = False
            blnCharContag = False
            blnCharReason = False
            blnCharEmotion = False
            blnCharSkeptic = False
            blnCharGuardian = False
            blnCharOther = False
        End Sub
    End Structure


    ''' <summary>
    ''' Loads fifteen quest sections in a fixed order, one gGetQuests call each, so the file's
    ''' $$$-separated sections must appear in exactly this order; the first goes into
    ''' gstrCustomerCode. Calling gGetApplDataFolder also creates the folder or button file when
    ''' needed.
    ''' </summary>
    Public Sub gReadQuestionFile()
        Dim srInptFile As IO.StreamReader = Nothing
        Try
            Dim strSPTFile As String = gGetApplDataFolder() & "helpQuestions.txt"
            If IO.File.Exists(strSPTFile) Then
                srInptFile = New IO.StreamReader(strSPTFile)
                gGetQuests(srInptFile, gstrCustomerCode)
                gGetQuests(srInptFile, gstrStoryAndPlotQuests)
                gGetQuests(srInptFile, gstrPassionQuests)
                gGetQuests(srInptFile, gstrThemeQuests)
                gGetQuests(srInptFile, gstrPremiseQuests)
                gGetQuests(srInptFile, gstrConflictQuests)
                gGetQuests(srInptFile, gstrCharacterQuests(0))
                gGetQuests(srInptFile, gstrCharacterQuests(1))
                gGetQuests(srInptFile, gstrCharacterQuests(2))
                gGetQuests(srInptFile, gstrCharacterQuests(3))
                gGetQuests(srInptFile, gstrCharacterQuests(4))
                gGetQuests(srInptFile, gstrCharacterQuests(5))
                gGetQuests(srInptFile, gstrCharacterQuests(6))
                gGetQuests(srInptFile, gstrCharacterQuests(7))
                gGetQuests(srInptFile, gstrGeneralQuests)
                srInptFile.Close()
            Else
                MessageBox.Show("Couldn't find Questions File.")
            End If
        Catch ex As Exception
            ' Closes the reader here as well, because the Close inside the Try is skipped when
            ' gGetQuests throws.
            If Not srInptFile Is Nothing Then srInptFile.Close()
            Dim strMsg As String = ex.Message
            ' Only the missing-marker case from gGetQuests gets the delete-and-rerun instructions;
            ' any other error shows its raw message.
            If strMsg = mstrCorrupted Then
                MessageBox.Show("Problem referencing the Story Planner Tools Question File! " & strMsg & vbCrLf &
                    "The safest resolution is for you to" & vbCrLf &
                    "1. exit from Word," & vbCrLf &
                    "2. delete the following folder and all its contents:" & vbCrLf & "  " & gGetApplDataFilesPath() & vbCrLf &
                    "3. then rerun Microsoft Word.")
            Else
                MessageBox.Show("Problem referencing Question File! " & strMsg)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Writes the twelve button slots as twelve DefaultFile records, in index order, to path plus
    ''' gstrDefaultFileName, adding a trailing backslash to path when missing; gReadDefaultFile
    ''' reads them back in the same order.
    ''' </summary>
    Public Sub gWriteDefFile(path As String)
        Dim lngLoop As Long
        Dim strIn As String
        Dim lngFileNum As Integer = 1
        Dim backGround As Integer
        Dim endBackG As Integer
        Dim fileName As String
        Dim binary As GlobalVars.DefaultFile
        Try
            If Right(path, 1) <> "\" Then path = path & "\"
            fileName = path & GlobalVars.gstrDefaultFileName
            ' File number 1 is fixed and also used by gReadDefaultFile; FileOpen throws if that
            ' number is already open.
            FileOpen(lngFileNum, fileName, OpenMode.Binary, OpenAccess.Write)
            For lngLoop = 0 To 11
                binary.strSearch = GlobalVars.gstrBtnWords(lngLoop)
                ' Color.ToString on a named colour gives text like "Color [Red]"; the text between
                ' the brackets, "Red", is stored, and Black is written when no brackets are found.
                strIn = GlobalVars.gclrBtnColor(lngLoop).ToString
                backGround = strIn.IndexOf("[")
                endBackG = strIn.IndexOf("]")
                binary.strButtonBackground = "Black"
                If backGround >= 0 And endBackG >= 0 Then binary.strButtonBackground = strIn.Substring(backGround + 1, endBackG - backGround - 1)
                binary.strButtonHelp = GlobalVars.gstrBtnHelp(lngLoop)
                binary.strButtonText = GlobalVars.gstrBtnTitle(lngLoop)
                FilePut(lngFileNum, binary)
            Next
            FileClose(lngFileNum)
        Catch ex As Exception
            MessageBox.Show("Problem referencing Button Default File! Recreate it." & ex.Message)
            ' Frees file number 1 after a failed write.
            FileClose(lngFileNum)
        End Try
        binary = Nothing
    End Sub
    ''' <summary>
    ''' Overwrites all twelve buttons in the shared arrays with built-in defaults, then saves them
    ''' through gWriteDefFile, so callers end up with the defaults in memory as well as on disk.
    ''' </summary>
    Public Sub gCreateDefFile(path As String)
        gstrBtnHelp(0) = "Avoid repeating the same word unless you do it intentionally for some effect you want.  This button will not show ALL repeated words." _
            & "  Some minor ones like to, and, for, the, a, etc. are not identified. Enter the number of characters within which you would like to check into the Repetition Range textbox and then press the Repetition button."
        gstrBtnHelp(1) = "Search for sentences that are too long. Define the Max Length textbox to contain the maximum number of words you would like in a sentence. Then press the Sentence button."
        gstrBtnHelp(2) = "Use of WAS ...ING or WERE ...ING tells what the character is experiencing rather than shows it.  I.e. say 'He ran...' rather than" _
          & "'He was running...'"
        gstrBtnHelp(3) = "Looks for 'it was', 'there was', or 'there were'.  To Be verbs show state, not action.  There are places where they should be used." _
            & "  However, consider: can you replace the verb with something more descriptive in this case.  Often 'It was' or 'there was'" _
            & "or their variations can just be deleted."
        gstrBtnHelp(4) = "The past perfect is OK at times.  However, past action is to be avoided since the reader wants to see present action.  What is the character" _
             & " experiencing now?  It is especially annoying when extended action is involved and there are numerous repetitions of the word. " _
             & " Can you reveal the past information in the context of current action?"
        gstrBtnHelp(5) = "Too much simultaneous activity should be questioned.  Is it really happening at the same time?  The 'As clause' often is of the structure " _
             & "'As something was happening...' and results in telling instead of showing.  Can you show what is in the 'As clause' instead?" _
             & ""
        gstrBtnHelp(6) = "This button looks for the words WATCHED, SAW, HEARD, and FELT.  Don't have the character stand on the outside and look in.  Usually, " _
             & "IF a character is watching something happen, you can leave off the fact that he is seeing it.  That is implied from " _
             & "the Point Of View. Look for 'character name' watched, etc."
        gstrBtnHelp(7) = "Looks for: apparently, seemed, looked, and appeared.  These words often show an imprecise state in our character.  WHEN USED IN THIS WAY," _
             & " can you make your story precise from your character's perspective?"
        gstrBtnHelp(8) = "Instead of talking about what COULD happen, it is better to show what DOES happen."
        gstrBtnHelp(9) = "Dangling participles, though accepted in common language, are still poor English. This button will find some such danglers. New participles can be to the list by the user selecting the Change menu bar button."
        gstrBtnHelp(10) = """"
        gstrBtnHelp(11) = ""
        gstrBtnTitle(0) = "Repetition"
        gstrBtnTitle(1) = "Sentence"
        gstrBtnTitle(2) = "Was ...ing"
        gstrBtnTitle(3) = "To Be"
        gstrBtnTitle(4) = "Had"
        gstrBtnTitle(5) = "As"
        gstrBtnTitle(6) = "Watching"
        gstrBtnTitle(7) = "Precision"
        gstrBtnTitle(8) = "Could"
        gstrBtnTitle(9) = "Danglers"
        ' Slots 10 and 11 get empty titles and search words but still a colour, keeping twelve
        ' full records.
        gstrBtnTitle(10) = ""
        gstrBtnTitle(11) = ""
        gclrBtnColor(0) = Drawing.Color.Red
        gclrBtnColor(1) = Drawing.Color.Blue
        gclrBtnColor(2) = Drawing.Color.Green
        gclrBtnColor(3) = Drawing.Color.Gold
        gclrBtnColor(4) = Drawing.Color.Brown
        gclrBtnColor(5) = Drawing.Color.Violet
        gclrBtnColor(6) = Drawing.Color.Orange
        gclrBtnColor(7) = Drawing.Color.Olive
        gclrBtnColor(8) = Drawing.Color.DarkSalmon
        gclrBtnColor(9) = Drawing.Color.DeepPink
        gclrBtnColor(10) = Drawing.Color.GreenYellow
        gclrBtnColor(11) = Drawing.Color.Indigo
        ' Each ReDim sizes the inner array to exactly its word count; a slot whose only entry is
        ' "" has no search words.
        ReDim gstrBtnWords(0)(0) : gstrBtnWords(0)(0) = ""
        ReDim gstrBtnWords(1)(0) : gstrBtnWords(1)(0) = ""
        ReDim gstrBtnWords(2)(0) : gstrBtnWords(2)(0) = ""
        ReDim gstrBtnWords(3)(2) : gstrBtnWords(3)(0) = "it was" : gstrBtnWords(3)(1) = "there was" : gstrBtnWords(3)(2) = "there were"
        ReDim gstrBtnWords(4)(0) : gstrBtnWords(4)(0) = "had"
        ReDim gstrBtnWords(5)(0) : gstrBtnWords(5)(0) = "as"
        ReDim gstrBtnWords(6)(3) : gstrBtnWords(6)(0) = "watched" : gstrBtnWords(6)(1) = "saw" : gstrBtnWords(6)(2) = "heard" : gstrBtnWords(6)(3) = "felt"
        ReDim gstrBtnWords(7)(3) : gstrBtnWords(7)(0) = "apparently" : gstrBtnWords(7)(1) = "seemed" : gstrBtnWords(7)(2) = "looked" : gstrBtnWords(7)(3) = "appeared"
        ReDim gstrBtnWords(8)(0) : gstrBtnWords(8)(0) = "could"
        ' Nine entries: each of to, for and in followed by a period, comma or question mark.
        ReDim gstrBtnWords(9)(8)
        gstrBtnWords(9)(0) = "to." : gstrBtnWords(9)(1) = "to," : gstrBtnWords(9)(2) = "to?"
        gstrBtnWords(9)(3) = "for." : gstrBtnWords(9)(4) = "for," : gstrBtnWords(9)(5) = "for?"
        gstrBtnWords(9)(6) = "in." : gstrBtnWords(9)(7) = "in," : gstrBtnWords(9)(8) = "in?"
        ReDim gstrBtnWords(10)(0) : gstrBtnWords(10)(0) = ""
        ReDim gstrBtnWords(11)(0) : gstrBtnWords(11)(0) = ""
        gWriteDefFile(path)
    End Sub

    ''' <summary>
    ''' Reads twelve DefaultFile records back into the parallel arrays in index order, turning each
    ''' stored colour name into a Color. gGetApplDataFolder runs first and recreates a missing or
    ''' zero-length button file before the open.
    ''' </summary>
    Public Sub gReadDefaultFile()
        Dim fileName As String
        Dim path As String = gGetApplDataFolder()
        Dim lngFileNum As Integer = 1
        Dim binary As GlobalVars.DefaultFile
        Try
            If Right(path, 1) <> "\" Then path = path & "\"
            fileName = path & gstrDefaultFileName
            FileOpen(lngFileNum, fileName, OpenMode.Binary)
            For lngLoop As Long = 0 To 11
                FileGet(lngFileNum, binary)
                gstrBtnWords(lngLoop) = binary.strSearch
                ' Color.FromName does not throw on an unrecognised name; it returns a colour with
                ' zero ARGB values.
                gclrBtnColor(lngLoop) = Drawing.Color.FromName(binary.strButtonBackground)
                gstrBtnHelp(lngLoop) = binary.strButtonHelp
                gstrBtnTitle(lngLoop) = binary.strButtonText
            Next
            FileClose(lngFileNum)
        Catch ex As Exception
            MessageBox.Show("Problem referencing Button Default File! Recreate it." & ex.Message)
            FileClose(lngFileNum)
        End Try
        binary = Nothing
    End Sub
    ''' <summary>
    ''' Takes the user's roaming application data folder, ensures a trailing backslash, then appends
    ''' the program's own subfolder, also with a trailing backslash.
    ''' </summary>
    Public Function gGetApplDataPath() As String
        gGetApplDataPath = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        If Right(gGetApplDataPath, 1) <> "\" Then gGetApplDataPath = gGetApplDataPath & "\"
        gGetApplDataPath = gGetApplDataPath & "StoryPlannerTools\"
    End Function
    Public Function gGetApplDataFilesPath() As String
        gGetApplDataFilesPath = gGetApplDataPath() & "SPTFiles\"
    End Function
    ''' <summary>
    ''' Returns the data-files path, ending in a backslash, after preparing it: a missing folder is
    ''' created and seeded by CreateSPTFolder, and inside an existing folder a missing or
    ''' zero-length button file is regenerated. Regeneration goes through gCreateDefFile, which also
    ''' resets the in-memory button arrays.
    ''' </summary>
    Public Function gGetApplDataFolder() As String
        Dim strApplDataFolderPath As String = gGetApplDataFilesPath()
        Dim lblnOK As Boolean = True
        If Not IO.Directory.Exists(strApplDataFolderPath) Then
            CreateSPTFolder(strApplDataFolderPath, lblnOK)
        Else
            Dim fi As New IO.FileInfo(strApplDataFolderPath & gstrDefaultFileName)
            If fi.Exists Then
                If fi.Length = 0 Then
                    IO.File.Delete(strApplDataFolderPath & gstrDefaultFileName)
                    gCreateDefFile(strApplDataFolderPath)
                End If
            Else
                gCreateDefFile(strApplDataFolderPath)
            End If
        End If
        gGetApplDataFolder = strApplDataFolderPath
    End Function
    ''' <summary>
    ''' Creates the data folder and writes the default button file. It then copies every file from
    ''' the SPTFilesBU folder beside the running assembly, overwriting same-named files, which
    ''' includes the button file if the backup holds one. On any exception pblnOK becomes False and
    ''' the message and stack trace are shown; files already copied remain.
    ''' </summary>
    Private Sub CreateSPTFolder(pstrSPTPath As String, ByRef pblnOK As Boolean)
        Try
            Dim strBUFilesPath As String = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            If Right(strBUFilesPath, 1) <> "\" Then strBUFilesPath = strBUFilesPath & "\"
            strBUFilesPath = strBUFilesPath & "SPTFilesBU\"
            IO.Directory.CreateDirectory(pstrSPTPath)
            gCreateDefFile(pstrSPTPath)
            For Each strBUFile As String In IO.Directory.GetFiles(strBUFilesPath)
                IO.File.Copy(strBUFile, IO.Path.Combine(pstrSPTPath, IO.Path.GetFileName(strBUFile)), True)
            Next
        Catch ex As Exception
            pblnOK = False
            MsgBox(ex.Message & vbCrLf & ex.StackTrace &
                vbCrLf & "Story Planner Tools folders are corrupt. Please uninstall Story Planner Tools and re-install it.")
        End Try
    End Sub
    ''' <summary>
    ''' One checklist section: its title, a heading level from the header code (2 unless given), and
    ''' the body text that followed the header.
    ''' </summary>
    Public Structure PlotSection
        Public strTitle As String
        Public intTitleLevel As Integer
        Public strSectionText As String
        Public Sub New(pstrTitle As String, Optional ByVal pintLevel As Integer = 2, Optional pstrText As String = "")
            strTitle = pstrTitle
            intTitleLevel = pintLevel
            strSectionText = pstrText
        End Sub
    End Structure
    ''' <summary>
    ''' Because Plot is a structure holding an ArrayList reference, every copy of a Plot, including
    ''' the one stored in gPlots, shares the same section list.
    ''' </summary>
    Public Structure Plot
        Public strPlotName As String
        Public strPlotDescription As String
        Public plPlotSections As ArrayList
        Public Sub New(pstrName As String)
            strPlotName = pstrName
            plPlotSections = New ArrayList
            strPlotDescription = ""
        End Sub
    End Structure

    ''' <summary>
    ''' Parses ~plottag:Title:Code or ~plottag:Title:Code:PlotName, split on colons, matching the
    ''' first field case-insensitively. Any other first field, or a count other than 3 or 4 fields,
    ''' returns an empty title, which gReadPlots treats as corruption. Codes NHL, PHL, HLS and HLP
    ''' give levels 2, 0, 1 and -1; an unknown code keeps 2. Example: "~plottag:Intro:PHL:Quest"
    ''' gives title Intro, level 0, plot name Quest.
    ''' </summary>
    Private Function GetPlotHeader(pstrHeader As String, ByRef pstrPlotName As String) As PlotSection
        Dim tstrResult As String() = pstrHeader.Split(":"c)
        Dim lintLevel As Integer = 2
        pstrPlotName = ""
        Dim lpsfs As New PlotSection("")
        If tstrResult(0).ToLower = "~plottag" Then
            If tstrResult.Length > 4 Or tstrResult.Length < 3 Then
            Else
                If tstrResult(2) = "NHL" Then lintLevel = 2
                If tstrResult(2) = "PHL" Then lintLevel = 0
                If tstrResult(2) = "HLS" Then lintLevel = 1
                If tstrResult(2) = "HLP" Then lintLevel = -1
                If tstrResult.Length = 4 Then pstrPlotName = tstrResult(3)
                lpsfs.strTitle = tstrResult(1)
                lpsfs.intTitleLevel = lintLevel
            End If
        End If
        Return lpsfs
    End Function
    ''' <summary>
    ''' Does its work only while gPlots is empty, so once plots are loaded later calls do nothing. A
    ''' missing data folder is created and seeded instead of read, leaving plots for a later call.
    ''' Every problem ends in one MsgBox showing strError.
    ''' </summary>
    Public Sub gReadPlots()
        If gPlots.Count <= 0 Then
            Dim strPlotsFile As String = gGetApplDataFilesPath()
            Dim strError As String = ""
            If Not IO.Directory.Exists(strPlotsFile) Then
                Dim lblnOK As Boolean = True
                CreateSPTFolder(strPlotsFile, lblnOK)
            Else
                strPlotsFile &= "PlotChecklists.txt"
                If IO.File.Exists(strPlotsFile) Then
                    Dim strTotPlots As String = ""
                    Dim srReadPlots As New IO.StreamReader(strPlotsFile)
                    Try
                        strTotPlots = srReadPlots.ReadToEnd
                        srReadPlots.Close()
                        strTotPlots = strTotPlots.Trim()
                        ' An empty or whitespace-only file makes Substring throw, and the Catch
                        ' turns that into strError.
                        If strTotPlots.Substring(0, 1) <> "#" Then
                            strError = "PlotChecklists.txt does not begin with #. Must be corrupt. Try uninstalling Story Planner Tools and re-installing it."
                        End If
                    Catch ex As Exception
                        strError = ex.Message
                    End Try
                    If strError = "" Then
                        ' Since the trimmed text starts with #, piece 0 is empty and the rest
                        ' alternate header, body: odd indexes hold headers and the next index
                        ' holds that header's body. Example: "#h1#b1#h2" splits into 4 pieces, an
                        ' even count; re-splitting with a # appended gives 5.
                        Dim tstrResults() As String = strTotPlots.Split("#"c)
                        ' A last header with no "#" after it gets an empty body.
                        If tstrResults.Length Mod 2 = 0 Then tstrResults = (strTotPlots & "#").Split("#"c)
                        Dim lpl As Plot = New Plot
                        Dim strCurPlot As String = ""
                        Dim strPrevPlot As String = ""
                        ' A header naming a plot starts a new Plot; headers without a name add
                        ' their section to the current one. When another named header arrives, the
                        ' finished plot is stored under the previous name; strPrevPlot only takes
                        ' non-empty values, so it keeps the last named plot across unnamed
                        ' headers.
                        For lintLoop As Integer = 1 To tstrResults.Length - 1 Step 2
                            If Not strCurPlot = "" Then strPrevPlot = strCurPlot
                            strCurPlot = ""
                            Dim tps As PlotSection = GetPlotHeader(tstrResults(lintLoop), strCurPlot)
                            strCurPlot = strCurPlot.Trim
                            If tps.strTitle = "" Then
                                strError = "The Story Planner Tools Plots file (PlotChecklists.txt) is corrupted. Please uninstall Story Planner Tools and re-install it."
                            Else
                                If strCurPlot <> "" Then
                                    If strPrevPlot <> "" Then
                                        ' Dictionary.Add throws when a plot name appears twice in
                                        ' the file.
                                        gPlots.Add(strPrevPlot, lpl)
                                        lpl = New Plot(strCurPlot)
                                    Else
                                        lpl = New Plot(strCurPlot)
                                    End If
                                End If
                                tps.strSectionText = tstrResults(lintLoop + 1)
                                ' A section titled intro, in any letter case, also supplies the
                                ' plot description returned by gGetPlotOverview.
                                If tps.strTitle.ToLower = "intro" Then
                                    lpl.strPlotDescription = tstrResults(lintLoop + 1)
                                End If
                                lpl.plPlotSections.Add(tps)
                            End If
                            If strError <> "" Then Exit For
                        Next
                        ' Stores the last plot after the loop, including when the loop stopped
                        ' early on a corrupt header.
                        If Not strCurPlot = "" Then strPrevPlot = strCurPlot
                        gPlots.Add(strPrevPlot, lpl)
                    End If
                Else
                    strError = "The Story Planner Tools Plots Folder is missing. Please uninstall Story Planner Tools and re-install it."
                End If
            End If
            If Not strError = "" Then MsgBox(strError)
        End If
    End Sub
    ''' <summary>
    ''' Returns the plot names in dictionary enumeration order, growing the array by one slot per
    ''' key after the first. Three keys give lengths 1, 2, 3; with no plots the result is one empty
    ''' string, not an empty array.
    ''' </summary>
    Public Function gGetPlotKeys() As String()
        Dim tstrKeys As String() = {""}
        Try
            Dim lintLoop As Integer = 0
            For Each it As KeyValuePair(Of String, Plot) In gPlots
                If lintLoop > 0 Then ReDim Preserve tstrKeys(tstrKeys.Length)
                tstrKeys(lintLoop) = it.Key
                lintLoop += 1
            Next
        Catch ex As Exception

        End Try
        Return tstrKeys
    End Function
    ''' <summary>
    ''' Looks up the exact key; a name not in gPlots makes Item throw KeyNotFoundException.
    ''' </summary>
    Public Function gGetPlotOverview(pstrPlotName As String) As String
        Return gPlots.Item(pstrPlotName).strPlotDescription
    End Function
End Module
