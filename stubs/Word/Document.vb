' Stand-in for Microsoft Word's object model (Microsoft.Office.Interop.Word): Word is not on
' these machines. A document is plain text held in memory, vbCr ending each paragraph, with a
' font colour and a superscript flag for every character and a style on every paragraph mark.
' An inline horizontal line is the character ChrW(1), a note's reference mark ChrW(2).
Namespace Microsoft.Office.Interop.Word

    Public Class Document
        Friend Const LineChar As Char = ChrW(1)
        Friend Const NoteChar As Char = ChrW(2)
        Friend Const Automatic As Integer = -16777216

        Private Class CharFormat
            Public Color As Integer = Automatic
            Public Superscript As Boolean
            Public Style As String = "Normal"
            Public Function Copy() As CharFormat
                Return DirectCast(MemberwiseClone(), CharFormat)
            End Function
        End Class

        Private ReadOnly mText As New System.Text.StringBuilder(vbCr)
        Private ReadOnly mFormat As New List(Of CharFormat) From {New CharFormat}
        Private ReadOnly mRanges As New List(Of WeakReference)
        Private ReadOnly mFootnotes As Notes
        Private ReadOnly mEndnotes As Notes
        Private mSelection As Selection

        Friend Sub New()
            mFootnotes = New Notes(Me)
            mEndnotes = New Notes(Me)
            mSelection = New Selection(Me)
        End Sub

        Friend ReadOnly Property Selection As Selection
            Get
                Return mSelection
            End Get
        End Property

        Public Function Range(Optional Start As Object = Nothing, Optional [End] As Object = Nothing) As Range
            Dim intStart As Integer = If(Start Is Nothing, 0, CInt(Start))
            Dim intEnd As Integer = If([End] Is Nothing, Length, CInt([End]))
            Return New Range(Me, intStart, intEnd)
        End Function

        Public ReadOnly Property Content As Range
            Get
                Return Range()
            End Get
        End Property

        Public ReadOnly Property Footnotes As Notes
            Get
                Return mFootnotes
            End Get
        End Property

        Public ReadOnly Property Endnotes As Notes
            Get
                Return mEndnotes
            End Get
        End Property

        ''' <summary>Writes the text as UTF-8, a paragraph a line, a heading as N '#' and a space.</summary>
        Public Sub SaveAs(FileName As Object)
            Dim lines As New List(Of String)
            For Each para As Paragraph In Content.Paragraphs
                Dim text As String = para.Range.Text.TrimEnd(ControlChars.Cr)
                Dim level As Integer = HeadingLevel(para.Style.NameLocal)
                lines.Add(If(level > 0, New String("#"c, level) & " ", "") & text)
            Next
            System.IO.File.WriteAllLines(CStr(FileName), lines, New System.Text.UTF8Encoding(False))
        End Sub

        Friend Shared Function HeadingLevel(style As String) As Integer
            If style.StartsWith("Heading ") Then Return CInt(style.Substring(8))
            Return 0
        End Function

#Region "Text store"
        Friend ReadOnly Property Length As Integer
            Get
                SyncLock Me
                    Return mText.Length
                End SyncLock
            End Get
        End Property

        Friend Function Text(start As Integer, [end] As Integer) As String
            SyncLock Me
                start = Clamp(start) : [end] = Math.Max(start, Clamp([end]))
                Return mText.ToString(start, [end] - start)
            End SyncLock
        End Function

        Friend Function Clamp(position As Integer) As Integer
            Return Math.Max(0, Math.Min(position, mText.Length))
        End Function

        Friend Sub Register(range As Range)
            SyncLock Me
                If mRanges.Count > 1000 Then mRanges.RemoveAll(Function(w) Not w.IsAlive)
                mRanges.Add(New WeakReference(range))
            End SyncLock
        End Sub

        ''' <summary>
        ''' Inserts text at a position and returns where it went: nothing can follow the final
        ''' paragraph mark, so text for the very end goes in front of it. The new characters take
        ''' the format of the character before them (of the one after at a paragraph's start), and
        ''' a new paragraph mark the style of the paragraph it splits. Ranges after the point move.
        ''' </summary>
        Friend Function Insert(position As Integer, text As String) As Integer
            SyncLock Me
                position = Math.Min(Clamp(position), mText.Length - 1)
                If text = "" Then Return position
                Dim model As CharFormat
                If position > 0 AndAlso mText(position - 1) <> ControlChars.Cr Then
                    model = mFormat(position - 1)
                Else
                    model = mFormat(position)
                End If
                Dim paraStyle As String = mFormat(mText.ToString().IndexOf(ControlChars.Cr, position)).Style
                mText.Insert(position, text)
                For i As Integer = 0 To text.Length - 1
                    Dim fmt As CharFormat = model.Copy()
                    If text(i) = ControlChars.Cr Then fmt.Style = paraStyle
                    mFormat.Insert(position + i, fmt)
                Next
                For Each r As Range In LiveRanges()
                    r.Shift(position, text.Length)
                Next
                Return position
            End SyncLock
        End Function

        ''' <summary>Deletes characters; the final paragraph mark stays. Returns how many went.</summary>
        Friend Function Delete(start As Integer, [end] As Integer) As Integer
            SyncLock Me
                start = Clamp(start) : [end] = Math.Min(Clamp([end]), mText.Length - 1)
                If [end] <= start Then Return 0
                mText.Remove(start, [end] - start)
                mFormat.RemoveRange(start, [end] - start)
                For Each r As Range In LiveRanges()
                    r.Cut(start, [end])
                Next
                Return [end] - start
            End SyncLock
        End Function

        Private Function LiveRanges() As List(Of Range)
            Dim list As New List(Of Range)
            For Each w As WeakReference In mRanges
                Dim r As Range = TryCast(w.Target, Range)
                If r IsNot Nothing Then list.Add(r)
            Next
            Return list
        End Function

        ''' <summary>Font colour of a span: the one colour all its characters share, else wdUndefined.</summary>
        Friend Function GetColor(start As Integer, [end] As Integer) As Integer
            Return SharedValue(start, [end], Function(f) f.Color)
        End Function

        Friend Function GetSuperscript(start As Integer, [end] As Integer) As Integer
            Return SharedValue(start, [end], Function(f) If(f.Superscript, -1, 0))
        End Function

        Private Function SharedValue(start As Integer, [end] As Integer, value As Func(Of CharFormat, Integer)) As Integer
            SyncLock Me
                start = Math.Min(Clamp(start), mText.Length - 1) : [end] = Math.Max(start + 1, Clamp([end]))
                Dim first As Integer = value(mFormat(start))
                For i As Integer = start + 1 To [end] - 1
                    If value(mFormat(i)) <> first Then Return 9999999
                Next
                Return first
            End SyncLock
        End Function

        Friend Sub SetColor(start As Integer, [end] As Integer, color As Integer)
            SyncLock Me
                For i As Integer = Clamp(start) To Clamp([end]) - 1
                    mFormat(i).Color = color
                Next
            End SyncLock
        End Sub

        Friend Sub SetSuperscript(start As Integer, [end] As Integer, superscript As Boolean)
            SyncLock Me
                For i As Integer = Clamp(start) To Clamp([end]) - 1
                    mFormat(i).Superscript = superscript
                Next
            End SyncLock
        End Sub

        Friend Function GetStyle(mark As Integer) As String
            SyncLock Me
                Return mFormat(Math.Min(Clamp(mark), mText.Length - 1)).Style
            End SyncLock
        End Function

        Friend Sub SetStyle(mark As Integer, style As String)
            SyncLock Me
                mFormat(Math.Min(Clamp(mark), mText.Length - 1)).Style = style
            End SyncLock
        End Sub
#End Region

#Region "Paragraphs, words and sentences"
        ''' <summary>Position of the mark ending the paragraph that holds a position.</summary>
        Friend Function MarkAt(position As Integer) As Integer
            SyncLock Me
                Dim mark As Integer = mText.ToString().IndexOf(ControlChars.Cr, Math.Min(Clamp(position), mText.Length - 1))
                Return mark
            End SyncLock
        End Function

        ''' <summary>Start of the paragraph whose mark is at a position.</summary>
        Friend Function ParagraphStart(mark As Integer) As Integer
            SyncLock Me
                If mark <= 0 Then Return 0
                Return mText.ToString().LastIndexOf(ControlChars.Cr, mark - 1) + 1
            End SyncLock
        End Function

        ''' <summary>The marks of the paragraphs a span touches, in order.</summary>
        Friend Function MarksIn(start As Integer, [end] As Integer) As List(Of Integer)
            Dim marks As New List(Of Integer)
            Dim mark As Integer = MarkAt(start)
            marks.Add(mark)
            Do While mark + 1 < Math.Min([end], Length)
                mark = MarkAt(mark + 1)
                marks.Add(mark)
            Loop
            Return marks
        End Function

        ''' <summary>
        ''' Spans of the words a span touches, by Word's rules: a run of letters, digits and
        ''' inner apostrophes, or a single other mark, each with the spaces after it; a paragraph
        ''' mark is a word of its own.
        ''' </summary>
        Friend Function WordSpans(start As Integer, [end] As Integer) As List(Of Integer())
            Return Spans(start, [end],
                Function(text, i)
                    Dim j As Integer = i + 1
                    If Char.IsLetterOrDigit(text(i)) Then
                        Do While j < text.Length AndAlso (Char.IsLetterOrDigit(text(j)) OrElse
                            ((text(j) = "'"c OrElse text(j) = ChrW(8217)) AndAlso j + 1 < text.Length AndAlso Char.IsLetterOrDigit(text(j + 1))))
                            j += 1
                        Loop
                    End If
                    If text(i) <> ControlChars.Cr Then
                        Do While j < text.Length AndAlso (text(j) = " "c OrElse text(j) = ControlChars.Tab OrElse text(j) = ChrW(160))
                            j += 1
                        Loop
                    End If
                    Return j
                End Function)
        End Function

        ''' <summary>
        ''' Spans of the sentences a span touches: up to the closing . ! or ? (with any quotes or
        ''' brackets after it) and the spaces that follow, or up to the paragraph mark; a mark
        ''' right after a sentence belongs to it.
        ''' </summary>
        Friend Function SentenceSpans(start As Integer, [end] As Integer) As List(Of Integer())
            Return Spans(start, [end],
                Function(text, i)
                    Dim j As Integer = i
                    Do While j < text.Length
                        Dim c As Char = text(j)
                        j += 1
                        If c = ControlChars.Cr Then Exit Do
                        If c = "."c OrElse c = "!"c OrElse c = "?"c Then
                            Do While j < text.Length AndAlso (".!?""')]" & ChrW(8221) & ChrW(8217)).IndexOf(text(j)) >= 0
                                j += 1
                            Loop
                            Do While j < text.Length AndAlso text(j) = " "c
                                j += 1
                            Loop
                            If j < text.Length AndAlso text(j) = ControlChars.Cr Then j += 1
                            Exit Do
                        End If
                    Loop
                    Return j
                End Function)
        End Function

        ''' <summary>Cuts the text into pieces, each ending where pieceEnd says, and keeps those the span touches.</summary>
        Private Function Spans(start As Integer, [end] As Integer, pieceEnd As Func(Of String, Integer, Integer)) As List(Of Integer())
            Dim found As New List(Of Integer())
            Dim text As String
            SyncLock Me
                text = mText.ToString()
            End SyncLock
            Dim i As Integer = 0
            Do While i < text.Length
                Dim j As Integer = pieceEnd(text, i)
                If j > start AndAlso (i < [end] OrElse (i = start AndAlso start = [end])) Then found.Add({i, j})
                If i >= [end] AndAlso i >= start Then Exit Do
                i = j
            Loop
            Return found
        End Function
#End Region

#Region "Files"
        ''' <summary>Reads a UTF-8 text file, a paragraph a line, into the document at a position.</summary>
        Friend Function InsertFile(position As Integer, fileName As String) As Integer
            Dim lines As String() = System.IO.File.ReadAllLines(fileName, System.Text.Encoding.UTF8)
            Dim styles As New List(Of String)
            Dim texts As New List(Of String)
            For Each line As String In lines
                Dim level As Integer = 0
                Do While level < line.Length AndAlso line(level) = "#"c
                    level += 1
                Loop
                If level >= 1 AndAlso level <= 9 AndAlso line.Length > level AndAlso line(level) = " "c Then
                    styles.Add("Heading " & level)
                    texts.Add(line.Substring(level + 1))
                Else
                    styles.Add("Normal")
                    texts.Add(line)
                End If
            Next
            If texts.Count = 0 Then Return 0
            Dim joined As String = String.Join(vbCr, texts)
            position = Insert(position, joined)
            ' The last line is ended by the mark of the paragraph it went into.
            Dim mark As Integer = position - 1
            For Each style As String In styles
                mark = MarkAt(mark + 1)
                SetStyle(mark, style)
            Next
            Return joined.Length
        End Function
#End Region

    End Class

End Namespace
