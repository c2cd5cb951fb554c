' TEMPORARY: removed when the real members are written.
Partial Class PlotForm
    Private Sub btnMerge_Click(sender As Object, e As EventArgs)
        Throw New NotImplementedException()
    End Sub
End Class
