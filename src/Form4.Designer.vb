<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form4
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form4))
        Me.WestCoastMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.WestCoastUsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast2MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast3MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast31MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast4MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast5MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast6MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast7MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast71MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WestCoast8MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexasMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.TexasChicagoEastMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexasAion1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexasAion2MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexasAion3MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexasAion4MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexasAion41MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexasAion42MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Chicago1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EuropeMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.EuropeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Germany1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Germany2MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Netherlands1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.France1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.England1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EastCoastMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.EastCoastUsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EastCoast1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EastCoast2MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PingLabel = New System.Windows.Forms.Label()
        Me.PingButton = New System.Windows.Forms.Button()
        Me.DisplayLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.WestCoastMenuStrip.SuspendLayout()
        Me.TexasMenuStrip.SuspendLayout()
        Me.EuropeMenuStrip.SuspendLayout()
        Me.EastCoastMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'WestCoastMenuStrip
        '
        Me.WestCoastMenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WestCoastMenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.WestCoastMenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WestCoastMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WestCoastUsMenuItem})
        Me.WestCoastMenuStrip.Location = New System.Drawing.Point(33, 155)
        Me.WestCoastMenuStrip.Name = "MenuStrip1"
        Me.WestCoastMenuStrip.Padding = New System.Windows.Forms.Padding(1, 1, 0, 1)
        Me.WestCoastMenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.WestCoastMenuStrip.Size = New System.Drawing.Size(106, 24)
        Me.WestCoastMenuStrip.TabIndex = 98
        Me.WestCoastMenuStrip.Text = "MenuStrip1"
        '
        'WestCoastUsMenuItem
        '
        Me.WestCoastUsMenuItem.BackColor = System.Drawing.Color.Black
        Me.WestCoastUsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WestCoast1MenuItem, Me.WestCoast2MenuItem, Me.WestCoast3MenuItem, Me.WestCoast31MenuItem, Me.WestCoast4MenuItem, Me.WestCoast5MenuItem, Me.WestCoast6MenuItem, Me.WestCoast7MenuItem, Me.WestCoast71MenuItem, Me.WestCoast8MenuItem})
        Me.WestCoastUsMenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WestCoastUsMenuItem.ForeColor = System.Drawing.Color.White
        Me.WestCoastUsMenuItem.Name = "WestCoastUSToolStripMenuItem"
        Me.WestCoastUsMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.WestCoastUsMenuItem.Text = "WestCoast US"
        '
        'WestCoast1MenuItem
        '
        Me.WestCoast1MenuItem.Name = "WestCoast1ToolStripMenuItem"
        Me.WestCoast1MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast1MenuItem.Text = "Los Angeles"
        '
        'WestCoast2MenuItem
        '
        Me.WestCoast2MenuItem.Name = "WestCoast2ToolStripMenuItem"
        Me.WestCoast2MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast2MenuItem.Text = "San Francisco"
        '
        'WestCoast3MenuItem
        '
        Me.WestCoast3MenuItem.Name = "WestCoast3ToolStripMenuItem"
        Me.WestCoast3MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast3MenuItem.Text = "San Jose"
        '
        'WestCoast31MenuItem
        '
        Me.WestCoast31MenuItem.Name = "WestCoast31ToolStripMenuItem"
        Me.WestCoast31MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast31MenuItem.Text = "San Diego"
        '
        'WestCoast4MenuItem
        '
        Me.WestCoast4MenuItem.Name = "WestCoast4ToolStripMenuItem"
        Me.WestCoast4MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast4MenuItem.Text = "Washington"
        '
        'WestCoast5MenuItem
        '
        Me.WestCoast5MenuItem.Name = "WestCoast5ToolStripMenuItem"
        Me.WestCoast5MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast5MenuItem.Text = "Oregon"
        '
        'WestCoast6MenuItem
        '
        Me.WestCoast6MenuItem.Name = "WestCoast6ToolStripMenuItem"
        Me.WestCoast6MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast6MenuItem.Text = "Las Vegas"
        '
        'WestCoast7MenuItem
        '
        Me.WestCoast7MenuItem.Name = "WestCoast7ToolStripMenuItem"
        Me.WestCoast7MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast7MenuItem.Text = "Arizona"
        '
        'WestCoast71MenuItem
        '
        Me.WestCoast71MenuItem.Name = "WestCoast71ToolStripMenuItem"
        Me.WestCoast71MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast71MenuItem.Text = "Phoenix"
        Me.WestCoast71MenuItem.Visible = False
        '
        'WestCoast8MenuItem
        '
        Me.WestCoast8MenuItem.Name = "WestCoast8ToolStripMenuItem"
        Me.WestCoast8MenuItem.Size = New System.Drawing.Size(158, 22)
        Me.WestCoast8MenuItem.Text = "Oklahoma"
        '
        'TexasMenuStrip
        '
        Me.TexasMenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexasMenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.TexasMenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexasMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TexasChicagoEastMenuItem})
        Me.TexasMenuStrip.Location = New System.Drawing.Point(33, 195)
        Me.TexasMenuStrip.Name = "MenuStrip2"
        Me.TexasMenuStrip.Padding = New System.Windows.Forms.Padding(1, 1, 0, 1)
        Me.TexasMenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.TexasMenuStrip.Size = New System.Drawing.Size(129, 24)
        Me.TexasMenuStrip.TabIndex = 99
        Me.TexasMenuStrip.Text = "MenuStrip2"
        '
        'TexasChicagoEastMenuItem
        '
        Me.TexasChicagoEastMenuItem.BackColor = System.Drawing.Color.Black
        Me.TexasChicagoEastMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TexasAion1MenuItem, Me.TexasAion2MenuItem, Me.TexasAion3MenuItem, Me.TexasAion4MenuItem, Me.TexasAion41MenuItem, Me.TexasAion42MenuItem, Me.Chicago1MenuItem})
        Me.TexasChicagoEastMenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexasChicagoEastMenuItem.ForeColor = System.Drawing.Color.White
        Me.TexasChicagoEastMenuItem.Name = "TexasAionChicagoEastCoastToolStripMenuItem"
        Me.TexasChicagoEastMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.TexasChicagoEastMenuItem.Text = "Texas/Aion/Chicago"
        '
        'TexasAion1MenuItem
        '
        Me.TexasAion1MenuItem.Name = "TexasAion1ToolStripMenuItem"
        Me.TexasAion1MenuItem.Size = New System.Drawing.Size(130, 22)
        Me.TexasAion1MenuItem.Text = "Dallas"
        '
        'TexasAion2MenuItem
        '
        Me.TexasAion2MenuItem.Name = "TexasAion2ToolStripMenuItem"
        Me.TexasAion2MenuItem.Size = New System.Drawing.Size(130, 22)
        Me.TexasAion2MenuItem.Text = "Houston"
        '
        'TexasAion3MenuItem
        '
        Me.TexasAion3MenuItem.Name = "TexasAion3ToolStripMenuItem"
        Me.TexasAion3MenuItem.Size = New System.Drawing.Size(130, 22)
        Me.TexasAion3MenuItem.Text = "Austin"
        '
        'TexasAion4MenuItem
        '
        Me.TexasAion4MenuItem.Name = "TexasAion4ToolStripMenuItem"
        Me.TexasAion4MenuItem.Size = New System.Drawing.Size(130, 22)
        Me.TexasAion4MenuItem.Text = "San Antonio"
        '
        'TexasAion41MenuItem
        '
        Me.TexasAion41MenuItem.Name = "TexasAion41ToolStripMenuItem"
        Me.TexasAion41MenuItem.Size = New System.Drawing.Size(130, 22)
        Me.TexasAion41MenuItem.Text = "Atlanta"
        Me.TexasAion41MenuItem.Visible = False
        '
        'TexasAion42MenuItem
        '
        Me.TexasAion42MenuItem.Name = "TexasAion42ToolStripMenuItem"
        Me.TexasAion42MenuItem.Size = New System.Drawing.Size(130, 22)
        Me.TexasAion42MenuItem.Text = "New Orleans"
        Me.TexasAion42MenuItem.Visible = False
        '
        'Chicago1MenuItem
        '
        Me.Chicago1MenuItem.Name = "Chicago1ToolStripMenuItem"
        Me.Chicago1MenuItem.Size = New System.Drawing.Size(130, 22)
        Me.Chicago1MenuItem.Text = "Chicago"
        '
        'EuropeMenuStrip
        '
        Me.EuropeMenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EuropeMenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.EuropeMenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EuropeMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EuropeMenuItem})
        Me.EuropeMenuStrip.Location = New System.Drawing.Point(250, 195)
        Me.EuropeMenuStrip.Name = "MenuStrip3"
        Me.EuropeMenuStrip.Padding = New System.Windows.Forms.Padding(1, 1, 0, 1)
        Me.EuropeMenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.EuropeMenuStrip.Size = New System.Drawing.Size(82, 24)
        Me.EuropeMenuStrip.TabIndex = 100
        Me.EuropeMenuStrip.Text = "MenuStrip3"
        '
        'EuropeMenuItem
        '
        Me.EuropeMenuItem.BackColor = System.Drawing.Color.Black
        Me.EuropeMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Germany1MenuItem, Me.Germany2MenuItem, Me.Netherlands1MenuItem, Me.France1MenuItem, Me.England1MenuItem})
        Me.EuropeMenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EuropeMenuItem.ForeColor = System.Drawing.Color.White
        Me.EuropeMenuItem.Name = "EuropeToolStripMenuItem"
        Me.EuropeMenuItem.Size = New System.Drawing.Size(79, 22)
        Me.EuropeMenuItem.Text = "Europe"
        '
        'Germany1MenuItem
        '
        Me.Germany1MenuItem.Name = "Germany1ToolStripMenuItem"
        Me.Germany1MenuItem.Size = New System.Drawing.Size(152, 22)
        Me.Germany1MenuItem.Text = "Berlin"
        '
        'Germany2MenuItem
        '
        Me.Germany2MenuItem.Name = "Germany2ToolStripMenuItem"
        Me.Germany2MenuItem.Size = New System.Drawing.Size(152, 22)
        Me.Germany2MenuItem.Text = "Frankfurt"
        '
        'Netherlands1MenuItem
        '
        Me.Netherlands1MenuItem.Name = "Netherlands1ToolStripMenuItem"
        Me.Netherlands1MenuItem.Size = New System.Drawing.Size(152, 22)
        Me.Netherlands1MenuItem.Text = "Netherlands"
        '
        'France1MenuItem
        '
        Me.France1MenuItem.Name = "France1ToolStripMenuItem"
        Me.France1MenuItem.Size = New System.Drawing.Size(152, 22)
        Me.France1MenuItem.Text = "Paris"
        '
        'England1MenuItem
        '
        Me.England1MenuItem.Name = "England1ToolStripMenuItem"
        Me.England1MenuItem.Size = New System.Drawing.Size(152, 22)
        Me.England1MenuItem.Text = "England"
        '
        'EastCoastMenuStrip
        '
        Me.EastCoastMenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EastCoastMenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.EastCoastMenuStrip.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EastCoastMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EastCoastUsMenuItem})
        Me.EastCoastMenuStrip.Location = New System.Drawing.Point(250, 155)
        Me.EastCoastMenuStrip.Name = "MenuStrip4"
        Me.EastCoastMenuStrip.Padding = New System.Windows.Forms.Padding(1, 1, 0, 1)
        Me.EastCoastMenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.EastCoastMenuStrip.Size = New System.Drawing.Size(103, 24)
        Me.EastCoastMenuStrip.TabIndex = 101
        Me.EastCoastMenuStrip.Text = "MenuStrip4"
        '
        'EastCoastUsMenuItem
        '
        Me.EastCoastUsMenuItem.BackColor = System.Drawing.Color.Black
        Me.EastCoastUsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EastCoast1MenuItem, Me.EastCoast2MenuItem})
        Me.EastCoastUsMenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EastCoastUsMenuItem.ForeColor = System.Drawing.Color.White
        Me.EastCoastUsMenuItem.Name = "EastCoastUSToolStripMenuItem"
        Me.EastCoastUsMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.EastCoastUsMenuItem.Text = "EastCoast US"
        '
        'EastCoast1MenuItem
        '
        Me.EastCoast1MenuItem.Name = "EastCoast1ToolStripMenuItem"
        Me.EastCoast1MenuItem.Size = New System.Drawing.Size(145, 22)
        Me.EastCoast1MenuItem.Text = "New Jersey"
        '
        'EastCoast2MenuItem
        '
        Me.EastCoast2MenuItem.Name = "EastCoast2ToolStripMenuItem"
        Me.EastCoast2MenuItem.Size = New System.Drawing.Size(145, 22)
        Me.EastCoast2MenuItem.Text = "New York"
        '
        'PingLabel
        '
        Me.PingLabel.AutoSize = True
        Me.PingLabel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PingLabel.ForeColor = System.Drawing.Color.White
        Me.PingLabel.Location = New System.Drawing.Point(106, 281)
        Me.PingLabel.Name = "pingbox"
        Me.PingLabel.Size = New System.Drawing.Size(0, 25)
        Me.PingLabel.TabIndex = 103
        '
        'PingButton
        '
        Me.PingButton.BackColor = System.Drawing.Color.Black
        Me.PingButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PingButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PingButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PingButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PingButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PingButton.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PingButton.ForeColor = System.Drawing.Color.White
        Me.PingButton.Location = New System.Drawing.Point(12, 279)
        Me.PingButton.Name = "button4"
        Me.PingButton.Size = New System.Drawing.Size(70, 30)
        Me.PingButton.TabIndex = 102
        Me.PingButton.Text = "Ping Rate:"
        Me.PingButton.UseVisualStyleBackColor = False
        '
        'DisplayLabel
        '
        Me.DisplayLabel.AutoSize = True
        Me.DisplayLabel.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisplayLabel.ForeColor = System.Drawing.Color.Coral
        Me.DisplayLabel.Location = New System.Drawing.Point(128, 245)
        Me.DisplayLabel.Name = "displaybox1"
        Me.DisplayLabel.Size = New System.Drawing.Size(116, 17)
        Me.DisplayLabel.TabIndex = 105
        Me.DisplayLabel.Text = "Pick A Location"
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Black
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CloseButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.White
        Me.CloseButton.Location = New System.Drawing.Point(275, 279)
        Me.CloseButton.Name = "Button1"
        Me.CloseButton.Size = New System.Drawing.Size(78, 28)
        Me.CloseButton.TabIndex = 106
        Me.CloseButton.Text = "Save"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionLabel.ForeColor = System.Drawing.Color.White
        Me.DescriptionLabel.Location = New System.Drawing.Point(21, 42)
        Me.DescriptionLabel.Name = "Label1"
        Me.DescriptionLabel.Size = New System.Drawing.Size(346, 80)
        Me.DescriptionLabel.TabIndex = 107
        Me.DescriptionLabel.Text = "When you pick a server from the menu's below configure your network settings to u" & _
    "se that network adapter. By doing so, your server location & your IP address loc" & _
    "ation will be the same."
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(108, 13)
        Me.TitleLabel.Name = "Label2"
        Me.TitleLabel.Size = New System.Drawing.Size(136, 16)
        Me.TitleLabel.TabIndex = 108
        Me.TitleLabel.Text = "Setup Instructions:"
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.ForeColor = System.Drawing.Color.White
        Me.FooterLabel.Location = New System.Drawing.Point(8, 569)
        Me.FooterLabel.Name = "Label3"
        Me.FooterLabel.Size = New System.Drawing.Size(492, 45)
        Me.FooterLabel.TabIndex = 113
        Me.FooterLabel.Text = resources.GetString("Label3.Text")
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 20000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.ReshowDelay = 100
        '
        'form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(389, 328)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.DisplayLabel)
        Me.Controls.Add(Me.PingLabel)
        Me.Controls.Add(Me.PingButton)
        Me.Controls.Add(Me.WestCoastMenuStrip)
        Me.Controls.Add(Me.TexasMenuStrip)
        Me.Controls.Add(Me.EuropeMenuStrip)
        Me.Controls.Add(Me.EastCoastMenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(405, 366)
        Me.MinimumSize = New System.Drawing.Size(405, 366)
        Me.Name = "form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BrateRio"
        Me.WestCoastMenuStrip.ResumeLayout(False)
        Me.WestCoastMenuStrip.PerformLayout()
        Me.TexasMenuStrip.ResumeLayout(False)
        Me.TexasMenuStrip.PerformLayout()
        Me.EuropeMenuStrip.ResumeLayout(False)
        Me.EuropeMenuStrip.PerformLayout()
        Me.EastCoastMenuStrip.ResumeLayout(False)
        Me.EastCoastMenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WestCoastMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents WestCoastUsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast3MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast31MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast4MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast5MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast6MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast7MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast71MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WestCoast8MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TexasMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents TexasChicagoEastMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TexasAion1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TexasAion2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TexasAion3MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TexasAion4MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TexasAion41MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TexasAion42MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Chicago1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EuropeMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EuropeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Germany1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Germany2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Netherlands1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents France1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents England1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EastCoastMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EastCoastUsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EastCoast1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EastCoast2MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PingLabel As System.Windows.Forms.Label
    Friend WithEvents PingButton As System.Windows.Forms.Button
    Friend WithEvents DisplayLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
End Class
