<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FORM3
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
        Me.keylabel = New System.Windows.Forms.Label
        Me.keybox = New System.Windows.Forms.TextBox
        Me.activatebutton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'keylabel
        '
        Me.keylabel.AutoSize = True
        Me.keylabel.BackColor = System.Drawing.Color.Black
        Me.keylabel.ForeColor = System.Drawing.Color.White
        Me.keylabel.Location = New System.Drawing.Point(33, 28)
        Me.keylabel.Name = "keylabel"
        Me.keylabel.Size = New System.Drawing.Size(68, 13)
        Me.keylabel.TabIndex = 0
        Me.keylabel.Text = "Product key"
        '
        'keybox
        '
        Me.keybox.Location = New System.Drawing.Point(124, 25)
        Me.keybox.Name = "keybox"
        Me.keybox.Size = New System.Drawing.Size(138, 20)
        Me.keybox.TabIndex = 1
        Me.keybox.WordWrap = False
        '
        'activatebutton
        '
        Me.activatebutton.BackColor = System.Drawing.Color.Black
        Me.activatebutton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.activatebutton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.activatebutton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.activatebutton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.activatebutton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.activatebutton.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.activatebutton.ForeColor = System.Drawing.Color.Coral
        Me.activatebutton.Location = New System.Drawing.Point(36, 60)
        Me.activatebutton.Name = "activatebutton"
        Me.activatebutton.Size = New System.Drawing.Size(228, 35)
        Me.activatebutton.TabIndex = 2
        Me.activatebutton.Text = "Activate"
        Me.activatebutton.UseVisualStyleBackColor = False
        '
        'FORM3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(299, 115)
        Me.Controls.Add(Me.activatebutton)
        Me.Controls.Add(Me.keybox)
        Me.Controls.Add(Me.keylabel)
        Me.MaximizeBox = False
        Me.Name = "FORM3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activate"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents keylabel As System.Windows.Forms.Label
    Friend WithEvents keybox As System.Windows.Forms.TextBox
    Friend WithEvents activatebutton As System.Windows.Forms.Button
End Class
