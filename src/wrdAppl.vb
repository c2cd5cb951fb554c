Option Explicit On
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Partial Public Class wrdAppl


    ''' <summary>
    ''' The selection is cached at construction or on the last InitSelection. Text-offset methods
    ''' use that cache, while Text and RtfLength read the live selection.
    ''' </summary>
    Private laoWord As Microsoft.Office.Interop.Word.Application ' reference variable to the Word application and document.
    Private intOriginalSelectionStart As Integer ' store original selection range for revert
    Private intOriginalSelectionEnd As Integer
    Private strOriginalText As String

    Private intSelectionStart As Integer ' store selection signal for appropriate signal types and selection management
    Private intSelectionEnd As Integer ' this can even be used to map issued commands to specific selections...
    Private mpbarProc As myProgressBar
    Private mfrmProc As Windows.Forms.Form
    Private mblnCancel As Boolean

    ' initializer accepts reference to the host wordprocessor
    Public Sub New(ByRef aoWord As Microsoft.Office.Interop.Word.Application, ByRef pbar As myProgressBar)
        Me.laoWord = aoWord
        mpbarProc = pbar
        Me.InitSelection()
    End Sub

    Public WriteOnly Property CallingForm() As Windows.Forms.Form
        Set(value As Windows.Forms.Form)
            mfrmProc = value
        End Set
    End Property

    Public WriteOnly Property Cancel() As Boolean
        Set(value As Boolean)
            mblnCancel = value
        End Set
    End Property

    ' return the word content of the current selection
    Public Property Text() As String
        Get
            Return Me.laoWord.Selection.Text
        End Get
        Set(ByVal pstrToPut As String)
            ' Replaces the live selection's text without updating the cache.
            Me.laoWord.Selection.Text = pstrToPut
        End Set
    End Property

    Public ReadOnly Property OriginalText() As String
        Get
            Return Me.strOriginalText
        End Get
    End Property

    Public ReadOnly Property RtfLength() As Integer
        Get
            Return laoWord.Selection.End - laoWord.Selection.Start
        End Get
    End Property

    Public ReadOnly Property SelectionStart() As Integer
        Get
            ' Returns the cached start, not the live one that RtfLength uses.
            Return Me.intOriginalSelectionStart
        End Get
    End Property

    Public ReadOnly Property SelectionEnd() As Integer
        Get
            Return Me.intOriginalSelectionEnd
        End Get
    End Property

    Public Sub InitSelection()
        Me.intOriginalSelectionStart = laoWord.Selection.Start
        Me.intOriginalSelectionEnd = laoWord.Selection.End
        ' An empty selection empties strOriginalText, so no text-offset method reads the text of
        ' an earlier selection.
        If Me.intOriginalSelectionStart <> Me.intOriginalSelectionEnd Then
            Me.strOriginalText = laoWord.Selection.Text
        Else
            Me.strOriginalText = ""
        End If
    End Sub

    Public Function GetSelection() As String
        Return laoWord.Selection.Text
    End Function

    Public Sub MarkSelection(ByVal intStart As Integer, ByVal intLength As Integer)

    End Sub

    Public Function IsLetter(ByVal intPosition As Integer) As Boolean
        ' The index is into the cached text, not a document position.
        Return Char.IsLetter(Convert.ToChar(Me.strOriginalText.Substring(intPosition, 1)))
    End Function

    ' set color of a range of characters here....
    Public Sub SetRangeColorByRange(ByRef rngWord As Range, ByVal pclrRange As System.Drawing.Color)
        laoWord.ActiveDocument.Range(rngWord.Start, rngWord.End).Font.Color = System.Drawing.ColorTranslator.ToOle(pclrRange)
    End Sub

    Public Sub SetRangeColor(ByVal pintStart As Integer, ByVal pintEnd As Integer, ByVal pclrRange As System.Drawing.Color)
        Dim intLocStart As Integer
        Dim intLocEnd As Integer
        ' Maps an offset in the cached text to a document position by counting back from the
        ' selection end. For example, end 500, text length 100 and offset 10 give 410.
        intLocStart = Me.intOriginalSelectionEnd - (Me.strOriginalText.Length - pintStart)
        intLocEnd = Me.intOriginalSelectionEnd - (Me.strOriginalText.Length - pintEnd)
        laoWord.ActiveDocument.Range(intLocStart, intLocEnd).Font.Color = System.Drawing.ColorTranslator.ToOle(pclrRange)
    End Sub

    Public Function GetRangeColor(ByVal pintStart As Integer, ByVal pintEnd As Integer) As System.Drawing.Color
        ' Takes document positions, unlike SetRangeColor, which takes offsets into the cached
        ' text.
        GetRangeColor = System.Drawing.ColorTranslator.FromOle(CInt(laoWord.ActiveDocument.Range(pintStart, pintEnd).Font.Color))
    End Function

    Public Function Find(ByVal strToFind As String, ByVal pintStart As Integer, ByVal pintEnd As Integer) As Integer
        Dim intLoc As Integer
        Find = -1
        Try ' try and find the string in the passed parameters...

            ' This is a case-insensitive match inside the cached text, giving an offset into it,
            ' or pintEnd when absent. When Substring throws, the message box is shown and -1 is
            ' returned.
            intLoc = Me.strOriginalText.Substring(pintStart, pintEnd - pintStart). _
                    ToLower.IndexOf(strToFind.ToLower)
            If intLoc < 0 Then
                intLoc = pintEnd
            Else
                intLoc = intLoc + pintStart
            End If
            Find = intLoc

        Catch ex As Exception
            MsgBox("Find error: " & ex.Message)
        End Try

    End Function

    Public Function GetSentences() As Microsoft.Office.Interop.Word.Sentences
        Return laoWord.Selection.Sentences
    End Function

    Public Function GetWords() As Microsoft.Office.Interop.Word.Range()
        Dim intMaxCount As Integer
        Dim intPctDone As Integer
        Dim i As Integer
        Dim aoWords() As Microsoft.Office.Interop.Word.Range
        Dim value As Microsoft.Office.Interop.Word.Range

        ' Cleared first so a Cancel from an earlier run does not stop this one. Cancel is read
        ' after each word, so the word in hand is kept.
        mblnCancel = False

        intMaxCount = laoWord.Selection.Words.Count
        i = 0
        mpbarProc.InitBar(1, 100, 1, True)

        intPctDone = 1
        For Each value In laoWord.Selection.Words
            ' Maps progress onto 1 to 99; for example, i = 50 of 200 words gives 25.5, rounded to
            ' 26. i counts only kept words, so skipped words hold the bar back.
            intPctDone = Convert.ToInt32(i / intMaxCount * 98 + 1)
            mpbarProc.BarValue(intPctDone)
            mpbarProc.BarRefresh()
            mpbarProc.BarVisible(True)
            mpbarProc.BarFocus()
            ' CallingForm must be set before GetWords runs, because the form is shown on every
            ' word.
            mfrmProc.Show()

            If Char.IsLetter(Convert.ToChar(value.Text.Substring(0, 1))) Then
                ReDim Preserve aoWords(i)
                aoWords(i) = value
                i = i + 1
            End If
            If mblnCancel = True Then
                Exit For
            End If
        Next value
        mpbarProc.BarVisible(False)

        ' Nothing is returned when no word starting with a letter was collected.
        Return aoWords
    End Function

    ' returns the word at the position specified
    Public Function GetWord(ByRef pintStart As Integer, ByRef pintEnd As Integer, ByRef pintEnded As Integer, ByRef pstrWord As String) As Boolean
        Try

            pintEnded = pintStart
            ' pintEnd is clamped to the length of the cached text and, being ByRef, is passed
            ' back. pintStart is also advanced past non-letters for the caller.
            If pintEnd > Me.strOriginalText.Length Then pintEnd = Me.strOriginalText.Length

            If pintStart < pintEnd - 1 Then
                Do While Not Char.IsLetter(Convert.ToChar(Me.strOriginalText.Substring(pintStart, 1)))
                    pintStart += 1
                    If pintStart >= pintEnd Then
                        Exit Do
                    End If
                Loop
                pintEnded = pintStart
            End If

            If pintStart < pintEnd - 1 Then
                ' Stops at the first non-letter or at the clamped end. For example, "  cat dog"
                ' from 0 gives start 2, ended 5 and "cat".
                Do While Char.IsLetter(Convert.ToChar(Me.strOriginalText.Substring(pintEnded, 1)))
                    pintEnded += 1
                    If pintEnded >= pintEnd Then
                        pintEnded = pintEnd
                        Exit Do
                    End If
                Loop
            End If

            ' Returns False when pintStart is not below pintEnd - 1, for example a clamped end of
            ' 8 and a start of 7; pstrWord is then left unchanged.
            If pintStart < pintEnd - 1 Then
                pstrWord = Me.strOriginalText.Substring(pintStart, pintEnded - pintStart)
                Return True
            End If

            Return False

        Catch ex As Exception
            MsgBox("GetWord Error: " & ex.Message & ex.StackTrace)
            Return False
        End Try
    End Function

    Public Class myProgressBar
        Private mpbar As ProgressBar

        Public Delegate Sub delBarValue(istart As Integer)
        Public Delegate Sub delBarRefresh()
        Public Delegate Sub delInitBar(imin As Integer, imax As Integer, istart As Integer, bvis As Boolean)
        Public Delegate Sub delBarVisible(bvis As Boolean)
        Public Delegate Sub delBarFocus()

        Public Sub setPbar(ByRef pbar As ProgressBar)
            mpbar = pbar
        End Sub

        ''' <summary>
        ''' Each bar method runs on the bar's UI thread, using Invoke when called from another
        ''' thread. setPbar must be called first.
        ''' </summary>
        Public Sub InitBar(pintMin As Integer, pintMax As Integer, pintStart As Integer, pblnVisible As Boolean)
            If mpbar.InvokeRequired Then
                Dim d As New delInitBar(AddressOf InitBar)
                mpbar.Invoke(d, New Object() {pintMin, pintMax, pintStart, pblnVisible})
            Else
                mpbar.Maximum = pintMax
                mpbar.Minimum = pintMin
                ' Value is set after the range and must lie within it, or the bar throws.
                mpbar.Value = pintStart
                mpbar.Visible = pblnVisible
            End If
        End Sub

        Public Sub BarValue(pintStart As Integer)
            If mpbar.InvokeRequired Then
                Dim d As New delBarValue(AddressOf BarValue)
                mpbar.Invoke(d, New Object() {pintStart})
            Else
                mpbar.Value = pintStart
            End If
        End Sub

        Public Sub BarRefresh()
            If mpbar.InvokeRequired Then
                Dim d As New delBarRefresh(AddressOf BarRefresh)
                mpbar.Invoke(d, New Object() {})
            Else
                mpbar.Refresh()
            End If
        End Sub

        Public Sub BarVisible(pblnVisible As Boolean)
            If mpbar.InvokeRequired Then
                Dim d As New delBarVisible(AddressOf BarVisible)
                mpbar.Invoke(d, New Object() {pblnVisible})
            Else
                mpbar.Visible = pblnVisible
            End If
        End Sub

        Public Sub BarFocus()
            If mpbar.InvokeRequired Then
                Dim d As New delBarFocus(AddressOf BarFocus)
                mpbar.Invoke(d, New Object() {})
            Else
                mpbar.Focus()
            End If
        End Sub
    End Class

    ' word specific class to define Selection...
    ' this could get more complex if we use multiple signals in a document, but we should leave the selection to the RTF Text
    Partial Public Structure rtbWord
        ''' <summary>
        ''' rtbWord is a value type, so a copy has its own cache, and refreshing through a copy
        ''' leaves the original stale.
        ''' </summary>
        Public laoWord As Microsoft.Office.Interop.Word.Application ' reference variable to the Word application and document.
        Public intOriginalSelectionStart As Integer ' store original selection range for revert
        Public intOriginalSelectionEnd As Integer
        Public strOriginalText As String

        Public intSelectionStart As Integer ' store selection signal for appropriate signal types and selection management
        Public intSelectionEnd As Integer ' this can even be used to map issued commands to specific selections...
        Public mpbar As myProgressBar
        Public mfrmParse As Windows.Forms.Form
        Public mblnCancel As Boolean

        ' initializer accepts reference to the host wordprocessor
        Public Sub New(ByRef aoWord As Microsoft.Office.Interop.Word.Application, ByRef pbar As myProgressBar)
            Me.laoWord = aoWord
            Me.mpbar = pbar
            Me.InitSelection()
        End Sub

        Public Sub InitSelection()
            Me.intOriginalSelectionStart = laoWord.Selection.Start
            Me.intOriginalSelectionEnd = laoWord.Selection.End
            ' An empty selection empties strOriginalText, so no text-offset method reads the text
            ' of an earlier selection.
            If Me.intOriginalSelectionStart <> Me.intOriginalSelectionEnd Then ' not sure if I like this that much...
                Me.strOriginalText = laoWord.Selection.Text
            Else
                Me.strOriginalText = ""
            End If
        End Sub

        Public Sub InitSelectionToAll()
            laoWord.Selection.Start = 0
            laoWord.Selection.End = laoWord.ActiveDocument.Range.End
            Me.intOriginalSelectionStart = laoWord.Selection.Start
            Me.intOriginalSelectionEnd = laoWord.Selection.End

            ' Only an empty document reaches this, since the whole document was just selected; the
            ' cache then keeps its earlier text.
            If Me.intOriginalSelectionStart = Me.intOriginalSelectionEnd Then ' not sure if I like this that much...
                MsgBox("You have not selected any text for analysis.", MsgBoxStyle.Information, "Selection Error")
            Else
                Me.strOriginalText = laoWord.Selection.Text
            End If
        End Sub

        Public Function GetSelection() As String
            Return laoWord.Selection.Text
        End Function

        Public Sub MarkSelection(ByVal intStart As Integer, ByVal intLength As Integer)

        End Sub

        Public Function Find(ByVal strToFind As String, ByVal pintStart As Integer, ByVal pintEnd As Integer) As Integer
            Dim intLoc As Integer
            Find = -1
            Try ' try and find the string in the passed parameters...

                ' This is a case-insensitive match inside the cached text between the two offsets.
                ' The result is an offset into that text, or pintEnd when absent; it stays -1 only
                ' when Substring throws on a bad range or a missing cache.
                intLoc = Me.strOriginalText.Substring(pintStart, pintEnd - pintStart). _
                        ToLower.IndexOf(strToFind.ToLower)
                If intLoc < 0 Then
                    intLoc = pintEnd
                Else
                    intLoc = intLoc + pintStart
                End If
                Find = intLoc

            Catch ex As Exception
                MsgBox("Find error: " & ex.Message)
            End Try

        End Function

        Public Sub FindInDoc(ByVal pintStartFrom As Integer, ByVal strToFind As String, _
                ByRef pintStart As Integer, ByRef pintEnd As Integer)
            Dim intStart As Integer
            Dim intEnd As Integer

            Try ' this is to searach through entire document...

                intStart = laoWord.Selection.Start
                intEnd = laoWord.Selection.End
                ' This selects the whole document and refreshes the cache, so afterwards
                ' OriginalText, SelectionStart, SelectionEnd and the text offsets all refer to the
                ' whole document.
                Call InitSelectionToAll()

                ' With End still at the document end, the search runs from pintStartFrom to the
                ' end of the document.
                laoWord.Selection.Start = pintStartFrom ' turns out this will work at just a location...

                Dim objToFind As Object = strToFind ' phrase to find
                Dim oFind As Word.Find = laoWord.Selection.Find

                Dim objMatchWholeWord As Object = True
                Dim oFound As Boolean = oFind.Execute(FindText:=objToFind, _
                                           MatchWholeWord:=objMatchWholeWord)

                If oFound Then ' if the phrase is in the document.......
                    ' A successful Execute moves the selection onto the match.
                    pintStart = laoWord.Selection.Start
                    pintEnd = laoWord.Selection.End
                Else
                    pintStart = -1
                    pintEnd = -1
                    ' Cannot find the phrase in this document, warn "ifin another doc"... it appears we can't  'FIND' formatting and remove it...
                End If

                ' This is skipped when an exception is raised, which leaves the whole document
                ' selected.
                laoWord.Selection.Start = intStart
                laoWord.Selection.End = intEnd
            Catch ex As Exception
                MsgBox("Find In Document error: " & ex.Message)

            End Try

        End Sub

        Public Sub FindLast(ByVal pintStartFrom As Integer, ByVal pintEndAt As Integer, ByVal strToFind As String, _
            ByRef pintStart As Integer, ByRef pintEnd As Integer)
            Dim intStart As Integer
            Dim intEnd As Integer

            Try ' this is to searach through entire document...

                intStart = laoWord.Selection.Start
                intEnd = laoWord.Selection.End
                ' The backward search covers only pintStartFrom to pintEndAt, so it yields the
                ' last match in that span. The cache is not refreshed here.
                laoWord.Selection.End = pintEndAt

                laoWord.Selection.Start = pintStartFrom ' turns out this will work at just a location...

                Dim objToFind As Object = strToFind ' phrase to find
                Dim oFind As Word.Find = laoWord.Selection.Find

                Dim objMatchWholeWord As Object = True
                Dim objForward As Object = False
                Dim oFound As Boolean = oFind.Execute(FindText:=objToFind, _
                                           MatchWholeWord:=objMatchWholeWord, _
                                           Forward:=objForward)

                If oFound Then ' if the phrase is in the document.......
                    pintStart = laoWord.Selection.Start
                    pintEnd = laoWord.Selection.End
                Else
                    pintStart = -1
                    pintEnd = -1
                    ' Cannot find the phrase in this document, warn "ifin another doc"... it appears we can't  'FIND' formatting and remove it...
                End If

                ' This is skipped when an exception is raised, which leaves the search span
                ' selected.
                laoWord.Selection.Start = intStart
                laoWord.Selection.End = intEnd
            Catch ex As Exception
                MsgBox("Find In Document error: " & ex.Message)

            End Try

        End Sub

        Public Function Delete(ByVal pintStart As Integer, ByVal pintEnd As Integer) As Boolean
            ' there is an interesting statement to make here...
            ' the prior association of a word object and paragraph will now become confused and they will both need to be recalculated...

            Dim blnRtrn As Boolean

            blnRtrn = True

            laoWord.Selection.End = pintEnd
            laoWord.Selection.Start = pintStart
            ' Delete returns the count of units removed, and zero means nothing was deleted. The
            ' selection stays collapsed at the deletion point and the cache is not refreshed, so
            ' later cached offsets are off by the deleted length.
            If laoWord.Selection.Delete = 0 Then
                blnRtrn = False
            End If
            Return blnRtrn
        End Function

        Public Sub AddHardcopyFootnote(ByVal pintPhraseStart As Integer, ByVal pintPhraseEnd As Integer, _
            ByVal pstrFootnote As Object, Optional ByRef pobjReference As Object = "")
            Dim objRange As Word.Range

            ' if( pobjReference = "" ) this is not the greatest way to check this but it will have to do
            '   for now...

            objRange = laoWord.ActiveDocument.Range(pintPhraseStart, pintPhraseEnd)
            ' An empty reference lets Word number the footnote itself; anything else is used as
            ' the mark.
            If pobjReference = "" Then
                laoWord.ActiveDocument.Footnotes.Add(objRange, , pstrFootnote)
            Else
                laoWord.ActiveDocument.Footnotes.Add(objRange, pobjReference, pstrFootnote)
            End If
            ' Positions after the note have shifted, so this refreshes the cache and leaves the
            ' whole document selected.
            Call InitSelectionToAll()

        End Sub

        Public Sub AddHardcopyEndnote(ByVal pintPhraseStart As Integer, ByVal pintPhraseEnd As Integer, _
            ByVal pstrFootnote As Object, Optional ByRef pobjReference As Object = "")
            Dim objRange As Word.Range

            ' if( pobjReference = "" ) this is not the greatest way to check this but it will have to do
            '   for now...

            objRange = laoWord.ActiveDocument.Range(pintPhraseStart, pintPhraseEnd)
            ' These settings are applied on every call and affect all endnotes in the document.
            laoWord.ActiveDocument.Endnotes.NumberStyle = Word.WdNoteNumberStyle.wdNoteNumberStyleArabic
            laoWord.ActiveDocument.Endnotes.StartingNumber = 1

            If pobjReference = "" Then

                laoWord.ActiveDocument.Endnotes.Add(objRange, , pstrFootnote)
            Else
                laoWord.ActiveDocument.Endnotes.Add(objRange, pobjReference, pstrFootnote)
            End If
            ' Positions after the note have shifted, so this refreshes the cache and leaves the
            ' whole document selected.
            Call Me.InitSelectionToAll()

        End Sub

        ' returns the word or sentence at the position specified ... moving this logic here...
        ' would like to validate this one a little more though, it may be hitting character count because of \r paragraph characters
        ' or something, or it may really be delocating the datetext words... not sure about this one...
        Public Function GetWord(ByRef pintStart As Integer, ByRef pintEnd As Integer, ByRef pintEnded As Integer, ByRef pstrWord As String) As Boolean
            Try

                pintEnded = pintStart
                ' pintEnd is clamped to the length of the cached text and, being ByRef, is
                ' passed back. pintStart is also advanced past non-letters for the caller.
                If pintEnd > Me.strOriginalText.Length Then pintEnd = Me.strOriginalText.Length

                If pintStart < pintEnd - 1 Then
                    Do While Not Char.IsLetter(Convert.ToChar(Me.strOriginalText.Substring(pintStart, 1)))
                        pintStart += 1
                        If pintStart >= pintEnd Then
                            Exit Do
                        End If
                    Loop
                    pintEnded = pintStart
                End If

                If pintStart < pintEnd - 1 Then
                    ' Stops at the first non-letter or at the clamped end. For example, "  cat
                    ' dog" from 0 gives start 2, ended 5 and "cat".
                    Do While Char.IsLetter(Convert.ToChar(Me.strOriginalText.Substring(pintEnded, 1)))
                        pintEnded += 1
                        If pintEnded >= pintEnd Then
                            pintEnded = pintEnd
                            Exit Do
                        End If
                    Loop
                End If

                ' Returns False when pintStart is not below pintEnd - 1, for example a clamped end
                ' of 8 and a start of 7; pstrWord is then left unchanged.
                If pintStart < pintEnd - 1 Then
                    pstrWord = Me.strOriginalText.Substring(pintStart, pintEnded - pintStart)
                    Return True
                End If

                Return False

            Catch ex As Exception
                MsgBox("GetWord Error: " & ex.Message & ex.StackTrace)
                Return False
            End Try
        End Function


        Public Function IsLetter(ByVal intPosition As Integer) As Boolean
            ' The index is into the cached text, not a document position.
            Return Char.IsLetter(Convert.ToChar(Me.strOriginalText.Substring(intPosition, 1)))
        End Function

        Public Sub GiveWordFocus()
            laoWord.Activate()
        End Sub

        Public Function GetSentences() As Microsoft.Office.Interop.Word.Sentences
            Return laoWord.Selection.Sentences
        End Function

        Public Function GetParagraphs() As Microsoft.Office.Interop.Word.Paragraphs
            Dim intSelStart As Integer
            Dim intSelEnd As Integer
            intSelStart = laoWord.Selection.Start
            intSelEnd = laoWord.Selection.End
            Call Me.InitSelectionToAll()
            ' Taken while the whole document is selected, so every paragraph is included. The
            ' cache keeps the whole-document text after the selection is restored.
            GetParagraphs = laoWord.Selection.Paragraphs
            laoWord.Selection.Start = intSelStart
            laoWord.Selection.End = intSelEnd
        End Function

        Public Function GetWordsNoProgressBar() As Microsoft.Office.Interop.Word.Words
            Return laoWord.Selection.Words
        End Function

        Public Function GetWords() As Microsoft.Office.Interop.Word.Range()
            Dim intMaxCount As Integer
            Dim intPctDone As Integer
            Dim i As Integer
            Dim aoWords() As Microsoft.Office.Interop.Word.Range
            Dim value As Microsoft.Office.Interop.Word.Range

            ' Cleared first so a Cancel from an earlier run does not stop this one. Cancel is read
            ' after each word, so the word in hand is kept.
            mblnCancel = False

            intMaxCount = laoWord.Selection.Words.Count
            i = 0
            mpbar.InitBar(1, 100, 1, True)

            intPctDone = 1
            For Each value In laoWord.Selection.Words
                ' Maps progress onto 1 to 99; for example, i = 50 of 200 words gives 25.5, rounded
                ' to 26. i counts only kept words, so skipped words hold the bar back.
                intPctDone = Convert.ToInt32(i / intMaxCount * 98 + 1)
                mpbar.BarValue(intPctDone)
                mpbar.BarRefresh()
                mpbar.BarVisible(True)
                mpbar.BarFocus()

                If Char.IsLetter(Convert.ToChar(value.Text.Substring(0, 1))) Then
                    ReDim Preserve aoWords(i)
                    aoWords(i) = value
                    i = i + 1
                End If
                If mblnCancel = True Then
                    Exit For
                End If
            Next value
            mpbar.BarVisible(False)

            ' Nothing is returned when no word starting with a letter was collected.
            Return aoWords
        End Function

        Public WriteOnly Property CallingForm() As Windows.Forms.Form
            Set(value As Windows.Forms.Form)
                mfrmParse = value
            End Set
        End Property

        Public WriteOnly Property Cancel() As Boolean
            Set(value As Boolean)
                mblnCancel = value
            End Set
        End Property

        ' return the word content of the current edit control / document
        Public Property Text() As String
            Get
                Return Me.laoWord.Selection.Text
            End Get
            Set(ByVal pstrToPut As String)
                ' Replaces the live selection's text without updating the cache.
                Me.laoWord.Selection.Text = pstrToPut
            End Set
        End Property

        ' return the word content of the current non-editing signal for an appropriate selection copy signal...
        ' I hope to remove this on implementation of the word object, this should reference the edit window instead
        Public ReadOnly Property OriginalText() As String
            Get
                Return Me.strOriginalText
            End Get
        End Property

        Public ReadOnly Property RtfLength() As Integer
            Get
                Return laoWord.Selection.End - laoWord.Selection.Start
            End Get
        End Property

        Public ReadOnly Property SelectionStart() As Integer
            Get
                ' Returns the cached start, not the live one that RtfLength uses.
                Return Me.intOriginalSelectionStart
            End Get
        End Property

        Public ReadOnly Property SelectionEnd() As Integer
            Get
                Return Me.intOriginalSelectionEnd
            End Get
        End Property

        ' set color of a range of characters here....
        Public Sub SetRangeColorByRange(ByRef rngWord As Range, ByVal pclrRange As System.Drawing.Color)
            laoWord.ActiveDocument.Range(Start:=rngWord.Start, End:=rngWord.End).Font.Color = System.Drawing.ColorTranslator.ToOle(pclrRange)
        End Sub

        Public Sub SetRangeColor(ByVal pintStart As Integer, ByVal pintEnd As Integer, ByVal pclrRange As System.Drawing.Color)
            Dim intLocStart As Integer
            Dim intLocEnd As Integer
            ' Maps an offset in the cached text to a document position by counting back from the
            ' selection end. For example, end 500, text length 100 and offset 10 give 410.
            intLocStart = Me.intOriginalSelectionEnd - (Me.strOriginalText.Length - pintStart)
            intLocEnd = Me.intOriginalSelectionEnd - (Me.strOriginalText.Length - pintEnd)
            laoWord.ActiveDocument.Range(intLocStart, intLocEnd).Font.Color = System.Drawing.ColorTranslator.ToOle(pclrRange)
        End Sub

        Public Function GetRangeColor(ByVal pintStart As Integer, ByVal pintEnd As Integer) As System.Drawing.Color
            ' Takes document positions, unlike SetRangeColor, which takes offsets into the cached
            ' text.
            GetRangeColor = System.Drawing.ColorTranslator.FromOle(CInt(laoWord.ActiveDocument.Range(pintStart, pintEnd).Font.Color))
        End Function

        Public Sub InsertTextIntoParagraph(ByRef paraForInsert As Global.Microsoft.Office.Interop.Word.Paragraph, _
            ByVal pintLocInRange As Integer, ByVal pstrText As String)
            ' pintLocInRange is relative to the paragraph start. The selection is collapsed there
            ' so InsertAfter adds text without replacing any.
            laoWord.Selection.Start = paraForInsert.Range.Start + pintLocInRange
            laoWord.Selection.End = paraForInsert.Range.Start + pintLocInRange

            laoWord.Selection.InsertAfter(pstrText)
            ' Positions after the insertion have shifted, so this refreshes the cache and leaves
            ' the whole document selected.
            Call InitSelectionToAll()

        End Sub

        ' this is set up in multiple ways now, and the interface to the object changed slightly, but the process is the same...
        Public Function CreateNewParagraph(ByRef paraToInsertBefore As Global.Microsoft.Office.Interop.Word.Paragraph) As Global.Microsoft.Office.Interop.Word.Paragraph
            Dim paraNew As Microsoft.Office.Interop.Word.Paragraph = Nothing

            If Not paraToInsertBefore Is Nothing Then
                ' Paragraphs.Add puts the new paragraph before the given range.
                paraNew = laoWord.ActiveDocument.Content.Paragraphs.Add(paraToInsertBefore.Range) ' this dows not have carriage return...
            Else
                paraNew = ReturnEmptyParagraphAtDocEnd()
            End If
            Return paraNew
        End Function

        Public Sub AddEmptyParagraphAtDocEnd()
            Dim intStart As Integer
            Dim intEnd As Integer

            intStart = laoWord.Selection.Start
            intEnd = laoWord.Selection.End

            Call InitSelectionToAll()
            ' The cache was refreshed before this insertion, so it lacks the new paragraph mark.
            laoWord.ActiveDocument.Content.InsertParagraphAfter()

            laoWord.Selection.Start = intStart
            laoWord.Selection.End = intEnd
        End Sub

        ' The document's last paragraph when it is empty, else a new empty one added at the end.
        Public Function ReturnEmptyParagraphAtDocEnd() As Global.Microsoft.Office.Interop.Word.Paragraph
            Dim parasAll As Microsoft.Office.Interop.Word.Paragraphs = laoWord.ActiveDocument.Content.Paragraphs
            If parasAll(parasAll.Count).Range.Text <> vbCr Then
                AddEmptyParagraphAtDocEnd()
            End If
            Return parasAll(parasAll.Count)
        End Function

        ' Frames a note: a horizontal line (an inline shape) at the start of the paragraph.
        Public Sub InsertHorizontalLine(ByRef paraToFrame As Global.Microsoft.Office.Interop.Word.Paragraph)
            Dim rngLine As Microsoft.Office.Interop.Word.Range = laoWord.ActiveDocument.Range(paraToFrame.Range.Start, paraToFrame.Range.Start)
            rngLine.InlineShapes.AddHorizontalLineStandard(rngLine)
        End Sub

        Public Sub SetParagraphRangeSuperscript(ByRef paraWithRangeToChange As Global.Microsoft.Office.Interop.Word.Paragraph, _
                ByVal pintStart As Integer, ByVal pintEnd As Integer, ByVal pblnTorF As Boolean)
            ' Offsets are relative to the paragraph start; for example, a paragraph at 120 with 3
            ' and 7 covers 123 to 127.
            laoWord.Selection.Start = paraWithRangeToChange.Range.Start + pintStart
            laoWord.Selection.End = paraWithRangeToChange.Range.Start + pintEnd

            laoWord.Selection.Font.Superscript = pblnTorF
            ' Leaves the whole document selected and the cache refreshed, not the caller's
            ' selection.
            Call Me.InitSelectionToAll()
        End Sub

        Public Function IsRangeSuperscript(ByRef paraWithRangeToCheck As Global.Microsoft.Office.Interop.Word.Paragraph, _
                    ByVal pintStart As Integer, ByVal pintEnd As Integer) As Boolean
            Dim intSStart As Integer
            Dim intSEnd As Integer
            intSStart = laoWord.Selection.Start
            ' Saved so the caller's selection comes back; the cache is not touched.
            intSEnd = laoWord.Selection.End
            laoWord.Selection.Start = paraWithRangeToCheck.Range.Start + pintStart
            laoWord.Selection.End = paraWithRangeToCheck.Range.Start + pintEnd
            ' Font.Superscript is an integer. A range that is only partly superscript returns an
            ' undefined value, which converts to True just like a fully superscript range.
            IsRangeSuperscript = laoWord.Selection.Font.Superscript
            laoWord.Selection.Start = intSStart
            laoWord.Selection.End = intSEnd
        End Function

        Public Sub RemoveParagraphBullets(rngParagraph As Microsoft.Office.Interop.Word.Range)

            Me.laoWord.Selection.Start = rngParagraph.Start
            Me.laoWord.Selection.End = rngParagraph.End

            laoWord.Selection.Range.ListFormat.RemoveNumbers()
            ' Leaves the whole document selected and the cache refreshed, not the caller's
            ' selection.
            Call InitSelectionToAll()

        End Sub

        Public Function GetCursorsParagraph(ByRef pintCursorPosition As Integer, ByRef pintParagraphIndex As Integer) _
            As Global.Microsoft.Office.Interop.Word.Paragraph
            Dim paraLoc As Microsoft.Office.Interop.Word.Paragraph
            Dim rngStart As Microsoft.Office.Interop.Word.Range

            Dim intStart As Integer
            Dim intEnd As Integer

            intStart = laoWord.Selection.Start
            intEnd = laoWord.Selection.End
            ' The cursor position reported is the selection end, not its start.
            pintCursorPosition = intEnd

            ' Only the first paragraph of a selection that spans several is returned.
            paraLoc = laoWord.Selection.Range.Paragraphs.Item(1)

            rngStart = laoWord.ActiveDocument.Content
            ' Content returns a fresh range, so moving its End leaves the document alone. The
            ' paragraph count from the document start to this paragraph's end is its 1-based
            ' index, for example 3 for the third paragraph.
            rngStart.End = paraLoc.Range.End
            pintParagraphIndex = rngStart.Paragraphs.Count

            ' Refreshes the cache for the whole document, then gives the caller's selection back.
            Call InitSelectionToAll()
            laoWord.Selection.Start = intStart
            laoWord.Selection.End = intEnd

            Return paraLoc
        End Function

        Public Sub SetCursorInParagraph(ByVal pintLocation As Integer)
            ' pintLocation is an absolute document position, and the selection is collapsed there.
            laoWord.Selection.Start = pintLocation
            laoWord.Selection.End = pintLocation
        End Sub

    End Structure ' OBJECT TO OPERATE IN WORD DOCUMENT SPACE ON TEXT ONLY....
End Class
