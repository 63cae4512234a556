<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDashboard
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.KryptonGroupBoxConnect = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.LabelValidatorPassword = New System.Windows.Forms.Label()
        Me.KryptonComboBoxCountrySelection = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabelConnectTo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButtonDisconnect = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButtonConnect = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonCheckBoxRememberUsernamePassword = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonTextBoxPassword = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabelPassword = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBoxUsername = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabelUsername = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.LabelValidatorUsername = New System.Windows.Forms.Label()
        Me.TimerCheckLog = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageLanguage = New System.Windows.Forms.TabPage()
        Me.KryptonComboBoxLanguage = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.TabPageConnectionLog = New System.Windows.Forms.TabPage()
        Me.KryptonTextBoxConnectionLog = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBoxServerInformation = New System.Windows.Forms.PictureBox()
        CType(Me.KryptonGroupBoxConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBoxConnect.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxConnect.Panel.SuspendLayout()
        Me.KryptonGroupBoxConnect.SuspendLayout()
        CType(Me.KryptonComboBoxCountrySelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPageLanguage.SuspendLayout()
        CType(Me.KryptonComboBoxLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageConnectionLog.SuspendLayout()
        CType(Me.PictureBoxServerInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonGroupBoxConnect
        '
        Me.KryptonGroupBoxConnect.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxConnect.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.KryptonGroupBoxConnect.Location = New System.Drawing.Point(10, 0)
        Me.KryptonGroupBoxConnect.Name = "KryptonGroupBoxConnect"
        '
        'KryptonGroupBoxConnect.Panel
        '
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.LabelValidatorPassword)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.PictureBoxServerInformation)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.KryptonComboBoxCountrySelection)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.KryptonLabelConnectTo)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.KryptonButtonDisconnect)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.KryptonButtonConnect)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.KryptonCheckBoxRememberUsernamePassword)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.KryptonTextBoxPassword)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.KryptonLabelPassword)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.KryptonTextBoxUsername)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.KryptonLabelUsername)
        Me.KryptonGroupBoxConnect.Panel.Controls.Add(Me.LabelValidatorUsername)
        Me.KryptonGroupBoxConnect.Panel.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.KryptonGroupBoxConnect.Size = New System.Drawing.Size(695, 141)
        Me.KryptonGroupBoxConnect.TabIndex = 28
        Me.KryptonGroupBoxConnect.Text = "Connect"
        Me.KryptonGroupBoxConnect.Values.Heading = "Connect"
        Me.KryptonGroupBoxConnect.Values.Image = My.Resources.Resources.page_white_world
        '
        'LabelValidatorPassword
        '
        Me.LabelValidatorPassword.AutoSize = True
        Me.LabelValidatorPassword.BackColor = System.Drawing.Color.Transparent
        Me.LabelValidatorPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValidatorPassword.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelValidatorPassword.Location = New System.Drawing.Point(286, 40)
        Me.LabelValidatorPassword.Name = "LabelValidatorPassword"
        Me.LabelValidatorPassword.Size = New System.Drawing.Size(16, 20)
        Me.LabelValidatorPassword.TabIndex = 39
        Me.LabelValidatorPassword.Text = "*"
        Me.LabelValidatorPassword.Visible = False
        '
        'KryptonComboBoxCountrySelection
        '
        Me.KryptonComboBoxCountrySelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KryptonComboBoxCountrySelection.DropDownWidth = 187
        Me.KryptonComboBoxCountrySelection.Location = New System.Drawing.Point(249, 89)
        Me.KryptonComboBoxCountrySelection.Name = "KryptonComboBoxCountrySelection"
        Me.KryptonComboBoxCountrySelection.Size = New System.Drawing.Size(255, 21)
        Me.KryptonComboBoxCountrySelection.TabIndex = 36
        '
        'KryptonLabelConnectTo
        '
        Me.KryptonLabelConnectTo.Location = New System.Drawing.Point(249, 63)
        Me.KryptonLabelConnectTo.Name = "KryptonLabelConnectTo"
        Me.KryptonLabelConnectTo.Size = New System.Drawing.Size(71, 20)
        Me.KryptonLabelConnectTo.TabIndex = 35
        Me.KryptonLabelConnectTo.Values.Text = "Connect to"
        '
        'KryptonButtonDisconnect
        '
        Me.KryptonButtonDisconnect.Enabled = False
        Me.KryptonButtonDisconnect.Location = New System.Drawing.Point(406, 11)
        Me.KryptonButtonDisconnect.Name = "KryptonButtonDisconnect"
        Me.KryptonButtonDisconnect.Size = New System.Drawing.Size(98, 46)
        Me.KryptonButtonDisconnect.TabIndex = 34
        Me.KryptonButtonDisconnect.Values.Text = "Disconnect"
        '
        'KryptonButtonConnect
        '
        Me.KryptonButtonConnect.Location = New System.Drawing.Point(304, 11)
        Me.KryptonButtonConnect.Name = "KryptonButtonConnect"
        Me.KryptonButtonConnect.Size = New System.Drawing.Size(96, 46)
        Me.KryptonButtonConnect.TabIndex = 33
        Me.KryptonButtonConnect.Values.Text = "Connect"
        '
        'KryptonCheckBoxRememberUsernamePassword
        '
        Me.KryptonCheckBoxRememberUsernamePassword.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBoxRememberUsernamePassword.Location = New System.Drawing.Point(11, 63)
        Me.KryptonCheckBoxRememberUsernamePassword.Name = "KryptonCheckBoxRememberUsernamePassword"
        Me.KryptonCheckBoxRememberUsernamePassword.Size = New System.Drawing.Size(219, 20)
        Me.KryptonCheckBoxRememberUsernamePassword.TabIndex = 32
        Me.KryptonCheckBoxRememberUsernamePassword.Text = "Remember username and password"
        Me.KryptonCheckBoxRememberUsernamePassword.Values.Text = "Remember username and password"
        '
        'KryptonTextBoxPassword
        '
        Me.KryptonTextBoxPassword.Location = New System.Drawing.Point(105, 37)
        Me.KryptonTextBoxPassword.Name = "KryptonTextBoxPassword"
        Me.KryptonTextBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.KryptonTextBoxPassword.Size = New System.Drawing.Size(181, 20)
        Me.KryptonTextBoxPassword.TabIndex = 31
        Me.KryptonTextBoxPassword.UseSystemPasswordChar = True
        '
        'KryptonLabelPassword
        '
        Me.KryptonLabelPassword.Location = New System.Drawing.Point(8, 37)
        Me.KryptonLabelPassword.Name = "KryptonLabelPassword"
        Me.KryptonLabelPassword.Size = New System.Drawing.Size(62, 20)
        Me.KryptonLabelPassword.TabIndex = 30
        Me.KryptonLabelPassword.Values.Text = "Password"
        '
        'KryptonTextBoxUsername
        '
        Me.KryptonTextBoxUsername.Location = New System.Drawing.Point(105, 11)
        Me.KryptonTextBoxUsername.Name = "KryptonTextBoxUsername"
        Me.KryptonTextBoxUsername.Size = New System.Drawing.Size(181, 20)
        Me.KryptonTextBoxUsername.TabIndex = 29
        '
        'KryptonLabelUsername
        '
        Me.KryptonLabelUsername.Location = New System.Drawing.Point(8, 11)
        Me.KryptonLabelUsername.Name = "KryptonLabelUsername"
        Me.KryptonLabelUsername.Size = New System.Drawing.Size(65, 20)
        Me.KryptonLabelUsername.TabIndex = 28
        Me.KryptonLabelUsername.Values.Text = "Username"
        '
        'LabelValidatorUsername
        '
        Me.LabelValidatorUsername.AutoSize = True
        Me.LabelValidatorUsername.BackColor = System.Drawing.Color.Transparent
        Me.LabelValidatorUsername.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValidatorUsername.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelValidatorUsername.Location = New System.Drawing.Point(286, 14)
        Me.LabelValidatorUsername.Name = "LabelValidatorUsername"
        Me.LabelValidatorUsername.Size = New System.Drawing.Size(16, 20)
        Me.LabelValidatorUsername.TabIndex = 38
        Me.LabelValidatorUsername.Text = "*"
        Me.LabelValidatorUsername.Visible = False
        '
        'TimerCheckLog
        '
        Me.TimerCheckLog.Enabled = True
        Me.TimerCheckLog.Interval = 10000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageLanguage)
        Me.TabControl1.Controls.Add(Me.TabPageConnectionLog)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(10, 141)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(695, 247)
        Me.TabControl1.TabIndex = 29
        '
        'TabPageLanguage
        '
        Me.TabPageLanguage.Controls.Add(Me.KryptonComboBoxLanguage)
        Me.TabPageLanguage.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLanguage.Name = "TabPageLanguage"
        Me.TabPageLanguage.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageLanguage.Size = New System.Drawing.Size(687, 221)
        Me.TabPageLanguage.TabIndex = 0
        Me.TabPageLanguage.Text = "Language"
        Me.TabPageLanguage.UseVisualStyleBackColor = True
        '
        'KryptonComboBoxLanguage
        '
        Me.KryptonComboBoxLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KryptonComboBoxLanguage.DropDownWidth = 187
        Me.KryptonComboBoxLanguage.Items.AddRange(New Object() {"Enlish", "Svenska"})
        Me.KryptonComboBoxLanguage.Location = New System.Drawing.Point(6, 6)
        Me.KryptonComboBoxLanguage.Name = "KryptonComboBoxLanguage"
        Me.KryptonComboBoxLanguage.Size = New System.Drawing.Size(214, 21)
        Me.KryptonComboBoxLanguage.TabIndex = 3
        '
        'TabPageConnectionLog
        '
        Me.TabPageConnectionLog.Controls.Add(Me.KryptonTextBoxConnectionLog)
        Me.TabPageConnectionLog.Location = New System.Drawing.Point(4, 22)
        Me.TabPageConnectionLog.Name = "TabPageConnectionLog"
        Me.TabPageConnectionLog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConnectionLog.Size = New System.Drawing.Size(687, 243)
        Me.TabPageConnectionLog.TabIndex = 1
        Me.TabPageConnectionLog.Text = "Connection log"
        Me.TabPageConnectionLog.UseVisualStyleBackColor = True
        '
        'KryptonTextBoxConnectionLog
        '
        Me.KryptonTextBoxConnectionLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonTextBoxConnectionLog.Location = New System.Drawing.Point(3, 3)
        Me.KryptonTextBoxConnectionLog.Multiline = True
        Me.KryptonTextBoxConnectionLog.Name = "KryptonTextBoxConnectionLog"
        Me.KryptonTextBoxConnectionLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.KryptonTextBoxConnectionLog.Size = New System.Drawing.Size(681, 237)
        Me.KryptonTextBoxConnectionLog.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'PictureBoxServerInformation
        '
        Me.PictureBoxServerInformation.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxServerInformation.Image = My.Resources.Resources.help
        Me.PictureBoxServerInformation.Location = New System.Drawing.Point(488, 63)
        Me.PictureBoxServerInformation.Name = "PictureBoxServerInformation"
        Me.PictureBoxServerInformation.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxServerInformation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxServerInformation.TabIndex = 37
        Me.PictureBoxServerInformation.TabStop = False
        Me.PictureBoxServerInformation.Visible = False
        '
        'ucDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.KryptonGroupBoxConnect)
        Me.Name = "ucDashboard"
        Me.Padding = New System.Windows.Forms.Padding(10, 0, 10, 10)
        Me.Size = New System.Drawing.Size(715, 398)
        CType(Me.KryptonGroupBoxConnect.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxConnect.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxConnect.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxConnect.ResumeLayout(False)
        CType(Me.KryptonComboBoxCountrySelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageLanguage.ResumeLayout(False)
        CType(Me.KryptonComboBoxLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageConnectionLog.ResumeLayout(False)
        Me.TabPageConnectionLog.PerformLayout()
        CType(Me.PictureBoxServerInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonGroupBoxConnect As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonCheckBoxRememberUsernamePassword As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonTextBoxPassword As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabelPassword As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBoxUsername As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabelUsername As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButtonConnect As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButtonDisconnect As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TimerCheckLog As System.Windows.Forms.Timer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageLanguage As System.Windows.Forms.TabPage
    Friend WithEvents KryptonComboBoxLanguage As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents TabPageConnectionLog As System.Windows.Forms.TabPage
    Friend WithEvents KryptonComboBoxCountrySelection As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonLabelConnectTo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBoxConnectionLog As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents PictureBoxServerInformation As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelValidatorPassword As System.Windows.Forms.Label
    Friend WithEvents LabelValidatorUsername As System.Windows.Forms.Label

End Class
