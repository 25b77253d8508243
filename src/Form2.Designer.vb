<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.userbox = New System.Windows.Forms.TextBox
        Me.passbox = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.loginbutton = New System.Windows.Forms.Button
        Me.activatebutton = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.deactivatelink = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.replybox = New System.Windows.Forms.RichTextBox
        Me.logintimer = New System.Windows.Forms.Timer(Me.components)
        Me.loginavailable = New System.Windows.Forms.Label
        Me.Buttonloading = New System.Windows.Forms.Button
        Me.AutomaticUpdater1 = New wyDay.Controls.AutomaticUpdater
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutomaticUpdater1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'userbox
        '
        Me.userbox.Location = New System.Drawing.Point(124, 85)
        Me.userbox.Name = "userbox"
        Me.userbox.Size = New System.Drawing.Size(138, 20)
        Me.userbox.TabIndex = 1
        Me.userbox.WordWrap = False
        '
        'passbox
        '
        Me.passbox.Location = New System.Drawing.Point(124, 116)
        Me.passbox.Name = "passbox"
        Me.passbox.Size = New System.Drawing.Size(138, 20)
        Me.passbox.TabIndex = 2
        Me.passbox.UseSystemPasswordChar = True
        Me.passbox.WordWrap = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'loginbutton
        '
        Me.loginbutton.BackColor = System.Drawing.Color.Black
        Me.loginbutton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.loginbutton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loginbutton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loginbutton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loginbutton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loginbutton.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loginbutton.ForeColor = System.Drawing.Color.Coral
        Me.loginbutton.Location = New System.Drawing.Point(36, 175)
        Me.loginbutton.Name = "loginbutton"
        Me.loginbutton.Size = New System.Drawing.Size(228, 35)
        Me.loginbutton.TabIndex = 108
        Me.loginbutton.Text = "Login"
        Me.loginbutton.UseVisualStyleBackColor = False
        Me.loginbutton.Visible = False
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
        Me.activatebutton.Location = New System.Drawing.Point(36, 175)
        Me.activatebutton.Name = "activatebutton"
        Me.activatebutton.Size = New System.Drawing.Size(228, 35)
        Me.activatebutton.TabIndex = 122
        Me.activatebutton.Text = "Activate"
        Me.activatebutton.UseVisualStyleBackColor = False
        Me.activatebutton.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(33, 241)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(106, 14)
        Me.LinkLabel1.TabIndex = 124
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Create account"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.Color.White
        Me.LinkLabel2.Location = New System.Drawing.Point(164, 241)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(100, 14)
        Me.LinkLabel2.TabIndex = 125
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Forget password"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(33, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "Username"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(33, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 127
        Me.Label3.Text = "Password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(33, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 128
        Me.Label4.Text = "Saved"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(124, 146)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 129
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'deactivatelink
        '
        Me.deactivatelink.AutoSize = True
        Me.deactivatelink.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deactivatelink.LinkColor = System.Drawing.Color.White
        Me.deactivatelink.Location = New System.Drawing.Point(33, 274)
        Me.deactivatelink.Name = "deactivatelink"
        Me.deactivatelink.Size = New System.Drawing.Size(120, 14)
        Me.deactivatelink.TabIndex = 130
        Me.deactivatelink.TabStop = True
        Me.deactivatelink.Text = "Deactivate my name"
        Me.deactivatelink.Visible = False
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.White
        Me.LinkLabel4.Location = New System.Drawing.Point(187, 274)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(77, 14)
        Me.LinkLabel4.TabIndex = 131
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Delete cache"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(36, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(228, 51)
        Me.PictureBox1.TabIndex = 132
        Me.PictureBox1.TabStop = False
        '
        'replybox
        '
        Me.replybox.Location = New System.Drawing.Point(45, 54)
        Me.replybox.Name = "replybox"
        Me.replybox.Size = New System.Drawing.Size(217, 241)
        Me.replybox.TabIndex = 133
        Me.replybox.Text = ""
        Me.replybox.Visible = False
        Me.replybox.WordWrap = False
        '
        'logintimer
        '
        Me.logintimer.Interval = 3000
        '
        'loginavailable
        '
        Me.loginavailable.AutoSize = True
        Me.loginavailable.Location = New System.Drawing.Point(234, 306)
        Me.loginavailable.Name = "loginavailable"
        Me.loginavailable.Size = New System.Drawing.Size(39, 13)
        Me.loginavailable.TabIndex = 135
        Me.loginavailable.Text = "Label5"
        Me.loginavailable.Visible = False
        '
        'Buttonloading
        '
        Me.Buttonloading.BackColor = System.Drawing.Color.Black
        Me.Buttonloading.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttonloading.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttonloading.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttonloading.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttonloading.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttonloading.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buttonloading.ForeColor = System.Drawing.Color.Coral
        Me.Buttonloading.Location = New System.Drawing.Point(36, 69)
        Me.Buttonloading.Name = "Buttonloading"
        Me.Buttonloading.Size = New System.Drawing.Size(230, 229)
        Me.Buttonloading.TabIndex = 136
        Me.Buttonloading.Text = "LOADING"
        Me.Buttonloading.UseVisualStyleBackColor = False
        '
        'AutomaticUpdater1
        '
        Me.AutomaticUpdater1.ContainerForm = Me
        Me.AutomaticUpdater1.DaysBetweenChecks = 0
        Me.AutomaticUpdater1.ForeColor = System.Drawing.Color.Coral
        Me.AutomaticUpdater1.GUID = "braterio"
        Me.AutomaticUpdater1.Location = New System.Drawing.Point(12, 67)
        Me.AutomaticUpdater1.Name = "AutomaticUpdater1"
        Me.AutomaticUpdater1.Size = New System.Drawing.Size(16, 16)
        Me.AutomaticUpdater1.TabIndex = 137
        Me.AutomaticUpdater1.WaitBeforeCheckSecs = 1
        Me.AutomaticUpdater1.wyUpdateCommandline = Nothing
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(299, 323)
        Me.Controls.Add(Me.AutomaticUpdater1)
        Me.Controls.Add(Me.Buttonloading)
        Me.Controls.Add(Me.loginavailable)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LinkLabel4)
        Me.Controls.Add(Me.deactivatelink)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.activatebutton)
        Me.Controls.Add(Me.loginbutton)
        Me.Controls.Add(Me.passbox)
        Me.Controls.Add(Me.userbox)
        Me.Controls.Add(Me.replybox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(315, 361)
        Me.MinimumSize = New System.Drawing.Size(315, 361)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutomaticUpdater1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents userbox As System.Windows.Forms.TextBox
    Friend WithEvents passbox As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents loginbutton As System.Windows.Forms.Button
    Friend WithEvents activatebutton As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents deactivatelink As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents replybox As System.Windows.Forms.RichTextBox
    Friend WithEvents logintimer As System.Windows.Forms.Timer
    Friend WithEvents loginavailable As System.Windows.Forms.Label
    Friend WithEvents Buttonloading As System.Windows.Forms.Button
    Friend WithEvents AutomaticUpdater1 As wyDay.Controls.AutomaticUpdater
End Class
