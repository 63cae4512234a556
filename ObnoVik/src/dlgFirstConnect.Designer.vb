<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgFirstConnect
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelBody3 = New System.Windows.Forms.Label()
        Me.LabelBody2 = New System.Windows.Forms.Label()
        Me.LabelBody1 = New System.Windows.Forms.Label()
        Me.LabelHeader = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.KryptonButtonYes = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButtonNo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LabelBody3)
        Me.Panel1.Controls.Add(Me.LabelBody2)
        Me.Panel1.Controls.Add(Me.LabelBody1)
        Me.Panel1.Controls.Add(Me.LabelHeader)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 116)
        Me.Panel1.TabIndex = 5
        '
        'LabelBody3
        '
        Me.LabelBody3.Location = New System.Drawing.Point(94, 74)
        Me.LabelBody3.Name = "LabelBody3"
        Me.LabelBody3.Size = New System.Drawing.Size(311, 39)
        Me.LabelBody3.TabIndex = 9
        Me.LabelBody3.Text = "Do you want this service to automaticly connect in the future?"
        '
        'LabelBody2
        '
        Me.LabelBody2.AutoSize = True
        Me.LabelBody2.Location = New System.Drawing.Point(93, 51)
        Me.LabelBody2.Name = "LabelBody2"
        Me.LabelBody2.Size = New System.Drawing.Size(208, 13)
        Me.LabelBody2.TabIndex = 8
        Me.LabelBody2.Text = "Your connection is secure and anonymous"
        '
        'LabelBody1
        '
        Me.LabelBody1.AutoSize = True
        Me.LabelBody1.Location = New System.Drawing.Point(94, 32)
        Me.LabelBody1.Name = "LabelBody1"
        Me.LabelBody1.Size = New System.Drawing.Size(191, 13)
        Me.LabelBody1.TabIndex = 7
        Me.LabelBody1.Text = "You are now connected to BelreVel"
        '
        'LabelHeader
        '
        Me.LabelHeader.AutoSize = True
        Me.LabelHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeader.Location = New System.Drawing.Point(94, 12)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Size = New System.Drawing.Size(99, 13)
        Me.LabelHeader.TabIndex = 6
        Me.LabelHeader.Text = "Congratulations!"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.ui_icon_vpn
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'KryptonButtonYes
        '
        Me.KryptonButtonYes.Location = New System.Drawing.Point(83, 130)
        Me.KryptonButtonYes.Name = "KryptonButtonYes"
        Me.KryptonButtonYes.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonYes.TabIndex = 6
        Me.KryptonButtonYes.Values.Text = "Yes"
        '
        'KryptonButtonNo
        '
        Me.KryptonButtonNo.Location = New System.Drawing.Point(179, 130)
        Me.KryptonButtonNo.Name = "KryptonButtonNo"
        Me.KryptonButtonNo.Size = New System.Drawing.Size(217, 25)
        Me.KryptonButtonNo.TabIndex = 7
        Me.KryptonButtonNo.Values.Text = "No, let me connect manually"
        '
        'dlgFirstConnect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 167)
        Me.Controls.Add(Me.KryptonButtonNo)
        Me.Controls.Add(Me.KryptonButtonYes)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgFirstConnect"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "You are now connected"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelHeader As System.Windows.Forms.Label
    Friend WithEvents LabelBody3 As System.Windows.Forms.Label
    Friend WithEvents LabelBody2 As System.Windows.Forms.Label
    Friend WithEvents LabelBody1 As System.Windows.Forms.Label
    Friend WithEvents KryptonButtonYes As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButtonNo As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
