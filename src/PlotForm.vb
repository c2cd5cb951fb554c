Imports Microsoft.Office.Interop
Imports System.Windows.Forms
Partial Public Class PlotForm
    Private mblnModified As Boolean
    Private mintSelectionStart As Integer
    Private mintSelectionEnd As Integer
    Private rtbEdit As wrdAppl.rtbWord
    Private maoWord As Word.Application
    Private pbarPlot As wrdAppl.myProgressBar
    Public Delegate Sub delPlotFormFocus()
    Public Delegate Sub delWordExiting()
    ''' <summary>
    ''' Holds the caller's Word application; the rtbEdit helper built below is given this same
    ''' instance.
    ''' </summary>
    Public Sub New(ByRef aoWord As Word.Application)

        maoWord = aoWord

        ' The InitializeComponent() call is required for Windows Forms 
        ' designer support. 
        Me.InitializeComponent()

        ' This must come after InitializeComponent, which creates sptProgressBar, and before
        ' rtbEdit, which takes pbarPlot, so these steps keep this order.
        pbarPlot = New wrdAppl.myProgressBar
        pbarPlot.setPbar(Me.sptProgressBar)
        rtbEdit = New wrdAppl.rtbWord(maoWord, pbarPlot)

        AddHandler btnMerge.Click, AddressOf btnMerge_Click
    End Sub


    Private Sub PlotForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Show()
        Me.Focus()
    End Sub

    Private mblnCloseForm As Boolean = False
    Public Property CloseForm() As Boolean
        Get
            Return mblnCloseForm
        End Get
        Set(ByVal Value As Boolean)
            mblnCloseForm = Value
        End Set
    End Property

    Private mstrPlotName As String = ""
    Public Property PlotName() As String
        Get
            Return mstrPlotName
        End Get
        Set(ByVal Value As String)
            ' Setting the name also updates the heading label at the top of the form.
            mstrPlotName = Value
            Me.lblPlotName.Text = mstrPlotName
        End Set
    End Property

    ''' <summary>
    ''' Can be called from any thread: off the UI thread it re-runs itself through Invoke, which
    ''' waits until the UI thread has activated the form.
    ''' </summary>
    Public Sub SetPlotFormFocus()
        If Me.InvokeRequired Then
            Dim cmd As New delPlotFormFocus(AddressOf SetPlotFormFocus)
            Me.Invoke(cmd)
        Else
            Me.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Closes the form from any thread, marshalled to the UI thread the same way as
    ''' SetPlotFormFocus.
    ''' </summary>
    Public Sub SetWordExiting()
        If Me.InvokeRequired Then
            Dim cmd As New delWordExiting(AddressOf SetWordExiting)
            Me.Invoke(cmd)
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' returns an int corresponding to style. A heading1 returns 1, a heading 2 returns 2 etc...
    ''' </summary>
    ''' <param name="pstyle"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function StyleToInt(ByRef pstyle As Word.Style) As Integer
        ' Any style whose local name is not exactly "Heading 1" to "Heading 9" yields 0, so body
        ' text and renamed headings count as level 0.
        Dim lintResult As Integer = 0
        If pstyle.NameLocal = "Heading 1" Then
            lintResult = 1
        ElseIf pstyle.NameLocal = "Heading 2" Then
            lintResult = 2
        ElseIf pstyle.NameLocal = "Heading 3" Then
            lintResult = 3
        ElseIf pstyle.NameLocal = "Heading 4" Then
            lintResult = 4
        ElseIf pstyle.NameLocal = "Heading 5" Then
            lintResult = 5
        ElseIf pstyle.NameLocal = "Heading 6" Then
            lintResult = 6
        ElseIf pstyle.NameLocal = "Heading 7" Then
            lintResult = 7
        ElseIf pstyle.NameLocal = "Heading 8" Then
            lintResult = 8
        ElseIf pstyle.NameLocal = "Heading 9" Then
            lintResult = 9
        End If

        StyleToInt = lintResult
    End Function

    ''' <summary>
    ''' Writes the plot's sections, in order, after the paragraph holding the cursor. A section's
    ''' title becomes a heading read against the cursor paragraph's heading level in a structure
    ''' document (1 in any other): PHL the same, HLS one deeper, HLP one shallower, kept within 1
    ''' to 9; NHL writes no heading. Its text follows as Normal paragraphs.
    ''' </summary>
    Private Sub btnMerge_Click(sender As Object, e As EventArgs)
        Dim lplPlot As Plot = gPlots.Item(PlotName)
        mintSelectionStart = maoWord.Selection.Start
        mintSelectionEnd = maoWord.Selection.End
        Dim lintBaseLevel As Integer = 1
        Dim lintCursor As Integer
        Dim lintParaIndex As Integer
        Dim lblnStructure As Boolean = IsStructure()
        Dim lparaCursor As Word.Paragraph = rtbEdit.GetCursorsParagraph(lintCursor, lintParaIndex)
        Dim lstyCursor As Word.Style = lparaCursor.Style
        If lblnStructure Then lintBaseLevel = StyleToInt(lstyCursor)

        pbarPlot.InitBar(0, lplPlot.plPlotSections.Count, 0, True)
        For lintSection As Integer = 0 To lplPlot.plPlotSections.Count - 1
            Dim lpsSection As PlotSection = lplPlot.plPlotSections(lintSection)
            Dim lstrParas As New List(Of String)
            Dim lstrStyles As New List(Of String)
            If lpsSection.intTitleLevel >= -1 And lpsSection.intTitleLevel <= 1 Then
                lstrParas.Add(lpsSection.strTitle)
                lstrStyles.Add("Heading " & Math.Min(9, Math.Max(1, lintBaseLevel + lpsSection.intTitleLevel)))
            End If
            ' The section text ends with the file's line break.
            For Each lstrLine As String In lpsSection.strSectionText.Trim().Split({vbCrLf, vbLf}, StringSplitOptions.None)
                lstrParas.Add(lstrLine)
                lstrStyles.Add("Normal")
            Next
            For lintPara As Integer = 0 To lstrParas.Count - 1
                ' A new paragraph in front of the one after the last written (at the document end
                ' when there is none).
                lintParaIndex += 1
                Dim lparaNew As Word.Paragraph = rtbEdit.CreateNewParagraph(rtbEdit.GetParagraphs()(lintParaIndex))
                lparaNew.Style = lstrStyles(lintPara)
                rtbEdit.InsertTextIntoParagraph(lparaNew, 0, lstrParas(lintPara))
            Next
            pbarPlot.BarValue(lintSection + 1)
            pbarPlot.BarRefresh()
        Next

        maoWord.Selection.Start = mintSelectionStart
        maoWord.Selection.End = mintSelectionEnd
        mblnModified = True
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Hide()
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Returns true if the selection contains structure.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsStructure() As Boolean
        Dim lblnIsStructure As Boolean = True

        Dim llngStartPos As Integer = 0
        Dim llngEndpos As Integer = 0
        ' Searches the whole document from position 0 for the marker; a start below zero means not
        ' found, and any other start counts as structure.
        rtbEdit.FindInDoc(0, "~Structure~", llngStartPos, llngEndpos)
        If llngStartPos < 0 Then
            'structure not found. If not found that means this is not structure with structure blocks.
            lblnIsStructure = False
        End If

        Return lblnIsStructure
    End Function
End Class
