<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewLayout
    Inherits System.Windows.Forms.Form

    'Form-Overrides dispose clean up component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewLayout))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.QuickConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemConnect = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemDisconnect = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemSigEnd = New System.Windows.Forms.ToolStripMenuItem
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TimerHeartBeat = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabelAccount = New System.Windows.Forms.ToolStripStatusLabel
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.KryptonBreadCrumbItem1 = New ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
        Me.KryptonBreadCrumbItem2 = New ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
        Me.KryptonBreadCrumbItem3 = New ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
        Me.KryptonBreadCrumbItem4 = New ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
        Me.KryptonBreadCrumbItem5 = New ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
        Me.KryptonPalette1 = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.PanelBackground = New System.Windows.Forms.Panel
        Me.KryptonLabelIP = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabelConnectionStatus = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.PictureBoxConnectionAnimation = New System.Windows.Forms.PictureBox
        Me.KryptonLinkLabelWebsite = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.KryptonLinkLabelLiveSupport = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.KryptonLabelTVStations = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabelConnectionGuard = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabelSettings = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabelUserBillingInformation = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabelUCHeader = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabelCountrySelection = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabelDashboard = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PanelBackground.SuspendLayout()
        CType(Me.PictureBoxConnectionAnimation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuickConnectToolStripMenuItem, Me.ToolStripMenuItemConnect, Me.ToolStripMenuItemDisconnect, Me.ToolStripSeparator2, Me.ToolStripMenuItemSettings, Me.ToolStripSeparator1, Me.ToolStripMenuItemSigEnd})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(152, 126)
        '
        'QuickConnectToolStripMenuItem
        '
        Me.QuickConnectToolStripMenuItem.Image = My.Resources.Resources.ico_lightning
        Me.QuickConnectToolStripMenuItem.Name = "QuickConnectToolStripMenuItem"
        Me.QuickConnectToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.QuickConnectToolStripMenuItem.Text = "Quick connect"
        Me.QuickConnectToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItemConnect
        '
        Me.ToolStripMenuItemConnect.Image = My.Resources.Resources.ico_connect
        Me.ToolStripMenuItemConnect.Name = "ToolStripMenuItemConnect"
        Me.ToolStripMenuItemConnect.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemConnect.Text = "Connect"
        '
        'ToolStripMenuItemDisconnect
        '
        Me.ToolStripMenuItemDisconnect.Enabled = False
        Me.ToolStripMenuItemDisconnect.Image = My.Resources.Resources.ico_disconnect
        Me.ToolStripMenuItemDisconnect.Name = "ToolStripMenuItemDisconnect"
        Me.ToolStripMenuItemDisconnect.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemDisconnect.Text = "Disconnect"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(148, 6)
        '
        'ToolStripMenuItemSettings
        '
        Me.ToolStripMenuItemSettings.Image = My.Resources.Resources.hammer_screwdriver
        Me.ToolStripMenuItemSettings.Name = "ToolStripMenuItemSettings"
        Me.ToolStripMenuItemSettings.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemSettings.Text = "Settings"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(148, 6)
        '
        'ToolStripMenuItemSigEnd
        '
        Me.ToolStripMenuItemSigEnd.Image = My.Resources.Resources.door
        Me.ToolStripMenuItemSigEnd.Name = "ToolStripMenuItemSigEnd"
        Me.ToolStripMenuItemSigEnd.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripMenuItemSigEnd.Text = "Quit"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Ej uppkopplad"
        Me.NotifyIcon1.Visible = True
        '
        'TimerHeartBeat
        '
        Me.TimerHeartBeat.Interval = 45000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabelAccount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 419)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(799, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel1.Text = "v1.5.1.6"
        '
        'ToolStripStatusLabelAccount
        '
        Me.ToolStripStatusLabelAccount.Name = "ToolStripStatusLabelAccount"
        Me.ToolStripStatusLabelAccount.Size = New System.Drawing.Size(0, 17)
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "cog.png")
        Me.ImageList1.Images.SetKeyName(1, "key.png")
        Me.ImageList1.Images.SetKeyName(2, "palette.png")
        Me.ImageList1.Images.SetKeyName(3, "world.png")
        Me.ImageList1.Images.SetKeyName(4, "wall_brick.png")
        Me.ImageList1.Images.SetKeyName(5, "drive_network.png")
        Me.ImageList1.Images.SetKeyName(6, "connect.png")
        Me.ImageList1.Images.SetKeyName(7, "computer.png")
        Me.ImageList1.Images.SetKeyName(8, "icon_user.gif")
        Me.ImageList1.Images.SetKeyName(9, "icon-support.png")
        '
        'KryptonBreadCrumbItem1
        '
        Me.KryptonBreadCrumbItem1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem() {Me.KryptonBreadCrumbItem2})
        Me.KryptonBreadCrumbItem1.ShortText = "ListItem"
        '
        'KryptonBreadCrumbItem2
        '
        Me.KryptonBreadCrumbItem2.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem() {Me.KryptonBreadCrumbItem3, Me.KryptonBreadCrumbItem4, Me.KryptonBreadCrumbItem5})
        Me.KryptonBreadCrumbItem2.ShortText = "ListItem"
        '
        'KryptonBreadCrumbItem3
        '
        Me.KryptonBreadCrumbItem3.ShortText = "ListItem"
        '
        'KryptonBreadCrumbItem4
        '
        Me.KryptonBreadCrumbItem4.ShortText = "ListItem"
        '
        'KryptonBreadCrumbItem5
        '
        Me.KryptonBreadCrumbItem5.ShortText = "ListItem"
        '
        'KryptonPalette1
        '
        Me.KryptonPalette1.LabelStyles.LabelCustom1.StateCommon.LongText.Color1 = System.Drawing.Color.White
        Me.KryptonPalette1.LabelStyles.LabelCustom1.StateCommon.LongText.Color2 = System.Drawing.Color.White
        Me.KryptonPalette1.LabelStyles.LabelCustom1.StateNormal.LongText.Color1 = System.Drawing.Color.White
        Me.KryptonPalette1.LabelStyles.LabelCustom1.StateNormal.LongText.Color2 = System.Drawing.Color.White
        Me.KryptonPalette1.LabelStyles.LabelCustom1.StateNormal.ShortText.Color1 = System.Drawing.Color.White
        Me.KryptonPalette1.LabelStyles.LabelCustom1.StateNormal.ShortText.Color2 = System.Drawing.Color.White
        Me.KryptonPalette1.LabelStyles.LabelCustom1.StateNormal.ShortText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'PanelBackground
        '
        Me.PanelBackground.BackColor = System.Drawing.Color.White
        Me.PanelBackground.BackgroundImage = My.Resources.Resources.pvpn_bg_insecure
        Me.PanelBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBackground.Controls.Add(Me.KryptonLabelIP)
        Me.PanelBackground.Controls.Add(Me.KryptonLabelConnectionStatus)
        Me.PanelBackground.Controls.Add(Me.PictureBoxConnectionAnimation)
        Me.PanelBackground.Controls.Add(Me.KryptonLinkLabelWebsite)
        Me.PanelBackground.Controls.Add(Me.KryptonLinkLabelLiveSupport)
        Me.PanelBackground.Controls.Add(Me.PictureBox6)
        Me.PanelBackground.Controls.Add(Me.PictureBox5)
        Me.PanelBackground.Controls.Add(Me.PictureBox4)
        Me.PanelBackground.Controls.Add(Me.PictureBox3)
        Me.PanelBackground.Controls.Add(Me.KryptonLabelTVStations)
        Me.PanelBackground.Controls.Add(Me.KryptonLabelConnectionGuard)
        Me.PanelBackground.Controls.Add(Me.KryptonLabelSettings)
        Me.PanelBackground.Controls.Add(Me.KryptonLabelUserBillingInformation)
        Me.PanelBackground.Controls.Add(Me.KryptonLabelUCHeader)
        Me.PanelBackground.Controls.Add(Me.KryptonLabelCountrySelection)
        Me.PanelBackground.Controls.Add(Me.KryptonLabelDashboard)
        Me.PanelBackground.Controls.Add(Me.PictureBox2)
        Me.PanelBackground.Controls.Add(Me.Panel2)
        Me.PanelBackground.Controls.Add(Me.PictureBox1)
        Me.PanelBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelBackground.Name = "PanelBackground"
        Me.PanelBackground.Size = New System.Drawing.Size(799, 419)
        Me.PanelBackground.TabIndex = 9
        '
        'KryptonLabelIP
        '
        Me.KryptonLabelIP.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.Custom1
        Me.KryptonLabelIP.Location = New System.Drawing.Point(577, 37)
        Me.KryptonLabelIP.Name = "KryptonLabelIP"
        Me.KryptonLabelIP.Palette = Me.KryptonPalette1
        Me.KryptonLabelIP.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabelIP.Size = New System.Drawing.Size(6, 2)
        Me.KryptonLabelIP.TabIndex = 29
        Me.KryptonLabelIP.Values.Text = ""
        '
        'KryptonLabelConnectionStatus
        '
        Me.KryptonLabelConnectionStatus.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.Custom1
        Me.KryptonLabelConnectionStatus.Location = New System.Drawing.Point(577, 12)
        Me.KryptonLabelConnectionStatus.Name = "KryptonLabelConnectionStatus"
        Me.KryptonLabelConnectionStatus.Palette = Me.KryptonPalette1
        Me.KryptonLabelConnectionStatus.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabelConnectionStatus.Size = New System.Drawing.Size(175, 19)
        Me.KryptonLabelConnectionStatus.TabIndex = 28
        Me.KryptonLabelConnectionStatus.Values.Text = "Your connection is insecure"
        '
        'PictureBoxConnectionAnimation
        '
        Me.PictureBoxConnectionAnimation.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxConnectionAnimation.Image = My.Resources.Resources.ajax_loader
        Me.PictureBoxConnectionAnimation.Location = New System.Drawing.Point(529, 20)
        Me.PictureBoxConnectionAnimation.Name = "PictureBoxConnectionAnimation"
        Me.PictureBoxConnectionAnimation.Size = New System.Drawing.Size(32, 22)
        Me.PictureBoxConnectionAnimation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxConnectionAnimation.TabIndex = 26
        Me.PictureBoxConnectionAnimation.TabStop = False
        Me.PictureBoxConnectionAnimation.Visible = False
        '
        'KryptonLinkLabelWebsite
        '
        Me.KryptonLinkLabelWebsite.Location = New System.Drawing.Point(627, 90)
        Me.KryptonLinkLabelWebsite.Name = "KryptonLinkLabelWebsite"
        Me.KryptonLinkLabelWebsite.Size = New System.Drawing.Size(76, 20)
        Me.KryptonLinkLabelWebsite.TabIndex = 27
        Me.KryptonLinkLabelWebsite.Values.Text = "Our website"
        '
        'KryptonLinkLabelLiveSupport
        '
        Me.KryptonLinkLabelLiveSupport.Location = New System.Drawing.Point(709, 90)
        Me.KryptonLinkLabelLiveSupport.Name = "KryptonLinkLabelLiveSupport"
        Me.KryptonLinkLabelLiveSupport.Size = New System.Drawing.Size(78, 20)
        Me.KryptonLinkLabelLiveSupport.TabIndex = 26
        Me.KryptonLinkLabelLiveSupport.Values.Text = "Live support"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.Image = My.Resources.Resources.ico_tvstations
        Me.PictureBox6.Location = New System.Drawing.Point(12, 269)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 24
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.Image = My.Resources.Resources.ico_connectionguard
        Me.PictureBox5.Location = New System.Drawing.Point(12, 234)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 23
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Image = My.Resources.Resources.ico_settings
        Me.PictureBox4.Location = New System.Drawing.Point(12, 199)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 22
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Image = My.Resources.Resources.ico_userbilling
        Me.PictureBox3.Location = New System.Drawing.Point(12, 164)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 21
        Me.PictureBox3.TabStop = False
        '
        'KryptonLabelTVStations
        '
        Me.KryptonLabelTVStations.AutoSize = False
        Me.KryptonLabelTVStations.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KryptonLabelTVStations.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabelTVStations.Location = New System.Drawing.Point(42, 269)
        Me.KryptonLabelTVStations.Name = "KryptonLabelTVStations"
        Me.KryptonLabelTVStations.Size = New System.Drawing.Size(177, 26)
        Me.KryptonLabelTVStations.TabIndex = 20
        Me.KryptonLabelTVStations.Values.Text = "TV stations"
        '
        'KryptonLabelConnectionGuard
        '
        Me.KryptonLabelConnectionGuard.AutoSize = False
        Me.KryptonLabelConnectionGuard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KryptonLabelConnectionGuard.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabelConnectionGuard.Location = New System.Drawing.Point(42, 234)
        Me.KryptonLabelConnectionGuard.Name = "KryptonLabelConnectionGuard"
        Me.KryptonLabelConnectionGuard.Size = New System.Drawing.Size(177, 26)
        Me.KryptonLabelConnectionGuard.TabIndex = 19
        Me.KryptonLabelConnectionGuard.Values.Text = "Connection guard"
        '
        'KryptonLabelSettings
        '
        Me.KryptonLabelSettings.AutoSize = False
        Me.KryptonLabelSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KryptonLabelSettings.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabelSettings.Location = New System.Drawing.Point(42, 199)
        Me.KryptonLabelSettings.Name = "KryptonLabelSettings"
        Me.KryptonLabelSettings.Size = New System.Drawing.Size(177, 26)
        Me.KryptonLabelSettings.TabIndex = 18
        Me.KryptonLabelSettings.Values.Text = "Settings"
        '
        'KryptonLabelUserBillingInformation
        '
        Me.KryptonLabelUserBillingInformation.AutoSize = False
        Me.KryptonLabelUserBillingInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KryptonLabelUserBillingInformation.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabelUserBillingInformation.Location = New System.Drawing.Point(42, 164)
        Me.KryptonLabelUserBillingInformation.Name = "KryptonLabelUserBillingInformation"
        Me.KryptonLabelUserBillingInformation.Size = New System.Drawing.Size(177, 26)
        Me.KryptonLabelUserBillingInformation.TabIndex = 17
        Me.KryptonLabelUserBillingInformation.Values.Text = "User and billing information"
        '
        'KryptonLabelUCHeader
        '
        Me.KryptonLabelUCHeader.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabelUCHeader.Location = New System.Drawing.Point(258, 94)
        Me.KryptonLabelUCHeader.Name = "KryptonLabelUCHeader"
        Me.KryptonLabelUCHeader.Size = New System.Drawing.Size(140, 29)
        Me.KryptonLabelUCHeader.TabIndex = 16
        Me.KryptonLabelUCHeader.Values.Text = "KryptonLabel2"
        '
        'KryptonLabelCountrySelection
        '
        Me.KryptonLabelCountrySelection.AutoSize = False
        Me.KryptonLabelCountrySelection.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KryptonLabelCountrySelection.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ToolTip
        Me.KryptonLabelCountrySelection.Location = New System.Drawing.Point(42, 128)
        Me.KryptonLabelCountrySelection.Name = "KryptonLabelCountrySelection"
        Me.KryptonLabelCountrySelection.Size = New System.Drawing.Size(177, 26)
        Me.KryptonLabelCountrySelection.TabIndex = 15
        Me.KryptonLabelCountrySelection.Values.Text = "Country selection"
        '
        'KryptonLabelDashboard
        '
        Me.KryptonLabelDashboard.AutoSize = False
        Me.KryptonLabelDashboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KryptonLabelDashboard.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.KryptonLabelDashboard.Location = New System.Drawing.Point(42, 94)
        Me.KryptonLabelDashboard.Name = "KryptonLabelDashboard"
        Me.KryptonLabelDashboard.Size = New System.Drawing.Size(177, 26)
        Me.KryptonLabelDashboard.TabIndex = 14
        Me.KryptonLabelDashboard.Values.Text = "Dashboard"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = My.Resources.Resources.ico_country_selection
        Me.PictureBox2.Location = New System.Drawing.Point(12, 128)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(258, 127)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(538, 265)
        Me.Panel2.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = My.Resources.Resources.ico_dashboard1
        Me.PictureBox1.Location = New System.Drawing.Point(12, 94)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'frmNewLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(799, 441)
        Me.Controls.Add(Me.PanelBackground)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmNewLayout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ObnoVik"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PanelBackground.ResumeLayout(False)
        Me.PanelBackground.PerformLayout()
        CType(Me.PictureBoxConnectionAnimation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemConnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemSigEnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents TimerHeartBeat As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelAccount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PanelBackground As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonLabelUCHeader As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelCountrySelection As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelDashboard As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelTVStations As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelConnectionGuard As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelSettings As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelUserBillingInformation As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonBreadCrumbItem1 As ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
    Friend WithEvents KryptonBreadCrumbItem2 As ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
    Friend WithEvents KryptonBreadCrumbItem3 As ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
    Friend WithEvents KryptonBreadCrumbItem4 As ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
    Friend WithEvents KryptonBreadCrumbItem5 As ComponentFactory.Krypton.Toolkit.KryptonBreadCrumbItem
    Friend WithEvents KryptonLinkLabelWebsite As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLinkLabelLiveSupport As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents PictureBoxConnectionAnimation As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonLabelConnectionStatus As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPalette1 As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Friend WithEvents KryptonManager1 As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents QuickConnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonLabelIP As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
