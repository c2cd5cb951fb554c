Imports System.Threading
Imports System.IO
Imports wrdAppl

Public Class FootNoteForm
    Private mstrHelpKey As String
    Private mstrUserNotes As String
    Private mstrTextAnalNotes As String
    Private mblnModified As Boolean
    Private mintSelectionStart As Integer
    Private mintSelectionEnd As Integer
    Private rtbEdit As rtbWord
    Private maoWord As Microsoft.Office.Interop.Word.Application
    Private mthdInsertFromFile As Thread
    Private mblnExitNow As Boolean = False
    Private mintNoteNumber As Integer = 1
    Private pbarFootnote As myProgressBar
    Private mblnCloseForm As Boolean = False
    Private mdocAllParagraphs As Microsoft.Office.Interop.Word.Paragraphs
    ''' <summary>
    ''' Only the file dialog sets this. Text typed into tbNFFFilePath is not read by InsertFromFile.
    ''' </summary>
    Private mstrnotesfilepath As String
    ' Thread-safe delegate to log status
    Delegate Sub LogStatusDel(pstrStatus As String)
    Delegate Sub ShowParaCountDel(pstrParaCount As String)
    Delegate Sub ShowNbrParasDel(pstrNbrParas As String)
    Delegate Sub ShowCountHeadingDel(pstrText As String)
    Delegate Sub delFootnoteFormFocus()
    Delegate Sub delWordExiting()

    ''' <summary>
    ''' aoWord is stored before anything else because applInit, called below, builds rtbWord from
    ''' maoWord.
    ''' </summary>
    Public Sub New(ByRef aoWord As Microsoft.Office.Interop.Word.Application)

        maoWord = aoWord
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        pbarFootnote = New myProgressBar
        pbarFootnote.setPbar(ebkProgBar)
        ' Must follow setPbar, because the rtbWord made in applInit is given pbarFootnote and
        ' reports progress through it.
        applInit("Insert Footnote")
        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Public so the form can be reset: it builds a new rtbWord and sets the note number back to 1.
    ''' </summary>
    Public Sub applInit(ByVal pstrHelpKey As String)
        rtbEdit = New rtbWord(maoWord, pbarFootnote)
        tbINnbr.Text = "1"
        mstrHelpKey = pstrHelpKey
        pbarFootnote.BarVisible(False)
        mintNoteNumber = 1
    End Sub
    ''' <summary>
    ''' InsertFromFile runs on a worker thread, so label updates are sent to the UI thread with
    ''' Invoke. The worker waits until the UI thread has run the update.
    ''' </summary>
    Private Sub LogStatus(ByVal pstrStatus As String)
        If lblStatus.InvokeRequired Then
            Dim d As New LogStatusDel(AddressOf LogStatus)
            Me.Invoke(d, pstrStatus)
        Else
            lblStatus.Text = pstrStatus
        End If
    End Sub
    Private Sub ShowCounted(ByVal pstrParaCount As String)
        If tbParaCount.InvokeRequired Then
            Dim d As New ShowParaCountDel(AddressOf ShowCounted)
            Me.Invoke(d, pstrParaCount)
        Else
            tbParaCount.Text = pstrParaCount
        End If
    End Sub
    Private Sub ShowNbrToCount(ByVal pstrNbrParas As String)
        If lblNbrParas.InvokeRequired Then
            Dim d As New ShowNbrParasDel(AddressOf ShowNbrToCount)
            Me.Invoke(d, pstrNbrParas)
        Else
            Me.lblNbrParas.Text = pstrNbrParas
        End If
    End Sub
    Private Sub ShowCountHeading(ByVal pstrText As String)
        If lblCountHeading.InvokeRequired Then
            Dim d As New ShowNbrParasDel(AddressOf ShowCountHeading)
            Me.Invoke(d, pstrText)
        Else
            Me.lblCountHeading.Text = pstrText
        End If
    End Sub

    ''' <summary>
    ''' Can be called from another thread. The call is sent to the UI thread before the form is
    ''' activated.
    ''' </summary>
    Public Sub SetFootnoteFormFocus()
        ' Give this form the focus
        If Me.InvokeRequired Then
            Dim d As New delFootnoteFormFocus(AddressOf SetFootnoteFormFocus)
            Me.Invoke(d)
        Else
            Me.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Can be called from another thread. The close is sent to the UI thread, where forms must be
    ''' closed.
    ''' </summary>
    Public Sub SetWordExiting()
        If Me.InvokeRequired Then
            Dim d As New delWordExiting(AddressOf SetWordExiting)
            Me.Invoke(d)
        Else
            Me.Close()
        End If
    End Sub
    Public Property CloseForm() As Boolean
        Get
            Return mblnCloseForm
        End Get
        Set(value As Boolean)
            mblnCloseForm = value
        End Set
    End Property


    Private Sub btnINinsert_Click(sender As Object, e As EventArgs) Handles btnINinsert.Click

        ' No note is inserted while notes from a file are being inserted.
        If Not mthdInsertFromFile Is Nothing AndAlso mthdInsertFromFile.IsAlive Then Exit Sub
        ' NOTE: This adds a path to an empty dummy last paragraph.
        ' This will cause insert to work in the usual dummy para behaviour that deletes any empty Para just past the end of the new record insert.
        ' This temp load stub method is used while empty paragraph aren;t tolral;ed at the end of documents.
        mdocAllParagraphs = rtbEdit.GetParagraphs()
        rtbEdit.AddEmptyParagraphAtDocEnd()

        InsertNoteAtCursor(tbINnbr.Text, "", False)

        rtbEdit.GiveWordFocus()

    End Sub

    ''' <summary>
    ''' The Insert Note steps, shared by the Insert click and InsertEbookNotes: the number at the
    ''' cursor, then the note paragraph holding the number, a space and pstrNoteText, framed by
    ''' horizontal lines (and followed by an empty paragraph when pblnBlankLine is set), the cursor
    ''' left in it and the number incremented. mdocAllParagraphs must be fetched before this is
    ''' called.
    ''' </summary>
    Private Sub InsertNoteAtCursor(pstrNoteIndicator As String, pstrNoteText As String, pblnBlankLine As Boolean)
            Dim lngStartNote As Integer = 0
            Dim lngRngIndexMkr As Integer = 0
            Dim pagrFootParaNote As Microsoft.Office.Interop.Word.Paragraph

            ' Insert footnote indicator where cursor is in paragraph - Just insert the number without the custom style
            pagrFootParaNote = rtbEdit.GetCursorsParagraph(lngStartNote, lngRngIndexMkr)
            ' Cursor position within its paragraph. For example, a paragraph starting at 100 with
            ' the cursor at 112 gives 12, so a marker "3" is superscripted from 12 to 13.
            Dim pintOffset As Integer = lngStartNote - pagrFootParaNote.Range.Start
            rtbEdit.InsertTextIntoParagraph(pagrFootParaNote, pintOffset, pstrNoteIndicator)
            rtbEdit.SetParagraphRangeSuperscript(pagrFootParaNote, pintOffset, pintOffset + pstrNoteIndicator.Length, True)



            ' Insert new indicator before following blank line if one.
            Dim pagrNextPara As Microsoft.Office.Interop.Word.Paragraph
        pagrNextPara = GetNextParagraph(lngRngIndexMkr)

        If pagrNextPara Is Nothing Then
            rtbEdit.InsertTextIntoParagraph(pagrFootParaNote, 0, vbCr)
        End If

        ' Create new Paragraph with LF text prefixed with note indicator.
        Dim pagrFootNote As Microsoft.Office.Interop.Word.Paragraph
            pagrFootNote = rtbEdit.CreateNewParagraph(pagrNextPara)
            rtbEdit.RemoveParagraphBullets(pagrFootNote.Range)
            ' The note opens with the marker and a space. For "12 ", characters 0 to 2 are
            ' superscript and the space at 2 to 3 is set back to normal, so typed note text is not
            ' raised.
            rtbEdit.InsertTextIntoParagraph(pagrFootNote, 0, pstrNoteIndicator & " " & pstrNoteText)
            rtbEdit.SetParagraphRangeSuperscript(pagrFootNote, 0, pstrNoteIndicator.Length, True)
            rtbEdit.SetParagraphRangeSuperscript(pagrFootNote, pstrNoteIndicator.Length, pstrNoteIndicator.Length + 1, False)

            ' Frame The new Note paragraph and followin dummy para with horizontal lines
            rtbEdit.InsertHorizontalLine(pagrFootNote)
            rtbEdit.InsertHorizontalLine(pagrNextPara)
        If pblnBlankLine Then rtbEdit.CreateNewParagraph(pagrNextPara)

        ' Set Cursor just before nearest horisontal line
        rtbEdit.SetCursorInParagraph(pagrFootNote.Range.End - 1)

        ' Increment the note indicator number and store it.
        Dim num As Integer
        If Integer.TryParse(pstrNoteIndicator, num) Then
            num += 1
            ' Sent to the UI thread, since InsertEbookNotes runs on the InsertFromFile thread.
            Me.Invoke(New MethodInvoker(Sub() tbINnbr.Text = num.ToString()))
            mintNoteNumber = num
        End If

    End Sub

    Private Sub btnINexit_Click(sender As Object, e As EventArgs) Handles btnINexit.Click
        Me.Close()
    End Sub

    Private Sub tpInsertNote_Enter(sender As Object, e As EventArgs) Handles tpInsertNote.Enter
        ' When the Insert tab is selected set the footnote
        ' number to the value that exists, or the default of 1
        Try
            ' If the text is not an integer, the exception is ignored and mintNoteNumber keeps its
            ' previous value.
            mintNoteNumber = System.Convert.ToInt32(tbINnbr.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnnffopenfile_click(sender As Object, e As EventArgs) Handles btnNFFOpenFile.Click
        ' Open the dialog and return the selected path to the text box.
        mstrnotesfilepath = ""
        Dim openfd As New OpenFileDialog()

        openfd.Title = "enter path to your footnote file."

        If openfd.ShowDialog() = DialogResult.OK Then
            mstrnotesfilepath = openfd.FileName
        End If
        tbNFFFilePath.Text = mstrnotesfilepath
        openfd.Dispose()

    End Sub

    ''' <summary>
    ''' A click starts a new thread unless one is still running. The thread is a foreground thread,
    ''' so closing the form does not end it. Only mblnExitNow stops it, during file reading.
    ''' </summary>
    Private Sub btnnffinsert_click(sender As Object, e As EventArgs) Handles btnNFFInsert.Click

        ' Start a new thread on this method if not already running
        ' Thread will post messages to FormStatus and will close it on completion
        If Not mthdInsertFromFile Is Nothing AndAlso mthdInsertFromFile.IsAlive Then Exit Sub
        rtbEdit.InitSelectionToAll()
        pbarFootnote.BarVisible(False)

        ' Set up a thread
        mthdInsertFromFile = New Thread(New ThreadStart(AddressOf InsertFromFile))

        ' Start the thread
        mthdInsertFromFile.Start()

        ' The priority is set after Start, so the thread may already be running at normal
        ' priority.
        mthdInsertFromFile.Priority = ThreadPriority.Highest

    End Sub
    Public Structure footnoteDetail
        Public strFootnotePhrase As String
        Public strFootnoteText As String
        Public intParagraphIndex As Integer
        Public intFootnoteNumber As Integer

        Public Sub New(pstrFootnoteKey As String, pstrFootnoteValue As String, pintParagraphIndex As Integer, pintFootnoteNumber As Integer)
            strFootnotePhrase = pstrFootnoteKey
            strFootnoteText = pstrFootnoteValue
            intParagraphIndex = pintParagraphIndex
            intFootnoteNumber = pintFootnoteNumber
        End Sub

    End Structure

    ''' <summary>
    ''' Entries are keyed by the end position of the phrase match searched from position 0, so they
    ''' sort in document order. If two phrases end at the same position, Add throws, and the caller
    ''' catches it. Paragraph index and note number stay 0.
    ''' </summary>
    Private Sub GetFootnoteDetailArray(ByRef pdicNotes As Dictionary(Of String, String), ByRef psdFootnoteDetail As SortedDictionary(Of Integer, FootNoteForm.footnoteDetail))

        ' Build an sorted array with one element for each phrase/note to be added
        ' The array will be sorted by paragraph index ascending.
        Dim intParaCount As Integer

        ' First set up the progress bar
        intParaCount = pdicNotes.Count
        ShowNbrToCount(intParaCount.ToString)
        ShowCountHeading("Get Footnotes")
        pbarFootnote.InitBar(0, 100, 0, True)

        Dim pintCounter As Integer = 1

        Dim pintstartindex As Integer
        Dim pintEndIndex As Integer
        Dim pfntDetail As footnoteDetail

        For Each word In pdicNotes

            rtbEdit.FindInDoc(0, word.Key, pintstartindex, pintEndIndex)
            pfntDetail.intFootnoteNumber = 0
            pfntDetail.intParagraphIndex = 0
            pfntDetail.strFootnotePhrase = word.Key
            pfntDetail.strFootnoteText = word.Value
            ' footnoteDetail is a structure, so Add stores a copy and pfntDetail can be reused on
            ' the next pass. A phrase not found is reported and left out.
            If pintstartindex < 0 Then
                MsgBox("Phrase '" & word.Key & "' does not exist in document.")
            Else
                psdFootnoteDetail.Add(pintEndIndex, pfntDetail)
            End If

            ' Update counter and progress bar
            ProgressUpdate(pintCounter.ToString, 100 * pintCounter / pdicNotes.Count)

            pintCounter = pintCounter + 1

        Next

    End Sub
    ''' <summary>
    ''' Values below 1 are raised to 1 so the bar shows some progress. For example, 1 of 200 rounds
    ''' to 0 and is shown as 1. Values above 100 are ignored.
    ''' </summary>
    Private Sub ProgressUpdate(ByVal pstrCounted As String, ByVal pintPercent As Integer)
        ShowCounted(pstrCounted)
        If pintPercent < 1 Then
            pintPercent = 1
        End If
        If pintPercent <= 100 Then
            pbarFootnote.BarValue(pintPercent)
            pbarFootnote.BarRefresh()
        End If
    End Sub
    ''' <summary>
    ''' The forward walk of the Insert Note steps: past note paragraphs, it stops at the first
    ''' paragraph after an inline shape that does not begin in superscript. mdocAllParagraphs must
    ''' be fetched before this is called.
    ''' </summary>
    Private Function GetNextParagraph(pintCurrentNdx As Integer) As Microsoft.Office.Interop.Word.Paragraph

        ' Find the next paragraph which is not part of the record

        Dim mblnPngFound As Boolean
        Dim mblnCurrentIndicator As Boolean
        Dim pintNextNdx As Integer = 2
        Dim pagrNextPara As Microsoft.Office.Interop.Word.Paragraph

        pagrNextPara = mdocAllParagraphs(pintCurrentNdx + 1)
        If Not pagrNextPara.Range.InlineShapes.Count = 0 Then

            mblnPngFound = True
            mblnCurrentIndicator = False
            Do
                If Not pagrNextPara.Range.InlineShapes.Count = 0 Then
                    mblnPngFound = True
                Else
                    mblnPngFound = False
                End If
                pagrNextPara = mdocAllParagraphs(pintCurrentNdx + pintNextNdx)
                ' If you hit the end without finding a markble char exit.
                If pagrNextPara Is Nothing Then Exit Do
                ' If found a marker see if its a current marker
                If mblnPngFound Then
                    mblnCurrentIndicator = Not rtbEdit.IsRangeSuperscript(pagrNextPara, 0, 1)
                End If
                pintNextNdx += 1
            Loop Until mblnCurrentIndicator And mblnPngFound ' Look for an indicator that is not already Superscripted.
        End If

        GetNextParagraph = pagrNextPara

    End Function
    ''' <summary>
    ''' Runs on the InsertFromFile thread, in document order. Each phrase is found again, since the
    ''' notes before it have moved it, searching from the end of the phrase before it (so the note
    ''' texts of earlier paragraphs are passed over), and gets the Insert Note steps with the
    ''' current number.
    ''' </summary>
    Private Sub InsertEbookNotes(ByRef psdFootnoteDetail As SortedDictionary(Of Integer, FootNoteForm.footnoteDetail))

        ' First set up the progress bar
        ShowNbrToCount(psdFootnoteDetail.Count.ToString)
        ShowCountHeading("eBook Notes")
        pbarFootnote.InitBar(0, 100, 0, True)

        Dim pintCounter As Integer = 1
        Dim pintSearchFrom As Integer = 0
        Dim pintRangeStart As Integer
        Dim pintRangeEnd As Integer

        For Each pfntDetail In psdFootnoteDetail.Values

            rtbEdit.FindInDoc(pintSearchFrom, pfntDetail.strFootnotePhrase, pintRangeStart, pintRangeEnd)

            If pintRangeStart < 0 Then
                MsgBox("Phrase '" & pfntDetail.strFootnotePhrase & "' does not exist in document.")
            Else
                rtbEdit.SetCursorInParagraph(pintRangeEnd)
                InsertNoteAtCursor(mintNoteNumber.ToString, pfntDetail.strFootnoteText, cbBlankLine.Checked)
                pintSearchFrom = pintRangeEnd
            End If

            ' Update counter and progress bar
            ProgressUpdate(pintCounter.ToString, 100 * pintCounter / psdFootnoteDetail.Count)

            pintCounter = pintCounter + 1

        Next

    End Sub
    Private Sub InsertHardcopyNotes(ByRef pdicNotes As Dictionary(Of String, String))

        Dim intParaCount As Integer

        ' First set up the progress bar
        intParaCount = pdicNotes.Count
        ShowNbrToCount(intParaCount.ToString)
        ShowCountHeading("Hardcopy Notes")
        pbarFootnote.InitBar(0, 100, 0, True)

        Dim pintCounter As Integer = 1

        For Each word In pdicNotes

            Dim pstrNote As String
            Dim pstrNotePhrase As String = word.Key.Trim
            pstrNote = word.Value

            ' find the last occurence of noteto be added to .
            Dim pintRangeStart As Integer = 0
            Dim pintRangeEnd As Integer = 0

            ' A negative start means the phrase was not found.
            rtbEdit.FindInDoc(0, pstrNotePhrase, pintRangeStart, pintRangeEnd)

            If pintRangeStart < 0 Then
                ' See if this is an acceptible condition
                MsgBox("Phrase '" & pstrNotePhrase & "' does not exist in document.")
            Else
                If rbFootType.Checked Then
                    ' The note range is the found phrase: it ends at the match end and starts one
                    ' phrase length earlier.
                    rtbEdit.AddHardcopyFootnote(pintRangeEnd - pstrNotePhrase.Length, pintRangeEnd, pstrNote, "")
                Else
                    rtbEdit.AddHardcopyEndnote(pintRangeEnd - pstrNotePhrase.Length, pintRangeEnd, pstrNote, "")
                End If

            End If

            ' Update counter and progress bar
            ProgressUpdate(pintCounter.ToString, 100 * pintCounter / intParaCount)

            pintCounter = pintCounter + 1


        Next

    End Sub
    ''' <summary>
    ''' File format: each non-blank line is "phrase~note" with exactly one tilde, and both parts are
    ''' trimmed. For example, "dark night ~ See chapter 2" gives the key "dark night". Lines with
    ''' any other tilde count are collected in mstrErrorMessage and skipped.
    ''' </summary>
    Private Sub InsertFromFile()

        ' This method will be executed as a separate thread.

        Dim pdicNotes As Dictionary(Of String, String)
        Dim sr As StreamReader
        Dim mstrErrorMessage As String = ""

        ' delete any load messages
        LogStatus("")

        ' Open the file
        If mstrnotesfilepath = "" Then
            MsgBox("Enter a file path.")
            Exit Sub
        End If

        If File.Exists(mstrnotesfilepath) Then
            sr = New StreamReader(mstrnotesfilepath)
        Else
            MsgBox("File does not exits. Enter a valid file path.")
            Exit Sub
        End If

        mstrErrorMessage = ""
        pdicNotes = New Dictionary(Of String, String)
        ' Write lines from file to a dictionary array. These are the notes and the phrases to add them to
        Try

            Do While (sr.EndOfStream = False)
                ' see if needs to stop
                If mblnExitNow = True Then Exit Do
                Dim pstrLine As String
                pstrLine = sr.ReadLine
                ' Check for a blank line 
                If pstrLine.Trim = "" Then
                ElseIf pstrLine.Split("~"c).Length <> 2 Then
                    mstrErrorMessage = mstrErrorMessage & pstrLine & vbCrLf
                Else
                    Dim pastrNote() As String = pstrLine.Split("~"c)
                    Dim pstrNotePhrase As String = pastrNote(0).Trim
                    Dim pstrNote As String = pastrNote(1).Trim
                    ' For a repeated phrase, the first note is kept and later ones are reported
                    ' and dropped.
                    If pdicNotes.ContainsKey(pstrNotePhrase) = True Then
                        MsgBox("The following phrase occurs multiple times in the footnotes file. '" & pstrNotePhrase & "'")
                    Else
                        pdicNotes.Add(pstrNotePhrase, pstrNote)
                    End If
                End If
            Loop

            sr.Close()

        Catch ex As Exception
            ' After a read error, any notes already read are still inserted below.
            MsgBox("Error reading the FOOTNOTES file: " & ex.Message)
        End Try

        ' Exit was clicked while the file was read: nothing is inserted.
        If mblnExitNow Then Exit Sub

        ' Create an empty paragraph at the end of the document if it ends with a paragraph with empty last draph style

        Try
            ' This runs before GetParagraphs, so the paragraph collection used for eBook notes
            ' includes the added empty paragraph.
            rtbEdit.AddEmptyParagraphAtDocEnd()
        Catch ex As Exception
            MsgBox("Error adding empty paragraph at end of the document: " & ex.Message)
        End Try

        ' Do Footnote insert

        If rbEbook.Checked Then

            Dim sdFootnoteDetail As New SortedDictionary(Of Integer, footnoteDetail)

            ' Build footnote work array with detailed data
            Try
                GetFootnoteDetailArray(pdicNotes, sdFootnoteDetail)
            Catch ex As Exception
                MsgBox("Error building the Footnotes Sorted Array: " & ex.Message)
            End Try

            ' add footnote markers adn text paragraphs
            Try
                mdocAllParagraphs = rtbEdit.GetParagraphs()
                InsertEbookNotes(sdFootnoteDetail)
            Catch ex As Exception
                MsgBox("Error inserting eBook footnotes from file: " & ex.Message)
            End Try

        Else
            ' Do hardcopy footnote insert
            Try
                InsertHardcopyNotes(pdicNotes)
            Catch ex As Exception
                MsgBox("Error inserting hardcopy footnotes from file: " & ex.Message)
            End Try

        End If

    End Sub

    Private Sub btnnffexit_click(sender As Object, e As EventArgs) Handles btnNFFExit.Click
        ' Set before Close so that a running read loop stops.
        mblnExitNow = True
        Me.Close()

    End Sub

End Class
