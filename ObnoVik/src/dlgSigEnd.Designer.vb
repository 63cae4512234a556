<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSigEnd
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
        Me.CheckBoxRemember = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelBody3 = New System.Windows.Forms.Label
        Me.LabelBody2 = New System.Windows.Forms.Label
        Me.LabelBody1 = New System.Windows.Forms.Label
        Me.LabelHeader = New System.Windows.Forms.Label
        Me.KryptonButtonYes = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButtonCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBoxRemember
        '
        Me.CheckBoxRemember.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRemember.AutoSize = True
        Me.CheckBoxRemember.Location = New System.Drawing.Point(10, 143)
        Me.CheckBoxRemember.Name = "CheckBoxRemember"
        Me.CheckBoxRemember.Size = New System.Drawing.Size(98, 17)
        Me.CheckBoxRemember.TabIndex = 5
        Me.CheckBoxRemember.Text = "Dont ask again"
        Me.CheckBoxRemember.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LabelBody3)
        Me.Panel1.Controls.Add(Me.LabelBody2)
        Me.Panel1.Controls.Add(Me.LabelBody1)
        Me.Panel1.Controls.Add(Me.LabelHeader)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(333, 126)
        Me.Panel1.TabIndex = 6
        '
        'LabelBody3
        '
        Me.LabelBody3.AutoSize = True
        Me.LabelBody3.Location = New System.Drawing.Point(18, 99)
        Me.LabelBody3.Name = "LabelBody3"
        Me.LabelBody3.Size = New System.Drawing.Size(172, 13)
        Me.LabelBody3.TabIndex = 9
        Me.LabelBody3.Text = "Do you want to close the program?"
        '
        'LabelBody2
        '
        Me.LabelBody2.Location = New System.Drawing.Point(18, 54)
        Me.LabelBody2.Name = "LabelBody2"
        Me.LabelBody2.Size = New System.Drawing.Size(303, 45)
        Me.LabelBody2.TabIndex = 8
        Me.LabelBody2.Text = "Your connection will not be secure when application is closed"
        '
        'LabelBody1
        '
        Me.LabelBody1.AutoSize = True
        Me.LabelBody1.Location = New System.Drawing.Point(18, 32)
        Me.LabelBody1.Name = "LabelBody1"
        Me.LabelBody1.Size = New System.Drawing.Size(182, 13)
        Me.LabelBody1.TabIndex = 7
        Me.LabelBody1.Text = "You have chosen to exit this program"
        '
        'LabelHeader
        '
        Me.LabelHeader.AutoSize = True
        Me.LabelHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeader.Location = New System.Drawing.Point(18, 9)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Size = New System.Drawing.Size(35, 16)
        Me.LabelHeader.TabIndex = 5
        Me.LabelHeader.Text = "Quit"
        '
        'KryptonButtonYes
        '
        Me.KryptonButtonYes.Location = New System.Drawing.Point(231, 135)
        Me.KryptonButtonYes.Name = "KryptonButtonYes"
        Me.KryptonButtonYes.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonYes.TabIndex = 7
        Me.KryptonButtonYes.Values.Text = "Yes"
        '
        'KryptonButtonCancel
        '
        Me.KryptonButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.KryptonButtonCancel.Location = New System.Drawing.Point(135, 135)
        Me.KryptonButtonCancel.Name = "KryptonButtonCancel"
        Me.KryptonButtonCancel.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonCancel.TabIndex = 8
        Me.KryptonButtonCancel.Values.Text = "Cancel"
        '
        'dlgSigEnd
        '
        Me.AcceptButton = Me.KryptonButtonYes
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.KryptonButtonCancel
        Me.ClientSize = New System.Drawing.Size(333, 172)
        Me.Controls.Add(Me.KryptonButtonCancel)
        Me.Controls.Add(Me.KryptonButtonYes)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CheckBoxRemember)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSigEnd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBoxRemember As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelHeader As System.Windows.Forms.Label
    Friend WithEvents LabelBody1 As System.Windows.Forms.Label
    Friend WithEvents LabelBody2 As System.Windows.Forms.Label
    Friend WithEvents LabelBody3 As System.Windows.Forms.Label
    Friend WithEvents KryptonButtonYes As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButtonCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
