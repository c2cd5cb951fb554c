' Stand-in for the thesaurus web site the synonym window (SynonymForm) downloads from.
' The real site cannot be reached from here, so this small console program serves pages of the
' shape SynonymForm's parser reads (GetSynonymPage, ExtractOtherRelated, HighestGrouping), built
' from its own word list file (words.txt beside the exe; its header says how it is written).
'
' Usage: Thesaurus.exe PORT   (under Mono: mono Thesaurus.exe 5077)
' Listens on http://127.0.0.1:PORT/ and answers
'   /browse/WORD        the word's first page
'   /browse/WORD/N/     the word's page N (also without the trailing slash)
' and 404 for a word it does not know, a page the word does not have, and any other path.
'
' A page holds, in this order (the parser takes elements in the order they appear):
'   an h1 caption naming the word; the related words each in a strong element; the first ul,
'   the synonyms; an h2 with "Antonyms" and its ul; h3 and ul pairs for the other groups;
'   while more pages follow, links "/browse/WORD/N" to every page and a link "NEXT</a>" to the
'   next one; then the closing section tags. Pages after the first hold the caption and groups.

Module Program

    ''' <summary>A heading and its list of related words.</summary>
    Class WordGroup
        Public Title As String = ""
        Public Words As New List(Of String)
    End Class

    ''' <summary>One word of the list: its first-page lists and the groups of each page.</summary>
    Class WordEntry
        Public Word As String = ""
        Public Related As New List(Of String)
        Public Synonyms As New List(Of String)
        Public Antonyms As New List(Of String)
        ' Pages(0) holds the groups of page 1, Pages(1) those of page 2, and so on.
        Public Pages As New List(Of List(Of WordGroup))
    End Class

    Sub Main(args As String())
        Dim wordFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "words.txt")
        Dim words As Dictionary(Of String, WordEntry) = LoadWords(wordFile)
        Dim listener As New HttpListener()
        Dim prefix As String = "http://127.0.0.1:" & args(0) & "/"
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("thesaurus stand-in listening on " & prefix & " (" & words.Count.ToString() & " words from " & wordFile & ")")

        While True
            Answer(listener.GetContext(), words)
        End While
    End Sub

    ''' <summary>Serves one request: a word's page, or 404.</summary>
    Sub Answer(context As HttpListenerContext, words As Dictionary(Of String, WordEntry))
        Dim request As HttpListenerRequest = context.Request
        Dim response As HttpListenerResponse = context.Response
        Dim status As Integer = 404
        Dim body As String = "<html><body><h1>Not found</h1></body></html>"

        ' "/browse/WORD", "/browse/WORD/", "/browse/WORD/N" or "/browse/WORD/N/".
        Dim parts As String() = request.Url.AbsolutePath.Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries)
        If parts.Length >= 2 AndAlso parts.Length <= 3 AndAlso parts(0) = "browse" Then
            Dim word As String = Uri.UnescapeDataString(parts(1)).Trim().ToLowerInvariant()
            Dim pageNumber As Integer = 1
            Dim pageOk As Boolean = True
            If parts.Length = 3 Then
                pageOk = Integer.TryParse(parts(2), pageNumber)
            End If
            Dim entry As WordEntry = Nothing
            If pageOk AndAlso words.TryGetValue(word, entry) AndAlso pageNumber >= 1 AndAlso pageNumber <= entry.Pages.Count Then
                status = 200
                body = BuildPage(entry, pageNumber)
            End If
        End If

        Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
        response.StatusCode = status
        response.ContentType = "text/html; charset=utf-8"
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
        response.OutputStream.Close()
        Console.WriteLine(request.HttpMethod & " " & request.RawUrl & " " & status.ToString())
    End Sub

    ''' <summary>Builds page pageNumber (from 1) of a word.</summary>
    Function BuildPage(entry As WordEntry, pageNumber As Integer) As String
        Dim sb As New StringBuilder()
        Dim wordLink As String = "/browse/" & Uri.EscapeDataString(entry.Word)
        sb.Append("<!DOCTYPE html>" & vbLf)
        sb.Append("<html>" & vbLf & "<head><meta charset=""utf-8""><title>" & Html(entry.Word) & "</title></head>" & vbLf)
        sb.Append("<body>" & vbLf & "<section>" & vbLf)
        sb.Append("<h1>" & Html(entry.Word) & "</h1>" & vbLf)

        If pageNumber = 1 Then
            ' Related words, each in a strong element; the parser takes every strong up to the
            ' last one, so they all come before the first list.
            If entry.Related.Count > 0 Then
                sb.Append("<p>Related: " & String.Join(", ", entry.Related.Select(Function(w) "<strong>" & Html(w) & "</strong>")) & "</p>" & vbLf)
            End If
            sb.Append("<section>" & vbLf)
            ' The first list is the synonyms (always written, even empty, so that the antonym
            ' list is not taken for it).
            sb.Append(WordList(entry.Synonyms))
            If entry.Antonyms.Count > 0 Then
                sb.Append("<h2>Antonyms for " & Html(entry.Word) & "</h2>" & vbLf)
                sb.Append(WordList(entry.Antonyms))
            End If
        Else
            sb.Append("<section>" & vbLf)
        End If

        For Each group As WordGroup In entry.Pages(pageNumber - 1)
            sb.Append("<h3>" & Html(group.Title) & "</h3>" & vbLf)
            sb.Append(WordList(group.Words))
        Next
        sb.Append("</section>" & vbLf)

        ' While more pages follow: a link to every page and a NEXT link to the next one.
        If pageNumber < entry.Pages.Count Then
            sb.Append("<nav>")
            For n As Integer = 1 To entry.Pages.Count
                sb.Append("<a href=""" & wordLink & "/" & n.ToString() & """>" & n.ToString() & "</a> ")
            Next
            sb.Append("<a href=""" & wordLink & "/" & (pageNumber + 1).ToString() & """>NEXT</a>")
            sb.Append("</nav>" & vbLf)
        End If

        sb.Append("</section>" & vbLf & "</body>" & vbLf & "</html>" & vbLf)
        Return sb.ToString()
    End Function

    ''' <summary>A ul of links "/browse/WORD", one li a word.</summary>
    Function WordList(items As List(Of String)) As String
        Dim sb As New StringBuilder()
        sb.Append("<ul>" & vbLf)
        For Each w As String In items
            sb.Append("<li><a href=""/browse/" & Uri.EscapeDataString(w.ToLowerInvariant()) & """>" & Html(w) & "</a></li>" & vbLf)
        Next
        sb.Append("</ul>" & vbLf)
        Return sb.ToString()
    End Function

    Function Html(text As String) As String
        Return WebUtility.HtmlEncode(text)
    End Function

    ''' <summary>Reads the word list file; the format is described in its header.</summary>
    Function LoadWords(fileName As String) As Dictionary(Of String, WordEntry)
        Dim words As New Dictionary(Of String, WordEntry)
        Dim entry As WordEntry = Nothing
        For Each rawLine As String In File.ReadAllLines(fileName, Encoding.UTF8)
            Dim line As String = rawLine.Trim()
            If line = "" OrElse line.StartsWith("#") Then Continue For
            Dim keyword As String = line
            Dim rest As String = ""
            Dim space As Integer = line.IndexOf(" "c)
            If space > 0 Then
                keyword = line.Substring(0, space)
                rest = line.Substring(space + 1).Trim()
            End If
            keyword = keyword.ToLowerInvariant()

            If keyword = "word" Then
                entry = New WordEntry()
                entry.Word = rest.ToLowerInvariant()
                entry.Pages.Add(New List(Of WordGroup))
                words(entry.Word) = entry
                Continue For
            End If
            Select Case keyword
                Case "related"
                    entry.Related.AddRange(SplitWords(rest))
                Case "synonyms"
                    entry.Synonyms.AddRange(SplitWords(rest))
                Case "antonyms"
                    entry.Antonyms.AddRange(SplitWords(rest))
                Case "group"
                    Dim colon As Integer = rest.IndexOf(":"c)
                    Dim group As New WordGroup()
                    group.Title = rest.Substring(0, colon).Trim()
                    group.Words.AddRange(SplitWords(rest.Substring(colon + 1)))
                    entry.Pages(entry.Pages.Count - 1).Add(group)
                Case "page"
                    entry.Pages.Add(New List(Of WordGroup))
            End Select
        Next
        Return words
    End Function

    Function SplitWords(text As String) As IEnumerable(Of String)
        Return text.Split(","c).Select(Function(w) w.Trim()).Where(Function(w) w <> "").ToList()
    End Function

End Module
