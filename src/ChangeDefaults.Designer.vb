<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeDefaults
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblTextAnalysis As System.Windows.Forms.Label
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btnRepetition As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btnSentence As System.Windows.Forms.Button
    Friend WithEvents btn10 As System.Windows.Forms.Button
    Friend WithEvents btn11 As System.Windows.Forms.Button
    Friend WithEvents btn12 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Friend WithEvents lbl1Ptr As System.Windows.Forms.Label
    Friend WithEvents btnDef As System.Windows.Forms.Button
    Friend WithEvents btnDlt As System.Windows.Forms.Button
    Friend WithEvents lblSearchStr As System.Windows.Forms.Label
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents tbHelp As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lbl12Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl11Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl10Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl9Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl8Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl7Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl6Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl5Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl4Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl3Ptr As System.Windows.Forms.Label
    Friend WithEvents lbl2Ptr As System.Windows.Forms.Label
    Friend WithEvents tbSearchStr As System.Windows.Forms.TextBox
    Friend WithEvents tbText As System.Windows.Forms.TextBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnWasing As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTextAnalysis = New System.Windows.Forms.Label
        Me.btn9 = New System.Windows.Forms.Button
        Me.btnRepetition = New System.Windows.Forms.Button
        Me.btnWasing = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btnSentence = New System.Windows.Forms.Button
        Me.btn10 = New System.Windows.Forms.Button
        Me.btn11 = New System.Windows.Forms.Button
        Me.btn12 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnExit = New System.Windows.Forms.Button
        Me.tbText = New System.Windows.Forms.TextBox
        Me.lblText = New System.Windows.Forms.Label
        Me.tbHelp = New System.Windows.Forms.TextBox
        Me.lblHelp = New System.Windows.Forms.Label
        Me.btnColor = New System.Windows.Forms.Button
        Me.tbSearchStr = New System.Windows.Forms.TextBox
        Me.lblSearchStr = New System.Windows.Forms.Label
        Me.btnDlt = New System.Windows.Forms.Button
        Me.btnDef = New System.Windows.Forms.Button
        Me.btnActive = New System.Windows.Forms.Button
        Me.lbl1Ptr = New System.Windows.Forms.Label
        Me.lbl12Ptr = New System.Windows.Forms.Label
        Me.lbl11Ptr = New System.Windows.Forms.Label
        Me.lbl10Ptr = New System.Windows.Forms.Label
        Me.lbl9Ptr = New System.Windows.Forms.Label
        Me.lbl8Ptr = New System.Windows.Forms.Label
        Me.lbl7Ptr = New System.Windows.Forms.Label
        Me.lbl6Ptr = New System.Windows.Forms.Label
        Me.lbl5Ptr = New System.Windows.Forms.Label
        Me.lbl4Ptr = New System.Windows.Forms.Label
        Me.lbl3Ptr = New System.Windows.Forms.Label
        Me.lbl2Ptr = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTextAnalysis
        '
        Me.lblTextAnalysis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextAnalysis.Location = New System.Drawing.Point(8, 40)
        Me.lblTextAnalysis.Name = "lblTextAnalysis"
        Me.lblTextAnalysis.Size = New System.Drawing.Size(512, 32)
        Me.lblTextAnalysis.TabIndex = 0
        Me.lblTextAnalysis.Text = "Define Text Analysis Buttons.  (Click a button to change of to define.)"
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.Red
        Me.btn9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn9.Location = New System.Drawing.Point(136, 144)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(64, 24)
        Me.btn9.TabIndex = 66
        '
        'btnRepetition
        '
        Me.btnRepetition.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRepetition.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRepetition.Location = New System.Drawing.Point(32, 80)
        Me.btnRepetition.Name = "btnRepetition"
        Me.btnRepetition.Size = New System.Drawing.Size(64, 24)
        Me.btnRepetition.TabIndex = 67
        Me.btnRepetition.Text = "Repetition"
        '
        'btnWasing
        '
        Me.btnWasing.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnWasing.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnWasing.Location = New System.Drawing.Point(32, 144)
        Me.btnWasing.Name = "btnWasing"
        Me.btnWasing.Size = New System.Drawing.Size(64, 24)
        Me.btnWasing.TabIndex = 68
        Me.btnWasing.Text = "Was ...ing"
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.Blue
        Me.btn4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn4.Location = New System.Drawing.Point(32, 176)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(64, 24)
        Me.btn4.TabIndex = 69
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn5.Location = New System.Drawing.Point(32, 208)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(64, 24)
        Me.btn5.TabIndex = 70
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn6.Location = New System.Drawing.Point(32, 240)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(64, 24)
        Me.btn6.TabIndex = 71
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn7.Location = New System.Drawing.Point(136, 80)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(64, 24)
        Me.btn7.TabIndex = 72
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn8.Location = New System.Drawing.Point(136, 112)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(64, 24)
        Me.btn8.TabIndex = 73
        '
        'btnSentence
        '
        Me.btnSentence.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnSentence.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnSentence.Location = New System.Drawing.Point(32, 112)
        Me.btnSentence.Name = "btnSentence"
        Me.btnSentence.Size = New System.Drawing.Size(64, 24)
        Me.btnSentence.TabIndex = 74
        Me.btnSentence.Text = "?????"
        '
        'btn10
        '
        Me.btn10.BackColor = System.Drawing.Color.Teal
        Me.btn10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn10.Location = New System.Drawing.Point(136, 176)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(64, 24)
        Me.btn10.TabIndex = 75
        '
        'btn11
        '
        Me.btn11.BackColor = System.Drawing.Color.Purple
        Me.btn11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn11.Location = New System.Drawing.Point(136, 208)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(64, 24)
        Me.btn11.TabIndex = 76
        '
        'btn12
        '
        Me.btn12.BackColor = System.Drawing.Color.Green
        Me.btn12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn12.Location = New System.Drawing.Point(136, 240)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(64, 24)
        Me.btn12.TabIndex = 77
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.tbText)
        Me.Panel1.Controls.Add(Me.lblText)
        Me.Panel1.Controls.Add(Me.tbHelp)
        Me.Panel1.Controls.Add(Me.lblHelp)
        Me.Panel1.Controls.Add(Me.btnColor)
        Me.Panel1.Controls.Add(Me.tbSearchStr)
        Me.Panel1.Controls.Add(Me.lblSearchStr)
        Me.Panel1.Controls.Add(Me.btnDlt)
        Me.Panel1.Controls.Add(Me.btnDef)
        Me.Panel1.Controls.Add(Me.btnActive)
        Me.Panel1.Location = New System.Drawing.Point(216, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(256, 344)
        Me.Panel1.TabIndex = 78
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(88, 296)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(48, 40)
        Me.btnExit.TabIndex = 88
        Me.btnExit.Text = "Exit"
        '
        'tbText
        '
        Me.tbText.Location = New System.Drawing.Point(8, 64)
        Me.tbText.Name = "tbText"
        Me.tbText.Size = New System.Drawing.Size(152, 20)
        Me.tbText.TabIndex = 1
        Me.tbText.Text = ""
        '
        'lblText
        '
        Me.lblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.Location = New System.Drawing.Point(8, 40)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(112, 16)
        Me.lblText.TabIndex = 87
        Me.lblText.Text = "Enter button text"
        '
        'tbHelp
        '
        Me.tbHelp.Location = New System.Drawing.Point(8, 160)
        Me.tbHelp.Multiline = True
        Me.tbHelp.Name = "tbHelp"
        Me.tbHelp.Size = New System.Drawing.Size(240, 120)
        Me.tbHelp.TabIndex = 3
        Me.tbHelp.Text = ""
        '
        'lblHelp
        '
        Me.lblHelp.Location = New System.Drawing.Point(8, 144)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(224, 16)
        Me.lblHelp.TabIndex = 85
        Me.lblHelp.Text = "Enter HELP text"
        '
        'btnColor
        '
        Me.btnColor.Location = New System.Drawing.Point(96, 8)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(80, 24)
        Me.btnColor.TabIndex = 84
        Me.btnColor.Text = "Define Color"
        '
        'tbSearchStr
        '
        Me.tbSearchStr.Location = New System.Drawing.Point(8, 112)
        Me.tbSearchStr.Name = "tbSearchStr"
        Me.tbSearchStr.Size = New System.Drawing.Size(240, 20)
        Me.tbSearchStr.TabIndex = 2
        Me.tbSearchStr.Text = ""
        '
        'lblSearchStr
        '
        Me.lblSearchStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchStr.Location = New System.Drawing.Point(8, 96)
        Me.lblSearchStr.Name = "lblSearchStr"
        Me.lblSearchStr.Size = New System.Drawing.Size(224, 16)
        Me.lblSearchStr.TabIndex = 82
        Me.lblSearchStr.Text = "Enter comma delimted search string"
        '
        'btnDlt
        '
        Me.btnDlt.Location = New System.Drawing.Point(200, 296)
        Me.btnDlt.Name = "btnDlt"
        Me.btnDlt.Size = New System.Drawing.Size(48, 40)
        Me.btnDlt.TabIndex = 81
        Me.btnDlt.Text = "Delete"
        '
        'btnDef
        '
        Me.btnDef.Location = New System.Drawing.Point(144, 296)
        Me.btnDef.Name = "btnDef"
        Me.btnDef.Size = New System.Drawing.Size(48, 40)
        Me.btnDef.TabIndex = 80
        Me.btnDef.Text = "Save"
        '
        'btnActive
        '
        Me.btnActive.BackColor = System.Drawing.Color.White
        Me.btnActive.Enabled = False
        Me.btnActive.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnActive.Location = New System.Drawing.Point(8, 8)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(64, 24)
        Me.btnActive.TabIndex = 79
        '
        'lbl1Ptr
        '
        Me.lbl1Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Ptr.Location = New System.Drawing.Point(8, 80)
        Me.lbl1Ptr.Name = "lbl1Ptr"
        Me.lbl1Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl1Ptr.TabIndex = 79
        Me.lbl1Ptr.Text = ">"
        '
        'lbl12Ptr
        '
        Me.lbl12Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12Ptr.Location = New System.Drawing.Point(112, 240)
        Me.lbl12Ptr.Name = "lbl12Ptr"
        Me.lbl12Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl12Ptr.TabIndex = 80
        Me.lbl12Ptr.Text = ">"
        '
        'lbl11Ptr
        '
        Me.lbl11Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11Ptr.Location = New System.Drawing.Point(112, 208)
        Me.lbl11Ptr.Name = "lbl11Ptr"
        Me.lbl11Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl11Ptr.TabIndex = 81
        Me.lbl11Ptr.Text = ">"
        '
        'lbl10Ptr
        '
        Me.lbl10Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10Ptr.Location = New System.Drawing.Point(112, 176)
        Me.lbl10Ptr.Name = "lbl10Ptr"
        Me.lbl10Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl10Ptr.TabIndex = 82
        Me.lbl10Ptr.Text = ">"
        '
        'lbl9Ptr
        '
        Me.lbl9Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9Ptr.Location = New System.Drawing.Point(112, 144)
        Me.lbl9Ptr.Name = "lbl9Ptr"
        Me.lbl9Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl9Ptr.TabIndex = 83
        Me.lbl9Ptr.Text = ">"
        '
        'lbl8Ptr
        '
        Me.lbl8Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8Ptr.Location = New System.Drawing.Point(112, 112)
        Me.lbl8Ptr.Name = "lbl8Ptr"
        Me.lbl8Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl8Ptr.TabIndex = 84
        Me.lbl8Ptr.Text = ">"
        '
        'lbl7Ptr
        '
        Me.lbl7Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7Ptr.Location = New System.Drawing.Point(112, 80)
        Me.lbl7Ptr.Name = "lbl7Ptr"
        Me.lbl7Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl7Ptr.TabIndex = 85
        Me.lbl7Ptr.Text = ">"
        '
        'lbl6Ptr
        '
        Me.lbl6Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6Ptr.Location = New System.Drawing.Point(8, 240)
        Me.lbl6Ptr.Name = "lbl6Ptr"
        Me.lbl6Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl6Ptr.TabIndex = 86
        Me.lbl6Ptr.Text = ">"
        '
        'lbl5Ptr
        '
        Me.lbl5Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5Ptr.Location = New System.Drawing.Point(8, 208)
        Me.lbl5Ptr.Name = "lbl5Ptr"
        Me.lbl5Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl5Ptr.TabIndex = 87
        Me.lbl5Ptr.Text = ">"
        '
        'lbl4Ptr
        '
        Me.lbl4Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4Ptr.Location = New System.Drawing.Point(8, 176)
        Me.lbl4Ptr.Name = "lbl4Ptr"
        Me.lbl4Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl4Ptr.TabIndex = 88
        Me.lbl4Ptr.Text = ">"
        '
        'lbl3Ptr
        '
        Me.lbl3Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Ptr.Location = New System.Drawing.Point(8, 144)
        Me.lbl3Ptr.Name = "lbl3Ptr"
        Me.lbl3Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl3Ptr.TabIndex = 89
        Me.lbl3Ptr.Text = ">"
        '
        'lbl2Ptr
        '
        Me.lbl2Ptr.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Ptr.Location = New System.Drawing.Point(8, 112)
        Me.lbl2Ptr.Name = "lbl2Ptr"
        Me.lbl2Ptr.Size = New System.Drawing.Size(16, 24)
        Me.lbl2Ptr.TabIndex = 90
        Me.lbl2Ptr.Text = ">"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Times New Roman", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(176, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(176, 32)
        Me.lblTitle.TabIndex = 91
        Me.lblTitle.Text = "DEFAULTS"
        '
        'ChangeDefaults
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 454)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lbl2Ptr)
        Me.Controls.Add(Me.lbl3Ptr)
        Me.Controls.Add(Me.lbl4Ptr)
        Me.Controls.Add(Me.lbl5Ptr)
        Me.Controls.Add(Me.lbl6Ptr)
        Me.Controls.Add(Me.lbl7Ptr)
        Me.Controls.Add(Me.lbl8Ptr)
        Me.Controls.Add(Me.lbl9Ptr)
        Me.Controls.Add(Me.lbl10Ptr)
        Me.Controls.Add(Me.lbl11Ptr)
        Me.Controls.Add(Me.lbl12Ptr)
        Me.Controls.Add(Me.lbl1Ptr)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn12)
        Me.Controls.Add(Me.btn11)
        Me.Controls.Add(Me.btn10)
        Me.Controls.Add(Me.btnSentence)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btnWasing)
        Me.Controls.Add(Me.btnRepetition)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.lblTextAnalysis)
        Me.Name = "ChangeDefaults"
        Me.Text = "ChangeDefaults"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
