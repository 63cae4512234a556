<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCountrySelection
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
        Me.KryptonGroupBoxCountrySelection = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonRadioButtonXX = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonNL = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUK = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonCH = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUS = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonFR = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonDE = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonSE = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonGroupBoxDescription = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabelInformationContents = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        CType(Me.KryptonGroupBoxCountrySelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxCountrySelection.Panel.SuspendLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxDescription.Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonGroupBoxCountrySelection
        '
        Me.KryptonGroupBoxCountrySelection.Controls.Add(Me.KryptonGroupBoxCountrySelection.Panel)
        Me.KryptonGroupBoxCountrySelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonGroupBoxCountrySelection.GroupBackStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxCountrySelection.Location = New System.Drawing.Point(10, 53)
        Me.KryptonGroupBoxCountrySelection.Name = "KryptonGroupBoxCountrySelection"
        Me.KryptonGroupBoxCountrySelection.Size = New System.Drawing.Size(695, 335)
        Me.KryptonGroupBoxCountrySelection.TabIndex = 28
        Me.KryptonGroupBoxCountrySelection.Values.Heading = "Country selection"
        Me.KryptonGroupBoxCountrySelection.Values.Image = My.Resources.Resources.ico_globe
        '
        'KryptonGroupBoxCountrySelection.Panel
        '
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonXX)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonNL)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUK)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonCH)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUS)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonFR)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonDE)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonSE)
        '
        'KryptonRadioButtonXX
        '
        Me.KryptonRadioButtonXX.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonRadioButtonXX.Location = New System.Drawing.Point(8, 182)
        Me.KryptonRadioButtonXX.Name = "KryptonRadioButtonXX"
        Me.KryptonRadioButtonXX.Size = New System.Drawing.Size(675, 26)
        Me.KryptonRadioButtonXX.TabIndex = 5
        Me.KryptonRadioButtonXX.Values.Image = My.Resources.Resources.ico_unknown
        Me.KryptonRadioButtonXX.Values.Text = "Random"
        '
        'KryptonRadioButtonNL
        '
        Me.KryptonRadioButtonNL.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonRadioButtonNL.Location = New System.Drawing.Point(8, 156)
        Me.KryptonRadioButtonNL.Name = "KryptonRadioButtonNL"
        Me.KryptonRadioButtonNL.Size = New System.Drawing.Size(675, 26)
        Me.KryptonRadioButtonNL.TabIndex = 4
        Me.KryptonRadioButtonNL.Values.Image = My.Resources.Resources.flag_netherlands
        Me.KryptonRadioButtonNL.Values.Text = "Netherlands"
        '
        'KryptonRadioButtonUK
        '
        Me.KryptonRadioButtonUK.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonRadioButtonUK.Location = New System.Drawing.Point(8, 130)
        Me.KryptonRadioButtonUK.Name = "KryptonRadioButtonUK"
        Me.KryptonRadioButtonUK.Size = New System.Drawing.Size(675, 26)
        Me.KryptonRadioButtonUK.TabIndex = 4
        Me.KryptonRadioButtonUK.Values.Image = My.Resources.Resources.flag_uk_24
        Me.KryptonRadioButtonUK.Values.Text = "United Kingdom"
        '
        'KryptonRadioButtonCH
        '
        Me.KryptonRadioButtonCH.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonRadioButtonCH.Location = New System.Drawing.Point(8, 104)
        Me.KryptonRadioButtonCH.Name = "KryptonRadioButtonCH"
        Me.KryptonRadioButtonCH.Size = New System.Drawing.Size(675, 26)
        Me.KryptonRadioButtonCH.TabIndex = 3
        Me.KryptonRadioButtonCH.Values.Image = My.Resources.Resources.flag_schweiz
        Me.KryptonRadioButtonCH.Values.Text = "Switzerland"
        '
        'KryptonRadioButtonUS
        '
        Me.KryptonRadioButtonUS.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonRadioButtonUS.Location = New System.Drawing.Point(8, 78)
        Me.KryptonRadioButtonUS.Name = "KryptonRadioButtonUS"
        Me.KryptonRadioButtonUS.Size = New System.Drawing.Size(675, 26)
        Me.KryptonRadioButtonUS.TabIndex = 2
        Me.KryptonRadioButtonUS.Values.Image = My.Resources.Resources.USA_flag_24
        Me.KryptonRadioButtonUS.Values.Text = "United States of America"
        '
        'KryptonRadioButtonFR
        '
        Me.KryptonRadioButtonFR.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonRadioButtonFR.Location = New System.Drawing.Point(8, 52)
        Me.KryptonRadioButtonFR.Name = "KryptonRadioButtonFR"
        Me.KryptonRadioButtonFR.Size = New System.Drawing.Size(675, 26)
        Me.KryptonRadioButtonFR.TabIndex = 2
        Me.KryptonRadioButtonFR.Values.Image = My.Resources.Resources.flag_france
        Me.KryptonRadioButtonFR.Values.Text = "France"
        '
        'KryptonRadioButtonDE
        '
        Me.KryptonRadioButtonDE.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonRadioButtonDE.Location = New System.Drawing.Point(8, 26)
        Me.KryptonRadioButtonDE.Name = "KryptonRadioButtonDE"
        Me.KryptonRadioButtonDE.Size = New System.Drawing.Size(675, 26)
        Me.KryptonRadioButtonDE.TabIndex = 2
        Me.KryptonRadioButtonDE.Values.Image = My.Resources.Resources.flag_germany
        Me.KryptonRadioButtonDE.Values.Text = "Germany"
        '
        'KryptonRadioButtonSE
        '
        Me.KryptonRadioButtonSE.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonRadioButtonSE.Location = New System.Drawing.Point(8, 0)
        Me.KryptonRadioButtonSE.Name = "KryptonRadioButtonSE"
        Me.KryptonRadioButtonSE.Size = New System.Drawing.Size(675, 26)
        Me.KryptonRadioButtonSE.TabIndex = 1
        Me.KryptonRadioButtonSE.Values.Image = My.Resources.Resources.flag_sweden
        Me.KryptonRadioButtonSE.Values.Text = "Sweden (default)"
        '
        'KryptonGroupBoxDescription
        '
        Me.KryptonGroupBoxDescription.Controls.Add(Me.KryptonGroupBoxDescription.Panel)
        Me.KryptonGroupBoxDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxDescription.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundList
        Me.KryptonGroupBoxDescription.Location = New System.Drawing.Point(10, 0)
        Me.KryptonGroupBoxDescription.Name = "KryptonGroupBoxDescription"
        Me.KryptonGroupBoxDescription.Size = New System.Drawing.Size(695, 53)
        Me.KryptonGroupBoxDescription.TabIndex = 34
        Me.KryptonGroupBoxDescription.Values.Heading = "Information"
        Me.KryptonGroupBoxDescription.Values.Image = My.Resources.Resources.help
        '
        'KryptonGroupBoxDescription.Panel
        '
        Me.KryptonGroupBoxDescription.Panel.Controls.Add(Me.KryptonLabelInformationContents)
        '
        'KryptonLabelInformationContents
        '
        Me.KryptonLabelInformationContents.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabelInformationContents.Name = "KryptonLabelInformationContents"
        Me.KryptonLabelInformationContents.Size = New System.Drawing.Size(438, 20)
        Me.KryptonLabelInformationContents.TabIndex = 28
        Me.KryptonLabelInformationContents.Values.Text = "Selects which geographic location you want your connection to route through."
        '
        'ucCountrySelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.KryptonGroupBoxCountrySelection)
        Me.Controls.Add(Me.KryptonGroupBoxDescription)
        Me.Name = "ucCountrySelection"
        Me.Padding = New System.Windows.Forms.Padding(10, 0, 10, 10)
        Me.Size = New System.Drawing.Size(715, 398)
        Me.KryptonGroupBoxCountrySelection.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxCountrySelection.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxCountrySelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxDescription.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxDescription.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents KryptonGroupBoxCountrySelection As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Private WithEvents KryptonRadioButtonSE As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonGroupBoxDescription As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Private WithEvents KryptonLabelInformationContents As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents KryptonRadioButtonUS As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonDE As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonCH As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonNL As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUK As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonXX As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonFR As ComponentFactory.Krypton.Toolkit.KryptonRadioButton

End Class
