Imports ComponentFactory.Krypton.Toolkit
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucUserBillingInformation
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
        Me.KryptonGroupBoxUserAccount = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabelAccount = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabelNewsletter = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabelUsername = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabelAccountCaption = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabelNewsletterCaption = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabelUsernameCaption = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBoxDescription = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabelInformation = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBoxBillingInformation = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonRadioButton1Month = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton3Months = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonButtonOrder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.KryptonGroupBoxUserAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxUserAccount.Panel.SuspendLayout()
        Me.KryptonGroupBoxUserAccount.SuspendLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxDescription.Panel.SuspendLayout()
        Me.KryptonGroupBoxDescription.SuspendLayout()
        CType(Me.KryptonGroupBoxBillingInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxBillingInformation.Panel.SuspendLayout()
        Me.KryptonGroupBoxBillingInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonGroupBoxUserAccount
        '
        Me.KryptonGroupBoxUserAccount.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxUserAccount.GroupBackStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxUserAccount.Location = New System.Drawing.Point(10, 53)
        Me.KryptonGroupBoxUserAccount.Name = "KryptonGroupBoxUserAccount"
        '
        'KryptonGroupBoxUserAccount.Panel
        '
        Me.KryptonGroupBoxUserAccount.Panel.Controls.Add(Me.KryptonLabelAccount)
        Me.KryptonGroupBoxUserAccount.Panel.Controls.Add(Me.KryptonLabelNewsletter)
        Me.KryptonGroupBoxUserAccount.Panel.Controls.Add(Me.KryptonLabelUsername)
        Me.KryptonGroupBoxUserAccount.Panel.Controls.Add(Me.KryptonLabelAccountCaption)
        Me.KryptonGroupBoxUserAccount.Panel.Controls.Add(Me.KryptonLabelNewsletterCaption)
        Me.KryptonGroupBoxUserAccount.Panel.Controls.Add(Me.KryptonLabelUsernameCaption)
        Me.KryptonGroupBoxUserAccount.Panel.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.KryptonGroupBoxUserAccount.Size = New System.Drawing.Size(695, 112)
        Me.KryptonGroupBoxUserAccount.TabIndex = 28
        Me.KryptonGroupBoxUserAccount.Text = "User account"
        Me.KryptonGroupBoxUserAccount.Values.Heading = "User account"
        Me.KryptonGroupBoxUserAccount.Values.Image = My.Resources.Resources.icon_user
        '
        'KryptonLabelAccount
        '
        Me.KryptonLabelAccount.Location = New System.Drawing.Point(109, 55)
        Me.KryptonLabelAccount.Name = "KryptonLabelAccount"
        Me.KryptonLabelAccount.Size = New System.Drawing.Size(19, 20)
        Me.KryptonLabelAccount.TabIndex = 5
        Me.KryptonLabelAccount.Values.Text = "..."
        '
        'KryptonLabelNewsletter
        '
        Me.KryptonLabelNewsletter.Location = New System.Drawing.Point(109, 29)
        Me.KryptonLabelNewsletter.Name = "KryptonLabelNewsletter"
        Me.KryptonLabelNewsletter.Size = New System.Drawing.Size(19, 20)
        Me.KryptonLabelNewsletter.TabIndex = 4
        Me.KryptonLabelNewsletter.Values.Text = "..."
        '
        'KryptonLabelUsername
        '
        Me.KryptonLabelUsername.Location = New System.Drawing.Point(109, 3)
        Me.KryptonLabelUsername.Name = "KryptonLabelUsername"
        Me.KryptonLabelUsername.Size = New System.Drawing.Size(19, 20)
        Me.KryptonLabelUsername.TabIndex = 3
        Me.KryptonLabelUsername.Values.Text = "..."
        '
        'KryptonLabelAccountCaption
        '
        Me.KryptonLabelAccountCaption.Location = New System.Drawing.Point(11, 55)
        Me.KryptonLabelAccountCaption.Name = "KryptonLabelAccountCaption"
        Me.KryptonLabelAccountCaption.Size = New System.Drawing.Size(55, 20)
        Me.KryptonLabelAccountCaption.TabIndex = 2
        Me.KryptonLabelAccountCaption.Values.Text = "Account"
        '
        'KryptonLabelNewsletterCaption
        '
        Me.KryptonLabelNewsletterCaption.Location = New System.Drawing.Point(11, 29)
        Me.KryptonLabelNewsletterCaption.Name = "KryptonLabelNewsletterCaption"
        Me.KryptonLabelNewsletterCaption.Size = New System.Drawing.Size(69, 20)
        Me.KryptonLabelNewsletterCaption.TabIndex = 1
        Me.KryptonLabelNewsletterCaption.Values.Text = "Newsletter"
        '
        'KryptonLabelUsernameCaption
        '
        Me.KryptonLabelUsernameCaption.Location = New System.Drawing.Point(11, 3)
        Me.KryptonLabelUsernameCaption.Name = "KryptonLabelUsernameCaption"
        Me.KryptonLabelUsernameCaption.Size = New System.Drawing.Size(65, 20)
        Me.KryptonLabelUsernameCaption.TabIndex = 0
        Me.KryptonLabelUsernameCaption.Values.Text = "Username"
        '
        'KryptonGroupBoxDescription
        '
        Me.KryptonGroupBoxDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxDescription.GroupBackStyle = CType(0, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxDescription.Location = New System.Drawing.Point(10, 0)
        Me.KryptonGroupBoxDescription.Name = "KryptonGroupBoxDescription"
        '
        'KryptonGroupBoxDescription.Panel
        '
        Me.KryptonGroupBoxDescription.Panel.Controls.Add(Me.KryptonLabelInformation)
        Me.KryptonGroupBoxDescription.Size = New System.Drawing.Size(695, 53)
        Me.KryptonGroupBoxDescription.TabIndex = 34
        Me.KryptonGroupBoxDescription.Text = "Information"
        Me.KryptonGroupBoxDescription.Values.Heading = "Information"
        Me.KryptonGroupBoxDescription.Values.Image = My.Resources.Resources.help
        '
        'KryptonLabelInformation
        '
        Me.KryptonLabelInformation.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabelInformation.Name = "KryptonLabelInformation"
        Me.KryptonLabelInformation.Size = New System.Drawing.Size(320, 20)
        Me.KryptonLabelInformation.TabIndex = 28
        Me.KryptonLabelInformation.Values.Text = "Unable to determine account details when disconnected."
        '
        'KryptonGroupBoxBillingInformation
        '
        Me.KryptonGroupBoxBillingInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonGroupBoxBillingInformation.GroupBackStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxBillingInformation.Location = New System.Drawing.Point(10, 165)
        Me.KryptonGroupBoxBillingInformation.Name = "KryptonGroupBoxBillingInformation"
        '
        'KryptonGroupBoxBillingInformation.Panel
        '
        Me.KryptonGroupBoxBillingInformation.Panel.Controls.Add(Me.KryptonRadioButton1Month)
        Me.KryptonGroupBoxBillingInformation.Panel.Controls.Add(Me.KryptonRadioButton3Months)
        Me.KryptonGroupBoxBillingInformation.Panel.Controls.Add(Me.KryptonButtonOrder)
        Me.KryptonGroupBoxBillingInformation.Panel.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.KryptonGroupBoxBillingInformation.Size = New System.Drawing.Size(695, 223)
        Me.KryptonGroupBoxBillingInformation.TabIndex = 35
        Me.KryptonGroupBoxBillingInformation.Text = "Billing information"
        Me.KryptonGroupBoxBillingInformation.Values.Heading = "Billing information"
        Me.KryptonGroupBoxBillingInformation.Values.Image = My.Resources.Resources.ico_euro
        '
        'KryptonRadioButton1Month
        '
        Me.KryptonRadioButton1Month.Location = New System.Drawing.Point(181, 7)
        Me.KryptonRadioButton1Month.Name = "KryptonRadioButton1Month"
        Me.KryptonRadioButton1Month.Size = New System.Drawing.Size(152, 26)
        Me.KryptonRadioButton1Month.TabIndex = 6
        Me.KryptonRadioButton1Month.Values.Image = My.Resources.Resources.ico_month
        Me.KryptonRadioButton1Month.Values.Text = "1 month for 49 SEK"
        '
        'KryptonRadioButton3Months
        '
        Me.KryptonRadioButton3Months.Checked = True
        Me.KryptonRadioButton3Months.Location = New System.Drawing.Point(11, 7)
        Me.KryptonRadioButton3Months.Name = "KryptonRadioButton3Months"
        Me.KryptonRadioButton3Months.Size = New System.Drawing.Size(164, 26)
        Me.KryptonRadioButton3Months.TabIndex = 5
        Me.KryptonRadioButton3Months.Values.Image = My.Resources.Resources.ico_months
        Me.KryptonRadioButton3Months.Values.Text = "3 months for 129 SEK"
        '
        'KryptonButtonOrder
        '
        Me.KryptonButtonOrder.Location = New System.Drawing.Point(339, 7)
        Me.KryptonButtonOrder.Name = "KryptonButtonOrder"
        Me.KryptonButtonOrder.Size = New System.Drawing.Size(66, 26)
        Me.KryptonButtonOrder.TabIndex = 4
        Me.KryptonButtonOrder.Values.Text = "Order"
        '
        'ucUserBillingInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.KryptonGroupBoxBillingInformation)
        Me.Controls.Add(Me.KryptonGroupBoxUserAccount)
        Me.Controls.Add(Me.KryptonGroupBoxDescription)
        Me.Name = "ucUserBillingInformation"
        Me.Padding = New System.Windows.Forms.Padding(10, 0, 10, 10)
        Me.Size = New System.Drawing.Size(715, 398)
        Me.KryptonGroupBoxUserAccount.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxUserAccount.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxUserAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxUserAccount.ResumeLayout(False)
        Me.KryptonGroupBoxDescription.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxDescription.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxDescription.ResumeLayout(False)
        Me.KryptonGroupBoxBillingInformation.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxBillingInformation.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxBillingInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxBillingInformation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonGroupBoxUserAccount As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBoxDescription As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonLabelInformation As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelUsernameCaption As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelAccountCaption As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelNewsletterCaption As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelAccount As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelNewsletter As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelUsername As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonGroupBoxBillingInformation As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonButtonOrder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonRadioButton1Month As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton3Months As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
End Class
