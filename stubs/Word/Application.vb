' Stand-in for Microsoft Word's object model (Microsoft.Office.Interop.Word): Word is not on
' these machines. Only the members the library and the example call are here.
Namespace Microsoft.Office.Interop.Word

    ''' <summary>The running word processor: its documents, the active one and its selection.</summary>
    Public Class Application
        Private ReadOnly mDocuments As New Documents()

        Public ReadOnly Property Documents As Documents
            Get
                Return mDocuments
            End Get
        End Property

        Public ReadOnly Property ActiveDocument As Document
            Get
                Return mDocuments.Active
            End Get
        End Property

        Public ReadOnly Property Selection As Selection
            Get
                Return ActiveDocument.Selection
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        ' Brings the word processor's window to the front; there is no window here.
        Public Sub Activate()
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly mList As New List(Of Document)
        Friend Active As Document


        ''' <summary>A new empty document, which becomes the active one.</summary>
        Public Function Add() As Document
            Dim doc As New Document()
            mList.Add(doc)
            Active = doc
            Return doc
        End Function
    End Class

End Namespace
