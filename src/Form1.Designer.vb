<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MainTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DvrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ConnectTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.HideButton = New System.Windows.Forms.Button()
        Me.ExpiryDateLabel = New System.Windows.Forms.Label()
        Me.AccountLabel = New System.Windows.Forms.Label()
        Me.NewsBrowser = New System.Windows.Forms.WebBrowser()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ServerSelectLabel = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.WebsiteButton = New System.Windows.Forms.Button()
        Me.ConnectButton = New System.Windows.Forms.Button()
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.OptionsButton = New System.Windows.Forms.Button()
        Me.ProfileButton = New System.Windows.Forms.Button()
        Me.BrowserButton = New System.Windows.Forms.Button()
        Me.SupportButton = New System.Windows.Forms.Button()
        Me.ConnectionLabel = New System.Windows.Forms.Label()
        Me.TunnelLabel = New System.Windows.Forms.Label()
        Me.MemberTextLabel = New System.Windows.Forms.Label()
        Me.ExpiryTextLabel = New System.Windows.Forms.Label()
        Me.ForumLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.EvaluationLabel = New System.Windows.Forms.Label()
        Me.ModeLabel = New System.Windows.Forms.Label()
        Me.KeyLabel = New System.Windows.Forms.Label()
        Me.PlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ConnectButtonTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BrowserTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BrowserLocalTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DcTextLabel = New System.Windows.Forms.Label()
        Me.NoticeLabel = New System.Windows.Forms.Label()
        Me.UdpCheckLabel = New System.Windows.Forms.Label()
        Me.GameDetectLabel = New System.Windows.Forms.Label()
        Me.UdpLoopLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.CloseLabel = New System.Windows.Forms.Label()
        Me.GameConnectionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BrowserTextLabel = New System.Windows.Forms.Label()
        Me.RefreshBrowserButton = New System.Windows.Forms.Button()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ConnectTimer
        '
        Me.ConnectTimer.Interval = 1000
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject(ResourceLookup.bs(854469384)), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(31, 58)
        Me.LogoPictureBox.Name = ResourceLookup.bs(854469408)
        Me.LogoPictureBox.Size = New System.Drawing.Size(280, 67)
        Me.LogoPictureBox.TabIndex = 108
        Me.LogoPictureBox.TabStop = False
        '
        'HideButton
        '
        Me.HideButton.BackColor = System.Drawing.Color.Black
        Me.HideButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HideButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HideButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HideButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HideButton.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HideButton.ForeColor = System.Drawing.Color.White
        Me.HideButton.Location = New System.Drawing.Point(78, 342)
        Me.HideButton.Name = ResourceLookup.bs(854469314)
        Me.HideButton.Size = New System.Drawing.Size(106, 30)
        Me.HideButton.TabIndex = 107
        Me.HideButton.Text = ResourceLookup.bs(854469332)
        Me.HideButton.UseVisualStyleBackColor = False
        '
        'ExpiryDateLabel
        '
        Me.ExpiryDateLabel.AutoSize = True
        Me.ExpiryDateLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpiryDateLabel.ForeColor = System.Drawing.Color.White
        Me.ExpiryDateLabel.Location = New System.Drawing.Point(606, 254)
        Me.ExpiryDateLabel.Name = ResourceLookup.bs(854469349)
        Me.ExpiryDateLabel.Size = New System.Drawing.Size(62, 14)
        Me.ExpiryDateLabel.TabIndex = 101
        Me.ExpiryDateLabel.Text = ResourceLookup.bs(854469364)
        '
        'AccountLabel
        '
        Me.AccountLabel.AutoSize = True
        Me.AccountLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccountLabel.ForeColor = System.Drawing.Color.White
        Me.AccountLabel.Location = New System.Drawing.Point(606, 228)
        Me.AccountLabel.Name = ResourceLookup.bs(854469248)
        Me.AccountLabel.Size = New System.Drawing.Size(81, 14)
        Me.AccountLabel.TabIndex = 100
        Me.AccountLabel.Text = ResourceLookup.bs(854469266)
        '
        'NewsBrowser
        '
        Me.NewsBrowser.AllowNavigation = False
        Me.NewsBrowser.AllowWebBrowserDrop = False
        Me.NewsBrowser.Location = New System.Drawing.Point(350, 25)
        Me.NewsBrowser.MaximumSize = New System.Drawing.Size(431, 174)
        Me.NewsBrowser.MinimumSize = New System.Drawing.Size(431, 174)
        Me.NewsBrowser.Name = ResourceLookup.bs(854469293)
        Me.NewsBrowser.ScrollBarsEnabled = False
        Me.NewsBrowser.Size = New System.Drawing.Size(431, 174)
        Me.NewsBrowser.TabIndex = 92
        Me.NewsBrowser.Url = New System.Uri(ResourceLookup.bs(854469307), System.UriKind.Absolute)
        Me.NewsBrowser.WebBrowserShortcutsEnabled = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.Black
        Me.TitleLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(549, 4)
        Me.TitleLabel.Name = ResourceLookup.bs(854469220)
        Me.TitleLabel.Size = New System.Drawing.Size(47, 18)
        Me.TitleLabel.TabIndex = 91
        Me.TitleLabel.Text = ResourceLookup.bs(854469239)
        '
        'ServerSelectLabel
        '
        Me.ServerSelectLabel.AutoSize = True
        Me.ServerSelectLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServerSelectLabel.ForeColor = System.Drawing.Color.Coral
        Me.ServerSelectLabel.Location = New System.Drawing.Point(117, 202)
        Me.ServerSelectLabel.Name = ResourceLookup.bs(854469244)
        Me.ServerSelectLabel.Size = New System.Drawing.Size(108, 17)
        Me.ServerSelectLabel.TabIndex = 90
        Me.ServerSelectLabel.Text = ResourceLookup.bs(854469129)
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469155), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.Location = New System.Drawing.Point(460, 33)
        Me.HeaderLabel.Name = ResourceLookup.bs(854469169)
        Me.HeaderLabel.Size = New System.Drawing.Size(0, 28)
        Me.HeaderLabel.TabIndex = 89
        '
        'WebsiteButton
        '
        Me.WebsiteButton.AutoSize = True
        Me.WebsiteButton.BackgroundImage = CType(resources.GetObject(ResourceLookup.bs(854469060)), System.Drawing.Image)
        Me.WebsiteButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WebsiteButton.FlatAppearance.BorderSize = 0
        Me.WebsiteButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WebsiteButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WebsiteButton.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebsiteButton.Location = New System.Drawing.Point(655, 350)
        Me.WebsiteButton.Name = ResourceLookup.bs(854469094)
        Me.WebsiteButton.Size = New System.Drawing.Size(126, 22)
        Me.WebsiteButton.TabIndex = 87
        Me.WebsiteButton.UseVisualStyleBackColor = True
        '
        'ConnectButton
        '
        Me.ConnectButton.BackColor = System.Drawing.Color.Black
        Me.ConnectButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConnectButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ConnectButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ConnectButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ConnectButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ConnectButton.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectButton.ForeColor = System.Drawing.Color.White
        Me.ConnectButton.Location = New System.Drawing.Point(211, 330)
        Me.ConnectButton.Name = ResourceLookup.bs(854469096)
        Me.ConnectButton.Size = New System.Drawing.Size(137, 42)
        Me.ConnectButton.TabIndex = 112
        Me.ConnectButton.Text = ResourceLookup.bs(854469114)
        Me.ConnectButton.UseVisualStyleBackColor = False
        Me.ConnectButton.Visible = False
        '
        'TrayIcon
        '
        Me.TrayIcon.BalloonTipText = ResourceLookup.bs(854469012)
        Me.TrayIcon.Icon = CType(resources.GetObject(ResourceLookup.bs(854469028)), System.Drawing.Icon)
        Me.TrayIcon.Text = ResourceLookup.bs(854469052)
        Me.TrayIcon.Visible = True
        '
        'OptionsButton
        '
        Me.OptionsButton.BackColor = System.Drawing.Color.Black
        Me.OptionsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionsButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptionsButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptionsButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptionsButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionsButton.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionsButton.ForeColor = System.Drawing.Color.White
        Me.OptionsButton.Location = New System.Drawing.Point(21, 196)
        Me.OptionsButton.Name = ResourceLookup.bs(854468939)
        Me.OptionsButton.Size = New System.Drawing.Size(85, 30)
        Me.OptionsButton.TabIndex = 120
        Me.OptionsButton.Text = ResourceLookup.bs(854468956)
        Me.OptionsButton.UseVisualStyleBackColor = False
        '
        'ProfileButton
        '
        Me.ProfileButton.BackColor = System.Drawing.Color.Black
        Me.ProfileButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProfileButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProfileButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProfileButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProfileButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ProfileButton.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileButton.ForeColor = System.Drawing.Color.White
        Me.ProfileButton.Location = New System.Drawing.Point(21, 255)
        Me.ProfileButton.Name = ResourceLookup.bs(854468975)
        Me.ProfileButton.Size = New System.Drawing.Size(87, 30)
        Me.ProfileButton.TabIndex = 121
        Me.ProfileButton.Text = ResourceLookup.bs(854468977)
        Me.ProfileButton.UseVisualStyleBackColor = False
        '
        'BrowserButton
        '
        Me.BrowserButton.BackColor = System.Drawing.Color.Black
        Me.BrowserButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BrowserButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowserButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowserButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowserButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BrowserButton.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowserButton.ForeColor = System.Drawing.Color.White
        Me.BrowserButton.Location = New System.Drawing.Point(371, 330)
        Me.BrowserButton.Name = ResourceLookup.bs(854468864)
        Me.BrowserButton.Size = New System.Drawing.Size(137, 42)
        Me.BrowserButton.TabIndex = 122
        Me.BrowserButton.Text = ResourceLookup.bs(854468892)
        Me.BrowserButton.UseVisualStyleBackColor = False
        '
        'SupportButton
        '
        Me.SupportButton.BackColor = System.Drawing.Color.Black
        Me.SupportButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SupportButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SupportButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SupportButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SupportButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SupportButton.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupportButton.ForeColor = System.Drawing.Color.White
        Me.SupportButton.Location = New System.Drawing.Point(524, 345)
        Me.SupportButton.Name = ResourceLookup.bs(854468906)
        Me.SupportButton.Size = New System.Drawing.Size(106, 27)
        Me.SupportButton.TabIndex = 123
        Me.SupportButton.Text = ResourceLookup.bs(854468924)
        Me.SupportButton.UseVisualStyleBackColor = False
        '
        'ConnectionLabel
        '
        Me.ConnectionLabel.AutoSize = True
        Me.ConnectionLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectionLabel.ForeColor = System.Drawing.Color.Coral
        Me.ConnectionLabel.Location = New System.Drawing.Point(119, 260)
        Me.ConnectionLabel.Name = ResourceLookup.bs(854468809)
        Me.ConnectionLabel.Size = New System.Drawing.Size(16, 17)
        Me.ConnectionLabel.TabIndex = 124
        Me.ConnectionLabel.Text = "BrateRio"
        '
        'TunnelLabel
        '
        Me.TunnelLabel.AutoSize = True
        Me.TunnelLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TunnelLabel.ForeColor = System.Drawing.Color.Coral
        Me.TunnelLabel.Location = New System.Drawing.Point(225, 300)
        Me.TunnelLabel.Name = ResourceLookup.bs(854468832)
        Me.TunnelLabel.Size = New System.Drawing.Size(0, 17)
        Me.TunnelLabel.TabIndex = 125
        '
        'MemberTextLabel
        '
        Me.MemberTextLabel.AutoSize = True
        Me.MemberTextLabel.ForeColor = System.Drawing.Color.Coral
        Me.MemberTextLabel.Location = New System.Drawing.Point(710, 229)
        Me.MemberTextLabel.Name = ResourceLookup.bs(854468854)
        Me.MemberTextLabel.Size = New System.Drawing.Size(0, 13)
        Me.MemberTextLabel.TabIndex = 126
        '
        'ExpiryTextLabel
        '
        Me.ExpiryTextLabel.AutoSize = True
        Me.ExpiryTextLabel.ForeColor = System.Drawing.Color.Coral
        Me.ExpiryTextLabel.Location = New System.Drawing.Point(710, 254)
        Me.ExpiryTextLabel.Name = ResourceLookup.bs(854468741)
        Me.ExpiryTextLabel.Size = New System.Drawing.Size(0, 13)
        Me.ExpiryTextLabel.TabIndex = 127
        '
        'ForumLinkLabel
        '
        Me.ForumLinkLabel.AutoSize = True
        Me.ForumLinkLabel.LinkColor = System.Drawing.Color.White
        Me.ForumLinkLabel.Location = New System.Drawing.Point(706, 330)
        Me.ForumLinkLabel.Name = ResourceLookup.bs(854468756)
        Me.ForumLinkLabel.Size = New System.Drawing.Size(75, 13)
        Me.ForumLinkLabel.TabIndex = 132
        Me.ForumLinkLabel.TabStop = True
        Me.ForumLinkLabel.Text = ResourceLookup.bs(854468771)
        '
        'EvaluationLabel
        '
        Me.EvaluationLabel.AutoSize = True
        Me.EvaluationLabel.ForeColor = System.Drawing.Color.White
        Me.EvaluationLabel.Location = New System.Drawing.Point(244, 12)
        Me.EvaluationLabel.Name = ResourceLookup.bs(854468784)
        Me.EvaluationLabel.Size = New System.Drawing.Size(57, 13)
        Me.EvaluationLabel.TabIndex = 133
        Me.EvaluationLabel.Text = ResourceLookup.bs(854468677)
        Me.EvaluationLabel.Visible = False
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSize = True
        Me.ModeLabel.ForeColor = System.Drawing.Color.White
        Me.ModeLabel.Location = New System.Drawing.Point(184, 12)
        Me.ModeLabel.Name = ResourceLookup.bs(854468693)
        Me.ModeLabel.Size = New System.Drawing.Size(54, 13)
        Me.ModeLabel.TabIndex = 134
        Me.ModeLabel.Text = ResourceLookup.bs(854468699)
        Me.ModeLabel.Visible = False
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSize = True
        Me.KeyLabel.ForeColor = System.Drawing.Color.White
        Me.KeyLabel.Location = New System.Drawing.Point(137, 12)
        Me.KeyLabel.Name = ResourceLookup.bs(854468716)
        Me.KeyLabel.Size = New System.Drawing.Size(41, 13)
        Me.KeyLabel.TabIndex = 137
        Me.KeyLabel.Text = ResourceLookup.bs(854468722)
        Me.KeyLabel.Visible = False
        '
        'ConnectButtonTimer
        '
        Me.ConnectButtonTimer.Interval = 1000
        '
        'DcTextLabel
        '
        Me.DcTextLabel.AutoSize = True
        Me.DcTextLabel.ForeColor = System.Drawing.Color.White
        Me.DcTextLabel.Location = New System.Drawing.Point(294, 229)
        Me.DcTextLabel.Name = ResourceLookup.bs(854468613)
        Me.DcTextLabel.Size = New System.Drawing.Size(279, 26)
        Me.DcTextLabel.TabIndex = 138
        Me.DcTextLabel.Text = ResourceLookup.bs(854468616)
        Me.DcTextLabel.Visible = False
        '
        'NoticeLabel
        '
        Me.NoticeLabel.AutoSize = True
        Me.NoticeLabel.BackColor = System.Drawing.Color.Black
        Me.NoticeLabel.ForeColor = System.Drawing.Color.White
        Me.NoticeLabel.Location = New System.Drawing.Point(665, 254)
        Me.NoticeLabel.Name = ResourceLookup.bs(854470543)
        Me.NoticeLabel.Size = New System.Drawing.Size(38, 13)
        Me.NoticeLabel.TabIndex = 139
        Me.NoticeLabel.Text = ResourceLookup.bs(854470546)
        '
        'UdpCheckLabel
        '
        Me.UdpCheckLabel.AutoSize = True
        Me.UdpCheckLabel.ForeColor = System.Drawing.Color.White
        Me.UdpCheckLabel.Location = New System.Drawing.Point(190, 33)
        Me.UdpCheckLabel.Name = ResourceLookup.bs(854470564)
        Me.UdpCheckLabel.Size = New System.Drawing.Size(67, 13)
        Me.UdpCheckLabel.TabIndex = 140
        Me.UdpCheckLabel.Text = ResourceLookup.bs(854470581)
        Me.UdpCheckLabel.Visible = False
        '
        'GameDetectLabel
        '
        Me.GameDetectLabel.AutoSize = True
        Me.GameDetectLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GameDetectLabel.ForeColor = System.Drawing.Color.LawnGreen
        Me.GameDetectLabel.Location = New System.Drawing.Point(380, 300)
        Me.GameDetectLabel.Name = ResourceLookup.bs(854470467)
        Me.GameDetectLabel.Size = New System.Drawing.Size(0, 17)
        Me.GameDetectLabel.TabIndex = 141
        '
        'UdpLoopLabel
        '
        Me.UdpLoopLabel.AutoSize = True
        Me.UdpLoopLabel.ForeColor = System.Drawing.Color.White
        Me.UdpLoopLabel.Location = New System.Drawing.Point(139, 33)
        Me.UdpLoopLabel.Name = ResourceLookup.bs(854470482)
        Me.UdpLoopLabel.Size = New System.Drawing.Size(45, 13)
        Me.UdpLoopLabel.TabIndex = 142
        Me.UdpLoopLabel.Text = ResourceLookup.bs(854470482)
        Me.UdpLoopLabel.Visible = False
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.ForeColor = System.Drawing.Color.White
        Me.FooterLabel.Location = New System.Drawing.Point(10, 356)
        Me.FooterLabel.Name = ResourceLookup.bs(854470500)
        Me.FooterLabel.Size = New System.Drawing.Size(46, 16)
        Me.FooterLabel.TabIndex = 143
        Me.FooterLabel.Text = ResourceLookup.bs(854470519)
        '
        'CloseLabel
        '
        Me.CloseLabel.AutoSize = True
        Me.CloseLabel.ForeColor = System.Drawing.Color.White
        Me.CloseLabel.Location = New System.Drawing.Point(75, 12)
        Me.CloseLabel.Name = ResourceLookup.bs(854470521)
        Me.CloseLabel.Size = New System.Drawing.Size(50, 13)
        Me.CloseLabel.TabIndex = 144
        Me.CloseLabel.Text = ResourceLookup.bs(854470423)
        Me.CloseLabel.Visible = False
        '
        'GameConnectionTimer
        '
        Me.GameConnectionTimer.Interval = 1000
        '
        'BrowserTextLabel
        '
        Me.BrowserTextLabel.AutoSize = True
        Me.BrowserTextLabel.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowserTextLabel.ForeColor = System.Drawing.Color.LawnGreen
        Me.BrowserTextLabel.Location = New System.Drawing.Point(380, 300)
        Me.BrowserTextLabel.Name = ResourceLookup.bs(854470439)
        Me.BrowserTextLabel.Size = New System.Drawing.Size(0, 17)
        Me.BrowserTextLabel.TabIndex = 146
        '
        'RefreshBrowserButton
        '
        Me.RefreshBrowserButton.BackColor = System.Drawing.Color.Black
        Me.RefreshBrowserButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshBrowserButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RefreshBrowserButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RefreshBrowserButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RefreshBrowserButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RefreshBrowserButton.Font = New System.Drawing.Font(ResourceLookup.bs(854469438), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshBrowserButton.ForeColor = System.Drawing.Color.White
        Me.RefreshBrowserButton.Location = New System.Drawing.Point(524, 312)
        Me.RefreshBrowserButton.Name = ResourceLookup.bs(854470453)
        Me.RefreshBrowserButton.Size = New System.Drawing.Size(106, 27)
        Me.RefreshBrowserButton.TabIndex = 147
        Me.RefreshBrowserButton.Text = ResourceLookup.bs(854470343)
        Me.RefreshBrowserButton.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(793, 385)
        Me.Controls.Add(Me.RefreshBrowserButton)
        Me.Controls.Add(Me.BrowserTextLabel)
        Me.Controls.Add(Me.CloseLabel)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.UdpLoopLabel)
        Me.Controls.Add(Me.GameDetectLabel)
        Me.Controls.Add(Me.UdpCheckLabel)
        Me.Controls.Add(Me.NoticeLabel)
        Me.Controls.Add(Me.DcTextLabel)
        Me.Controls.Add(Me.KeyLabel)
        Me.Controls.Add(Me.ModeLabel)
        Me.Controls.Add(Me.EvaluationLabel)
        Me.Controls.Add(Me.ForumLinkLabel)
        Me.Controls.Add(Me.ExpiryTextLabel)
        Me.Controls.Add(Me.MemberTextLabel)
        Me.Controls.Add(Me.TunnelLabel)
        Me.Controls.Add(Me.ConnectionLabel)
        Me.Controls.Add(Me.SupportButton)
        Me.Controls.Add(Me.BrowserButton)
        Me.Controls.Add(Me.ProfileButton)
        Me.Controls.Add(Me.OptionsButton)
        Me.Controls.Add(Me.ConnectButton)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.HideButton)
        Me.Controls.Add(Me.ExpiryDateLabel)
        Me.Controls.Add(Me.AccountLabel)
        Me.Controls.Add(Me.NewsBrowser)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ServerSelectLabel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.WebsiteButton)
        Me.Icon = CType(resources.GetObject(ResourceLookup.bs(854470355)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(809, 423)
        Me.MinimumSize = New System.Drawing.Size(809, 423)
        Me.Name = ResourceLookup.bs(854470370)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceLookup.bs(854469052)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainTimer As System.Windows.Forms.Timer
    Friend WithEvents DvrTimer As System.Windows.Forms.Timer
    Friend WithEvents ConnectTimer As System.Windows.Forms.Timer
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents HideButton As System.Windows.Forms.Button
    Friend WithEvents ExpiryDateLabel As System.Windows.Forms.Label
    Friend WithEvents AccountLabel As System.Windows.Forms.Label
    Friend WithEvents NewsBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ServerSelectLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents WebsiteButton As System.Windows.Forms.Button
    Friend WithEvents ConnectButton As System.Windows.Forms.Button
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents OptionsButton As System.Windows.Forms.Button
    Friend WithEvents ProfileButton As System.Windows.Forms.Button
    Friend WithEvents SupportButton As System.Windows.Forms.Button
    Friend WithEvents BrowserButton As System.Windows.Forms.Button
    Friend WithEvents ConnectionLabel As System.Windows.Forms.Label
    Friend WithEvents TunnelLabel As System.Windows.Forms.Label
    Friend WithEvents ExpiryTextLabel As System.Windows.Forms.Label
    Friend WithEvents MemberTextLabel As System.Windows.Forms.Label
    Friend WithEvents ForumLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents EvaluationLabel As System.Windows.Forms.Label
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents KeyLabel As System.Windows.Forms.Label
    Friend WithEvents PlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents ConnectButtonTimer As System.Windows.Forms.Timer
    Friend WithEvents BrowserTimer As System.Windows.Forms.Timer
    Friend WithEvents BrowserLocalTimer As System.Windows.Forms.Timer
    Friend WithEvents DcTextLabel As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label
    Friend WithEvents UdpCheckLabel As System.Windows.Forms.Label
    Friend WithEvents GameDetectLabel As System.Windows.Forms.Label
    Friend WithEvents UdpLoopLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents CloseLabel As System.Windows.Forms.Label
    Friend WithEvents GameConnectionTimer As System.Windows.Forms.Timer
    Friend WithEvents BrowserTextLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshBrowserButton As System.Windows.Forms.Button
End Class
