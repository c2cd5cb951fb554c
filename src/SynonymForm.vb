Public Class SynonymForm
    Dim mstrSynWord As String = ""
    Dim mstrWord As String
    Public Delegate Sub delSetTbWord()
    Public Delegate Sub delShowSynonymsAndAntonyms()
    Public Delegate Sub delSynFormFocus() 'Tell the window to receive focus
    Public Delegate Sub delWordExiting() 'handles word from external app being closed
    Private Sub SynonymForm_KeyUp(sender As Object, e As KeyEventArgs) Handles tbWord.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            btnSynonym.PerformClick()
        End If
    End Sub

    Private Sub SynonymForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Show()
        Focus()
    End Sub
    Public Sub SetSynFormFocus()
        ' Invoke runs this on the UI thread and waits for it, so it may be called from another
        ' thread.
        If Me.InvokeRequired Then
            Dim d As New delSynFormFocus(AddressOf SetSynFormFocus)
            Me.Invoke(d)
        Else
            Me.tbWord.Focus()
            Activate()
        End If
    End Sub
    Public Sub SetWordExiting()
        If Me.InvokeRequired Then
            Dim d As New delWordExiting(AddressOf SetWordExiting)
            Me.Invoke(d)
        Else
            ' Errors while closing are swallowed.
            Try
                Me.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub SetTbWord()
        If Me.InvokeRequired Then
            Dim d As New delSetTbWord(AddressOf SetTbWord)
            Me.Invoke(d)
        Else
            tbWord.Text = mstrWord
        End If
    End Sub
    Private Sub btnSynonym_Click(sender As Object, e As EventArgs) Handles btnSynonym.Click
        'Note: When you update the components from links on the synonym/antonym page make sure each array for each result set is separated by commas
        ShowSynonymsAndAntonyms()
    End Sub
    Private Sub ShowSynonymsAndAntonyms()
        If Me.InvokeRequired Then
            Dim d As New delShowSynonymsAndAntonyms(AddressOf ShowSynonymsAndAntonyms)
            Me.Invoke(d)
        Else
            mstrSynWord = tbWord.Text
            Dim strSynError As String = ""
            Dim strSynPage As String = ""
            ' Clears the previous result before the new one is written.
            wbSyn.Document.OpenNew(False)
            lblError.ForeColor = Color.Black
            lblError.Text = "Going to the Internet to find synonyms. This may take a few seconds."
            ' Repaint now, since the download below holds the UI thread and the label would
            ' otherwise not show.
            lblError.Update()
            Try
                System.Net.ServicePointManager.Expect100Continue = True
                ' ServicePointManager settings are process-wide, so every later request in the
                ' application is also limited to TLS 1.2.
                System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
                strSynPage = GetPageToDisplay(mstrSynWord)
                wbSyn.Document.Write(strSynPage)
            Catch ex As Exception
                ' These two messages are taken as the word having no thesaurus entry rather than a
                ' network failure.
                If ex.Message.Contains("The connection was closed unexpectedly") Or ex.Message.Contains("(404)") Then
                    strSynError = "Possibly no thesaurus results"
                Else
                    strSynError = "Internet connection may be down" & vbCrLf & ex.Message
                End If
                pbGetSynsAndAnts.Visible = False
            End Try
            lblError.ForeColor = Color.Red
            ' On success strSynError is still empty, so this clears the status text.
            lblError.Text = strSynError
            lblError.Update()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds a simplified page from the h1 caption, all strong elements as links, the first list
    ''' as synonyms, an antonym section if the next h2 mentions antonyms, then the remaining h3/ul
    ''' pairs. pstrPage is removed as it is read.
    ''' </summary>
    Private Function GetSynonymPage(ByRef pstrPage As String, ByRef pblnError As Boolean) As String

        Dim blnError As Boolean = False
        Dim strWord As String = ""
        pblnError = False
        'Get centre caption and page title
        Dim strCentreCaption As String = "" 'caption under input box 'find a synonym for ?'
        strCentreCaption = ExtractElement("<h1", pstrPage, pblnError)
        If strCentreCaption = "" Then
            strCentreCaption = "No Title"
        Else
            strWord = ExtractInnerText(strCentreCaption, blnError)
        End If

        'Extract Menu
        Dim strBreadCrumbs As String = ""
        Dim pblnDone As Boolean = False
        While Not pblnDone
            Dim strSyn As String = ExtractElement("<strong", pstrPage, pblnDone)
            If Not pblnDone Then
                If strBreadCrumbs <> "" Then
                    strBreadCrumbs = strBreadCrumbs & ","
                End If
                strBreadCrumbs = strBreadCrumbs & ExtractInnerText(strSyn, pblnError)
            End If
        End While
        'Build bread crumbs
        Dim strBreadCrumbHtml As String = ""
        If strBreadCrumbs <> "" Then
            ' Words are joined with commas and split again, so a strong text that itself contains
            ' a comma yields separate links.
            Dim strArray() As String = strBreadCrumbs.Split(",")
            For Each strTok As String In strArray
                Dim strWrdTok As String = strTok.Trim()
                ' Links are relative "/browse/word" paths, picked up by wbSyn_Navigating.
                strTok = "<a href=" & Chr(34) & "/browse/" & strWrdTok & Chr(34) & ">" & strWrdTok & "</a>" & " &nbsp; &nbsp; &nbsp;"
                strBreadCrumbHtml = strBreadCrumbHtml & strTok
            Next
        End If

        'Get title
        Dim strSynTitle As String = "<h2>" & "synonyms for " & strWord & "</h2>"
        'Get Synonym list for first word
        Dim strSynUl As String = ExtractElement("<ul", pstrPage, pblnDone)

        'Get antonyms for first word (if available)
        blnError = False
        Dim strAntonymTitle As String = ""
        Dim strAntonymUl As String = ""
        ' This h2 is removed even when it is not an antonym heading, so the next ul search starts
        ' after it.
        strAntonymTitle = ExtractElement("<h2", pstrPage, blnError)
        If strAntonymTitle.ToLower.Contains("antonyms") Then
            If strAntonymTitle <> "" Then
                strAntonymUl = ExtractElement("<ul", pstrPage, blnError)
            End If
        Else
            strAntonymTitle = ""
        End If

        'Get other list of relationships with given word
        Dim strOther As String = ExtractOtherRelated(pstrPage, blnError)

        Return strCentreCaption & "<br />" & strBreadCrumbHtml & "<br />" & strSynTitle & "<br />" & strSynUl & "<br />" & strAntonymTitle & "<br />" & strAntonymUl & "<br />" & "<h2>Other synonyms for " & strWord & "</h2><br />" & strOther
    End Function

    Private Function ExtractOtherRelated(ByRef pstrPage As String, ByRef pblnError As Boolean) As String
        'Get Other lists related to this word
        Dim strOther As String = ""
        pblnError = False
        ' Collects each h3 heading with the list after it until no "<h3" remains, and always
        ' leaves pblnError True.
        While Not pblnError

            Dim strOtherHead As String = ""
            strOtherHead = ExtractElement("<h3", pstrPage, pblnError)
            If Not pblnError Then
                Dim strOtherUl As String = ExtractElement("<ul", pstrPage, pblnError)
                strOther = strOther & strOtherHead & "<br />" & strOtherUl & "<br />"
            End If
        End While
        Return strOther
    End Function
    Private Function ExtractElement(ByVal pstrStartTag As String, ByRef pstrPage As String, ByRef pblnError As Boolean) As String
        'Extract an element from the html by forming the end tag using the start tag
        'When successful, return the extracted string and update pstrPage so that 'next'
        'time the function is called the next element will be exacted
        Dim strExtracted As String = ""
        pblnError = False
        ' The close tag is built from the start tag, e.g. "<ul" gives "</ul>".
        Dim strEndTag As String = "</" & pstrStartTag.Substring(1) & ">"
        Dim intStarts As Integer = pstrPage.IndexOf(pstrStartTag)
        If intStarts < 0 Then
            pblnError = True
            Return ""
        End If
        ' The end is the first matching close tag after the start.
        Dim intEnd As Integer = pstrPage.Substring(intStarts).IndexOf(strEndTag)
        intEnd = intEnd + strEndTag.Length
        strExtracted = pstrPage.Substring(intStarts, intEnd)
        ' Removes the page up to the end of the match, so successive calls walk forward through
        ' it. Callers must therefore ask for elements in the order they appear. When the start tag
        ' is absent, the page is left untouched.
        pstrPage = pstrPage.Substring(intStarts + intEnd)
        Return strExtracted
    End Function
    ''' <summary>
    ''' Takes the text between the first "&gt;" and the last "&lt;", then strips inner tags, e.g.
    ''' "&lt;h1 class=a&gt;big &lt;em&gt;cat&lt;/em&gt;&lt;/h1&gt;" gives "big cat". pblnError is
    ''' only ever set True here, when the text ends up empty.
    ''' </summary>
    Private Function ExtractInnerText(ByVal pstrTagBlock As String, ByRef pblnError As Boolean) As String
        Dim strText As String = ""
        Dim intStart As Integer = pstrTagBlock.IndexOf(">")
        Dim intEnd As Integer = pstrTagBlock.LastIndexOf("<")
        strText = pstrTagBlock.Substring(intStart + 1, (intEnd - (intStart + 1)))
        'Remove any inner tags
        Dim intStartTag As Integer = 0
        Dim intEndTag As Integer = 0
        While intStartTag >= 0
            intStartTag = strText.IndexOf("<")
            intEndTag = strText.IndexOf(">")
            If intStartTag >= 0 And intEndTag > intStartTag Then
                strText = strText.Remove(intStartTag, intEndTag - intStartTag + 1)
            Else
                ' Any negative value ends the loop.
                intStartTag = -10
            End If
            If strText = "" Then
                pblnError = True
            End If
        End While
        Return strText
    End Function
    Private Function GetPageToDisplay(ByVal pstrSearchWord As String) As String
        'Inputs: pstrSearchWord is a string containing the requested word.
        'Returns: html to be displayed.
        '
        Dim blnGoogledPage As Boolean = False
        Dim bln1stTime As Boolean = False
        Dim strHtml As String = "" 'If synonym then this is a parsed and reassembled html page
        'but just contains the synonym section.
        Dim strGoogledHtml As String = ""
        Dim strNextButtonCaption As String = "NEXT</a>"
        Dim strStartTagWrapper As String = "<html><body>"
        Dim strNextPageQueryString As String = ""
        Dim strEndTagWrapper As String = "</section>"
        ' Polls every 100 ms until the browser control is idle; the calling thread is held
        ' meanwhile.
        While wbSyn.IsBusy
            Threading.Thread.Sleep(100)
        End While
        Dim web_client As New System.Net.WebClient
        Dim strPage As String = "" 'contains the html page for each time a page is downloaded
        'an entire repsonse may span multiple pages
        Dim intPageCount As Integer = 0
        Dim intLastPage As Integer = 1
        Dim blnFirstPass As Boolean = True
        pbGetSynsAndAnts.Visible = True
        Dim blnEr As Boolean = False
        ' intLastPage starts at 1, so the first page is always fetched.
        While intPageCount <= intLastPage
            'Get the next page of the downloaded result set
            'Find out how many more pages there are
            'Recreate the page up to but not including the end section tag</section>
            'Get the synonym page
            strPage = web_client.DownloadString(My.Settings.ThesaurusAddress & pstrSearchWord.ToLower.Trim & strNextPageQueryString)
            Dim n As Integer = strPage.IndexOf(strNextButtonCaption)
            If n >= 0 Then
                ' The cut point is 20 characters past the start of "NEXT</a>", twice the length of
                ' "</section>".
                n = n + strEndTagWrapper.Length * 2 'Handle last page, there will be two closing section tags
            Else
                ' With no NEXT link, keep everything up to and including the last "</section>".
                n = strPage.LastIndexOf(strEndTagWrapper)
                If n >= 0 Then
                    n = n + strEndTagWrapper.Length
                End If
            End If
            Dim strPartialPageHtml As String = ""
            If n >= 0 Then
                'There is an end tag - truncate it to recreate the result without some of the closing tags
                'and presentation information.
                strPartialPageHtml = strPage.Substring(0, n)
            Else
                strPartialPageHtml = strPage 'This should cause a problem - because there is something other than HTML not currently being parsed
            End If
            Dim strCurPage As String = strPartialPageHtml
            strPartialPageHtml = ""
            bln1stTime = False
            If blnFirstPass Then 'Only get the highest grouping of potential number of 'Related' blocks once
                If n > 0 Then 'Only if there is another page do we remember this previous page
                    strGoogledHtml = strCurPage
                Else
                    strGoogledHtml = ""
                End If
                intPageCount = 1
                ' The last page is the largest N in links "/browse/word/N". With links to /2 and
                ' /3 it is 3, and pages 1, 2 and 3 are downloaded. With none found it is 0, so the
                ' loop stops after this first page.
                intLastPage = HighestGrouping(strGoogledHtml, "/browse/" & pstrSearchWord.ToLower.Trim & "/")
                pbGetSynsAndAnts.Maximum = intLastPage
                strHtml = GetSynonymPage(strCurPage, blnEr) 'The synonym is returned with text containing the first score, synonym
                'and antonym, along with the 'other' synonym list
                bln1stTime = True
            End If
            blnFirstPass = False
            ' On the first page bln1stTime is already True, so this is skipped. On later pages
            ' ExtractOtherRelated sets it True once no "<h3" remains, so this runs once per page.
            While Not bln1stTime
                'Loop through any 'Related' blocks to add to the current page
                Dim strOtherHtml As String = ExtractOtherRelated(strCurPage, bln1stTime)
                strHtml = strHtml & strOtherHtml
            End While
            'Build the query string to get the next page
            intPageCount = intPageCount + 1
            strNextPageQueryString = "/" & intPageCount.ToString & "/"
            strHtml = strHtml & strPartialPageHtml
            ' ProgressBar throws if Value exceeds Maximum.
            If intPageCount <= pbGetSynsAndAnts.Maximum Then
                pbGetSynsAndAnts.Value = intPageCount
            End If
        End While

        If blnGoogledPage Then
            strHtml = strStartTagWrapper & strHtml
        End If
        pbGetSynsAndAnts.Visible = False
        Return strHtml
    End Function

    Private Function HighestGrouping(ByVal pstrHtml As String, ByVal pstrKey As String) As Integer
        'HighestGrouping takes an html string pstrHtml, looks at all instances of a key pstrKey and returns the highest
        'grouping number.
        'This is used to determine the number of 'page' anchors and links at the end of a page result
        'which is used to determine the total number of pages a search is comprised of.  
        Dim intHighestNumber As Integer = 0 'Keep track of the highest number of search pages based upon the pstrKey value

        ' Only the html is lowercased, so pstrKey must already be lowercase, as the caller
        ' supplies it.
        Dim strHtml As String = pstrHtml.ToLower 'Convert to lower case just in case of case issues
        Dim blnDone As Boolean = False
        While Not blnDone
            'Find instances of the key and then try to convert the text in to an integer
            'then see if the integer is higher than the current
            Dim intStartPosition As Integer = strHtml.IndexOf(pstrKey)
            Dim intEndPosition As Integer = 0
            If intStartPosition < 0 Then 'If trying to find an instance of the key that doesn't exist stop looking
                blnDone = True
            Else
                'If found, get everything after the key until until the ending "
                Dim intStarts As Integer = intStartPosition + pstrKey.Length
                intEndPosition = strHtml.Substring(intStarts).IndexOf(Chr(34))
                If intEndPosition < 0 Then
                    blnDone = True
                Else
                    ' Text from after the key to the next double quote, e.g. "/browse/happy/3""
                    ' gives "3".
                    Dim strNumber As String = strHtml.Substring(intStarts, intEndPosition)
                    Dim intNumber As Integer = 0
                    Try
                        ' Non-numeric text, or a number outside Int16 range, counts as 0.
                        intNumber = Convert.ToInt16(strNumber)
                    Catch ex As Exception
                        intNumber = 0
                    End Try
                    If intNumber > intHighestNumber Then
                        intHighestNumber = intNumber
                    End If
                    strHtml = strHtml.Substring(intStarts + intEndPosition)

                End If
            End If
        End While
        Return intHighestNumber 'Return the highest grouping number or 0 if not found
    End Function

    Private Sub OnExit(sender As Object, e As EventArgs) Handles MyBase.FormClosing
        ' Runs on every close, whether from EXIT or SetWordExiting.
        gthdSynonyms = Nothing
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub wbSyn_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles wbSyn.Navigating
        Dim ss As String = e.Url.AbsolutePath
        mstrWord = ""
        If ss.Contains("browse") Then
            ' Skips the 8 characters of "/browse/", e.g. "/browse/happy/2/" gives "happy".
            Dim temp As String = ss.Substring(8)
            Dim intIndex As Integer = temp.IndexOf("/")
            If intIndex > 0 Then
                temp = temp.Substring(0, intIndex)
            End If
            mstrWord = temp
            If mstrWord <> "" Then
                SetTbWord()
                ' Queued, so the lookup runs once this handler has returned and the cancelled
                ' navigation no longer keeps the control busy.
                BeginInvoke(New delShowSynonymsAndAntonyms(AddressOf ShowSynonymsAndAntonyms))
            End If

            ' Cancelled so the live site never loads in the control; the word is looked up and
            ' rebuilt instead. Paths without "browse" navigate normally.
            e.Cancel = True
        End If
    End Sub

End Class
