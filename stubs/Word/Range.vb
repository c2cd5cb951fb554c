' Stand-in for Microsoft Word's object model (Microsoft.Office.Interop.Word): Word is not on
' these machines. A Range is a live span of a document: it moves with text inserted or deleted
' before it, as Word's ranges do.
Namespace Microsoft.Office.Interop.Word

    Public Class Range
        Friend ReadOnly Doc As Document
        Private mStart As Integer
        Private mEnd As Integer
        ' A mark holds one character (a paragraph or note mark) and moves with text put in front of it.
        Private ReadOnly mIsMark As Boolean

        Friend Sub New(doc As Document, start As Integer, [end] As Integer, Optional isMark As Boolean = False)
            Me.Doc = doc
            mStart = doc.Clamp(start)
            mEnd = Math.Max(mStart, doc.Clamp([end]))
            mIsMark = isMark
            doc.Register(Me)
        End Sub

        Friend Sub Shift(position As Integer, count As Integer)
            If mStart > position OrElse (mIsMark AndAlso mStart = position) Then mStart += count
            If mEnd > position OrElse (mIsMark AndAlso mEnd = position) Then mEnd += count
        End Sub

        Friend Sub Cut(start As Integer, [end] As Integer)
            mStart = If(mStart >= [end], mStart - ([end] - start), Math.Min(mStart, start))
            mEnd = If(mEnd >= [end], mEnd - ([end] - start), Math.Min(mEnd, start))
        End Sub

        Public Property Start As Integer
            Get
                Return mStart
            End Get
            Set(value As Integer)
                mStart = Doc.Clamp(value)
                If mEnd < mStart Then mEnd = mStart
            End Set
        End Property

        Public Property [End] As Integer
            Get
                Return mEnd
            End Get
            Set(value As Integer)
                mEnd = Doc.Clamp(value)
                If mStart > mEnd Then mStart = mEnd
            End Set
        End Property

        Public Property Text As String
            Get
                Return Doc.Text(mStart, mEnd)
            End Get
            Set(value As String)
                Doc.Delete(mStart, mEnd)
                Dim position As Integer = Doc.Insert(mStart, value)
                mStart = position
                mEnd = position + value.Length
            End Set
        End Property

        ''' <summary>Puts text at the end of the range, which grows to hold it.</summary>
        Public Sub InsertAfter(Text As String)
            Dim position As Integer = Doc.Insert(mEnd, Text)
            mEnd = Math.Max(mEnd, position + Text.Length)
        End Sub

        Public Sub InsertParagraphAfter()
            InsertAfter(vbCr)
        End Sub

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(New Range(Doc, mStart, mEnd))
            End Get
        End Property

        Public ReadOnly Property Words As Words
            Get
                Return New Words(Doc, Doc.WordSpans(mStart, mEnd))
            End Get
        End Property

        Public ReadOnly Property Sentences As Sentences
            Get
                Return New Sentences(Doc, Doc.SentenceSpans(mStart, mEnd))
            End Get
        End Property

        Public ReadOnly Property InlineShapes As InlineShapes
            Get
                Return New InlineShapes(Me)
            End Get
        End Property

        Public ReadOnly Property ListFormat As ListFormat
            Get
                Return New ListFormat()
            End Get
        End Property
    End Class

    ''' <summary>The document's selection: a range that Find moves and that files and text go into.</summary>
    Public Class Selection
        Inherits Range

        Friend Sub New(doc As Document)
            MyBase.New(doc, 0, 0)
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return New Range(Doc, Start, [End])
            End Get
        End Property

        Public ReadOnly Property Find As Find
            Get
                Return New Find(Me)
            End Get
        End Property

        ''' <summary>Deletes the selected text and returns how many characters went.</summary>
        Public Function Delete() As Integer
            Return Doc.Delete(Start, [End])
        End Function

        ''' <summary>Reads a text file (a paragraph a line, '# ' lines headings) in place of the selection.</summary>
        Public Sub InsertFile(FileName As String, Optional Range As Object = Nothing, Optional ConfirmConversions As Object = Nothing,
                              Optional Link As Object = Nothing, Optional Attachment As Object = Nothing)
            Delete()
            Dim count As Integer = Doc.InsertFile(Start, FileName)
            Start += count
        End Sub
    End Class

    Public Class Font
        Private ReadOnly mRange As Range

        Friend Sub New(range As Range)
            mRange = range
        End Sub

        ''' <summary>An OLE colour; wdUndefined (9999999) where the characters differ.</summary>
        Public Property Color As Integer
            Get
                Return mRange.Doc.GetColor(mRange.Start, mRange.End)
            End Get
            Set(value As Integer)
                mRange.Doc.SetColor(mRange.Start, mRange.End, value)
            End Set
        End Property

        ''' <summary>True (-1), False (0), or wdUndefined (9999999) where the characters differ.</summary>
        Public Property Superscript As Integer
            Get
                Return mRange.Doc.GetSuperscript(mRange.Start, mRange.End)
            End Get
            Set(value As Integer)
                mRange.Doc.SetSuperscript(mRange.Start, mRange.End, value <> 0)
            End Set
        End Property
    End Class

    Public Class Find
        Private ReadOnly mSelection As Selection

        Friend Sub New(selection As Selection)
            mSelection = selection
        End Sub

        ''' <summary>
        ''' Looks for the text, ignoring case, in the selection (from a collapsed selection, on to
        ''' the end of the document, or back to its start); a match selects it.
        ''' </summary>
        Public Function Execute(Optional FindText As Object = Nothing, Optional MatchWholeWord As Object = Nothing,
                                Optional Forward As Object = Nothing) As Boolean
            Dim what As String = CStr(FindText)
            Dim forwards As Boolean = Forward Is Nothing OrElse CBool(Forward)
            Dim doc As Document = mSelection.Doc
            Dim first As Integer = mSelection.Start
            Dim last As Integer = mSelection.End
            If first = last Then
                If forwards Then last = doc.Length Else first = 0
            End If
            Dim text As String = doc.Text(0, doc.Length)
            If String.IsNullOrEmpty(what) Then Return False
            Dim found As Integer = -1
            Dim at As Integer = first
            Do
                at = text.IndexOf(what, at, StringComparison.OrdinalIgnoreCase)
                If at < 0 OrElse at + what.Length > last Then Exit Do
                If MatchWholeWord Is Nothing OrElse Not CBool(MatchWholeWord) OrElse
                    ((at = 0 OrElse Not Char.IsLetterOrDigit(text(at - 1))) AndAlso
                     (at + what.Length = text.Length OrElse Not Char.IsLetterOrDigit(text(at + what.Length)))) Then
                    found = at
                    If forwards Then Exit Do
                End If
                at += 1
            Loop
            If found < 0 Then Return False
            mSelection.Start = found
            mSelection.End = found + what.Length
            Return True
        End Function
    End Class

    ''' <summary>The stand-in has no numbered lists, so there are no numbers to remove.</summary>
    Public Class ListFormat
        Public Sub RemoveNumbers()
        End Sub
    End Class

    ''' <summary>The inline shapes in a range: here, only horizontal lines.</summary>
    Public Class InlineShapes
        Private ReadOnly mRange As Range

        Friend Sub New(range As Range)
            mRange = range
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mRange.Text.Count(Function(c) c = Document.LineChar)
            End Get
        End Property

        ''' <summary>Puts a horizontal line at the start of the given range.</summary>
        Public Sub AddHorizontalLineStandard(Range As Range)
            Range.Doc.Insert(Range.Start, Document.LineChar)
        End Sub
    End Class

End Namespace
