<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFirstRun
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
        Me.LabelBody2 = New System.Windows.Forms.Label()
        Me.LabelBody1 = New System.Windows.Forms.Label()
        Me.LabelBody3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelHeader = New System.Windows.Forms.Label()
        Me.LabelLanguage = New System.Windows.Forms.Label()
        Me.ComboBoxLanguage = New System.Windows.Forms.ComboBox()
        Me.KryptonButtonYes = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButtonCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LabelBody2)
        Me.Panel1.Controls.Add(Me.LabelBody1)
        Me.Panel1.Controls.Add(Me.LabelBody3)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.LabelHeader)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(590, 221)
        Me.Panel1.TabIndex = 0
        '
        'LabelBody2
        '
        Me.LabelBody2.AutoSize = True
        Me.LabelBody2.Location = New System.Drawing.Point(21, 69)
        Me.LabelBody2.Name = "LabelBody2"
        Me.LabelBody2.Size = New System.Drawing.Size(192, 13)
        Me.LabelBody2.TabIndex = 5
        Me.LabelBody2.Text = "You can find the icon in the system tray"
        '
        'LabelBody1
        '
        Me.LabelBody1.AutoSize = True
        Me.LabelBody1.Location = New System.Drawing.Point(21, 45)
        Me.LabelBody1.Name = "LabelBody1"
        Me.LabelBody1.Size = New System.Drawing.Size(215, 13)
        Me.LabelBody1.TabIndex = 4
        Me.LabelBody1.Text = "Congratulations, BelreVel is now installed"
        '
        'LabelBody3
        '
        Me.LabelBody3.AutoSize = True
        Me.LabelBody3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBody3.Location = New System.Drawing.Point(21, 194)
        Me.LabelBody3.Name = "LabelBody3"
        Me.LabelBody3.Size = New System.Drawing.Size(190, 13)
        Me.LabelBody3.TabIndex = 3
        Me.LabelBody3.Text = "Would you like to connect now?"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.firsttimerun
        Me.PictureBox1.Location = New System.Drawing.Point(327, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(250, 196)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LabelHeader
        '
        Me.LabelHeader.AutoSize = True
        Me.LabelHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeader.Location = New System.Drawing.Point(21, 17)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Size = New System.Drawing.Size(163, 13)
        Me.LabelHeader.TabIndex = 0
        Me.LabelHeader.Text = "BelreVel is now installed"
        '
        'LabelLanguage
        '
        Me.LabelLanguage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLanguage.AutoSize = True
        Me.LabelLanguage.Location = New System.Drawing.Point(387, 234)
        Me.LabelLanguage.Name = "LabelLanguage"
        Me.LabelLanguage.Size = New System.Drawing.Size(55, 13)
        Me.LabelLanguage.TabIndex = 3
        Me.LabelLanguage.Text = "Language"
        '
        'ComboBoxLanguage
        '
        Me.ComboBoxLanguage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLanguage.FormattingEnabled = True
        Me.ComboBoxLanguage.Location = New System.Drawing.Point(390, 250)
        Me.ComboBoxLanguage.Name = "ComboBoxLanguage"
        Me.ComboBoxLanguage.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxLanguage.TabIndex = 8
        '
        'KryptonButtonYes
        '
        Me.KryptonButtonYes.Location = New System.Drawing.Point(12, 246)
        Me.KryptonButtonYes.Name = "KryptonButtonYes"
        Me.KryptonButtonYes.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonYes.TabIndex = 9
        Me.KryptonButtonYes.Values.Text = "Yes"
        '
        'KryptonButtonCancel
        '
        Me.KryptonButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.KryptonButtonCancel.Location = New System.Drawing.Point(108, 246)
        Me.KryptonButtonCancel.Name = "KryptonButtonCancel"
        Me.KryptonButtonCancel.Size = New System.Drawing.Size(239, 25)
        Me.KryptonButtonCancel.TabIndex = 10
        Me.KryptonButtonCancel.Values.Text = "Nej, jag väljer själv när jag vill ansluta"
        '
        'frmFirstRun
        '
        Me.AcceptButton = Me.KryptonButtonYes
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.KryptonButtonCancel
        Me.ClientSize = New System.Drawing.Size(590, 290)
        Me.Controls.Add(Me.KryptonButtonCancel)
        Me.Controls.Add(Me.KryptonButtonYes)
        Me.Controls.Add(Me.ComboBoxLanguage)
        Me.Controls.Add(Me.LabelLanguage)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFirstRun"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BelreVel is now installed"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelHeader As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelBody3 As System.Windows.Forms.Label
    Friend WithEvents LabelBody1 As System.Windows.Forms.Label
    Friend WithEvents LabelBody2 As System.Windows.Forms.Label
    Friend WithEvents LabelLanguage As System.Windows.Forms.Label
    Friend WithEvents ComboBoxLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents KryptonButtonYes As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButtonCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
