' TEMPORARY: removed when the real members are written.
Partial Class FootNoteForm
    Private Sub InsertEbookNotes(ByRef psdFootnoteDetail As SortedDictionary(Of Integer, FootNoteForm.footnoteDetail))
        Throw New NotImplementedException()
    End Sub
End Class
