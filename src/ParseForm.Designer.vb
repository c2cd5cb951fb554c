<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParseForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnHelp = New System.Windows.Forms.Button
        Me.sptProgressBar = New System.Windows.Forms.ProgressBar
        Me.tbRollover = New System.Windows.Forms.TextBox
        Me.rbComplex = New System.Windows.Forms.RadioButton
        Me.rbFast = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbRepChars = New System.Windows.Forms.TextBox
        Me.btnTA12 = New System.Windows.Forms.Button
        Me.btnTA6 = New System.Windows.Forms.Button
        Me.btnTA11 = New System.Windows.Forms.Button
        Me.btnSentence = New System.Windows.Forms.Button
        Me.btnTA10 = New System.Windows.Forms.Button
        Me.btnTA9 = New System.Windows.Forms.Button
        Me.btnTA8 = New System.Windows.Forms.Button
        Me.btnTA7 = New System.Windows.Forms.Button
        Me.btnTA5 = New System.Windows.Forms.Button
        Me.btnWasing = New System.Windows.Forms.Button
        Me.btnRepetition = New System.Windows.Forms.Button
        Me.btnTA4 = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnChange = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblDone = New System.Windows.Forms.Label
        Me.tbSentLength = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbRolloverHelp = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnHelp
        '
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Location = New System.Drawing.Point(18, 8)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(72, 24)
        Me.btnHelp.TabIndex = 2
        Me.btnHelp.Text = "Help"
        '
        'sptProgressBar
        '
        Me.sptProgressBar.Location = New System.Drawing.Point(72, 173)
        Me.sptProgressBar.Name = "sptProgressBar"
        Me.sptProgressBar.Size = New System.Drawing.Size(288, 16)
        Me.sptProgressBar.TabIndex = 3
        '
        'tbRollover
        '
        Me.tbRollover.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
        Me.tbRollover.Location = New System.Drawing.Point(8, 195)
        Me.tbRollover.Multiline = True
        Me.tbRollover.Name = "tbRollover"
        Me.tbRollover.Size = New System.Drawing.Size(424, 80)
        Me.tbRollover.TabIndex = 2
        '
        'rbComplex
        '
        Me.rbComplex.Location = New System.Drawing.Point(208, 40)
        Me.rbComplex.Name = "rbComplex"
        Me.rbComplex.Size = New System.Drawing.Size(72, 24)
        Me.rbComplex.TabIndex = 43
        Me.rbComplex.Text = "Complex"
        '
        'rbFast
        '
        Me.rbFast.Checked = True
        Me.rbFast.Location = New System.Drawing.Point(152, 40)
        Me.rbFast.Name = "rbFast"
        Me.rbFast.Size = New System.Drawing.Size(48, 24)
        Me.rbFast.TabIndex = 42
        Me.rbFast.TabStop = True
        Me.rbFast.Text = "Fast"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 24)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Repetition Range"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbRepChars
        '
        Me.tbRepChars.Location = New System.Drawing.Point(24, 64)
        Me.tbRepChars.MaxLength = 4
        Me.tbRepChars.Name = "tbRepChars"
        Me.tbRepChars.Size = New System.Drawing.Size(32, 20)
        Me.tbRepChars.TabIndex = 40
        Me.tbRepChars.Text = "100"
        '
        'btnTA12
        '
        Me.btnTA12.Location = New System.Drawing.Point(368, 112)
        Me.btnTA12.Name = "btnTA12"
        Me.btnTA12.Size = New System.Drawing.Size(64, 20)
        Me.btnTA12.TabIndex = 11
        Me.btnTA12.Text = "Button12"
        '
        'btnTA6
        '
        Me.btnTA6.Location = New System.Drawing.Point(368, 88)
        Me.btnTA6.Name = "btnTA6"
        Me.btnTA6.Size = New System.Drawing.Size(64, 20)
        Me.btnTA6.TabIndex = 5
        Me.btnTA6.Text = "Button6"
        '
        'btnTA11
        '
        Me.btnTA11.Location = New System.Drawing.Point(296, 112)
        Me.btnTA11.Name = "btnTA11"
        Me.btnTA11.Size = New System.Drawing.Size(64, 20)
        Me.btnTA11.TabIndex = 10
        Me.btnTA11.Text = "test"
        Me.btnTA11.Visible = False
        '
        'btnSentence
        '
        Me.btnSentence.BackColor = System.Drawing.Color.FromArgb(255, 128, 128)
        Me.btnSentence.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSentence.Location = New System.Drawing.Point(80, 88)
        Me.btnSentence.Name = "btnSentence"
        Me.btnSentence.Size = New System.Drawing.Size(64, 20)
        Me.btnSentence.TabIndex = 1
        Me.btnSentence.Text = "Sentence"
        Me.btnSentence.UseVisualStyleBackColor = False
        '
        'btnTA10
        '
        Me.btnTA10.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.btnTA10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnTA10.Location = New System.Drawing.Point(224, 112)
        Me.btnTA10.Name = "btnTA10"
        Me.btnTA10.Size = New System.Drawing.Size(64, 20)
        Me.btnTA10.TabIndex = 8
        Me.btnTA10.Text = "Could"
        Me.btnTA10.UseVisualStyleBackColor = False
        '
        'btnTA9
        '
        Me.btnTA9.BackColor = System.Drawing.Color.FromArgb(0, 192, 192)
        Me.btnTA9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnTA9.Location = New System.Drawing.Point(152, 112)
        Me.btnTA9.Name = "btnTA9"
        Me.btnTA9.Size = New System.Drawing.Size(64, 20)
        Me.btnTA9.TabIndex = 7
        Me.btnTA9.Text = "Precision"
        Me.btnTA9.UseVisualStyleBackColor = False
        '
        'btnTA8
        '
        Me.btnTA8.BackColor = System.Drawing.Color.FromArgb(192, 192, 255)
        Me.btnTA8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnTA8.Location = New System.Drawing.Point(80, 112)
        Me.btnTA8.Name = "btnTA8"
        Me.btnTA8.Size = New System.Drawing.Size(64, 20)
        Me.btnTA8.TabIndex = 6
        Me.btnTA8.Text = "Watched"
        Me.btnTA8.UseVisualStyleBackColor = False
        '
        'btnTA7
        '
        Me.btnTA7.BackColor = System.Drawing.Color.FromArgb(192, 0, 192)
        Me.btnTA7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnTA7.Location = New System.Drawing.Point(8, 112)
        Me.btnTA7.Name = "btnTA7"
        Me.btnTA7.Size = New System.Drawing.Size(64, 20)
        Me.btnTA7.TabIndex = 4
        Me.btnTA7.Text = "Had"
        Me.btnTA7.UseVisualStyleBackColor = False
        '
        'btnTA5
        '
        Me.btnTA5.BackColor = System.Drawing.Color.Blue
        Me.btnTA5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnTA5.Location = New System.Drawing.Point(296, 88)
        Me.btnTA5.Name = "btnTA5"
        Me.btnTA5.Size = New System.Drawing.Size(64, 20)
        Me.btnTA5.TabIndex = 3
        Me.btnTA5.Text = "As"
        Me.btnTA5.UseVisualStyleBackColor = False
        '
        'btnWasing
        '
        Me.btnWasing.BackColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Me.btnWasing.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnWasing.Location = New System.Drawing.Point(152, 88)
        Me.btnWasing.Name = "btnWasing"
        Me.btnWasing.Size = New System.Drawing.Size(64, 20)
        Me.btnWasing.TabIndex = 9
        Me.btnWasing.Text = "was ...ing"
        Me.btnWasing.UseVisualStyleBackColor = False
        '
        'btnRepetition
        '
        Me.btnRepetition.BackColor = System.Drawing.Color.FromArgb(192, 192, 0)
        Me.btnRepetition.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRepetition.Location = New System.Drawing.Point(8, 88)
        Me.btnRepetition.Name = "btnRepetition"
        Me.btnRepetition.Size = New System.Drawing.Size(64, 20)
        Me.btnRepetition.TabIndex = 0
        Me.btnRepetition.Text = "Repetition"
        Me.btnRepetition.UseVisualStyleBackColor = False
        '
        'btnTA4
        '
        Me.btnTA4.BackColor = System.Drawing.Color.Red
        Me.btnTA4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnTA4.Location = New System.Drawing.Point(224, 88)
        Me.btnTA4.Name = "btnTA4"
        Me.btnTA4.Size = New System.Drawing.Size(64, 20)
        Me.btnTA4.TabIndex = 2
        Me.btnTA4.Text = "to be"
        Me.btnTA4.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(311, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(72, 24)
        Me.btnExit.TabIndex = 35
        Me.btnExit.Text = "Exit"
        '
        'btnReset
        '
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(171, 7)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(64, 24)
        Me.btnReset.TabIndex = 36
        Me.btnReset.Text = "Reset"
        '
        'btnChange
        '
        Me.btnChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.Location = New System.Drawing.Point(96, 8)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(68, 24)
        Me.btnChange.TabIndex = 37
        Me.btnChange.Text = "Change"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(241, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 23)
        Me.btnCancel.TabIndex = 38
        Me.btnCancel.Text = "Cancel"
        '
        'lblDone
        '
        Me.lblDone.Location = New System.Drawing.Point(80, 136)
        Me.lblDone.Name = "lblDone"
        Me.lblDone.Size = New System.Drawing.Size(272, 16)
        Me.lblDone.TabIndex = 39
        '
        'tbSentLength
        '
        Me.tbSentLength.Location = New System.Drawing.Point(96, 64)
        Me.tbSentLength.Name = "tbSentLength"
        Me.tbSentLength.Size = New System.Drawing.Size(32, 20)
        Me.tbSentLength.TabIndex = 42
        Me.tbSentLength.Text = "25"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(88, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 24)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Max Length"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbRolloverHelp
        '
        Me.cbRolloverHelp.Location = New System.Drawing.Point(152, 64)
        Me.cbRolloverHelp.Name = "cbRolloverHelp"
        Me.cbRolloverHelp.Size = New System.Drawing.Size(136, 16)
        Me.cbRolloverHelp.TabIndex = 44
        Me.cbRolloverHelp.Text = "Enable Rollover Help"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(88, 139)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Select text before clicking the parse buttons."
        '
        'ParseForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(440, 278)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbRolloverHelp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbSentLength)
        Me.Controls.Add(Me.lblDone)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.sptProgressBar)
        Me.Controls.Add(Me.tbRollover)
        Me.Controls.Add(Me.btnRepetition)
        Me.Controls.Add(Me.btnSentence)
        Me.Controls.Add(Me.btnWasing)
        Me.Controls.Add(Me.btnTA4)
        Me.Controls.Add(Me.btnTA5)
        Me.Controls.Add(Me.btnTA6)
        Me.Controls.Add(Me.btnTA7)
        Me.Controls.Add(Me.btnTA8)
        Me.Controls.Add(Me.btnTA9)
        Me.Controls.Add(Me.btnTA10)
        Me.Controls.Add(Me.btnTA11)
        Me.Controls.Add(Me.btnTA12)
        Me.Controls.Add(Me.tbRepChars)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.rbComplex)
        Me.Controls.Add(Me.rbFast)
        Me.Name = "ParseForm"
        Me.Text = "Textual Analysis"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnRepetition As System.Windows.Forms.Button
    Friend WithEvents tbRollover As System.Windows.Forms.TextBox
    Friend WithEvents btnSentence As System.Windows.Forms.Button
    Friend WithEvents btnTA6 As System.Windows.Forms.Button
    Friend WithEvents sptProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents btnTA12 As System.Windows.Forms.Button
    Friend WithEvents btnTA11 As System.Windows.Forms.Button
    Friend WithEvents btnTA10 As System.Windows.Forms.Button
    Friend WithEvents btnTA9 As System.Windows.Forms.Button
    Friend WithEvents btnTA8 As System.Windows.Forms.Button
    Friend WithEvents btnTA7 As System.Windows.Forms.Button
    Friend WithEvents btnTA5 As System.Windows.Forms.Button
    Friend WithEvents btnWasing As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblDone As System.Windows.Forms.Label
    Friend WithEvents tbRepChars As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnTA4 As System.Windows.Forms.Button
    Friend WithEvents rbFast As System.Windows.Forms.RadioButton
    Friend WithEvents rbComplex As System.Windows.Forms.RadioButton
    Friend WithEvents tbSentLength As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbRolloverHelp As System.Windows.Forms.CheckBox
End Class
