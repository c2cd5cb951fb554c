Partial Class ShowHelp
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it using the code editor.
    Friend WithEvents tbShowHelp As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbShowHelp = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tbShowHelp
        '
        Me.tbShowHelp.Location = New System.Drawing.Point(0, 0)
        Me.tbShowHelp.Multiline = True
        Me.tbShowHelp.Name = "tbShowHelp"
        Me.tbShowHelp.ReadOnly = True
        Me.tbShowHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbShowHelp.Size = New System.Drawing.Size(720, 368)
        Me.tbShowHelp.TabIndex = 0
        Me.tbShowHelp.Text = ""
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(728, 80)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 56)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save Notes to Story"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(728, 16)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(64, 56)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "Exit"
        '
        'ShowHelp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 374)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tbShowHelp)
        Me.Name = "ShowHelp"
        Me.Text = "ShowHelp"
        Me.ResumeLayout(False)

    End Sub
End Class
