' TEMPORARY: removed when the real members are written.
Partial Class FootNoteForm
    Private Sub InsertEbookNotes(ByRef psdFootnoteDetail As SortedDictionary(Of Integer, FootNoteForm.footnoteDetail))
        Throw New NotImplementedException()
    End Sub
End Class
Partial Class PlotForm
    Private Sub btnMerge_Click(sender As Object, e As EventArgs)
        Throw New NotImplementedException()
    End Sub
End Class
