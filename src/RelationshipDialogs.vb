' Two modal input forms. DeleteStructureDialog shows one checkbox per name it is given, and its OK
' button gathers the checked names into ListToDelete. DialogBox asks for one value and converts
' the typed text by the type tag passed in: "int", "real" or "chr". When that conversion fails,
' the form stays open for another try. Callers read ListToDelete or returnedValue once the form
' closes.
Option Strict On
Public Class DeleteStructureDialog

    Private mcbNames() As System.Windows.Forms.CheckBox

    Public Sub New(ByVal strNames() As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Try
            ' With an empty array no checkboxes are made, mcbNames stays Nothing, and only the
            ' lblNoneFound message shows; btnOK_Click tests for Nothing.
            If strNames.Length > 0 Then
                For n As Integer = 0 To strNames.Length - 1
                    ' ReDim Preserve grows the array by one on each pass and keeps the boxes
                    ' already made.
                    ReDim Preserve mcbNames(n)
                    mcbNames(n) = New CheckBox
                    mcbNames(n).Text = strNames(n)
                    mcbNames(n).Checked = False
                    ' The boxes stack 24 pixels apart at x=168, so the third name (n=2) lands at
                    ' y=56.
                    Dim loc As New System.Drawing.Point(168, 8 + n * 24)
                    mcbNames(n).Location = loc
                    mcbNames(n).Visible = True
                    Me.Controls.Add(mcbNames(n))
                Next
            Else
                lblNoneFound.Text = "No Structures found that can be deleted."
            End If
        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the form can still be built and
            ' shown.
            MsgBox(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The field starts as an empty array, not Nothing, so Length reads as 0 when nothing was
    ''' checked.
    ''' </summary>
    Private mstrListToDelete() As String = {}
    Public ReadOnly Property ListToDelete() As String()
        Get
            ListToDelete = mstrListToDelete
        End Get
    End Property
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim iCount As Integer = 0
            Dim i As Integer
            If Not mcbNames Is Nothing Then
                ' Names come out in the same order they were passed to the constructor.
                For i = 0 To mcbNames.Length - 1
                    If mcbNames(i).Checked Then
                        ' The array grows by one per checked box, so ListToDelete stays empty
                        ' when nothing is checked or no names were passed.
                        ReDim Preserve mstrListToDelete(iCount)
                        mstrListToDelete(iCount) = mcbNames(i).Text
                        iCount += 1
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message & ControlChars.NewLine & ex.StackTrace)
        End Try
        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class

Public Class DialogBox

    Public Sub New(ByVal pstrMessage As String, ByVal pstrTitle As String, ByVal pstrType As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Any other tag skips every branch in btnOK_Click and leaves returnedValue as Nothing.
        mstrType = pstrType ' int, real, or chr
        lblMessage.Text = pstrMessage
        Me.Text = pstrTitle
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        'Add any initialization after the InitializeComponent() call

    End Sub

    Private mobjValue As Object
    Private mstrType As String
    Public ReadOnly Property returnedValue() As Object
        Get
            Return mobjValue
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If mstrType = "int" Then
            Try
                ' CInt rounds fractional text to the nearest even integer, so "2.5" gives 2 and
                ' "3.5" gives 4.
                mobjValue = CInt(tbResponse.Text)
            Catch : MessageBox.Show("Bad input for integer data", "Input Error", MessageBoxButtons.OK)
                ' Return keeps the form open for another try, and returnedValue keeps its earlier
                ' value.
                Return
            End Try
        ElseIf mstrType = "real" Then
            Try
                mobjValue = CSng(tbResponse.Text)
            Catch : MessageBox.Show("Bad input for real data", "Input Error", MessageBoxButtons.OK)
                Return
            End Try
        ElseIf mstrType = "chr" Then
            ' The text is stored as typed, with no check.
            mobjValue = tbResponse.Text
        End If
        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
