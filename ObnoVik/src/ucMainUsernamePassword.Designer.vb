<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMainUsernamePassword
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
        Me.GroupBoxAccountManagement = New System.Windows.Forms.GroupBox
        Me.CheckBoxRememberUsernamePassword = New System.Windows.Forms.CheckBox
        Me.GroupBoxLoginInformation = New System.Windows.Forms.GroupBox
        Me.LabelValidatePassword = New System.Windows.Forms.Label
        Me.LabelValidateUsername = New System.Windows.Forms.Label
        Me.TextBoxPassword = New System.Windows.Forms.TextBox
        Me.LabelUsername = New System.Windows.Forms.Label
        Me.TextBoxUsername = New System.Windows.Forms.TextBox
        Me.LabelPassword = New System.Windows.Forms.Label
        Me.GroupBoxAccountManagement.SuspendLayout()
        Me.GroupBoxLoginInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxAccountManagement
        '
        Me.GroupBoxAccountManagement.Controls.Add(Me.CheckBoxRememberUsernamePassword)
        Me.GroupBoxAccountManagement.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxAccountManagement.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxAccountManagement.Name = "GroupBoxAccountManagement"
        Me.GroupBoxAccountManagement.Size = New System.Drawing.Size(626, 56)
        Me.GroupBoxAccountManagement.TabIndex = 22
        Me.GroupBoxAccountManagement.TabStop = False
        Me.GroupBoxAccountManagement.Text = "Account management"
        '
        'CheckBoxRememberUsernamePassword
        '
        Me.CheckBoxRememberUsernamePassword.AutoSize = True
        Me.CheckBoxRememberUsernamePassword.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxRememberUsernamePassword.Location = New System.Drawing.Point(6, 24)
        Me.CheckBoxRememberUsernamePassword.Name = "CheckBoxRememberUsernamePassword"
        Me.CheckBoxRememberUsernamePassword.Size = New System.Drawing.Size(209, 17)
        Me.CheckBoxRememberUsernamePassword.TabIndex = 0
        Me.CheckBoxRememberUsernamePassword.Text = "Remember my username and password"
        Me.CheckBoxRememberUsernamePassword.UseVisualStyleBackColor = True
        '
        'GroupBoxLoginInformation
        '
        Me.GroupBoxLoginInformation.Controls.Add(Me.LabelValidatePassword)
        Me.GroupBoxLoginInformation.Controls.Add(Me.LabelValidateUsername)
        Me.GroupBoxLoginInformation.Controls.Add(Me.TextBoxPassword)
        Me.GroupBoxLoginInformation.Controls.Add(Me.LabelUsername)
        Me.GroupBoxLoginInformation.Controls.Add(Me.TextBoxUsername)
        Me.GroupBoxLoginInformation.Controls.Add(Me.LabelPassword)
        Me.GroupBoxLoginInformation.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxLoginInformation.Location = New System.Drawing.Point(0, 56)
        Me.GroupBoxLoginInformation.Name = "GroupBoxLoginInformation"
        Me.GroupBoxLoginInformation.Size = New System.Drawing.Size(626, 81)
        Me.GroupBoxLoginInformation.TabIndex = 21
        Me.GroupBoxLoginInformation.TabStop = False
        Me.GroupBoxLoginInformation.Text = "Login information"
        '
        'LabelValidatePassword
        '
        Me.LabelValidatePassword.AutoSize = True
        Me.LabelValidatePassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValidatePassword.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelValidatePassword.Location = New System.Drawing.Point(296, 50)
        Me.LabelValidatePassword.Name = "LabelValidatePassword"
        Me.LabelValidatePassword.Size = New System.Drawing.Size(14, 16)
        Me.LabelValidatePassword.TabIndex = 24
        Me.LabelValidatePassword.Text = "*"
        Me.LabelValidatePassword.Visible = False
        '
        'LabelValidateUsername
        '
        Me.LabelValidateUsername.AutoSize = True
        Me.LabelValidateUsername.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValidateUsername.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelValidateUsername.Location = New System.Drawing.Point(296, 22)
        Me.LabelValidateUsername.Name = "LabelValidateUsername"
        Me.LabelValidateUsername.Size = New System.Drawing.Size(14, 16)
        Me.LabelValidateUsername.TabIndex = 23
        Me.LabelValidateUsername.Text = "*"
        Me.LabelValidateUsername.Visible = False
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPassword.Location = New System.Drawing.Point(100, 50)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.Size = New System.Drawing.Size(190, 20)
        Me.TextBoxPassword.TabIndex = 22
        Me.TextBoxPassword.UseSystemPasswordChar = True
        '
        'LabelUsername
        '
        Me.LabelUsername.AutoSize = True
        Me.LabelUsername.Location = New System.Drawing.Point(14, 24)
        Me.LabelUsername.Name = "LabelUsername"
        Me.LabelUsername.Size = New System.Drawing.Size(55, 13)
        Me.LabelUsername.TabIndex = 19
        Me.LabelUsername.Text = "Username"
        '
        'TextBoxUsername
        '
        Me.TextBoxUsername.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxUsername.Location = New System.Drawing.Point(100, 22)
        Me.TextBoxUsername.Name = "TextBoxUsername"
        Me.TextBoxUsername.Size = New System.Drawing.Size(190, 20)
        Me.TextBoxUsername.TabIndex = 20
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(14, 52)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(53, 13)
        Me.LabelPassword.TabIndex = 21
        Me.LabelPassword.Text = "Password"
        '
        'ucMainUsernamePassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBoxLoginInformation)
        Me.Controls.Add(Me.GroupBoxAccountManagement)
        Me.Name = "ucMainUsernamePassword"
        Me.Size = New System.Drawing.Size(626, 326)
        Me.GroupBoxAccountManagement.ResumeLayout(False)
        Me.GroupBoxAccountManagement.PerformLayout()
        Me.GroupBoxLoginInformation.ResumeLayout(False)
        Me.GroupBoxLoginInformation.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxAccountManagement As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxRememberUsernamePassword As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxLoginInformation As System.Windows.Forms.GroupBox
    Friend WithEvents LabelValidatePassword As System.Windows.Forms.Label
    Friend WithEvents LabelValidateUsername As System.Windows.Forms.Label
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelUsername As System.Windows.Forms.Label
    Friend WithEvents TextBoxUsername As System.Windows.Forms.TextBox
    Friend WithEvents LabelPassword As System.Windows.Forms.Label

End Class
