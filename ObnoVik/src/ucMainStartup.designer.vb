<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMainStartup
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
        Me.GroupBoxConnection = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAutomaticReconnect = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSettingsAutoconnect = New System.Windows.Forms.CheckBox()
        Me.GroupBoxAutostart = New System.Windows.Forms.GroupBox()
        Me.CheckBoxSettingsApplicationAutostart = New System.Windows.Forms.CheckBox()
        Me.GroupBoxConnection.SuspendLayout()
        Me.GroupBoxAutostart.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxConnection
        '
        Me.GroupBoxConnection.Controls.Add(Me.CheckBoxAutomaticReconnect)
        Me.GroupBoxConnection.Controls.Add(Me.CheckBoxSettingsAutoconnect)
        Me.GroupBoxConnection.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxConnection.Location = New System.Drawing.Point(0, 50)
        Me.GroupBoxConnection.Name = "GroupBoxConnection"
        Me.GroupBoxConnection.Size = New System.Drawing.Size(491, 100)
        Me.GroupBoxConnection.TabIndex = 25
        Me.GroupBoxConnection.TabStop = False
        Me.GroupBoxConnection.Text = "Connection"
        '
        'CheckBoxAutomaticReconnect
        '
        Me.CheckBoxAutomaticReconnect.AutoSize = True
        Me.CheckBoxAutomaticReconnect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxAutomaticReconnect.Location = New System.Drawing.Point(6, 47)
        Me.CheckBoxAutomaticReconnect.Name = "CheckBoxAutomaticReconnect"
        Me.CheckBoxAutomaticReconnect.Size = New System.Drawing.Size(243, 17)
        Me.CheckBoxAutomaticReconnect.TabIndex = 1
        Me.CheckBoxAutomaticReconnect.Text = "Reconnect automatically on connection failure"
        Me.CheckBoxAutomaticReconnect.UseVisualStyleBackColor = True
        '
        'CheckBoxSettingsAutoconnect
        '
        Me.CheckBoxSettingsAutoconnect.AutoSize = True
        Me.CheckBoxSettingsAutoconnect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxSettingsAutoconnect.Location = New System.Drawing.Point(6, 24)
        Me.CheckBoxSettingsAutoconnect.Name = "CheckBoxSettingsAutoconnect"
        Me.CheckBoxSettingsAutoconnect.Size = New System.Drawing.Size(178, 17)
        Me.CheckBoxSettingsAutoconnect.TabIndex = 0
        Me.CheckBoxSettingsAutoconnect.Text = "Connect automatically on startup"
        Me.CheckBoxSettingsAutoconnect.UseVisualStyleBackColor = True
        '
        'GroupBoxAutostart
        '
        Me.GroupBoxAutostart.Controls.Add(Me.CheckBoxSettingsApplicationAutostart)
        Me.GroupBoxAutostart.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxAutostart.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxAutostart.Name = "GroupBoxAutostart"
        Me.GroupBoxAutostart.Size = New System.Drawing.Size(491, 50)
        Me.GroupBoxAutostart.TabIndex = 26
        Me.GroupBoxAutostart.TabStop = False
        Me.GroupBoxAutostart.Text = "Autostart"
        '
        'CheckBoxSettingsApplicationAutostart
        '
        Me.CheckBoxSettingsApplicationAutostart.AutoSize = True
        Me.CheckBoxSettingsApplicationAutostart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxSettingsApplicationAutostart.Location = New System.Drawing.Point(6, 24)
        Me.CheckBoxSettingsApplicationAutostart.Name = "CheckBoxSettingsApplicationAutostart"
        Me.CheckBoxSettingsApplicationAutostart.Size = New System.Drawing.Size(159, 17)
        Me.CheckBoxSettingsApplicationAutostart.TabIndex = 0
        Me.CheckBoxSettingsApplicationAutostart.Text = "Start client on system startup"
        Me.CheckBoxSettingsApplicationAutostart.UseVisualStyleBackColor = True
        '
        'ucMainStartup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBoxConnection)
        Me.Controls.Add(Me.GroupBoxAutostart)
        Me.Name = "ucMainStartup"
        Me.Size = New System.Drawing.Size(491, 284)
        Me.GroupBoxConnection.ResumeLayout(False)
        Me.GroupBoxConnection.PerformLayout()
        Me.GroupBoxAutostart.ResumeLayout(False)
        Me.GroupBoxAutostart.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxConnection As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSettingsAutoconnect As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxAutostart As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSettingsApplicationAutostart As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutomaticReconnect As System.Windows.Forms.CheckBox
End Class
