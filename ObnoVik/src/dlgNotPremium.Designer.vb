<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class dlgNotPremium
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.KryptonButtonOrder = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButtonCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonRadioButton1Month = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.KryptonRadioButton3Months = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.KryptonLabelSubscriptionHeader = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabelSelectProduct = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.KryptonButtonOrder)
        Me.FlowLayoutPanel1.Controls.Add(Me.KryptonButtonCancel)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 182)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(8)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(409, 52)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'KryptonButtonOrder
        '
        Me.KryptonButtonOrder.Location = New System.Drawing.Point(300, 11)
        Me.KryptonButtonOrder.Name = "KryptonButtonOrder"
        Me.KryptonButtonOrder.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonOrder.TabIndex = 0
        Me.KryptonButtonOrder.Values.Text = "Order"
        '
        'KryptonButtonCancel
        '
        Me.KryptonButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.KryptonButtonCancel.Location = New System.Drawing.Point(204, 11)
        Me.KryptonButtonCancel.Name = "KryptonButtonCancel"
        Me.KryptonButtonCancel.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonCancel.TabIndex = 1
        Me.KryptonButtonCancel.Values.Text = "Cancel"
        '
        'KryptonRadioButton1Month
        '
        Me.KryptonRadioButton1Month.Location = New System.Drawing.Point(25, 139)
        Me.KryptonRadioButton1Month.Name = "KryptonRadioButton1Month"
        Me.KryptonRadioButton1Month.Size = New System.Drawing.Size(152, 26)
        Me.KryptonRadioButton1Month.TabIndex = 8
        Me.KryptonRadioButton1Month.Values.Image = My.Resources.Resources.ico_month
        Me.KryptonRadioButton1Month.Values.Text = "1 month for 49 SEK"
        '
        'KryptonRadioButton3Months
        '
        Me.KryptonRadioButton3Months.Checked = True
        Me.KryptonRadioButton3Months.Location = New System.Drawing.Point(25, 107)
        Me.KryptonRadioButton3Months.Name = "KryptonRadioButton3Months"
        Me.KryptonRadioButton3Months.Size = New System.Drawing.Size(164, 26)
        Me.KryptonRadioButton3Months.TabIndex = 7
        Me.KryptonRadioButton3Months.Values.Image = My.Resources.Resources.ico_months
        Me.KryptonRadioButton3Months.Values.Text = "3 months for 129 SEK"
        '
        'KryptonLabelSubscriptionHeader
        '
        Me.KryptonLabelSubscriptionHeader.AutoSize = False
        Me.KryptonLabelSubscriptionHeader.Location = New System.Drawing.Point(25, 12)
        Me.KryptonLabelSubscriptionHeader.Name = "KryptonLabelSubscriptionHeader"
        Me.KryptonLabelSubscriptionHeader.Size = New System.Drawing.Size(372, 60)
        Me.KryptonLabelSubscriptionHeader.TabIndex = 9
        Me.KryptonLabelSubscriptionHeader.Values.Text = "Could not connect because your subscription has expired."
        '
        'KryptonLabelSelectProduct
        '
        Me.KryptonLabelSelectProduct.Location = New System.Drawing.Point(25, 81)
        Me.KryptonLabelSelectProduct.Name = "KryptonLabelSelectProduct"
        Me.KryptonLabelSelectProduct.Size = New System.Drawing.Size(89, 20)
        Me.KryptonLabelSelectProduct.TabIndex = 10
        Me.KryptonLabelSelectProduct.Values.Text = "Select product"
        '
        'dlgNotPremium
        '
        Me.AcceptButton = Me.KryptonButtonOrder
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.KryptonButtonCancel
        Me.ClientSize = New System.Drawing.Size(409, 234)
        Me.Controls.Add(Me.KryptonLabelSelectProduct)
        Me.Controls.Add(Me.KryptonLabelSubscriptionHeader)
        Me.Controls.Add(Me.KryptonRadioButton1Month)
        Me.Controls.Add(Me.KryptonRadioButton3Months)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgNotPremium"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Subscription expired"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents KryptonButtonOrder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButtonCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonRadioButton1Month As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton3Months As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonLabelSubscriptionHeader As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabelSelectProduct As ComponentFactory.Krypton.Toolkit.KryptonLabel

End Class
