' Stand-in for Microsoft Word's object model (Microsoft.Office.Interop.Word): Word is not on
' these machines. The paragraph, word, sentence and note collections of a document.
Namespace Microsoft.Office.Interop.Word

    ''' <summary>The paragraphs a range touches, read afresh at each call, so the list follows edits.</summary>
    Public Class Paragraphs
        Implements IEnumerable
        Private ReadOnly mRange As Range

        Friend Sub New(range As Range)
            mRange = range
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mRange.Doc.MarksIn(mRange.Start, mRange.End).Count
            End Get
        End Property

        ''' <summary>The paragraph at a 1-based index; Nothing past the end.</summary>
        Default Public ReadOnly Property Item(Index As Integer) As Paragraph
            Get
                Dim marks As List(Of Integer) = mRange.Doc.MarksIn(mRange.Start, mRange.End)
                If Index < 1 OrElse Index > marks.Count Then Return Nothing
                Return New Paragraph(mRange.Doc, marks(Index - 1))
            End Get
        End Property

        ''' <summary>A new empty paragraph in front of the given range.</summary>
        Public Function Add(Range As Range) As Paragraph
            Dim position As Integer = mRange.Doc.Insert(Range.Start, vbCr)
            Return New Paragraph(mRange.Doc, position)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim doc As Document = mRange.Doc
            Return doc.MarksIn(mRange.Start, mRange.End).Select(Function(mark) New Paragraph(doc, mark)).ToList().GetEnumerator()
        End Function
    End Class

    ''' <summary>A paragraph, known by its mark: it keeps to the text that its mark ends.</summary>
    Public Class Paragraph
        Private ReadOnly mMark As Range

        Friend Sub New(doc As Document, mark As Integer)
            mMark = New Range(doc, mark, mark + 1, isMark:=True)
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return New Range(mMark.Doc, mMark.Doc.ParagraphStart(mMark.Start), mMark.Start + 1)
            End Get
        End Property

        ''' <summary>The paragraph's style; set it with a style name.</summary>
        Public Property Style As Object
            Get
                Return New Style(mMark.Doc.GetStyle(mMark.Start))
            End Get
            Set(value As Object)
                mMark.Doc.SetStyle(mMark.Start, CStr(value))
            End Set
        End Property
    End Class

    Public Class Style
        Private ReadOnly mName As String

        Friend Sub New(name As String)
            mName = name
        End Sub

        Public ReadOnly Property NameLocal As String
            Get
                Return mName
            End Get
        End Property
    End Class

    ''' <summary>Ranges over spans taken when the collection was made (words or sentences).</summary>
    Public MustInherit Class RangeList
        Implements IEnumerable
        Private ReadOnly mDoc As Document
        Private ReadOnly mSpans As List(Of Integer())

        Friend Sub New(doc As Document, spans As List(Of Integer()))
            mDoc = doc
            mSpans = spans
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mSpans.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim doc As Document = mDoc
            Return mSpans.Select(Function(s) New Range(doc, s(0), s(1))).ToList().GetEnumerator()
        End Function
    End Class

    Public Class Words
        Inherits RangeList
        Friend Sub New(doc As Document, spans As List(Of Integer()))
            MyBase.New(doc, spans)
        End Sub
    End Class

    Public Class Sentences
        Inherits RangeList
        Friend Sub New(doc As Document, spans As List(Of Integer()))
            MyBase.New(doc, spans)
        End Sub
    End Class

    Public Enum WdNoteNumberStyle
        wdNoteNumberStyleArabic = 0
    End Enum

    ''' <summary>A document's footnotes or endnotes, numbered in the order of their marks.</summary>
    Public Class Notes
        Implements IEnumerable
        Private ReadOnly mDoc As Document
        Private ReadOnly mList As New List(Of Note)

        Friend Sub New(doc As Document)
            mDoc = doc
        End Sub

        Public Property NumberStyle As WdNoteNumberStyle
        Public Property StartingNumber As Integer = 1

        ''' <summary>
        ''' Puts a superscript reference mark at the end of the range (the given text, else the
        ''' note's number) and keeps the note's text.
        ''' </summary>
        Public Function Add(Range As Range, Optional Reference As Object = Nothing, Optional Text As Object = Nothing) As Note
            Dim mark As String = If(Reference Is Nothing OrElse CStr(Reference) = "", Document.NoteChar, CStr(Reference))
            Dim position As Integer = mDoc.Insert(Range.End, mark)
            mDoc.SetSuperscript(position, position + mark.Length, True)
            Dim note As New Note(New Range(mDoc, position, position + mark.Length, isMark:=True), If(Text Is Nothing, "", CStr(Text)))
            mList.Add(note)
            Return note
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.OrderBy(Function(n) n.Reference.Start).ToList().GetEnumerator()
        End Function
    End Class

    Public Class Note
        Private ReadOnly mReference As Range
        Private ReadOnly mText As String

        Friend Sub New(reference As Range, text As String)
            mReference = reference
            mText = text
        End Sub

        ''' <summary>The reference mark in the document's text.</summary>
        Public ReadOnly Property Reference As Range
            Get
                Return mReference
            End Get
        End Property

        ''' <summary>The note's own text.</summary>
        Public ReadOnly Property Text As String
            Get
                Return mText
            End Get
        End Property
    End Class

End Namespace
