<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMainTAPDrivers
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonReinstallTAPDrivers = New System.Windows.Forms.Button
        Me.LabelHeader = New System.Windows.Forms.Label
        Me.LabelBody1 = New System.Windows.Forms.Label
        Me.LabelBody2 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonReinstallTAPDrivers)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 210)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(550, 35)
        Me.Panel1.TabIndex = 31
        '
        'ButtonReinstallTAPDrivers
        '
        Me.ButtonReinstallTAPDrivers.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReinstallTAPDrivers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonReinstallTAPDrivers.Location = New System.Drawing.Point(355, 9)
        Me.ButtonReinstallTAPDrivers.Name = "ButtonReinstallTAPDrivers"
        Me.ButtonReinstallTAPDrivers.Size = New System.Drawing.Size(192, 23)
        Me.ButtonReinstallTAPDrivers.TabIndex = 1
        Me.ButtonReinstallTAPDrivers.Text = "Reinstall TAP drivers"
        Me.ButtonReinstallTAPDrivers.UseVisualStyleBackColor = True
        '
        'LabelHeader
        '
        Me.LabelHeader.AutoSize = True
        Me.LabelHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeader.Location = New System.Drawing.Point(3, 0)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Size = New System.Drawing.Size(108, 24)
        Me.LabelHeader.TabIndex = 32
        Me.LabelHeader.Text = "TAP drivers"
        '
        'LabelBody1
        '
        Me.LabelBody1.AutoSize = True
        Me.LabelBody1.Location = New System.Drawing.Point(4, 33)
        Me.LabelBody1.Name = "LabelBody1"
        Me.LabelBody1.Size = New System.Drawing.Size(528, 13)
        Me.LabelBody1.TabIndex = 34
        Me.LabelBody1.Text = "TAP (Test Access Port) is the virtual network adapter that bridge your internet c" & _
            "onnection and our VPN service"
        '
        'LabelBody2
        '
        Me.LabelBody2.AutoSize = True
        Me.LabelBody2.Location = New System.Drawing.Point(4, 55)
        Me.LabelBody2.Name = "LabelBody2"
        Me.LabelBody2.Size = New System.Drawing.Size(534, 13)
        Me.LabelBody2.TabIndex = 35
        Me.LabelBody2.Text = "On rare occasions you may experience technical problems with the TAP drivers, fro" & _
            "m here you can reinstall them"
        '
        'ucMainTAPDrivers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelBody2)
        Me.Controls.Add(Me.LabelBody1)
        Me.Controls.Add(Me.LabelHeader)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ucMainTAPDrivers"
        Me.Size = New System.Drawing.Size(550, 245)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonReinstallTAPDrivers As System.Windows.Forms.Button
    Friend WithEvents LabelHeader As System.Windows.Forms.Label
    Friend WithEvents LabelBody1 As System.Windows.Forms.Label
    Friend WithEvents LabelBody2 As System.Windows.Forms.Label

End Class
