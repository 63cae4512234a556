<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMainAccount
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
        Me.GroupBoxAccount = New System.Windows.Forms.GroupBox
        Me.LabelAccount = New System.Windows.Forms.Label
        Me.LabelCreatedDate = New System.Windows.Forms.Label
        Me.LabelNewsletter = New System.Windows.Forms.Label
        Me.LabelEmail = New System.Windows.Forms.Label
        Me.LabelUsername = New System.Windows.Forms.Label
        Me.LabelAccountCreated = New System.Windows.Forms.Label
        Me.LabelAccountHeader = New System.Windows.Forms.Label
        Me.LabelNewsletterHeader = New System.Windows.Forms.Label
        Me.LabelEmailHeader = New System.Windows.Forms.Label
        Me.LabelUsernameHeader = New System.Windows.Forms.Label
        Me.GroupBoxNotLoggedIn = New System.Windows.Forms.GroupBox
        Me.LabelLoginRequired = New System.Windows.Forms.Label
        Me.GroupBoxAccount.SuspendLayout()
        Me.GroupBoxNotLoggedIn.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxAccount
        '
        Me.GroupBoxAccount.Controls.Add(Me.LabelAccount)
        Me.GroupBoxAccount.Controls.Add(Me.LabelCreatedDate)
        Me.GroupBoxAccount.Controls.Add(Me.LabelNewsletter)
        Me.GroupBoxAccount.Controls.Add(Me.LabelEmail)
        Me.GroupBoxAccount.Controls.Add(Me.LabelUsername)
        Me.GroupBoxAccount.Controls.Add(Me.LabelAccountCreated)
        Me.GroupBoxAccount.Controls.Add(Me.LabelAccountHeader)
        Me.GroupBoxAccount.Controls.Add(Me.LabelNewsletterHeader)
        Me.GroupBoxAccount.Controls.Add(Me.LabelEmailHeader)
        Me.GroupBoxAccount.Controls.Add(Me.LabelUsernameHeader)
        Me.GroupBoxAccount.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxAccount.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxAccount.Name = "GroupBoxAccount"
        Me.GroupBoxAccount.Size = New System.Drawing.Size(715, 128)
        Me.GroupBoxAccount.TabIndex = 28
        Me.GroupBoxAccount.TabStop = False
        Me.GroupBoxAccount.Text = "Account"
        '
        'LabelAccount
        '
        Me.LabelAccount.AutoSize = True
        Me.LabelAccount.Location = New System.Drawing.Point(105, 73)
        Me.LabelAccount.Name = "LabelAccount"
        Me.LabelAccount.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelAccount.Size = New System.Drawing.Size(43, 19)
        Me.LabelAccount.TabIndex = 9
        Me.LabelAccount.Text = "xxxxxx"
        '
        'LabelCreatedDate
        '
        Me.LabelCreatedDate.AutoSize = True
        Me.LabelCreatedDate.Location = New System.Drawing.Point(105, 92)
        Me.LabelCreatedDate.Name = "LabelCreatedDate"
        Me.LabelCreatedDate.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelCreatedDate.Size = New System.Drawing.Size(43, 19)
        Me.LabelCreatedDate.TabIndex = 8
        Me.LabelCreatedDate.Text = "xxxxxx"
        '
        'LabelNewsletter
        '
        Me.LabelNewsletter.AutoSize = True
        Me.LabelNewsletter.Location = New System.Drawing.Point(105, 54)
        Me.LabelNewsletter.Name = "LabelNewsletter"
        Me.LabelNewsletter.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelNewsletter.Size = New System.Drawing.Size(43, 19)
        Me.LabelNewsletter.TabIndex = 7
        Me.LabelNewsletter.Text = "xxxxxx"
        '
        'LabelEmail
        '
        Me.LabelEmail.AutoSize = True
        Me.LabelEmail.Location = New System.Drawing.Point(105, 35)
        Me.LabelEmail.Name = "LabelEmail"
        Me.LabelEmail.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelEmail.Size = New System.Drawing.Size(43, 19)
        Me.LabelEmail.TabIndex = 6
        Me.LabelEmail.Text = "xxxxxx"
        '
        'LabelUsername
        '
        Me.LabelUsername.AutoSize = True
        Me.LabelUsername.Location = New System.Drawing.Point(105, 16)
        Me.LabelUsername.Name = "LabelUsername"
        Me.LabelUsername.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelUsername.Size = New System.Drawing.Size(43, 19)
        Me.LabelUsername.TabIndex = 5
        Me.LabelUsername.Text = "xxxxxx"
        '
        'LabelAccountCreated
        '
        Me.LabelAccountCreated.AutoSize = True
        Me.LabelAccountCreated.Location = New System.Drawing.Point(6, 92)
        Me.LabelAccountCreated.Name = "LabelAccountCreated"
        Me.LabelAccountCreated.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelAccountCreated.Size = New System.Drawing.Size(92, 19)
        Me.LabelAccountCreated.TabIndex = 4
        Me.LabelAccountCreated.Text = "Account created"
        '
        'LabelAccountHeader
        '
        Me.LabelAccountHeader.AutoSize = True
        Me.LabelAccountHeader.Location = New System.Drawing.Point(6, 73)
        Me.LabelAccountHeader.Name = "LabelAccountHeader"
        Me.LabelAccountHeader.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelAccountHeader.Size = New System.Drawing.Size(53, 19)
        Me.LabelAccountHeader.TabIndex = 3
        Me.LabelAccountHeader.Text = "Account"
        '
        'LabelNewsletterHeader
        '
        Me.LabelNewsletterHeader.AutoSize = True
        Me.LabelNewsletterHeader.Location = New System.Drawing.Point(6, 54)
        Me.LabelNewsletterHeader.Name = "LabelNewsletterHeader"
        Me.LabelNewsletterHeader.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelNewsletterHeader.Size = New System.Drawing.Size(63, 19)
        Me.LabelNewsletterHeader.TabIndex = 2
        Me.LabelNewsletterHeader.Text = "Newsletter"
        '
        'LabelEmailHeader
        '
        Me.LabelEmailHeader.AutoSize = True
        Me.LabelEmailHeader.Location = New System.Drawing.Point(6, 35)
        Me.LabelEmailHeader.Name = "LabelEmailHeader"
        Me.LabelEmailHeader.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelEmailHeader.Size = New System.Drawing.Size(41, 19)
        Me.LabelEmailHeader.TabIndex = 1
        Me.LabelEmailHeader.Text = "E-mail"
        '
        'LabelUsernameHeader
        '
        Me.LabelUsernameHeader.AutoSize = True
        Me.LabelUsernameHeader.Location = New System.Drawing.Point(6, 16)
        Me.LabelUsernameHeader.Name = "LabelUsernameHeader"
        Me.LabelUsernameHeader.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelUsernameHeader.Size = New System.Drawing.Size(61, 19)
        Me.LabelUsernameHeader.TabIndex = 0
        Me.LabelUsernameHeader.Text = "Username"
        '
        'GroupBoxNotLoggedIn
        '
        Me.GroupBoxNotLoggedIn.Controls.Add(Me.LabelLoginRequired)
        Me.GroupBoxNotLoggedIn.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxNotLoggedIn.Location = New System.Drawing.Point(0, 128)
        Me.GroupBoxNotLoggedIn.Name = "GroupBoxNotLoggedIn"
        Me.GroupBoxNotLoggedIn.Size = New System.Drawing.Size(715, 50)
        Me.GroupBoxNotLoggedIn.TabIndex = 29
        Me.GroupBoxNotLoggedIn.TabStop = False
        Me.GroupBoxNotLoggedIn.Text = "Account"
        '
        'LabelLoginRequired
        '
        Me.LabelLoginRequired.AutoSize = True
        Me.LabelLoginRequired.Location = New System.Drawing.Point(6, 16)
        Me.LabelLoginRequired.Name = "LabelLoginRequired"
        Me.LabelLoginRequired.Padding = New System.Windows.Forms.Padding(3)
        Me.LabelLoginRequired.Size = New System.Drawing.Size(279, 19)
        Me.LabelLoginRequired.TabIndex = 0
        Me.LabelLoginRequired.Text = "Unable to determine account details when disconnected"
        '
        'ucMainAccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBoxNotLoggedIn)
        Me.Controls.Add(Me.GroupBoxAccount)
        Me.Name = "ucMainAccount"
        Me.Size = New System.Drawing.Size(715, 398)
        Me.GroupBoxAccount.ResumeLayout(False)
        Me.GroupBoxAccount.PerformLayout()
        Me.GroupBoxNotLoggedIn.ResumeLayout(False)
        Me.GroupBoxNotLoggedIn.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxAccount As System.Windows.Forms.GroupBox
    Friend WithEvents LabelUsernameHeader As System.Windows.Forms.Label
    Friend WithEvents LabelAccountCreated As System.Windows.Forms.Label
    Friend WithEvents LabelAccountHeader As System.Windows.Forms.Label
    Friend WithEvents LabelNewsletterHeader As System.Windows.Forms.Label
    Friend WithEvents LabelEmailHeader As System.Windows.Forms.Label
    Friend WithEvents GroupBoxNotLoggedIn As System.Windows.Forms.GroupBox
    Friend WithEvents LabelLoginRequired As System.Windows.Forms.Label
    Friend WithEvents LabelAccount As System.Windows.Forms.Label
    Friend WithEvents LabelCreatedDate As System.Windows.Forms.Label
    Friend WithEvents LabelNewsletter As System.Windows.Forms.Label
    Friend WithEvents LabelEmail As System.Windows.Forms.Label
    Friend WithEvents LabelUsername As System.Windows.Forms.Label

End Class
