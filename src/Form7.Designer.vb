<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form7))
        Me.HeadingLabel = New System.Windows.Forms.Label
        Me.GmeCheckBox = New System.Windows.Forms.CheckBox
        Me.CheckBox1dvr = New System.Windows.Forms.CheckBox
        Me.NoteLabel = New System.Windows.Forms.Label
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.FootnoteLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'HeadingLabel
        '
        Me.HeadingLabel.AutoSize = True
        Me.HeadingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeadingLabel.ForeColor = System.Drawing.Color.White
        Me.HeadingLabel.Location = New System.Drawing.Point(9, 168)
        Me.HeadingLabel.Name = "Label1"
        Me.HeadingLabel.Size = New System.Drawing.Size(126, 16)
        Me.HeadingLabel.TabIndex = 0
        Me.HeadingLabel.Text = "Game FTP Connection"
        '
        'GmeCheckBox
        '
        Me.GmeCheckBox.AutoSize = True
        Me.GmeCheckBox.ForeColor = System.Drawing.Color.White
        Me.GmeCheckBox.Location = New System.Drawing.Point(12, 206)
        Me.GmeCheckBox.Name = "CheckBox4"
        Me.GmeCheckBox.Size = New System.Drawing.Size(206, 43)
        Me.GmeCheckBox.TabIndex = 111
        Me.GmeCheckBox.Text = "Enable Game Event Detection " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Game events will be written to the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "application folder and synch to your FTP)"
        Me.GmeCheckBox.UseVisualStyleBackColor = True
        '
        'CheckBox1dvr
        '
        Me.CheckBox1dvr.AutoSize = True
        Me.CheckBox1dvr.BackColor = System.Drawing.Color.Black
        Me.CheckBox1dvr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1dvr.ForeColor = System.Drawing.Color.White
        Me.CheckBox1dvr.Location = New System.Drawing.Point(12, 280)
        Me.CheckBox1dvr.Name = "CheckBox1dvr"
        Me.CheckBox1dvr.Size = New System.Drawing.Size(233, 18)
        Me.CheckBox1dvr.TabIndex = 112
        Me.CheckBox1dvr.Text = "Enable In-Battle DVR(Record Battles)"
        Me.CheckBox1dvr.UseVisualStyleBackColor = False
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.ForeColor = System.Drawing.Color.White
        Me.NoteLabel.Location = New System.Drawing.Point(9, 355)
        Me.NoteLabel.Name = "Label2"
        Me.NoteLabel.Size = New System.Drawing.Size(321, 28)
        Me.NoteLabel.TabIndex = 113
        Me.NoteLabel.Text = "The DVR function of BrateRio when enabled asks windows " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to copy(choose overwrite) a template during every s" & _
            "oftware launch."
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.ForeColor = System.Drawing.Color.White
        Me.DescriptionLabel.Location = New System.Drawing.Point(2, 18)
        Me.DescriptionLabel.Name = "Label3"
        Me.DescriptionLabel.Size = New System.Drawing.Size(436, 98)
        Me.DescriptionLabel.TabIndex = 114
        Me.DescriptionLabel.Text = resources.GetString("Label3.Text")
        '
        'FootnoteLabel
        '
        Me.FootnoteLabel.AutoSize = True
        Me.FootnoteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FootnoteLabel.ForeColor = System.Drawing.Color.White
        Me.FootnoteLabel.Location = New System.Drawing.Point(9, 311)
        Me.FootnoteLabel.Name = "Label4"
        Me.FootnoteLabel.Size = New System.Drawing.Size(312, 28)
        Me.FootnoteLabel.TabIndex = 115
        Me.FootnoteLabel.Text = "Game event detection provides many advanced uses that are normal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "solutions to not exist like the near-excelse" & _
            "nce DVR function in BrateRio ."
        '
        'Form7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(455, 401)
        Me.Controls.Add(Me.FootnoteLabel)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.NoteLabel)
        Me.Controls.Add(Me.CheckBox1dvr)
        Me.Controls.Add(Me.GmeCheckBox)
        Me.Controls.Add(Me.HeadingLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(471, 439)
        Me.MinimumSize = New System.Drawing.Size(471, 439)
        Me.Name = "Form7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrateRio DVR Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeadingLabel As System.Windows.Forms.Label
    Friend WithEvents GmeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1dvr As System.Windows.Forms.CheckBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents FootnoteLabel As System.Windows.Forms.Label
End Class
