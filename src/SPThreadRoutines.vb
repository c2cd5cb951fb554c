''' <summary>
''' Tracks threads so that they can be killed if necessary when the form closes.
''' </summary>
''' <remarks></remarks>
Public Class SPThreadRoutines
    ''' <summary>
    ''' Stays Nothing until the first trackThreads call, then grows by one slot per tracked thread.
    ''' </summary>
    Private mthdList() As System.Threading.Thread

    Public Sub New()
    End Sub

    Public Sub trackThreads(ByRef pthdToTrack As System.Threading.Thread)
        Dim lintUB As Integer
        If IsNothing(mthdList) Then
            ReDim mthdList(0)
            ' -1 makes the shared store below write index 0; with three threads tracked, lintUB is
            ' 2, the array grows to four slots and the new thread lands in index 3.
            lintUB = -1
        Else
            lintUB = mthdList.GetUpperBound(0)
            ReDim Preserve mthdList(lintUB + 1)
        End If
        mthdList(lintUB + 1) = pthdToTrack
    End Sub

    Public Function isThreadActive() As Boolean
        Dim lintX As Integer
        If Not IsNothing(mthdList) Then
            For lintX = 0 To mthdList.GetUpperBound(0)
                ' Stops at the first live thread; False when none are tracked or all have ended.
                If mthdList(lintX).IsAlive Then
                    isThreadActive = True
                    Exit Function
                End If
            Next
        End If
        isThreadActive = False
    End Function

    Public Sub abortChildThreads()
        Dim lintX As Integer
        If Not IsNothing(mthdList) Then
            For lintX = 0 To mthdList.GetUpperBound(0)
                ' Any exception from Abort is ignored so the remaining threads are still tried.
                Try
                    mthdList(lintX).Abort()
                Catch
                End Try
            Next lintX
        End If
    End Sub

End Class
