''' <summary>
''' Lets the user edit, for twelve buttons, a color, a title, help text and a comma-separated list
''' of search words, working on private copies of the g-prefixed global arrays. The constructor
''' fills those copies in defaultInit and disables the editors. Clicking one of the twelve buttons
''' runs setPtrs, defineDefaults and enableUpdateControls in that order: the button becomes active
''' and its slot is loaded into the text boxes and the btnActive color preview. btnColor changes
''' only that preview, and btnDlt changes only the copies. btnDef commits the active slot's edits,
''' copies all twelve slots back to the globals, calls gWriteDefFile and raises DefaultChanged.
''' </summary>
Public Class ChangeDefaults

    ''' <summary>
    ''' Active button. It stays Nothing until the first click, and btnColor, btnDef and btnDlt do
    ''' nothing while it is Nothing.
    ''' </summary>
    Dim mbtnButton As Button
    ''' <summary>
    ''' Slot of the active button, from 0 to 11, used as the index into all four working arrays.
    ''' </summary>
    Dim mintIndex As Integer
    ''' <summary>
    ''' Working copies, one slot per button. Each word list is its own array, so edits here leave
    ''' gstrBtnWords untouched until btnDef copies them back.
    ''' </summary>
    Dim mstrBtnWords(11)() As String
    Dim mclrBtnColor(11) As Color
    Dim mstrBtnHelp(11) As String
    Dim mstrBtnTitle(11) As String
    ''' <summary>
    ''' Set only by btnDef after a save, and never reset while the form lives.
    ''' </summary>
    Dim blnDefaultChanged As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        defaultInit()

        ' The editors stay disabled until a button click sets mbtnButton and mintIndex, which the
        ' edit handlers depend on.
        disableUpdateControls()

    End Sub

    Private Sub defaultInit()

        ' set pointers
        lbl1Ptr.Visible = False : lbl2Ptr.Visible = False : lbl3Ptr.Visible = False : lbl4Ptr.Visible = False
        lbl5Ptr.Visible = False : lbl6Ptr.Visible = False : lbl7Ptr.Visible = False : lbl8Ptr.Visible = False
        lbl9Ptr.Visible = False : lbl10Ptr.Visible = False : lbl11Ptr.Visible = False : lbl12Ptr.Visible = False
        ' set tb's
        tbHelp.Text = "" : tbSearchStr.Text = ""
        ' color
        btnActive.BackColor = Color.White
        ' show buttons
        btnDlt.Visible = True : btnDef.Visible = True
        ' show tb's
        tbHelp.Visible = True : tbSearchStr.Visible = True : tbText.Visible = True
        ' show lbl's
        lblHelp.Visible = True : lblSearchStr.Visible = True : lblText.Visible = True
        ' set index for active button
        mbtnButton = Nothing : mintIndex = 0
        ' populate values from global vars
        Dim intBtn As Integer = 0
        ' Each inner word array is rebuilt with ReDim at the global's length and filled element by
        ' element, so later edits never reach the global's arrays. A global of length 0 gives
        ' ReDim (-1), which is an empty array.
        While intBtn <= 11
            ReDim mstrBtnWords(intBtn)(gstrBtnWords(intBtn).Length - 1)
            For intIndex As Integer = 0 To gstrBtnWords(intBtn).Length - 1
                mstrBtnWords(intBtn)(intIndex) = gstrBtnWords(intBtn)(intIndex)
            Next
            mclrBtnColor(intBtn) = gclrBtnColor(intBtn)
            mstrBtnHelp(intBtn) = gstrBtnHelp(intBtn)
            mstrBtnTitle(intBtn) = gstrBtnTitle(intBtn)
            intBtn += 1
        End While
        ' color buttons
        btnRepetition.BackColor = mclrBtnColor(0) : btnRepetition.Text = mstrBtnTitle(0)
        ' Slot 0 went to btnRepetition on the line above. Slots 1 and 2 go to btnSentence and
        ' btnWasing, and slots 3 to 11 go to btn4 to btn12, matching the indices the click
        ' handlers pass.
        btnSentence.BackColor = mclrBtnColor(1) : btnSentence.Text = mstrBtnTitle(1)
        btnWasing.BackColor = mclrBtnColor(2) : btnWasing.Text = mstrBtnTitle(2)
        btn4.BackColor = mclrBtnColor(3) : btn4.Text = mstrBtnTitle(3)
        btn5.BackColor = mclrBtnColor(4) : btn5.Text = mstrBtnTitle(4)
        btn6.BackColor = mclrBtnColor(5) : btn6.Text = mstrBtnTitle(5)
        btn7.BackColor = mclrBtnColor(6) : btn7.Text = mstrBtnTitle(6)
        btn8.BackColor = mclrBtnColor(7) : btn8.Text = mstrBtnTitle(7)
        btn9.BackColor = mclrBtnColor(8) : btn9.Text = mstrBtnTitle(8)
        btn10.BackColor = mclrBtnColor(9) : btn10.Text = mstrBtnTitle(9)
        btn11.BackColor = mclrBtnColor(10) : btn11.Text = mstrBtnTitle(10)
        btn12.BackColor = mclrBtnColor(11) : btn12.Text = mstrBtnTitle(11)
    End Sub

    ''' <summary>
    ''' True once btnDef has saved at least once, so the caller can tell whether the globals and the
    ''' file were rewritten.
    ''' </summary>
    Public ReadOnly Property DefaultChanged() As Boolean
        Get
            Return blnDefaultChanged
        End Get
    End Property

    ''' <summary>
    ''' The four flags choose which editors are shown. The slot's color goes to btnActive as a
    ''' preview, so any color picked earlier for another button but not saved is dropped here.
    ''' </summary>
    Private Sub defineDefaults(ByVal pblnShowHelp As Boolean, ByVal pblnShowSearch As Boolean, ByVal pblnShowDelete As Boolean, ByVal pblnShowText As Boolean, ByRef pbtnButton As Button, ByVal pintIndex As Integer)

        ' display desired fields
        tbHelp.Visible = pblnShowHelp : lblHelp.Visible = pblnShowHelp
        tbSearchStr.Visible = pblnShowSearch : lblSearchStr.Visible = pblnShowSearch
        tbText.Visible = pblnShowText : lblText.Visible = pblnShowText
        btnDlt.Visible = pblnShowDelete
        ' set active button
        mbtnButton = pbtnButton : mintIndex = pintIndex
        ' populate tb's and lbl's
        Dim strTemp As String = ""
        ' Cleared first, so a slot whose word array is Nothing or empty shows a blank box.
        tbSearchStr.Text = ""
        ' populate string
        If mstrBtnWords(pintIndex) IsNot Nothing AndAlso mstrBtnWords(pintIndex).Length <> 0 Then
            ' Joins the words with bare commas, so {"was","were"} gives "was,were". Because
            ' extractSearchStrings trims, text entered as "was, were" comes back as "was,were".
            strTemp = mstrBtnWords(pintIndex)(0)
            For intIndex As Integer = 1 To mstrBtnWords(pintIndex).Length - 1
                strTemp &= "," & mstrBtnWords(pintIndex)(intIndex)
            Next
            tbSearchStr.Text = strTemp
        End If
        tbHelp.Text = mstrBtnHelp(pintIndex)
        tbText.Text = mstrBtnTitle(pintIndex)
        btnActive.BackColor = mclrBtnColor(pintIndex)
    End Sub

    Private Sub setPtrs(ByVal pintPtrToSet As Integer)

        ' Indices outside 0 to 11 change nothing. Otherwise the loops around the middle Select
        ' leave exactly one pointer visible. For setPtrs(3), lbl1Ptr to lbl3Ptr are hidden,
        ' lbl4Ptr is shown and lbl5Ptr to lbl12Ptr are hidden. At 0 the first loop (0 To -1) runs
        ' zero times, and at 11 the last loop (12 To 11) does.
        If pintPtrToSet < 12 And pintPtrToSet >= 0 Then
            ' turn off preceding pointers
            For intPtrOff As Integer = 0 To pintPtrToSet - 1
                Select Case intPtrOff
                    Case 0 : lbl1Ptr.Visible = False
                    Case 1 : lbl2Ptr.Visible = False
                    Case 2 : lbl3Ptr.Visible = False
                    Case 3 : lbl4Ptr.Visible = False
                    Case 4 : lbl5Ptr.Visible = False
                    Case 5 : lbl6Ptr.Visible = False
                    Case 6 : lbl7Ptr.Visible = False
                    Case 7 : lbl8Ptr.Visible = False
                    Case 8 : lbl9Ptr.Visible = False
                    Case 9 : lbl10Ptr.Visible = False
                    Case 10 : lbl11Ptr.Visible = False
                    Case 11 : lbl12Ptr.Visible = False
                End Select
            Next
            ' set pointer to active button
            Select Case pintPtrToSet
                Case 0 : lbl1Ptr.Visible = True
                Case 1 : lbl2Ptr.Visible = True
                Case 2 : lbl3Ptr.Visible = True
                Case 3 : lbl4Ptr.Visible = True
                Case 4 : lbl5Ptr.Visible = True
                Case 5 : lbl6Ptr.Visible = True
                Case 6 : lbl7Ptr.Visible = True
                Case 7 : lbl8Ptr.Visible = True
                Case 8 : lbl9Ptr.Visible = True
                Case 9 : lbl10Ptr.Visible = True
                Case 10 : lbl11Ptr.Visible = True
                Case 11 : lbl12Ptr.Visible = True
            End Select
            ' only tun off remaining pointers
            For intPtrOff As Integer = pintPtrToSet + 1 To 11
                Select Case intPtrOff
                    Case 0 : lbl1Ptr.Visible = False
                    Case 1 : lbl2Ptr.Visible = False
                    Case 2 : lbl3Ptr.Visible = False
                    Case 3 : lbl4Ptr.Visible = False
                    Case 4 : lbl5Ptr.Visible = False
                    Case 5 : lbl6Ptr.Visible = False
                    Case 6 : lbl7Ptr.Visible = False
                    Case 7 : lbl8Ptr.Visible = False
                    Case 8 : lbl9Ptr.Visible = False
                    Case 9 : lbl10Ptr.Visible = False
                    Case 10 : lbl11Ptr.Visible = False
                    Case 11 : lbl12Ptr.Visible = False
                End Select
            Next
        End If

    End Sub

    ''' <summary>
    ''' Slots 0 to 2 pass False for every flag, so only the btnActive preview and btnColor are
    ''' usable for them.
    ''' </summary>
    Private Sub btnRepetition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepetition.Click
        setPtrs(0)
        defineDefaults(False, False, False, False, btnRepetition, 0)
        enableUpdateControls()
    End Sub

    Private Sub btnSentence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSentence.Click
        setPtrs(1)
        defineDefaults(False, False, False, False, btnSentence, 1)
        enableUpdateControls()
    End Sub

    Private Sub btnWasing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWasing.Click
        setPtrs(2)
        defineDefaults(False, False, False, False, btnWasing, 2)
        enableUpdateControls()
    End Sub

    ''' <summary>
    ''' Slots 3 to 11 show every editor, btnDlt included.
    ''' </summary>
    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        setPtrs(3)
        defineDefaults(True, True, True, True, btn4, 3)
        enableUpdateControls()
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        setPtrs(4)
        defineDefaults(True, True, True, True, btn5, 4)
        enableUpdateControls()
    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        setPtrs(5)
        defineDefaults(True, True, True, True, btn6, 5)
        enableUpdateControls()
    End Sub

    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        setPtrs(6)
        defineDefaults(True, True, True, True, btn7, 6)
        enableUpdateControls()
    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        setPtrs(7)
        defineDefaults(True, True, True, True, btn8, 7)
        enableUpdateControls()
    End Sub

    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        setPtrs(8)
        defineDefaults(True, True, True, True, btn9, 8)
        enableUpdateControls()
    End Sub

    Private Sub btn10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10.Click
        setPtrs(9)
        defineDefaults(True, True, True, True, btn10, 9)
        enableUpdateControls()
    End Sub

    Private Sub btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn11.Click
        setPtrs(10)
        defineDefaults(True, True, True, True, btn11, 10)
        enableUpdateControls()
    End Sub

    Private Sub btn12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn12.Click
        setPtrs(11)
        defineDefaults(True, True, True, True, btn12, 11)
        enableUpdateControls()
    End Sub

    ''' <summary>
    ''' btnDlt is enabled here for every slot, but for slots 0 to 2 defineDefaults has already
    ''' hidden it.
    ''' </summary>
    Private Sub enableUpdateControls()
        btnColor.Enabled = True
        btnDef.Enabled = True
        btnDlt.Enabled = True
        tbText.Enabled = True
        tbSearchStr.Enabled = True
        tbHelp.Enabled = True
    End Sub

    Private Sub disableUpdateControls()
        btnColor.Enabled = False
        btnDef.Enabled = False
        btnDlt.Enabled = False
        tbText.Enabled = False
        tbSearchStr.Enabled = False
        tbHelp.Enabled = False
    End Sub

    ''' <summary>
    ''' Each comma ends a piece. Pieces are trimmed and empty ones left out, so "was, were,,am"
    ''' becomes {"was", "were", "am"}; only a trailing comma still adds a final "". The array ends
    ''' with exactly as many entries as it keeps. An empty string returns with pstrWords unchanged.
    ''' </summary>
    Private Sub extractSearchStrings(ByRef pstrWords() As String, ByVal pstrWithCommas As String)
        ' extract strings delimited with commas and place into array starting at 0

        Dim intPtr1 As Integer
        Dim intIndex As Integer

        If pstrWithCommas <> "" Then
            intIndex = 0
            intPtr1 = pstrWithCommas.IndexOf(",")
            Do While intPtr1 <> -1
                ' ReDim Preserve to the current count on every pass, so the first pass cuts any
                ' longer old array down to one entry and no stale words survive.
                ReDim Preserve pstrWords(intIndex)
                ' Example "was, were": IndexOf gives 3, Left takes "was", and Right keeps 9 - 4 =
                ' 5 characters, " were". The next IndexOf is -1, which ends the loop.
                pstrWords(intIndex) = Microsoft.VisualBasic.Left(pstrWithCommas, intPtr1).Trim
                pstrWithCommas = Microsoft.VisualBasic.Right(pstrWithCommas, pstrWithCommas.Length - (intPtr1 + 1))
                intPtr1 = pstrWithCommas.IndexOf(",")
                ' The count grows only after a non-empty piece, so an empty piece's slot is
                ' overwritten by the next piece without the array growing.
                If pstrWords(intIndex) <> "" Then intIndex = intIndex + 1
            Loop
            ' last case
            ReDim Preserve pstrWords(intIndex)
            ' The text after the last comma, or the whole string if there is no comma, fills the
            ' final slot. So "am" gives {"am"} and "was, were" ends with "were".
            pstrWords(intIndex) = pstrWithCommas.Trim
        End If
    End Sub

    ''' <summary>
    ''' Writes only the form's working arrays from the editors, not the globals. Slots 0 to 2 take
    ''' just the color, so their hidden text boxes are never read, and indices outside 0 to 11
    ''' change nothing.
    ''' </summary>
    Private Sub defineGlobalDefs(ByVal pintIndex As Integer)
        Select Case pintIndex
            ' repetition
            Case 0
                mclrBtnColor(pintIndex) = btnActive.BackColor
            Case 1
                mclrBtnColor(pintIndex) = btnActive.BackColor
            Case 2
                mclrBtnColor(pintIndex) = btnActive.BackColor
            Case 3 To 11
                mclrBtnColor(pintIndex) = btnActive.BackColor
                ' An empty search box leaves the slot's previous words in place, since
                ' extractSearchStrings returns without touching the array.
                Call extractSearchStrings(mstrBtnWords(pintIndex), tbSearchStr.Text)
                mstrBtnHelp(pintIndex) = tbHelp.Text
                mstrBtnTitle(pintIndex) = tbText.Text
        End Select
    End Sub

    ''' <summary>
    ''' Changes only the btnActive preview. The color is committed by btnDef and lost if another
    ''' button is clicked first. Choosing the color already shown changes nothing.
    ''' </summary>
    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        ' display color selection dialog
        Dim dlgColor As New ColorDialog

        ' make sure an active button is defined
        If mbtnButton IsNot Nothing Then
            ' make sure user selected a color and the color is different from the working one
            If dlgColor.ShowDialog() = Windows.Forms.DialogResult.OK And Not dlgColor.Color.Equals(btnActive.BackColor) Then
                ' define new color
                btnActive.BackColor = dlgColor.Color
            End If
        End If

    End Sub


    ''' <summary>
    ''' Commits the active slot, then copies all twelve slots, so a slot cleared earlier with btnDlt
    ''' is saved as well. The file write goes through gWriteDefFile with the folder from
    ''' gGetApplDataFolder.
    ''' </summary>
    Private Sub btnDef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDef.Click
        ' redefine color, search string, and help text and st global variables

        If mbtnButton IsNot Nothing Then
            ' Must run before the copy loop so the active slot's edits are included in what
            ' reaches the globals and the file.
            defineGlobalDefs(mintIndex)
            ' update selected button with all attributes
            mbtnButton.BackColor = mclrBtnColor(mintIndex)
            mbtnButton.Text = mstrBtnTitle(mintIndex)
            ' move loacl vars into global vars
            Dim intBtn As Integer = 0
            ' The same element-by-element copy as in defaultInit, in the other direction, so the
            ' globals get their own inner arrays.
            While intBtn <= 11
                ReDim gstrBtnWords(intBtn)(mstrBtnWords(intBtn).Length - 1)
                For intIndex As Integer = 0 To mstrBtnWords(intBtn).Length - 1
                    gstrBtnWords(intBtn)(intIndex) = mstrBtnWords(intBtn)(intIndex)
                Next
                gclrBtnColor(intBtn) = mclrBtnColor(intBtn)
                gstrBtnHelp(intBtn) = mstrBtnHelp(intBtn)
                gstrBtnTitle(intBtn) = mstrBtnTitle(intBtn)
                intBtn += 1
            End While
            ' rewrite default xml file
            gWriteDefFile(gGetApplDataFolder)
            ' flag change in defaults to sense global var.
            Me.blnDefaultChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Only the working copies and the button's text change. The globals and the file stay as they
    ''' are until btnDef runs for any slot, because btnDef copies every slot.
    ''' </summary>
    Private Sub btnDlt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDlt.Click
        ' clear the active button; keep the color
        If mbtnButton IsNot Nothing Then
            ' clear all fields
            ReDim mstrBtnWords(mintIndex)(0)
            ' The ReDim above leaves a one-element word array whose entry is Nothing, so
            ' defineDefaults later shows an empty search box for this slot.
            mstrBtnHelp(mintIndex) = ""
            mstrBtnTitle(mintIndex) = ""
            mbtnButton.Text = ""
            tbText.Text = "" : tbHelp.Text = "" : tbSearchStr.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' DefaultChanged reads only a field, so the caller can still check it after Dispose.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Hide()
        Me.Dispose()
    End Sub
End Class
