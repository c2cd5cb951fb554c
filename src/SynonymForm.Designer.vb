<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SynonymForm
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbWord = New System.Windows.Forms.TextBox()
        Me.btnSynonym = New System.Windows.Forms.Button()
        Me.lblError = New System.Windows.Forms.Label()
        Me.wbSyn = New System.Windows.Forms.WebBrowser()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pbGetSynsAndAnts = New System.Windows.Forms.ProgressBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(45, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(469, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Get synonyms/antonyms from Thesaurus.Com."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Word:"
        '
        'tbWord
        '
        Me.tbWord.Location = New System.Drawing.Point(67, 92)
        Me.tbWord.Name = "tbWord"
        Me.tbWord.Size = New System.Drawing.Size(166, 20)
        Me.tbWord.TabIndex = 2
        '
        'btnSynonym
        '
        Me.btnSynonym.Location = New System.Drawing.Point(40, 118)
        Me.btnSynonym.Name = "btnSynonym"
        Me.btnSynonym.Size = New System.Drawing.Size(171, 23)
        Me.btnSynonym.TabIndex = 3
        Me.btnSynonym.Text = "Find Synonyms and Antonyms"
        Me.btnSynonym.UseVisualStyleBackColor = True
        '
        'lblError
        '
        Me.lblError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblError.ForeColor = System.Drawing.Color.Red
        Me.lblError.Location = New System.Drawing.Point(229, 118)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(368, 67)
        Me.lblError.TabIndex = 4
        '
        'wbSyn
        '
        Me.wbSyn.Location = New System.Drawing.Point(50, 191)
        Me.wbSyn.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbSyn.Name = "wbSyn"
        Me.wbSyn.Size = New System.Drawing.Size(545, 437)
        Me.wbSyn.TabIndex = 5
        Me.wbSyn.Url = New System.Uri("", System.UriKind.Relative)
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(89, 147)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "EXIT"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(151, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(242, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "(Requires access to the Internet)"
        '
        'pbGetSynsAndAnts
        '
        Me.pbGetSynsAndAnts.Location = New System.Drawing.Point(261, 88)
        Me.pbGetSynsAndAnts.Name = "pbGetSynsAndAnts"
        Me.pbGetSynsAndAnts.Size = New System.Drawing.Size(286, 23)
        Me.pbGetSynsAndAnts.TabIndex = 8
        Me.pbGetSynsAndAnts.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(65, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(424, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "From time to time Thesaurus.Com may change their HTML requiring changes to this f" &
    "orm."
        '
        'SynonymForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 640)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pbGetSynsAndAnts)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.wbSyn)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.btnSynonym)
        Me.Controls.Add(Me.tbWord)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "SynonymForm"
        Me.Text = "SynonymAntonymForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents tbWord As TextBox
    Friend WithEvents btnSynonym As Button
    Friend WithEvents lblError As Label
    Friend WithEvents wbSyn As WebBrowser
    Friend WithEvents btnExit As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents pbGetSynsAndAnts As ProgressBar
    Friend WithEvents Label4 As Label
End Class
