<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgErrorDescription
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
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.KryptonButtonOk = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButtonDetails = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.LabelCaption = New System.Windows.Forms.Label()
        Me.KryptonGroupBoxDetails = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonTextBoxErrorDetails = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.KryptonGroupBoxDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxDetails.Panel.SuspendLayout()
        Me.KryptonGroupBoxDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.KryptonButtonOk)
        Me.FlowLayoutPanel1.Controls.Add(Me.KryptonButtonDetails)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(71, 91)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(349, 29)
        Me.FlowLayoutPanel1.TabIndex = 5
        '
        'KryptonButtonOk
        '
        Me.KryptonButtonOk.Location = New System.Drawing.Point(256, 3)
        Me.KryptonButtonOk.Name = "KryptonButtonOk"
        Me.KryptonButtonOk.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonOk.TabIndex = 5
        Me.KryptonButtonOk.Values.Text = "Ok"
        '
        'KryptonButtonDetails
        '
        Me.KryptonButtonDetails.Location = New System.Drawing.Point(160, 3)
        Me.KryptonButtonDetails.Name = "KryptonButtonDetails"
        Me.KryptonButtonDetails.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonDetails.TabIndex = 4
        Me.KryptonButtonDetails.Values.Text = "Details >>"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LabelDescription)
        Me.Panel1.Controls.Add(Me.LabelCaption)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(435, 84)
        Me.Panel1.TabIndex = 6
        '
        'LabelDescription
        '
        Me.LabelDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescription.Location = New System.Drawing.Point(9, 30)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(414, 48)
        Me.LabelDescription.TabIndex = 6
        Me.LabelDescription.Text = "Label1"
        '
        'LabelCaption
        '
        Me.LabelCaption.AutoSize = True
        Me.LabelCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCaption.Location = New System.Drawing.Point(9, 9)
        Me.LabelCaption.Name = "LabelCaption"
        Me.LabelCaption.Size = New System.Drawing.Size(45, 13)
        Me.LabelCaption.TabIndex = 5
        Me.LabelCaption.Text = "Label1"
        '
        'KryptonGroupBoxDetails
        '
        Me.KryptonGroupBoxDetails.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.KryptonGroupBoxDetails.Location = New System.Drawing.Point(12, 90)
        Me.KryptonGroupBoxDetails.Name = "KryptonGroupBoxDetails"
        '
        'KryptonGroupBoxDetails.Panel
        '
        Me.KryptonGroupBoxDetails.Panel.Controls.Add(Me.KryptonTextBoxErrorDetails)
        Me.KryptonGroupBoxDetails.Size = New System.Drawing.Size(408, 167)
        Me.KryptonGroupBoxDetails.TabIndex = 7
        Me.KryptonGroupBoxDetails.Values.Heading = "Detailed error message"
        Me.KryptonGroupBoxDetails.Visible = False
        '
        'KryptonTextBoxErrorDetails
        '
        Me.KryptonTextBoxErrorDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonTextBoxErrorDetails.InputControlStyle = ComponentFactory.Krypton.Toolkit.InputControlStyle.Custom1
        Me.KryptonTextBoxErrorDetails.Location = New System.Drawing.Point(0, 0)
        Me.KryptonTextBoxErrorDetails.Multiline = True
        Me.KryptonTextBoxErrorDetails.Name = "KryptonTextBoxErrorDetails"
        Me.KryptonTextBoxErrorDetails.ReadOnly = True
        Me.KryptonTextBoxErrorDetails.Size = New System.Drawing.Size(404, 143)
        Me.KryptonTextBoxErrorDetails.TabIndex = 0
        '
        'dlgErrorDescription
        '
        Me.AcceptButton = Me.KryptonButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 132)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.KryptonGroupBoxDetails)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgErrorDescription"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Felmeddelande"
        Me.TopMost = True
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.KryptonGroupBoxDetails.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxDetails.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents LabelCaption As System.Windows.Forms.Label
    Friend WithEvents KryptonGroupBoxDetails As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonTextBoxErrorDetails As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonButtonOk As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButtonDetails As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
