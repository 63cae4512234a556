<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTVStations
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
        Me.KryptonGroupBoxSweden = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonGroupBoxDescription = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonLabelInformation = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLinkLabelSVTPlay = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.KryptonGroupBoxUnitedStates = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonLinkLabelHuluTV = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.KryptonLinkLabelTV4Play = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.KryptonLinkLabelTV6Play = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.KryptonLinkLabelNETFLIX = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        CType(Me.KryptonGroupBoxSweden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxSweden.Panel.SuspendLayout()
        Me.KryptonGroupBoxSweden.SuspendLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxDescription.Panel.SuspendLayout()
        Me.KryptonGroupBoxDescription.SuspendLayout()
        CType(Me.KryptonGroupBoxUnitedStates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxUnitedStates.Panel.SuspendLayout()
        Me.KryptonGroupBoxUnitedStates.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonGroupBoxSweden
        '
        Me.KryptonGroupBoxSweden.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxSweden.GroupBackStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxSweden.Location = New System.Drawing.Point(10, 53)
        Me.KryptonGroupBoxSweden.Name = "KryptonGroupBoxSweden"
        '
        'KryptonGroupBoxSweden.Panel
        '
        Me.KryptonGroupBoxSweden.Panel.Controls.Add(Me.KryptonLinkLabelTV6Play)
        Me.KryptonGroupBoxSweden.Panel.Controls.Add(Me.KryptonLinkLabelTV4Play)
        Me.KryptonGroupBoxSweden.Panel.Controls.Add(Me.KryptonLinkLabelSVTPlay)
        Me.KryptonGroupBoxSweden.Panel.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.KryptonGroupBoxSweden.Size = New System.Drawing.Size(695, 115)
        Me.KryptonGroupBoxSweden.TabIndex = 28
        Me.KryptonGroupBoxSweden.Values.Heading = "Sweden"
        Me.KryptonGroupBoxSweden.Values.Image = My.Resources.Resources.flag_sweden
        '
        'KryptonGroupBoxDescription
        '
        Me.KryptonGroupBoxDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxDescription.GroupBackStyle = CType(0, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxDescription.Location = New System.Drawing.Point(10, 0)
        Me.KryptonGroupBoxDescription.Name = "KryptonGroupBoxDescription"
        '
        'KryptonGroupBoxDescription.Panel
        '
        Me.KryptonGroupBoxDescription.Panel.Controls.Add(Me.KryptonLabelInformation)
        Me.KryptonGroupBoxDescription.Size = New System.Drawing.Size(695, 53)
        Me.KryptonGroupBoxDescription.TabIndex = 34
        Me.KryptonGroupBoxDescription.Values.Heading = "Information"
        Me.KryptonGroupBoxDescription.Values.Image = My.Resources.Resources.help
        '
        'KryptonLabelInformation
        '
        Me.KryptonLabelInformation.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabelInformation.Name = "KryptonLabelInformation"
        Me.KryptonLabelInformation.Size = New System.Drawing.Size(329, 20)
        Me.KryptonLabelInformation.TabIndex = 28
        Me.KryptonLabelInformation.Values.Text = "Television, movies, series, documentaries over the internet."
        '
        'KryptonLinkLabelSVTPlay
        '
        Me.KryptonLinkLabelSVTPlay.Location = New System.Drawing.Point(11, 3)
        Me.KryptonLinkLabelSVTPlay.Name = "KryptonLinkLabelSVTPlay"
        Me.KryptonLinkLabelSVTPlay.Size = New System.Drawing.Size(57, 20)
        Me.KryptonLinkLabelSVTPlay.TabIndex = 0
        Me.KryptonLinkLabelSVTPlay.Values.Text = "SVT Play"
        '
        'KryptonGroupBoxUnitedStates
        '
        Me.KryptonGroupBoxUnitedStates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonGroupBoxUnitedStates.GroupBackStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxUnitedStates.Location = New System.Drawing.Point(10, 168)
        Me.KryptonGroupBoxUnitedStates.Name = "KryptonGroupBoxUnitedStates"
        '
        'KryptonGroupBoxUnitedStates.Panel
        '
        Me.KryptonGroupBoxUnitedStates.Panel.Controls.Add(Me.KryptonLinkLabelNETFLIX)
        Me.KryptonGroupBoxUnitedStates.Panel.Controls.Add(Me.KryptonLinkLabelHuluTV)
        Me.KryptonGroupBoxUnitedStates.Panel.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.KryptonGroupBoxUnitedStates.Size = New System.Drawing.Size(695, 220)
        Me.KryptonGroupBoxUnitedStates.TabIndex = 35
        Me.KryptonGroupBoxUnitedStates.Values.Heading = "United States of America"
        Me.KryptonGroupBoxUnitedStates.Values.Image = My.Resources.Resources.USA_flag_24
        '
        'KryptonLinkLabelHuluTV
        '
        Me.KryptonLinkLabelHuluTV.Location = New System.Drawing.Point(11, 3)
        Me.KryptonLinkLabelHuluTV.Name = "KryptonLinkLabelHuluTV"
        Me.KryptonLinkLabelHuluTV.Size = New System.Drawing.Size(54, 20)
        Me.KryptonLinkLabelHuluTV.TabIndex = 0
        Me.KryptonLinkLabelHuluTV.Values.Text = "Hulu TV"
        '
        'KryptonLinkLabelTV4Play
        '
        Me.KryptonLinkLabelTV4Play.Location = New System.Drawing.Point(11, 29)
        Me.KryptonLinkLabelTV4Play.Name = "KryptonLinkLabelTV4Play"
        Me.KryptonLinkLabelTV4Play.Size = New System.Drawing.Size(57, 20)
        Me.KryptonLinkLabelTV4Play.TabIndex = 1
        Me.KryptonLinkLabelTV4Play.Values.Text = "TV4 Play"
        '
        'KryptonLinkLabelTV6Play
        '
        Me.KryptonLinkLabelTV6Play.Location = New System.Drawing.Point(11, 55)
        Me.KryptonLinkLabelTV6Play.Name = "KryptonLinkLabelTV6Play"
        Me.KryptonLinkLabelTV6Play.Size = New System.Drawing.Size(60, 20)
        Me.KryptonLinkLabelTV6Play.TabIndex = 3
        Me.KryptonLinkLabelTV6Play.Values.Text = "TV 6 Play"
        '
        'KryptonLinkLabelNETFLIX
        '
        Me.KryptonLinkLabelNETFLIX.Location = New System.Drawing.Point(11, 29)
        Me.KryptonLinkLabelNETFLIX.Name = "KryptonLinkLabelNETFLIX"
        Me.KryptonLinkLabelNETFLIX.Size = New System.Drawing.Size(55, 20)
        Me.KryptonLinkLabelNETFLIX.TabIndex = 1
        Me.KryptonLinkLabelNETFLIX.Values.Text = "NETFLIX"
        '
        'ucTVStations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.KryptonGroupBoxUnitedStates)
        Me.Controls.Add(Me.KryptonGroupBoxSweden)
        Me.Controls.Add(Me.KryptonGroupBoxDescription)
        Me.Name = "ucTVStations"
        Me.Padding = New System.Windows.Forms.Padding(10, 0, 10, 10)
        Me.Size = New System.Drawing.Size(715, 398)
        Me.KryptonGroupBoxSweden.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxSweden.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxSweden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxSweden.ResumeLayout(False)
        Me.KryptonGroupBoxDescription.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxDescription.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxDescription.ResumeLayout(False)
        Me.KryptonGroupBoxUnitedStates.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxUnitedStates.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxUnitedStates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxUnitedStates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonGroupBoxSweden As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBoxDescription As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonLabelInformation As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLinkLabelTV6Play As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLinkLabelTV4Play As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLinkLabelSVTPlay As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonGroupBoxUnitedStates As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonLinkLabelNETFLIX As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLinkLabelHuluTV As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel

End Class
