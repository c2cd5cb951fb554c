''' <summary>
''' This form will display a text box on it. The textbox will be read only unless the
''' constructor allows modifying it, which also shows the Save button.
''' From the constructor, the calling function can set the title of the form
''' and the entire body of text to be shown in the text box.
''' </summary>
''' <remarks></remarks>
Partial Public Class ShowHelp

    Private mstrText As String
    Private mstrName As String
    Private mstrTextEntered As String
    Private mblnAllowModify As Boolean
    Public Delegate Sub HideMeCallback()
    Public Sub New(ByVal pblnAllowModify As Boolean, ByVal pstrName As String, ByVal pstrText As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        'set the text
        mstrText = pstrText

        'set the title of the form
        mstrName = pstrName

        mblnAllowModify = pblnAllowModify

        'set dialog to readonly unless modifying is allowed
        initializeThisForm()
    End Sub

    Public ReadOnly Property textEntered() As String
        Get
            textEntered = mstrTextEntered
        End Get
    End Property

    'initialize the form
    Protected Sub initializeThisForm()
        ' Unless modifying is allowed, the form opens read-only with Save hidden. textEntered
        ' returns the text passed in unless btnSave is clicked.
        Me.tbShowHelp.ReadOnly = Not mblnAllowModify
        Me.btnSave.Visible = mblnAllowModify
        mstrTextEntered = mstrText
        Me.tbShowHelp.Text = mstrText
        ' Places the caret at the start so the text does not appear selected.
        Me.tbShowHelp.Select(0, 0)
        Me.Text = mstrName
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Hide()
        Me.Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        mstrTextEntered = Me.tbShowHelp.Text
    End Sub

    ''' <summary>
    ''' Can be called from any thread; it hides rather than disposes, so the form can be shown
    ''' again.
    ''' </summary>
    Public Sub HideMe()
        If Me.InvokeRequired Then
            Dim cmd As New HideMeCallback(AddressOf HideMe)
            Me.Invoke(cmd)
        Else
            Me.Hide()
        End If
    End Sub
End Class
