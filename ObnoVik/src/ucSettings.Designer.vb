<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSettings
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.KryptonGroupBoxAutostart = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonCheckBoxApplicationAutostart = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonGroupBoxConnection = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonCheckBoxBypassFirewall = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBoxVerifyConnection = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBoxAutomaticReconnect = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBoxConnectOnStartup = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonGroupBoxUserInterface = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonComboBoxLanguage = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonLabelLanguage = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonCheckBoxDisplayNotifications = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonCheckBoxDisablePremiumCheck = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        CType(Me.KryptonGroupBoxAutostart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBoxAutostart.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxAutostart.Panel.SuspendLayout()
        Me.KryptonGroupBoxAutostart.SuspendLayout()
        CType(Me.KryptonGroupBoxConnection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBoxConnection.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxConnection.Panel.SuspendLayout()
        Me.KryptonGroupBoxConnection.SuspendLayout()
        CType(Me.KryptonGroupBoxUserInterface, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBoxUserInterface.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxUserInterface.Panel.SuspendLayout()
        Me.KryptonGroupBoxUserInterface.SuspendLayout()
        CType(Me.KryptonComboBoxLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonGroupBoxAutostart
        '
        Me.KryptonGroupBoxAutostart.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxAutostart.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.KryptonGroupBoxAutostart.Location = New System.Drawing.Point(10, 0)
        Me.KryptonGroupBoxAutostart.Name = "KryptonGroupBoxAutostart"
        '
        'KryptonGroupBoxAutostart.Panel
        '
        Me.KryptonGroupBoxAutostart.Panel.Controls.Add(Me.KryptonCheckBoxApplicationAutostart)
        Me.KryptonGroupBoxAutostart.Panel.Padding = New System.Windows.Forms.Padding(8)
        Me.KryptonGroupBoxAutostart.Size = New System.Drawing.Size(695, 55)
        Me.KryptonGroupBoxAutostart.TabIndex = 28
        Me.KryptonGroupBoxAutostart.Values.Heading = "Autostart"
        Me.KryptonGroupBoxAutostart.Values.Image = My.Resources.Resources.ico_gear
        '
        'KryptonCheckBoxApplicationAutostart
        '
        Me.KryptonCheckBoxApplicationAutostart.Location = New System.Drawing.Point(11, 3)
        Me.KryptonCheckBoxApplicationAutostart.Name = "KryptonCheckBoxApplicationAutostart"
        Me.KryptonCheckBoxApplicationAutostart.Size = New System.Drawing.Size(219, 20)
        Me.KryptonCheckBoxApplicationAutostart.TabIndex = 32
        Me.KryptonCheckBoxApplicationAutostart.Values.Text = "Launch on operating system startup"
        '
        'KryptonGroupBoxConnection
        '
        Me.KryptonGroupBoxConnection.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxConnection.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.KryptonGroupBoxConnection.Location = New System.Drawing.Point(10, 55)
        Me.KryptonGroupBoxConnection.Name = "KryptonGroupBoxConnection"
        '
        'KryptonGroupBoxConnection.Panel
        '
        Me.KryptonGroupBoxConnection.Panel.Controls.Add(Me.KryptonCheckBoxBypassFirewall)
        Me.KryptonGroupBoxConnection.Panel.Controls.Add(Me.KryptonCheckBoxVerifyConnection)
        Me.KryptonGroupBoxConnection.Panel.Controls.Add(Me.KryptonCheckBoxAutomaticReconnect)
        Me.KryptonGroupBoxConnection.Panel.Controls.Add(Me.KryptonCheckBoxConnectOnStartup)
        Me.KryptonGroupBoxConnection.Panel.Padding = New System.Windows.Forms.Padding(8)
        Me.KryptonGroupBoxConnection.Size = New System.Drawing.Size(695, 130)
        Me.KryptonGroupBoxConnection.TabIndex = 29
        Me.KryptonGroupBoxConnection.Values.Heading = "Connection"
        Me.KryptonGroupBoxConnection.Values.Image = My.Resources.Resources.ico_connection
        '
        'KryptonCheckBoxBypassFirewall
        '
        Me.KryptonCheckBoxBypassFirewall.Location = New System.Drawing.Point(11, 81)
        Me.KryptonCheckBoxBypassFirewall.Name = "KryptonCheckBoxBypassFirewall"
        Me.KryptonCheckBoxBypassFirewall.Size = New System.Drawing.Size(103, 20)
        Me.KryptonCheckBoxBypassFirewall.TabIndex = 35
        Me.KryptonCheckBoxBypassFirewall.Values.Text = "Bypass firewall"
        '
        'KryptonCheckBoxVerifyConnection
        '
        Me.KryptonCheckBoxVerifyConnection.Location = New System.Drawing.Point(11, 55)
        Me.KryptonCheckBoxVerifyConnection.Name = "KryptonCheckBoxVerifyConnection"
        Me.KryptonCheckBoxVerifyConnection.Size = New System.Drawing.Size(184, 20)
        Me.KryptonCheckBoxVerifyConnection.TabIndex = 34
        Me.KryptonCheckBoxVerifyConnection.Values.Text = "Active connection verification"
        '
        'KryptonCheckBoxAutomaticReconnect
        '
        Me.KryptonCheckBoxAutomaticReconnect.Location = New System.Drawing.Point(11, 29)
        Me.KryptonCheckBoxAutomaticReconnect.Name = "KryptonCheckBoxAutomaticReconnect"
        Me.KryptonCheckBoxAutomaticReconnect.Size = New System.Drawing.Size(276, 20)
        Me.KryptonCheckBoxAutomaticReconnect.TabIndex = 33
        Me.KryptonCheckBoxAutomaticReconnect.Values.Text = "Reconnect automatically on connection failure"
        '
        'KryptonCheckBoxConnectOnStartup
        '
        Me.KryptonCheckBoxConnectOnStartup.Location = New System.Drawing.Point(11, 3)
        Me.KryptonCheckBoxConnectOnStartup.Name = "KryptonCheckBoxConnectOnStartup"
        Me.KryptonCheckBoxConnectOnStartup.Size = New System.Drawing.Size(204, 20)
        Me.KryptonCheckBoxConnectOnStartup.TabIndex = 32
        Me.KryptonCheckBoxConnectOnStartup.Values.Text = "Connect automatically on startup"
        '
        'KryptonGroupBoxUserInterface
        '
        Me.KryptonGroupBoxUserInterface.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxUserInterface.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.KryptonGroupBoxUserInterface.Location = New System.Drawing.Point(10, 185)
        Me.KryptonGroupBoxUserInterface.Name = "KryptonGroupBoxUserInterface"
        '
        'KryptonGroupBoxUserInterface.Panel
        '
        Me.KryptonGroupBoxUserInterface.Panel.Controls.Add(Me.KryptonComboBoxLanguage)
        Me.KryptonGroupBoxUserInterface.Panel.Controls.Add(Me.KryptonLabelLanguage)
        Me.KryptonGroupBoxUserInterface.Panel.Controls.Add(Me.KryptonCheckBoxDisplayNotifications)
        Me.KryptonGroupBoxUserInterface.Panel.Padding = New System.Windows.Forms.Padding(8)
        Me.KryptonGroupBoxUserInterface.Size = New System.Drawing.Size(695, 64)
        Me.KryptonGroupBoxUserInterface.TabIndex = 30
        Me.KryptonGroupBoxUserInterface.Values.Heading = "User interface"
        Me.KryptonGroupBoxUserInterface.Values.Image = My.Resources.Resources.ico_monitor
        '
        'KryptonComboBoxLanguage
        '
        Me.KryptonComboBoxLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KryptonComboBoxLanguage.DropDownWidth = 187
        Me.KryptonComboBoxLanguage.Items.AddRange(New Object() {"Enlish", "Svenska"})
        Me.KryptonComboBoxLanguage.Location = New System.Drawing.Point(81, 11)
        Me.KryptonComboBoxLanguage.Name = "KryptonComboBoxLanguage"
        Me.KryptonComboBoxLanguage.Size = New System.Drawing.Size(149, 21)
        Me.KryptonComboBoxLanguage.TabIndex = 34
        '
        'KryptonLabelLanguage
        '
        Me.KryptonLabelLanguage.Location = New System.Drawing.Point(11, 11)
        Me.KryptonLabelLanguage.Name = "KryptonLabelLanguage"
        Me.KryptonLabelLanguage.Size = New System.Drawing.Size(64, 20)
        Me.KryptonLabelLanguage.TabIndex = 33
        Me.KryptonLabelLanguage.Target = Me.KryptonComboBoxLanguage
        Me.KryptonLabelLanguage.Values.Text = "Language"
        '
        'KryptonCheckBoxDisplayNotifications
        '
        Me.KryptonCheckBoxDisplayNotifications.Location = New System.Drawing.Point(236, 11)
        Me.KryptonCheckBoxDisplayNotifications.Name = "KryptonCheckBoxDisplayNotifications"
        Me.KryptonCheckBoxDisplayNotifications.Size = New System.Drawing.Size(133, 20)
        Me.KryptonCheckBoxDisplayNotifications.TabIndex = 32
        Me.KryptonCheckBoxDisplayNotifications.Values.Text = "Display notifications"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBox1.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(10, 249)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonCheckBoxDisablePremiumCheck)
        Me.KryptonGroupBox1.Panel.Padding = New System.Windows.Forms.Padding(8)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(695, 64)
        Me.KryptonGroupBox1.TabIndex = 31
        Me.KryptonGroupBox1.Values.Heading = "Issue management"
        Me.KryptonGroupBox1.Values.Image = My.Resources.Resources.warning
        '
        'KryptonCheckBoxDisablePremiumCheck
        '
        Me.KryptonCheckBoxDisablePremiumCheck.Location = New System.Drawing.Point(11, 9)
        Me.KryptonCheckBoxDisablePremiumCheck.Name = "KryptonCheckBoxDisablePremiumCheck"
        Me.KryptonCheckBoxDisablePremiumCheck.Size = New System.Drawing.Size(151, 20)
        Me.KryptonCheckBoxDisablePremiumCheck.TabIndex = 32
        Me.KryptonCheckBoxDisablePremiumCheck.Values.Text = "Disable premium check"
        '
        'ucSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.Controls.Add(Me.KryptonGroupBoxUserInterface)
        Me.Controls.Add(Me.KryptonGroupBoxConnection)
        Me.Controls.Add(Me.KryptonGroupBoxAutostart)
        Me.Name = "ucSettings"
        Me.Padding = New System.Windows.Forms.Padding(10, 0, 10, 10)
        Me.Size = New System.Drawing.Size(715, 398)
        CType(Me.KryptonGroupBoxAutostart.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxAutostart.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxAutostart.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxAutostart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxAutostart.ResumeLayout(False)
        CType(Me.KryptonGroupBoxConnection.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxConnection.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxConnection.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxConnection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxConnection.ResumeLayout(False)
        CType(Me.KryptonGroupBoxUserInterface.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxUserInterface.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxUserInterface.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxUserInterface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxUserInterface.ResumeLayout(False)
        CType(Me.KryptonComboBoxLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonGroupBoxAutostart As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonCheckBoxApplicationAutostart As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonGroupBoxConnection As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonCheckBoxConnectOnStartup As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBoxAutomaticReconnect As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonGroupBoxUserInterface As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonCheckBoxDisplayNotifications As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonLabelLanguage As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonComboBoxLanguage As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonCheckBoxVerifyConnection As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBoxBypassFirewall As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonCheckBoxDisablePremiumCheck As ComponentFactory.Krypton.Toolkit.KryptonCheckBox

End Class
