<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMainUserInterface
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
        Me.GroupBoxInterface = New System.Windows.Forms.GroupBox
        Me.CheckBoxShowNotifications = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBoxLanguage = New System.Windows.Forms.ComboBox
        Me.GroupBoxInterface.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxInterface
        '
        Me.GroupBoxInterface.Controls.Add(Me.CheckBoxShowNotifications)
        Me.GroupBoxInterface.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxInterface.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxInterface.Name = "GroupBoxInterface"
        Me.GroupBoxInterface.Size = New System.Drawing.Size(431, 58)
        Me.GroupBoxInterface.TabIndex = 21
        Me.GroupBoxInterface.TabStop = False
        Me.GroupBoxInterface.Text = "Interface / language"
        '
        'CheckBoxShowNotifications
        '
        Me.CheckBoxShowNotifications.AutoSize = True
        Me.CheckBoxShowNotifications.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxShowNotifications.Location = New System.Drawing.Point(6, 24)
        Me.CheckBoxShowNotifications.Name = "CheckBoxShowNotifications"
        Me.CheckBoxShowNotifications.Size = New System.Drawing.Size(117, 17)
        Me.CheckBoxShowNotifications.TabIndex = 0
        Me.CheckBoxShowNotifications.Text = "Display notifications"
        Me.CheckBoxShowNotifications.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBoxLanguage)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(431, 56)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Language"
        '
        'ComboBoxLanguage
        '
        Me.ComboBoxLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLanguage.FormattingEnabled = True
        Me.ComboBoxLanguage.Location = New System.Drawing.Point(6, 19)
        Me.ComboBoxLanguage.Name = "ComboBoxLanguage"
        Me.ComboBoxLanguage.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxLanguage.TabIndex = 9
        '
        'ucMainUserInterface
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBoxInterface)
        Me.Name = "ucMainUserInterface"
        Me.Size = New System.Drawing.Size(431, 150)
        Me.GroupBoxInterface.ResumeLayout(False)
        Me.GroupBoxInterface.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxInterface As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxShowNotifications As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxLanguage As System.Windows.Forms.ComboBox

End Class
