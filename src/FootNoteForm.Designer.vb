<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FootNoteForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FootNoteForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpInsertNote = New System.Windows.Forms.TabPage()
        Me.btnINexit = New System.Windows.Forms.Button()
        Me.btnINinsert = New System.Windows.Forms.Button()
        Me.tbINnbr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tpNotesFromFile = New System.Windows.Forms.TabPage()
        Me.lblNbrParas = New System.Windows.Forms.Label()
        Me.lblCountHeading = New System.Windows.Forms.Label()
        Me.tbParaCount = New System.Windows.Forms.TextBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cbBlankLine = New System.Windows.Forms.CheckBox()
        Me.rbEbook = New System.Windows.Forms.RadioButton()
        Me.rbHbook = New System.Windows.Forms.RadioButton()
        Me.btnNFFExit = New System.Windows.Forms.Button()
        Me.ebkProgBar = New System.Windows.Forms.ProgressBar()
        Me.btnNFFInsert = New System.Windows.Forms.Button()
        Me.btnNFFOpenFile = New System.Windows.Forms.Button()
        Me.tbNFFFilePath = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rbFootType = New System.Windows.Forms.RadioButton()
        Me.rbEndType = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.tpInsertNote.SuspendLayout()
        Me.tpNotesFromFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpInsertNote)
        Me.TabControl1.Controls.Add(Me.tpNotesFromFile)
        Me.TabControl1.Location = New System.Drawing.Point(45, 267)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(634, 276)
        Me.TabControl1.TabIndex = 0
        '
        'tpInsertNote
        '
        Me.tpInsertNote.Controls.Add(Me.btnINexit)
        Me.tpInsertNote.Controls.Add(Me.btnINinsert)
        Me.tpInsertNote.Controls.Add(Me.tbINnbr)
        Me.tpInsertNote.Controls.Add(Me.Label3)
        Me.tpInsertNote.Controls.Add(Me.Label2)
        Me.tpInsertNote.Location = New System.Drawing.Point(4, 22)
        Me.tpInsertNote.Name = "tpInsertNote"
        Me.tpInsertNote.Padding = New System.Windows.Forms.Padding(3)
        Me.tpInsertNote.Size = New System.Drawing.Size(626, 250)
        Me.tpInsertNote.TabIndex = 0
        Me.tpInsertNote.Text = "Insert Note"
        Me.tpInsertNote.UseVisualStyleBackColor = True
        '
        'btnINexit
        '
        Me.btnINexit.Location = New System.Drawing.Point(308, 203)
        Me.btnINexit.Name = "btnINexit"
        Me.btnINexit.Size = New System.Drawing.Size(75, 23)
        Me.btnINexit.TabIndex = 6
        Me.btnINexit.Text = "Exit"
        Me.btnINexit.UseVisualStyleBackColor = True
        '
        'btnINinsert
        '
        Me.btnINinsert.Location = New System.Drawing.Point(166, 203)
        Me.btnINinsert.Name = "btnINinsert"
        Me.btnINinsert.Size = New System.Drawing.Size(75, 23)
        Me.btnINinsert.TabIndex = 5
        Me.btnINinsert.Text = "Insert"
        Me.btnINinsert.UseVisualStyleBackColor = True
        '
        'tbINnbr
        '
        Me.tbINnbr.Location = New System.Drawing.Point(429, 105)
        Me.tbINnbr.Name = "tbINnbr"
        Me.tbINnbr.Size = New System.Drawing.Size(69, 20)
        Me.tbINnbr.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(617, 76)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Insert a note indication at cursor and horisontal lines at the end of the enclosi" &
    "ng paragraph. Set the cursor between the lines so you can enter the note."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(417, 74)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'tpNotesFromFile
        '
        Me.tpNotesFromFile.Controls.Add(Me.lblNbrParas)
        Me.tpNotesFromFile.Controls.Add(Me.lblCountHeading)
        Me.tpNotesFromFile.Controls.Add(Me.tbParaCount)
        Me.tpNotesFromFile.Controls.Add(Me.lblStatus)
        Me.tpNotesFromFile.Controls.Add(Me.cbBlankLine)
        Me.tpNotesFromFile.Controls.Add(Me.rbEbook)
        Me.tpNotesFromFile.Controls.Add(Me.rbHbook)
        Me.tpNotesFromFile.Controls.Add(Me.btnNFFExit)
        Me.tpNotesFromFile.Controls.Add(Me.ebkProgBar)
        Me.tpNotesFromFile.Controls.Add(Me.btnNFFInsert)
        Me.tpNotesFromFile.Controls.Add(Me.btnNFFOpenFile)
        Me.tpNotesFromFile.Controls.Add(Me.tbNFFFilePath)
        Me.tpNotesFromFile.Controls.Add(Me.Label6)
        Me.tpNotesFromFile.Controls.Add(Me.Label5)
        Me.tpNotesFromFile.Location = New System.Drawing.Point(4, 22)
        Me.tpNotesFromFile.Name = "tpNotesFromFile"
        Me.tpNotesFromFile.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNotesFromFile.Size = New System.Drawing.Size(626, 250)
        Me.tpNotesFromFile.TabIndex = 1
        Me.tpNotesFromFile.Text = "Notes From File"
        Me.tpNotesFromFile.UseVisualStyleBackColor = True
        '
        'lblNbrParas
        '
        Me.lblNbrParas.Location = New System.Drawing.Point(478, 221)
        Me.lblNbrParas.Name = "lblNbrParas"
        Me.lblNbrParas.Size = New System.Drawing.Size(134, 23)
        Me.lblNbrParas.TabIndex = 12
        '
        'lblCountHeading
        '
        Me.lblCountHeading.Location = New System.Drawing.Point(478, 161)
        Me.lblCountHeading.Name = "lblCountHeading"
        Me.lblCountHeading.Size = New System.Drawing.Size(134, 23)
        Me.lblCountHeading.TabIndex = 11
        '
        'tbParaCount
        '
        Me.tbParaCount.Location = New System.Drawing.Point(478, 193)
        Me.tbParaCount.Name = "tbParaCount"
        Me.tbParaCount.Size = New System.Drawing.Size(134, 20)
        Me.tbParaCount.TabIndex = 10
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(117, 216)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(262, 32)
        Me.lblStatus.TabIndex = 9
        '
        'cbBlankLine
        '
        Me.cbBlankLine.AutoSize = True
        Me.cbBlankLine.Location = New System.Drawing.Point(320, 99)
        Me.cbBlankLine.Name = "cbBlankLine"
        Me.cbBlankLine.Size = New System.Drawing.Size(229, 17)
        Me.cbBlankLine.TabIndex = 8
        Me.cbBlankLine.Text = "Include blank line after eBook footnote text"
        Me.cbBlankLine.UseVisualStyleBackColor = True
        '
        'rbEbook
        '
        Me.rbEbook.AutoSize = True
        Me.rbEbook.Checked = True
        Me.rbEbook.Location = New System.Drawing.Point(160, 98)
        Me.rbEbook.Name = "rbEbook"
        Me.rbEbook.Size = New System.Drawing.Size(56, 17)
        Me.rbEbook.TabIndex = 7
        Me.rbEbook.TabStop = True
        Me.rbEbook.Text = "eBook"
        Me.rbEbook.UseVisualStyleBackColor = True
        '
        'rbHbook
        '
        Me.rbHbook.AutoSize = True
        Me.rbHbook.Location = New System.Drawing.Point(33, 98)
        Me.rbHbook.Name = "rbHbook"
        Me.rbHbook.Size = New System.Drawing.Size(99, 17)
        Me.rbHbook.TabIndex = 6
        Me.rbHbook.Text = "Hardcopy Book"
        Me.rbHbook.UseVisualStyleBackColor = True
        '
        'btnNFFExit
        '
        Me.btnNFFExit.Location = New System.Drawing.Point(293, 161)
        Me.btnNFFExit.Name = "btnNFFExit"
        Me.btnNFFExit.Size = New System.Drawing.Size(75, 23)
        Me.btnNFFExit.TabIndex = 5
        Me.btnNFFExit.Text = "Exit"
        Me.btnNFFExit.UseVisualStyleBackColor = True
        '
        'ebkProgBar
        '
        Me.ebkProgBar.Location = New System.Drawing.Point(63, 190)
        Me.ebkProgBar.Name = "ebkProgBar"
        Me.ebkProgBar.Size = New System.Drawing.Size(368, 23)
        Me.ebkProgBar.TabIndex = 2
        '
        'btnNFFInsert
        '
        Me.btnNFFInsert.Location = New System.Drawing.Point(120, 161)
        Me.btnNFFInsert.Name = "btnNFFInsert"
        Me.btnNFFInsert.Size = New System.Drawing.Size(75, 23)
        Me.btnNFFInsert.TabIndex = 4
        Me.btnNFFInsert.Text = "Insert"
        Me.btnNFFInsert.UseVisualStyleBackColor = True
        '
        'btnNFFOpenFile
        '
        Me.btnNFFOpenFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNFFOpenFile.Image = My.Resources.Resources.OpenFile
        Me.btnNFFOpenFile.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNFFOpenFile.Location = New System.Drawing.Point(488, 122)
        Me.btnNFFOpenFile.Name = "btnNFFOpenFile"
        Me.btnNFFOpenFile.Size = New System.Drawing.Size(30, 32)
        Me.btnNFFOpenFile.TabIndex = 3
        Me.btnNFFOpenFile.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNFFOpenFile.UseVisualStyleBackColor = True
        '
        'tbNFFFilePath
        '
        Me.tbNFFFilePath.Location = New System.Drawing.Point(173, 131)
        Me.tbNFFFilePath.Name = "tbNFFFilePath"
        Me.tbNFFFilePath.Size = New System.Drawing.Size(309, 20)
        Me.tbNFFFilePath.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(33, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 17)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Footnotes File Path:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(611, 77)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Insert notes as defined in a Footnote File. See the Help file for Footnote File " &
    "format. DO NOT USE WORD WHILE FOOTNOTES ARE BEING INSERTED!"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(716, 106)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(-1, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(726, 70)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'rbFootType
        '
        Me.rbFootType.AutoSize = True
        Me.rbFootType.Checked = True
        Me.rbFootType.Location = New System.Drawing.Point(131, 233)
        Me.rbFootType.Name = "rbFootType"
        Me.rbFootType.Size = New System.Drawing.Size(106, 17)
        Me.rbFootType.TabIndex = 4
        Me.rbFootType.TabStop = True
        Me.rbFootType.Text = "Create Footnotes"
        Me.rbFootType.UseVisualStyleBackColor = True
        '
        'rbEndType
        '
        Me.rbEndType.AutoSize = True
        Me.rbEndType.Location = New System.Drawing.Point(303, 233)
        Me.rbEndType.Name = "rbEndType"
        Me.rbEndType.Size = New System.Drawing.Size(104, 17)
        Me.rbEndType.TabIndex = 5
        Me.rbEndType.Text = "Create Endnotes"
        Me.rbEndType.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(12, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(701, 40)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "For Endnotes from a file, select the Create Endnotes radio button and, in Notes F" &
    "rom File, select Hardcopy book even if you are creating an eBook."
        '
        'FootNoteForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 554)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.rbEndType)
        Me.Controls.Add(Me.rbFootType)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FootNoteForm"
        Me.Text = "eBook Methods"
        Me.TabControl1.ResumeLayout(False)
        Me.tpInsertNote.ResumeLayout(False)
        Me.tpInsertNote.PerformLayout()
        Me.tpNotesFromFile.ResumeLayout(False)
        Me.tpNotesFromFile.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As Windows.Forms.TabControl
    Friend WithEvents tpInsertNote As Windows.Forms.TabPage
    Friend WithEvents btnINexit As Windows.Forms.Button
    Friend WithEvents btnINinsert As Windows.Forms.Button
    Friend WithEvents tbINnbr As Windows.Forms.TextBox
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents tpNotesFromFile As Windows.Forms.TabPage
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents btnNFFOpenFile As Windows.Forms.Button
    Friend WithEvents tbNFFFilePath As Windows.Forms.TextBox
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents btnNFFExit As Windows.Forms.Button
    Friend WithEvents btnNFFInsert As Windows.Forms.Button
    Friend WithEvents ebkProgBar As Windows.Forms.ProgressBar
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents rbEbook As Windows.Forms.RadioButton
    Friend WithEvents rbHbook As Windows.Forms.RadioButton
    Friend WithEvents cbBlankLine As Windows.Forms.CheckBox
    Friend WithEvents lblStatus As Windows.Forms.Label
    Friend WithEvents lblNbrParas As Windows.Forms.Label
    Friend WithEvents lblCountHeading As Windows.Forms.Label
    Friend WithEvents tbParaCount As Windows.Forms.TextBox
    Friend WithEvents rbFootType As Windows.Forms.RadioButton
    Friend WithEvents rbEndType As Windows.Forms.RadioButton
    Friend WithEvents Label4 As Windows.Forms.Label
End Class
