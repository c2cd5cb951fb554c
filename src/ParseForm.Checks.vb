' Runs text checks on the document held by rtbEdit, the Word-backed editor, and wires up the
' form's buttons, rollover help and color choices. The sentence-length, repetition and 'was
' ...ing' buttons start worker threads, while the user-defined buttons run their search on the UI
' thread; every check first calls rtbEdit.InitSelection and stops when the selection is empty.
' Most worker loops poll the shared mblnCancel flag, which Cancel, Exit and form closing set, and
' they update the status label through SetDoneLable, which marshals to the UI thread. Matches are
' colored with the clicked button's current BackColor, so a right-click color change affects later
' marks. applInit must run first, since it creates rtbEdit and loads the button titles, colors and
' word lists.
Imports Word = Microsoft.Office.Interop.Word
Partial Public Class ParseForm


    ''' <summary>
    ''' Exposes mblnCloseForm; the complex repetition and 'was ...ing' loops read that field on each
    ''' iteration and stop once it is True.
    ''' </summary>
    Public Property CloseForm() As Boolean
        Get
            Return mblnCloseForm
        End Get
        Set(ByVal blnClose As Boolean)
            mblnCloseForm = blnClose
        End Set
    End Property

    ''' <summary>
    ''' Closing by any route runs terminate, so check loops are told to stop and tracked threads are
    ''' aborted before the form goes away.
    ''' </summary>
    Private Sub ParseForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Call terminate()

    End Sub
    ''' <summary>
    ''' terminate runs before Close, and Close then raises Closing, which calls terminate again, so
    ''' terminate runs twice on this path.
    ''' </summary>
    Private Sub btnExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Call terminate()
        Me.Close()

    End Sub
    Private Sub terminate()
        ' Both flags are set before waiting: mblnCancel is polled by this form's check loops, and
        ' rtbEdit.Cancel is set on the editor object as well.
        mblnCancel = True
        rtbEdit.Cancel = True
        ' The 100 ms pause gives running check loops a chance to read the flag and leave on their
        ' own before threads registered through trackThreads are aborted.
        System.Threading.Thread.Sleep(100)
        mobjThread.abortChildThreads()

    End Sub
    Private Sub terminateEdit()
        Me.Hide()
        Me.Dispose()
    End Sub
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim lstrHelpPath As String

        ' The help file is looked up in a helpfiles subfolder beside the executing assembly; a
        ' backslash is appended only when the directory path lacks one, so the joined path never
        ' doubles it.
        lstrHelpPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        If Strings.Right(lstrHelpPath, 1) <> "\" Then
            lstrHelpPath = lstrHelpPath & "\"
        End If
        System.Windows.Forms.Help.ShowHelp(Me, lstrHelpPath & "helpfiles\StoryPlanner.chm")

    End Sub

    Private Sub btnTAHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The help window runs modally on its own thread so the parse form stays usable, and each
        ' such thread is registered with mobjThread so terminate can abort it. Both branches
        ' replace gthdTextAnal with a fresh thread.
        Try
            If (gthdTextAnal Is Nothing) Then
                gthdTextAnal = New System.Threading.Thread(AddressOf Me.showTextAnal)
                gthdTextAnal.Start()
                mobjThread.trackThreads(gthdTextAnal)
            Else
                gthdTextAnal = New System.Threading.Thread(AddressOf Me.showTextAnal)
                gthdTextAnal.Start()
                mobjThread.trackThreads(gthdTextAnal)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Shows help for the Textual analysis form (Advice regarding English language)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub showTextAnal()
        ' ShowDialog blocks this worker thread until the user closes the help window, after which
        ' the window is disposed and the thread ends.
        gfrmTextAnal = New ShowHelp(False, "Textual Analysis Notes", mstrTextAnalNotes)
        gfrmTextAnal.ShowDialog()
        gfrmTextAnal.Dispose()
    End Sub
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Only writes the definitions file into the application-data folder; this handler does not
        ' itself update the buttons, whose titles and colors applInit loads.
        Call gCreateDefFile(gGetApplDataFolder())
    End Sub
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        ' Keeps one defaults window at a time: a visible one is brought to the front, while a
        ' missing or hidden one is replaced by a new instance.
        If frmBtnChange Is Nothing Then
            frmBtnChange = New ChangeDefaults
            frmBtnChange.Show()
        Else
            If Not frmBtnChange.Visible Then
                frmBtnChange = New ChangeDefaults
                frmBtnChange.Show()
            Else
                frmBtnChange.Focus()
            End If
        End If
    End Sub

    Private Sub btnExit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rollover help appears only while the rollover check box is checked; each hover handler
        ' writes its own text into tbRollover.
        If cbRolloverHelp.Checked Then
            tbRollover.Text = "This button will exit the scene edit form.  Save your work first."
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub btnHelp_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.MouseHover
        If cbRolloverHelp.Checked Then
            tbRollover.Text = "This button displays any help available for the scene based on its location in the basic story structure."
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub btnReset_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.MouseHover
        If cbRolloverHelp.Checked Then
            tbRollover.Text = "Revert this form to default definitions."
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub btnCancel_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MouseHover
        If cbRolloverHelp.Checked Then
            tbRollover.Text = "Because a search for repetitions can take a long time for BIG files, this button is provided to cancel a repetition that is in process."
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub btnChange_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChange.MouseHover
        If cbRolloverHelp.Checked Then
            tbRollover.Text = "Clicking this button will display a form that will let you permanently change the colors assigned to the parse buttons. It also provides the ability to redefine button text and words each button will search for. Three buttons can be defined by you and are not shown until you define them. The Repetition button, ???? button, and the 'was ...ing' button are not changeable."
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub Panel1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        If cbRolloverHelp.Checked Then
            tbRollover.Text = "These buttons search the text for common errors.  Right click a button to temporarily change the color.Make permanent changes to a button and redefine buttons by selecting ""redefine"" under the defaults menu item on the ""Work with the scenes"" form."
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub tbRepChars_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbRepChars.MouseHover
        If cbRolloverHelp.Checked Then
            tbRollover.Text = "Enter the number of characters within which to look for duplicate words."
            tbRollover.Visible = True
        End If
    End Sub

    Private Sub tbSentLength_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles tbSentLength.MouseHover
        If cbRolloverHelp.Checked Then
            Me.tbRollover.Text = "Enter the maximum number of words you would like in a sentence."
            Me.tbRollover.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Shared leave handler for the fixed buttons and text boxes; it clears the rollover only while
    ''' the check box is checked, unlike the per-button leave handlers further down, which clear it
    ''' unconditionally.
    ''' </summary>
    Private Sub btnLeave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnHelp.MouseLeave, btnExit.MouseLeave, btnReset.MouseLeave, btnChange.MouseLeave, btnCancel.MouseLeave, btnCancel.MouseLeave, tbRepChars.MouseLeave, tbSentLength.MouseLeave
        If cbRolloverHelp.Checked Then
            tbRollover.Visible = False
            tbRollover.Text = ""
        End If
    End Sub
    Public Sub SetWordExiting()
        'Outside threads can't interact directly with GUI.  They use a delegate.  This is the other side of the delegate
        If Me.InvokeRequired Then
            ' Invoke re-enters this same method on the form's UI thread and blocks the calling
            ' thread until Close has run there.
            Dim d As New delWordExiting(AddressOf SetWordExiting)
            Me.Invoke(d)
        Else
            Me.Close()
        End If
    End Sub
    Public Sub SetParseFormFocus()
        'Outside threads can't interact directly with GUI.  They use a delegate.  This is the other side of the delegate
        If Me.InvokeRequired Then
            ' Same marshalling pattern as SetWordExiting, ending in Activate on the UI thread.
            Dim d As New delParseFormFocus(AddressOf SetParseFormFocus)
            Me.Invoke(d)
        Else
            Me.Activate()
        End If
    End Sub

    Private Sub tbRepChars_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbRepChars.TextChanged
        ' Only warns on non-numeric input; the text stays in the box, and the repetition checks
        ' later convert it with CInt. An empty box gives no warning.
        If tbRepChars.Text <> "" Then
            If Not IsNumeric(tbRepChars.Text) Then
                MsgBox("Input must me numeric.")
            End If

        End If

    End Sub


    ''' <summary>
    ''' Runs the common initialization routines
    ''' </summary>
    ''' <param name="pstrHelpKey"></param>
    ''' <remarks></remarks>
    Public Sub applInit(ByVal pstrHelpKey As String)

        ' rtbEdit is created here, so every check depends on applInit having run; the constructor
        ' calls it only after pbarParse exists, because the editor is handed that progress bar.
        Me.rtbEdit = New wrdAppl.rtbWord(Me.maoWord, Me.pbarParse)
        ' The shared button arrays read below are indexed in a fixed order: 0 repetition, 1
        ' sentence length, 2 'was ...ing', and 3 to 11 for btnTA4 to btnTA12.
        Call gReadDefaultFile()

        mstrHelpKey = pstrHelpKey
        mblnModified = False
        tbRollover.Visible = False
        pbarParse.BarVisible(False)
        ' The repetition interval box starts from the shared gstrRepInterval, which the repetition
        ' checks write back whenever they run.
        tbRepChars.Text = gstrRepInterval
        btnRepetition.BackColor = gclrBtnColor(0)
        btnRepetition.Text = gstrBtnTitle(0)
        btnSentence.BackColor = gclrBtnColor(1)
        btnSentence.Text = gstrBtnTitle(1)
        btnWasing.BackColor = gclrBtnColor(2)
        btnWasing.Text = gstrBtnTitle(2)
        ' From index 3 on, a button with an empty title is hidden, so only defined buttons appear;
        ' the first three buttons are always shown. Example: gstrBtnTitle(4) = "" hides btnTA5.
        btnTA4.BackColor = gclrBtnColor(3)
        btnTA4.Text = gstrBtnTitle(3)
        If gstrBtnTitle(3) = "" Then
            btnTA4.Visible = False
        Else
            btnTA4.Visible = True
        End If
        btnTA5.BackColor = gclrBtnColor(4)
        btnTA5.Text = gstrBtnTitle(4)
        If gstrBtnTitle(4) = "" Then
            btnTA5.Visible = False
        Else
            btnTA5.Visible = True
        End If
        btnTA6.BackColor = gclrBtnColor(5)
        btnTA6.Text = gstrBtnTitle(5)
        If gstrBtnTitle(5) = "" Then
            btnTA6.Visible = False
        Else
            btnTA6.Visible = True
        End If
        btnTA7.BackColor = gclrBtnColor(6)
        btnTA7.Text = gstrBtnTitle(6)
        If gstrBtnTitle(6) = "" Then
            btnTA7.Visible = False
        Else
            btnTA7.Visible = True
        End If
        btnTA8.BackColor = gclrBtnColor(7)
        btnTA8.Text = gstrBtnTitle(7)
        If gstrBtnTitle(7) = "" Then
            btnTA8.Visible = False
        Else
            btnTA8.Visible = True
        End If
        btnTA9.BackColor = gclrBtnColor(8)
        btnTA9.Text = gstrBtnTitle(8)
        If gstrBtnTitle(8) = "" Then
            btnTA9.Visible = False
        Else
            btnTA9.Visible = True
        End If
        btnTA10.BackColor = gclrBtnColor(9)
        btnTA10.Text = gstrBtnTitle(9)
        If gstrBtnTitle(9) = "" Then
            btnTA10.Visible = False
        Else
            btnTA10.Visible = True
        End If
        btnTA11.BackColor = gclrBtnColor(10)
        btnTA11.Text = gstrBtnTitle(10)
        If gstrBtnTitle(10) = "" Then
            btnTA11.Visible = False
        Else
            btnTA11.Visible = True
        End If
        btnTA12.BackColor = gclrBtnColor(11)
        btnTA12.Text = gstrBtnTitle(11)
        If gstrBtnTitle(11) = "" Then
            btnTA12.Visible = False
        Else
            btnTA12.Visible = True
        End If

    End Sub
    Private Sub btnSentence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSentence.Click
        ' The bar is shown here on the UI thread; the check itself then runs on a worker thread so
        ' long documents do not freeze the form.
        pbarParse.BarVisible(True)
        mthdSentence = New System.Threading.Thread(AddressOf Me.CheckSentenceLength)
        mthdSentence.Start()
    End Sub
    Private Sub CheckSentenceLength()
        Dim coSentences As Word.Sentences
        Dim wrdSent As Word.Range
        Dim intProgress As Integer
        Dim strMessage As String
        Dim intCounter As Integer

        Try

            ' Clearing the cancel flag first lets a new check run after an earlier one was
            ' canceled.
            mblnCancel = False
            rtbEdit.InitSelection()
            ' An empty selection ends the check at once, with no status message.
            If rtbEdit.SelectionEnd = rtbEdit.SelectionStart() Then
                Exit Sub
            End If
            ' Sentences come from Word through the editor, and InitSelection runs again afterward
            ' before any coloring begins.
            coSentences = rtbEdit.GetSentences
            rtbEdit.InitSelection()

            pbarParse.InitBar(1, 100, 1, True)
            intProgress = 1
            SetDoneLable("Parsing sentences")
            strMessage = "DONE"
            intCounter = 0
            For Each wrdSent In coSentences
                If mblnCancel Then
                    strMessage = "CANCELED"
                    Exit For
                Else
                    ' A sentence is colored when its Word word count exceeds the limit in
                    ' tbSentLength: with a limit of 20, a 25-word sentence is colored and a
                    ' 20-word one is not. A non-numeric limit raises an exception, which the Catch
                    ' below reports.
                    If wrdSent.Words.Count > Convert.ToInt32(tbSentLength.Text) Then
                        rtbEdit.SetRangeColorByRange(wrdSent, btnSentence.BackColor)
                    End If
                End If
                ' Progress runs from 1 to just under 99: with 200 sentences and intCounter at 99,
                ' 99/200*98+1 = 49.51, which rounds to 50. intCounter grows after the bar is set,
                ' so it counts the sentences before this one.
                intProgress = Convert.ToInt32(intCounter / coSentences.Count * 98 + 1)
                pbarParse.BarValue(intProgress)
                pbarParse.BarRefresh()
                intCounter += 1
            Next
            ' The bar is hidden and the final status, DONE or CANCELED, goes through SetDoneLable
            ' because this code runs off the UI thread.
            pbarParse.BarVisible(False)
            SetDoneLable(strMessage)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)

        End Try
    End Sub
    Private Sub btnSentence_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnSentence.MouseDown
        ' A right-click opens a color picker; the chosen color changes only this button's
        ' BackColor, which the check then uses for its marks, and is not written to the shared
        ' color array.
        Dim MyDialog As New ColorDialog

        If Control.MouseButtons = MouseButtons.Right Then
            If MyDialog.ShowDialog() = DialogResult.OK Then
                btnSentence.BackColor = MyDialog.Color
            End If
        End If

    End Sub
    Private Sub btnSentence_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSentence.MouseHover
        If cbRolloverHelp.Checked Then
            ' Hover help for the fixed buttons comes from gstrBtnHelp at the same index as the
            ' button's title and color.
            tbRollover.Text = gstrBtnHelp(1)
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub btnSentence_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSentence.MouseLeave
        tbRollover.Visible = False
        tbRollover.Text = ""
    End Sub
    Private Sub btnRepetition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepetition.Click
        pbarParse.BarVisible(True)
        ' The fast or complex repetition search is chosen from rbFast when the button is clicked;
        ' both run on mthdRep.
        If rbFast.Checked Then
            mthdRep = New System.Threading.Thread(AddressOf Me.CheckForRepetitionsFast)
            mthdRep.Start()
        Else
            mthdRep = New System.Threading.Thread(AddressOf Me.CheckForRepetitionsComplex)
            mthdRep.Start()
        End If

    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Only flags are set: the check loops that poll mblnCancel end on their next iteration
        ' with CANCELED. Setting mthdRep to Nothing drops the reference but does not stop a
        ' thread.
        mblnCancel = True
        rtbEdit.Cancel = True
        mthdRep = Nothing
    End Sub
    ''' <summary>
    ''' Walks the text word by word through rtbEdit.GetWord; for each word that passes IsGoodWord it
    ''' looks for the same word in the window of characters that follows, and colors both copies
    ''' when one is found.
    ''' </summary>
    Private Sub CheckForRepetitionsFast()

        Dim intLoop As Integer
        Dim intEnd As Integer
        Dim intStart As Integer
        Dim intSelectionLength As Integer
        Dim intRepLength As Integer
        Dim strRepeated As String
        Dim intProgress As Integer

        Try
            mblnCancel = False
            rtbEdit.InitSelection()
            If (rtbEdit.SelectionEnd = rtbEdit.SelectionStart()) Then
                Exit Sub
            End If
            intStart = rtbEdit.SelectionStart()
            intSelectionLength = rtbEdit.SelectionEnd - intStart
            ' The interval typed by the user is stored back into the shared gstrRepInterval and
            ' converted with CInt, which throws on non-numeric text; the exception is reported by
            ' the Catch below.
            gstrRepInterval = tbRepChars.Text
            intRepLength = CInt(gstrRepInterval)
            pbarParse.InitBar(1, 100, 1, True)
            intProgress = 1
            ' Scanning starts at offset 0, while intSelectionLength bounds the search windows.
            intStart = 0
            intEnd = intRepLength
            Dim strMsg As String = "DONE"
            While (intStart + 3) <= rtbEdit.OriginalText.Length - 1
                If mblnCancel Then
                    strMsg = "CANCELED"
                    Exit While
                End If
                ' Progress is measured against the selection length: at offset 500 of 1000 it is
                ' 500/1000*98+1 = 50.
                intProgress = Convert.ToInt32(intStart / intSelectionLength * 98 + 1)
                pbarParse.BarValue(intProgress)
                ' EndAdjust gives the end of the window after the current word, capped at the
                ' selection length; a result of 0 or less ends the scan.
                intEnd = EndAdjust(intStart, intRepLength, intSelectionLength)

                If intEnd <= 0 Then
                    Exit While
                End If

                intLoop = 0
                ' GetWord returns the word read from intStart in strRepeated and leaves intLoop at
                ' its end offset, so intLoop - strRepeated.Length is where that word starts.
                If (rtbEdit.GetWord(intStart, intEnd, intLoop, strRepeated)) Then
                    If IsGoodWord(strRepeated.Trim) Then
                        ' The search starts at the end of the current word, so the word cannot
                        ' match itself; findString marks the later copies, and on a hit the
                        ' current copy is marked here as well.
                        If findRepetitions(strRepeated, intLoop, Math.Min(intEnd, intSelectionLength), btnRepetition.BackColor) Then
                            rtbEdit.MarkSelection(intLoop - strRepeated.Length, strRepeated.Length)
                            rtbEdit.SetRangeColor(intLoop - strRepeated.Length, intLoop, btnRepetition.BackColor)
                        End If
                    End If
                End If
                ' The next word is read from where this one ended.
                intStart = intLoop
            End While
            pbarParse.BarVisible(False)
            mblnModified = True
            SetDoneLable(strMsg)

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the selection's words from Word as ranges and, for each allowed word, compares it with
    ''' the later words that start within the repetition interval, coloring every matching pair.
    ''' </summary>
    Private Sub CheckForRepetitionsComplex()

        Dim coWords() As Word.Range
        Dim intCounter As Integer
        Dim intRepetitionLength As Integer
        Dim wrdCheck As Word.Range
        Dim intSelectionStart As Integer
        Dim intSelectionEnd As Integer
        Dim intSelectionLength As Integer
        Dim intProgress As Integer
        Dim strMsg As String = "DONE"

        Try
            mblnCancel = False
            rtbEdit.InitSelection()
            If (rtbEdit.SelectionEnd = rtbEdit.SelectionStart()) Then
                Exit Sub
            End If
            intSelectionStart = rtbEdit.SelectionStart()
            intSelectionEnd = rtbEdit.SelectionEnd()
            intSelectionLength = intSelectionEnd - intSelectionStart
            gstrRepInterval = tbRepChars.Text
            intRepetitionLength = CInt(gstrRepInterval)
            ' Word extraction can be slow, so the label reports each stage; CallingForm is set on
            ' the editor before GetWords is called.
            SetDoneLable("Extracting words from selection")

            rtbEdit.CallingForm = Me
            coWords = rtbEdit.GetWords()
            rtbEdit.InitSelection()
            pbarParse.InitBar(1, 100, 1, True)
            intProgress = 1
            ' When GetWords returns Nothing, no words are checked and DONE is still reported.
            If Not coWords Is Nothing Then
                SetDoneLable("Looking for repetitions")
                For intCounter = 0 To coWords.Length - 1
                    If mblnCancel Then
                        strMsg = "CANCELED"
                        Exit For 'Exit if cancel button has been clicked
                    End If
                    wrdCheck = coWords(intCounter)
                    intProgress = Convert.ToInt32(intCounter / coWords.Length * 98 + 1)
                    pbarParse.BarValue(intProgress)
                    ' Besides Cancel, the loop also ends, without changing the message, once
                    ' CloseForm has been set to True.
                    If mblnCloseForm Then
                        Exit For
                    End If
                    If IsGoodWord(wrdCheck.Text.Trim) Then
                        Dim intNdx As Integer
                        Dim blnChanged As Boolean
                        ' The window is measured between word starts: with an interval of 200 and
                        ' the current word starting at 1000, later words starting before 1200 are
                        ' compared, and the scan stops at the first word starting at 1200 or
                        ' beyond.
                        intNdx = intCounter + 1
                        blnChanged = False
                        ' Every later word up to the array's last element is compared.
                        If intNdx < coWords.Length Then
                            While coWords(intNdx).Start - wrdCheck.Start < intRepetitionLength
                                ' Texts are compared case-insensitively and trimmed, so ranges
                                ' that differ only in trailing spaces match.
                                If wrdCheck.Text.Trim.ToLower() = coWords(intNdx).Text.Trim.ToLower() Then
                                    blnChanged = True
                                    rtbEdit.SetRangeColorByRange(coWords(intNdx), btnRepetition.BackColor)
                                End If
                                intNdx += 1
                                If intNdx >= coWords.Length Then
                                    Exit While
                                End If
                            End While
                            ' The current word is colored only when at least one later copy
                            ' matched, so a word that appears once in its window stays unmarked.
                            If blnChanged Then
                                rtbEdit.SetRangeColorByRange(wrdCheck, btnRepetition.BackColor)
                            End If
                        End If
                    End If
                Next
            End If

            pbarParse.BarVisible(False)
            mblnModified = True
            SetDoneLable(strMsg)

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' A word is rejected when it matches an entry in gstrRepsToAvoid, or a trimmed entry in
    ''' gstrToBeWords. String.Compare with ignoreCase True makes both tests case-insensitive, so
    ''' "The" is rejected when "the" is listed.
    ''' </summary>
    Private Function IsGoodWord(ByVal pstrWord As String) As Boolean
        'Determine if word is allowed (not in list of words to avoid)
        Dim blnTest As Boolean = True
        For i As Integer = 0 To gstrRepsToAvoid.Length - 1
            If String.Compare(pstrWord.ToLower, gstrRepsToAvoid(i), True) = 0 Then
                blnTest = False
                Exit For
            End If
        Next

        'Determine if word is allowed (not in list of words to avoid)
        If blnTest Then
            For i As Integer = 0 To gstrToBeWords.Length - 1
                If String.Compare(pstrWord.ToLower, gstrToBeWords(i).Trim, True) = 0 Then
                    blnTest = False
                    Exit For
                End If
            Next
        End If
        Return blnTest
    End Function
    ''' <summary>
    '''  Get end of search range (handles cases where range length is longer than remaining length
    ''' </summary>
    ''' <param name="pintStart">Starting point</param>
    ''' <param name="pintRepLength">Length of characters to evaluate (only applies if a complete word can't be located at this point)</param>
    ''' <param name="pintSelectionLength">The length of characters in the range</param>
    ''' <returns></returns>
    ''' <remarks>The minimum of the repetition length and the the length left to parse</remarks>
    Private Function EndAdjust(ByVal pintStart As Integer, ByVal pintRepLength As Integer, ByVal pintSelectionLength As Integer) As Integer
        Dim intLoop, intEnd As Integer
        Dim strRepeated As String
        ' When the interval runs past the selection, the window ends at the selection length:
        ' start 950, interval 100 and length 1000 give 1000. Otherwise the end moves to one past
        ' where GetWord ends the word read from start + interval, again capped, so the window does
        ' not stop partway through a word.
        If (pintStart + pintRepLength > pintSelectionLength) Then
            intEnd = pintSelectionLength
        Else
            intEnd = pintStart + pintRepLength
            rtbEdit.GetWord(intEnd, (pintSelectionLength), intLoop, strRepeated)
            intEnd = Math.Min(intLoop + 1, pintSelectionLength)
        End If
        Return intEnd
    End Function

    Private Function findRepetitions(ByVal pstrWord As String, ByVal pintStart As Integer, ByVal pintEnd As Integer, ByVal pColor As Color) As Boolean
        Dim blnFound As Boolean = False
        Dim blnTest As Boolean = False
        ' Returns True only when the window from pintStart to pintEnd is at least as long as the
        ' word and findString marks a whole-word match in it; an exception from findString is
        ' swallowed and counts as not found.
        If (pintEnd - pintStart) >= pstrWord.Length Then
            'Find lowercase repeated words
            Try
                findString(pstrWord, btnRepetition.BackColor, pintStart, pintEnd, blnFound)
            Catch

            End Try

            If blnFound Then
                blnTest = True
            Else
                blnTest = False
            End If
        End If
        Return blnTest
    End Function
    Private Sub btnRepetition_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRepetition.MouseDown
        Dim MyDialog As New ColorDialog

        If Control.MouseButtons = MouseButtons.Right Then
            If MyDialog.ShowDialog() = DialogResult.OK Then
                btnRepetition.BackColor = MyDialog.Color
            End If
        End If

    End Sub
    Private Sub btnRepetition_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRepetition.MouseHover
        If cbRolloverHelp.Checked Then
            tbRollover.Text = gstrBtnHelp(0)
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub btnRepetition_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRepetition.MouseLeave
        tbRollover.Visible = False
        tbRollover.Text = ""
    End Sub
    Private Sub btnWasing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWasing.Click
        If rbFast.Checked Then
            ' Fast mode hides the progress bar, since CheckForWasingFast never updates it; complex
            ' mode shows it.
            pbarParse.BarVisible(False)
            mthdWasing = New System.Threading.Thread(AddressOf Me.CheckForWasingFast)
            mthdWasing.Start()
        Else
            pbarParse.BarVisible(True)
            mthdWasing = New System.Threading.Thread(AddressOf Me.CheckForWasingComplex)
            mthdWasing.Start()
        End If
    End Sub
    ''' <summary>
    ''' Scans the editor's original text from offset 0 to its end for "was" or "were", in any case,
    ''' followed by a word ending in "ing", and colors the pair as one span. The selection only
    ''' decides whether the scan runs at all.
    ''' </summary>
    Private Sub CheckForWasingFast()
        Dim intStart As Integer
        Dim intEnd As Integer
        Dim intWordStart As Integer
        Dim strWord As String
        Dim intCounter As Integer

        mblnCancel = False
        rtbEdit.InitSelection()
        If rtbEdit.SelectionEnd <> rtbEdit.SelectionStart Then
            intEnd = rtbEdit.strOriginalText.Length
            intStart = 0
            Try
                While intStart < intEnd - 1
                    intCounter = 0
                    If rtbEdit.GetWord(intStart, intEnd, intCounter, strWord) Then
                        If String.Compare(strWord, "was", True) = 0 Or String.Compare(strWord, "were", True) = 0 Then
                            ' Example: in "she was running", GetWord leaves intCounter at the end
                            ' of "was", so intWordStart = intCounter - 3, and the colored span
                            ' runs from there to the end of "running".
                            intWordStart = intCounter - strWord.Length
                            intStart = intCounter

                            If rtbEdit.GetWord(intStart, intEnd, intCounter, strWord) Then
                                ' Strings.Right compares case-sensitively, so "RUNNING" does not
                                ' qualify; a following word shorter than three characters fails
                                ' the test.
                                If Strings.Right(strWord, 3) = "ing" Then
                                    rtbEdit.MarkSelection(intWordStart, intCounter - intWordStart)
                                    rtbEdit.SetRangeColor(intWordStart, intCounter, btnWasing.BackColor)
                                End If
                            End If
                        End If
                    End If
                    ' Whether or not a word matched, the scan resumes at intCounter as last set by
                    ' GetWord, which after a was/were hit lies past the following word.
                    intStart = intCounter
                End While
            Catch ex As Exception
                MsgBox(ex.Message & vbCrLf & ex.StackTrace)
            End Try
            ' This scan never reads mblnCancel, so DONE is reported once the whole text has been
            ' scanned.
            SetDoneLable("DONE")
        End If

    End Sub

    ''' <summary>
    ''' Works on Word ranges: each word that reads "was" or "were" after trimming and lowercasing is
    ''' checked against the next range, and both ranges are colored when that next range ends in
    ''' "ing".
    ''' </summary>
    Private Sub CheckForWasingComplex()

        Dim coWords() As Word.Range
        Dim wrdCheck As Word.Range
        Dim intCounter As Integer
        Dim intProgress As Integer
        Dim strText As String
        Dim strMsg As String

        mblnCancel = False
        strMsg = "DONE"
        rtbEdit.InitSelection()
        If rtbEdit.SelectionEnd <> rtbEdit.SelectionStart Then
            SetDoneLable("Extracting words from selection")
            rtbEdit.CallingForm = Me
            coWords = rtbEdit.GetWords()
            rtbEdit.InitSelection()

            pbarParse.InitBar(1, 100, 1, True)
            intProgress = 1
            If Not coWords Is Nothing Then
                ' The loop stops one short of the last word so that coWords(intCounter + 1) always
                ' exists; a final "was" has no following word to check.
                For intCounter = 0 To coWords.Length - 2
                    wrdCheck = coWords(intCounter)
                    'Proceed since was ing can only appear as Phrase "was writing."
                    strText = wrdCheck.Text.Trim.ToLower
                    If strText = "was" Or strText = "were" Then
                        Dim wrdWasing As Word.Range = coWords(intCounter + 1)
                        strText = Strings.Right(wrdWasing.Text.Trim, 3)
                        If strText = "ing" Then
                            rtbEdit.SetRangeColorByRange(wrdCheck, btnWasing.BackColor)
                            rtbEdit.SetRangeColorByRange(wrdWasing, btnWasing.BackColor)
                        End If
                    End If
                    ' Cancel and CloseForm are checked after the current word is handled, so one
                    ' more pair may be colored after Cancel is clicked.
                    If mblnCancel Then
                        strMsg = "CANCELED"
                        Exit For
                    End If
                    If mblnCloseForm Then
                        Exit For
                    End If
                    intProgress = Convert.ToInt32(intCounter / coWords.Length * 98 + 1)
                    pbarParse.BarValue(intProgress)
                    ' This runs on the worker thread, so Show is sent to the form's own thread.
                    Me.Invoke(New MethodInvoker(AddressOf Me.Show))

                Next
            End If
            pbarParse.BarVisible(False)
            SetDoneLable(strMsg)
        End If

    End Sub
    Private Sub btnWasing_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWasing.MouseDown
        Dim MyDialog As New ColorDialog

        If Control.MouseButtons = MouseButtons.Right Then
            If MyDialog.ShowDialog() = DialogResult.OK Then
                btnWasing.BackColor = MyDialog.Color
            End If
        End If

    End Sub
    Private Sub btnWasing_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWasing.MouseHover
        If cbRolloverHelp.Checked Then
            tbRollover.Text = gstrBtnHelp(2)
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub btnWasing_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWasing.MouseLeave
        tbRollover.Visible = False
        tbRollover.Text = ""
    End Sub
    ''' <summary>
    ''' The user-defined buttons run on the UI thread: each word listed for the button in
    ''' gstrBtnWords is searched as a whole word across the whole original text and colored with the
    ''' button's current color.
    ''' </summary>
    Private Sub btnTA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles btnTA4.Click, btnTA5.Click, btnTA6.Click, btnTA7.Click, btnTA8.Click, btnTA9.Click, btnTA10.Click, btnTA11.Click, btnTA12.Click
        'Common user helps
        Dim intCounter As Integer
        Dim intNdx As Integer

        SetDoneLable("Working...")
        mblnCancel = False
        rtbEdit.InitSelection()
        If rtbEdit.SelectionEnd <> rtbEdit.SelectionStart Then
            ' getBtnNdx turns the button's name into its array index: "btnTA7" gives 6, the same
            ' index applInit used for its title and color.
            intNdx = getBtnNdx(sender)
            If intNdx >= 0 Then
                For intCounter = 0 To gstrBtnWords(intNdx).Length - 1
                    Try
                        ' sender is typed Object, so BackColor is resolved at run time. The first
                        ' exception from findString stops the remaining words for this button.
                        findString(gstrBtnWords(intNdx)(intCounter), sender.BackColor, 0, rtbEdit.strOriginalText.Length)
                    Catch ex As Exception
                        Exit For
                    End Try
                Next
                ' mblnModified is set once the words are searched, even when nothing matched.
                mblnModified = True
            End If
            SetDoneLable("DONE")
        End If
    End Sub
    Private Sub btnTA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
   Handles btnTA4.MouseDown, btnTA5.MouseDown, btnTA6.MouseDown, btnTA7.MouseDown, btnTA8.MouseDown, btnTA9.MouseDown, btnTA10.MouseDown, btnTA11.MouseDown, btnTA12.MouseDown

        Dim MyDialog As New ColorDialog
        Dim intBtnNdx As Integer
        ' A chosen color changes both the button and gclrBtnColor at the button's index, so the
        ' shared array holds the new color afterward, unlike the fixed buttons, whose color lives
        ' only on the button.
        intBtnNdx = getBtnNdx(sender)
        If Control.MouseButtons = MouseButtons.Right Then
            If MyDialog.ShowDialog() = DialogResult.OK Then
                sender.BackColor = MyDialog.Color
                gclrBtnColor(intBtnNdx) = sender.BackColor
            End If
        End If

    End Sub
    Private Sub btnTA_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles btnTA4.MouseHover, btnTA5.MouseHover, btnTA6.MouseHover, btnTA7.MouseHover, btnTA8.MouseHover, btnTA9.MouseHover, btnTA10.MouseHover, btnTA11.MouseHover, btnTA12.MouseHover
        If cbRolloverHelp.Checked Then
            ' Selecting the hovered button gives it focus; its help text comes from gstrBtnHelp at
            ' the same index as its title and color.
            CType(sender, Button).Select()
            Dim intBtnNdx As Integer = getBtnNdx(sender)
            tbRollover.Text = gstrBtnHelp(intBtnNdx)
            tbRollover.Visible = True
        End If
    End Sub
    Private Sub btnTA_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles btnTA4.MouseLeave, btnTA5.MouseLeave, btnTA6.MouseLeave, btnTA7.MouseLeave, btnTA8.MouseLeave, btnTA9.MouseLeave, btnTA10.MouseLeave, btnTA11.MouseLeave, btnTA12.MouseLeave
        tbRollover.Visible = False
        tbRollover.Text = ""
    End Sub

    ''' <summary>
    ''' Callable from any thread: off the UI thread it re-invokes itself through lblDone.Invoke with
    ''' the same text, and Invoke waits until the label is updated.
    ''' </summary>
    Private Sub SetDoneLable(ByVal pstrText As String)
        Dim d As delSetDoneLable
        'Outside threads can't interact directly with GUI.  They use a delegate.  This is the other side of the delegate
        If Me.lblDone.InvokeRequired Then
            d = New delSetDoneLable(AddressOf SetDoneLable)
            Me.lblDone.Invoke(d, New Object() {pstrText})
        Else
            Me.lblDone.Text = pstrText
        End If
    End Sub
    ''' <summary>
    ''' Marks every whole-word occurrence of pstrFind between pintStart and pintEnd with pcolorBtn;
    ''' pblnFound ends True only when at least one occurrence was marked.
    ''' </summary>
    Private Sub findString(ByVal pstrFind As String, _
                                ByVal pcolorBtn As Color, _
                                ByVal pintStart As Integer, _
                                ByVal pintEnd As Integer, _
                                Optional ByRef pblnFound As Boolean = False)
        'Finds specific words
        Dim intStart As Integer = pintStart
        Dim intLen As Integer
        Dim blnFound As Boolean = False
        ' pblnFound is reset to False before searching, so the caller sees only this call's
        ' outcome.
        pblnFound = blnFound
        intLen = pstrFind.Length
        blnFound = wordFound(pstrFind, intStart, pintEnd)
        ' wordFound sets intStart to -1 when nothing more is found, which ends the loop. An empty
        ' word is never found, and the loop would not move on from it.
        While ((intStart <> -1) And intLen > 0 And (intStart + intLen) <= pintEnd)
            If blnFound Then
                pblnFound = blnFound
                rtbEdit.MarkSelection(intStart, intLen)
                rtbEdit.SetRangeColor(intStart, intStart + intLen, pcolorBtn)
            End If
            ' The search resumes right after each hit even when wordFound rejected it as part of a
            ' longer word, so "was" inside "wasp" is passed over rather than found again.
            intStart += intLen
            blnFound = wordFound(pstrFind, intStart, pintEnd)
        End While

    End Sub
    ''' <summary>
    ''' Runs rtbEdit.Find from pintStart and writes the result back into pintStart, then accepts the
    ''' hit only when it is bounded on each side by a non-letter, by offset 0, or by pintEnd.
    ''' Example: for "was" in "wasp" the following "p" is a letter, so the result is False, though
    ''' pintStart still holds the hit.
    ''' </summary>
    Private Function wordFound(ByVal pstrWord As String, ByRef pintStart As Integer, ByVal pintEnd As Integer) As Boolean
        'Version of find that prevents it from finding a word as part of a longer word.
        pintStart = rtbEdit.Find(pstrWord, pintStart, pintEnd)
        ' A miss (-1) or a hit at or beyond pintEnd returns False; an empty word also leaves the
        ' function at its default, False.
        If pintStart < pintEnd And pintStart <> -1 Then
            Dim intLength As Integer
            Dim blnStart As Boolean = False
            Dim blnEnd As Boolean = False
            intLength = pstrWord.Length
            If intLength > 0 Then
                If pintStart >= 0 Then
                    If pintStart = 0 Then
                        'Start of document
                        blnStart = True
                    ElseIf Not rtbEdit.IsLetter(pintStart - 1) Then
                        blnStart = True
                    End If
                End If
                If pintStart + intLength = pintEnd Then
                    'End of Document
                    blnEnd = True
                ElseIf Not rtbEdit.IsLetter(pintStart + intLength) Then
                    'End of Word
                    blnEnd = True
                End If
                If blnStart And blnEnd Then
                    wordFound = True
                Else
                    wordFound = False
                End If
            End If
        Else
            wordFound = False
        End If

    End Function
    ''' <summary>
    ''' Shows a color picker and sets only the button's BackColor when OK is chosen; pclrColor is
    ''' left as it was.
    ''' </summary>
    Private Sub changeColor(ByRef pclrColor As Color, _
                            ByRef pbtnButton As Button)

        Dim MyDialog As New ColorDialog
        If MyDialog.ShowDialog() = DialogResult.OK Then
            pbtnButton.BackColor = MyDialog.Color
        End If

    End Sub
    ''' <summary>
    ''' Applies a back color and text to a button and sets its text color to the system
    ''' active-caption text color.
    ''' </summary>
    Private Sub initButton(ByRef pbtnButton As Button, _
                          ByVal pclrBtnColor As Color, _
                          ByVal pstrBtnText As String)
        pbtnButton.BackColor = pclrBtnColor
        pbtnButton.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        pbtnButton.Text = pstrBtnText
    End Sub
    ''' <summary>
    ''' Reads the characters after the first five of the name, the "btnTA" prefix, as a one-based
    ''' number and returns it zero-based, so "btnTA12" gives 11. A remainder that is not numeric, as
    ''' in "btnSentence", gives -1.
    ''' </summary>
    Private Function getBtnNdx(ByRef pobjButton As Button) As Integer
        Dim strButtonName As String
        Dim strNumberOnly As String
        strButtonName = pobjButton.Name
        strNumberOnly = strButtonName.Substring(5, strButtonName.Length - 5)
        Try
            getBtnNdx = CInt(strNumberOnly) - 1
        Catch
            getBtnNdx = -1
        End Try
    End Function
    ''' <summary>
    ''' Reports the shared cancel flag, which Cancel, Exit and form closing set.
    ''' </summary>
    Private Function exitRequested() As Boolean
        'Checks if user canceled operation

        If mblnCancel Then
            Return True
        Else
            Return False
        End If

    End Function
End Class
