<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlotForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlotForm))
        Me.btnMerge = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbPlotDescription = New System.Windows.Forms.TextBox()
        Me.sptProgressBar = New System.Windows.Forms.ProgressBar()
        Me.lblPlotName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnMerge
        '
        Me.btnMerge.Location = New System.Drawing.Point(263, 75)
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.Size = New System.Drawing.Size(75, 23)
        Me.btnMerge.TabIndex = 0
        Me.btnMerge.Text = "Merge"
        Me.btnMerge.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(514, 75)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(361, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "The Plot Form"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(818, 63)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'tbPlotDescription
        '
        Me.tbPlotDescription.Enabled = False
        Me.tbPlotDescription.Location = New System.Drawing.Point(25, 220)
        Me.tbPlotDescription.Multiline = True
        Me.tbPlotDescription.Name = "tbPlotDescription"
        Me.tbPlotDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbPlotDescription.Size = New System.Drawing.Size(818, 363)
        Me.tbPlotDescription.TabIndex = 5
        '
        'sptProgressBar
        '
        Me.sptProgressBar.Location = New System.Drawing.Point(347, 83)
        Me.sptProgressBar.Name = "sptProgressBar"
        Me.sptProgressBar.Size = New System.Drawing.Size(161, 23)
        Me.sptProgressBar.TabIndex = 6
        '
        'lblPlotName
        '
        Me.lblPlotName.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlotName.Location = New System.Drawing.Point(236, 9)
        Me.lblPlotName.Name = "lblPlotName"
        Me.lblPlotName.Size = New System.Drawing.Size(375, 34)
        Me.lblPlotName.TabIndex = 7
        Me.lblPlotName.Text = "Label3"
        Me.lblPlotName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(222, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(408, 35)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "From: 20 Master Plots, Ronald B. Tobin, Writers Digest Books. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Obtain this book for a more in " & _
    "depth description of every plot."
        '
        'PlotForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 595)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPlotName)
        Me.Controls.Add(Me.sptProgressBar)
        Me.Controls.Add(Me.tbPlotDescription)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnMerge)
        Me.Name = "PlotForm"
        Me.Text = "PlotForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnMerge As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbPlotDescription As System.Windows.Forms.TextBox
    Friend WithEvents sptProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lblPlotName As System.Windows.Forms.Label
    Friend WithEvents Label3 As Label
End Class
