<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAddProcess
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
        Me.GroupBoxWithSelectedApp = New System.Windows.Forms.GroupBox()
        Me.CheckBoxOpen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxClose = New System.Windows.Forms.CheckBox()
        Me.LabelSelect = New System.Windows.Forms.Label()
        Me.ButtonSelectFile = New System.Windows.Forms.Button()
        Me.TextBoxFile = New System.Windows.Forms.TextBox()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.LabelHeader = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.KryptonButtonCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButtonOk = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Panel1.SuspendLayout()
        Me.GroupBoxWithSelectedApp.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBoxWithSelectedApp)
        Me.Panel1.Controls.Add(Me.LabelSelect)
        Me.Panel1.Controls.Add(Me.ButtonSelectFile)
        Me.Panel1.Controls.Add(Me.TextBoxFile)
        Me.Panel1.Controls.Add(Me.LabelDescription)
        Me.Panel1.Controls.Add(Me.LabelHeader)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(418, 209)
        Me.Panel1.TabIndex = 0
        '
        'GroupBoxWithSelectedApp
        '
        Me.GroupBoxWithSelectedApp.Controls.Add(Me.CheckBoxOpen)
        Me.GroupBoxWithSelectedApp.Controls.Add(Me.CheckBoxClose)
        Me.GroupBoxWithSelectedApp.Location = New System.Drawing.Point(59, 114)
        Me.GroupBoxWithSelectedApp.Name = "GroupBoxWithSelectedApp"
        Me.GroupBoxWithSelectedApp.Size = New System.Drawing.Size(292, 68)
        Me.GroupBoxWithSelectedApp.TabIndex = 5
        Me.GroupBoxWithSelectedApp.TabStop = False
        Me.GroupBoxWithSelectedApp.Text = "With selected program"
        '
        'CheckBoxOpen
        '
        Me.CheckBoxOpen.AutoSize = True
        Me.CheckBoxOpen.Location = New System.Drawing.Point(6, 42)
        Me.CheckBoxOpen.Name = "CheckBoxOpen"
        Me.CheckBoxOpen.Size = New System.Drawing.Size(178, 17)
        Me.CheckBoxOpen.TabIndex = 3
        Me.CheckBoxOpen.Text = "Start when connection is secure"
        Me.CheckBoxOpen.UseVisualStyleBackColor = True
        '
        'CheckBoxClose
        '
        Me.CheckBoxClose.AutoSize = True
        Me.CheckBoxClose.Location = New System.Drawing.Point(6, 19)
        Me.CheckBoxClose.Name = "CheckBoxClose"
        Me.CheckBoxClose.Size = New System.Drawing.Size(194, 17)
        Me.CheckBoxClose.TabIndex = 2
        Me.CheckBoxClose.Text = "Close when connection is unsecure"
        Me.CheckBoxClose.UseVisualStyleBackColor = True
        '
        'LabelSelect
        '
        Me.LabelSelect.Location = New System.Drawing.Point(3, 85)
        Me.LabelSelect.Name = "LabelSelect"
        Me.LabelSelect.Size = New System.Drawing.Size(120, 13)
        Me.LabelSelect.TabIndex = 4
        Me.LabelSelect.Text = "Select an application"
        Me.LabelSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonSelectFile
        '
        Me.ButtonSelectFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSelectFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSelectFile.Image = My.Resources.Resources.folder
        Me.ButtonSelectFile.Location = New System.Drawing.Point(329, 83)
        Me.ButtonSelectFile.Name = "ButtonSelectFile"
        Me.ButtonSelectFile.Size = New System.Drawing.Size(22, 25)
        Me.ButtonSelectFile.TabIndex = 3
        Me.ButtonSelectFile.UseVisualStyleBackColor = True
        '
        'TextBoxFile
        '
        Me.TextBoxFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFile.Location = New System.Drawing.Point(129, 83)
        Me.TextBoxFile.Name = "TextBoxFile"
        Me.TextBoxFile.Size = New System.Drawing.Size(194, 20)
        Me.TextBoxFile.TabIndex = 2
        '
        'LabelDescription
        '
        Me.LabelDescription.AutoSize = True
        Me.LabelDescription.Location = New System.Drawing.Point(12, 37)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(344, 13)
        Me.LabelDescription.TabIndex = 1
        Me.LabelDescription.Text = "Add a program to be started or terminated on connection/disconnection"
        '
        'LabelHeader
        '
        Me.LabelHeader.AutoSize = True
        Me.LabelHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeader.Location = New System.Drawing.Point(11, 8)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Size = New System.Drawing.Size(127, 20)
        Me.LabelHeader.TabIndex = 0
        Me.LabelHeader.Text = "Add program..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'KryptonButtonCancel
        '
        Me.KryptonButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.KryptonButtonCancel.Location = New System.Drawing.Point(202, 224)
        Me.KryptonButtonCancel.Name = "KryptonButtonCancel"
        Me.KryptonButtonCancel.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonCancel.TabIndex = 3
        Me.KryptonButtonCancel.Values.Text = "Cancel"
        '
        'KryptonButtonOk
        '
        Me.KryptonButtonOk.Enabled = False
        Me.KryptonButtonOk.Location = New System.Drawing.Point(298, 222)
        Me.KryptonButtonOk.Name = "KryptonButtonOk"
        Me.KryptonButtonOk.Size = New System.Drawing.Size(108, 25)
        Me.KryptonButtonOk.TabIndex = 4
        Me.KryptonButtonOk.Values.Text = "Add program"
        '
        'dlgAddProcess
        '
        Me.AcceptButton = Me.KryptonButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.KryptonButtonCancel
        Me.ClientSize = New System.Drawing.Size(418, 259)
        Me.Controls.Add(Me.KryptonButtonOk)
        Me.Controls.Add(Me.KryptonButtonCancel)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAddProcess"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add program..."
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBoxWithSelectedApp.ResumeLayout(False)
        Me.GroupBoxWithSelectedApp.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelHeader As System.Windows.Forms.Label
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonSelectFile As System.Windows.Forms.Button
    Friend WithEvents TextBoxFile As System.Windows.Forms.TextBox
    Friend WithEvents LabelSelect As System.Windows.Forms.Label
    Friend WithEvents GroupBoxWithSelectedApp As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxOpen As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxClose As System.Windows.Forms.CheckBox
    Friend WithEvents KryptonButtonCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButtonOk As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
