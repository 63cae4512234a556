<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMainProcManagement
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
        Me.components = New System.ComponentModel.Container()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Programs to start when connected", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Programs to terminate when disconnected / connection failure", System.Windows.Forms.HorizontalAlignment.Left)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TaBortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonGroupBoxMonitoredPrograms = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.ListViewProcesses = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.KryptonButtonRemove = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButtonAddProgram = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBoxDescription = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabelInformation = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.KryptonGroupBoxMonitoredPrograms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxMonitoredPrograms.Panel.SuspendLayout()
        Me.KryptonGroupBoxMonitoredPrograms.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxDescription.Panel.SuspendLayout()
        Me.KryptonGroupBoxDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TaBortToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(118, 26)
        '
        'TaBortToolStripMenuItem
        '
        Me.TaBortToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.TaBortToolStripMenuItem.Name = "TaBortToolStripMenuItem"
        Me.TaBortToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.TaBortToolStripMenuItem.Text = "Remove"
        '
        'KryptonGroupBoxMonitoredPrograms
        '
        Me.KryptonGroupBoxMonitoredPrograms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonGroupBoxMonitoredPrograms.GroupBackStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxMonitoredPrograms.Location = New System.Drawing.Point(8, 53)
        Me.KryptonGroupBoxMonitoredPrograms.Name = "KryptonGroupBoxMonitoredPrograms"
        '
        'KryptonGroupBoxMonitoredPrograms.Panel
        '
        Me.KryptonGroupBoxMonitoredPrograms.Panel.Controls.Add(Me.ListViewProcesses)
        Me.KryptonGroupBoxMonitoredPrograms.Panel.Controls.Add(Me.Panel1)
        Me.KryptonGroupBoxMonitoredPrograms.Panel.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.KryptonGroupBoxMonitoredPrograms.Size = New System.Drawing.Size(714, 300)
        Me.KryptonGroupBoxMonitoredPrograms.TabIndex = 34
        Me.KryptonGroupBoxMonitoredPrograms.Values.Heading = "Monitored programs"
        Me.KryptonGroupBoxMonitoredPrograms.Values.Image = My.Resources.Resources.ico_gear
        '
        'ListViewProcesses
        '
        Me.ListViewProcesses.CheckBoxes = True
        Me.ListViewProcesses.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5})
        Me.ListViewProcesses.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListViewProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        ListViewGroup1.Header = "Programs to start when connected"
        ListViewGroup1.Name = "ListViewGroup1"
        ListViewGroup2.Header = "Programs to terminate when disconnected / connection failure"
        ListViewGroup2.Name = "ListViewGroup2"
        Me.ListViewProcesses.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        Me.ListViewProcesses.Location = New System.Drawing.Point(8, 0)
        Me.ListViewProcesses.Name = "ListViewProcesses"
        Me.ListViewProcesses.Size = New System.Drawing.Size(694, 222)
        Me.ListViewProcesses.TabIndex = 31
        Me.ListViewProcesses.UseCompatibleStateImageBehavior = False
        Me.ListViewProcesses.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Programs"
        Me.ColumnHeader5.Width = 439
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.KryptonButtonRemove)
        Me.Panel1.Controls.Add(Me.KryptonButtonAddProgram)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(8, 222)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(694, 46)
        Me.Panel1.TabIndex = 32
        '
        'KryptonButtonRemove
        '
        Me.KryptonButtonRemove.Dock = System.Windows.Forms.DockStyle.Right
        Me.KryptonButtonRemove.Enabled = False
        Me.KryptonButtonRemove.Location = New System.Drawing.Point(396, 8)
        Me.KryptonButtonRemove.Name = "KryptonButtonRemove"
        Me.KryptonButtonRemove.Size = New System.Drawing.Size(145, 30)
        Me.KryptonButtonRemove.TabIndex = 1
        Me.KryptonButtonRemove.Values.Text = "Remove"
        '
        'KryptonButtonAddProgram
        '
        Me.KryptonButtonAddProgram.Dock = System.Windows.Forms.DockStyle.Right
        Me.KryptonButtonAddProgram.Location = New System.Drawing.Point(541, 8)
        Me.KryptonButtonAddProgram.Name = "KryptonButtonAddProgram"
        Me.KryptonButtonAddProgram.Size = New System.Drawing.Size(145, 30)
        Me.KryptonButtonAddProgram.TabIndex = 0
        Me.KryptonButtonAddProgram.Values.Text = "Add program..."
        '
        'KryptonGroupBoxDescription
        '
        Me.KryptonGroupBoxDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxDescription.GroupBackStyle = CType(0, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxDescription.Location = New System.Drawing.Point(8, 0)
        Me.KryptonGroupBoxDescription.Name = "KryptonGroupBoxDescription"
        '
        'KryptonGroupBoxDescription.Panel
        '
        Me.KryptonGroupBoxDescription.Panel.Controls.Add(Me.KryptonLabelInformation)
        Me.KryptonGroupBoxDescription.Size = New System.Drawing.Size(714, 53)
        Me.KryptonGroupBoxDescription.TabIndex = 33
        Me.KryptonGroupBoxDescription.Values.Heading = "Information"
        Me.KryptonGroupBoxDescription.Values.Image = My.Resources.Resources.help
        '
        'KryptonLabelInformation
        '
        Me.KryptonLabelInformation.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabelInformation.Name = "KryptonLabelInformation"
        Me.KryptonLabelInformation.Size = New System.Drawing.Size(322, 20)
        Me.KryptonLabelInformation.TabIndex = 28
        Me.KryptonLabelInformation.Values.Text = "Manage programs to automatically close if disconnected."
        '
        'ucMainProcManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.KryptonGroupBoxMonitoredPrograms)
        Me.Controls.Add(Me.KryptonGroupBoxDescription)
        Me.Name = "ucMainProcManagement"
        Me.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.Size = New System.Drawing.Size(730, 361)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.KryptonGroupBoxMonitoredPrograms.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBoxMonitoredPrograms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxMonitoredPrograms.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.KryptonGroupBoxDescription.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxDescription.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxDescription.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TaBortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonGroupBoxMonitoredPrograms As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ListViewProcesses As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents KryptonGroupBoxDescription As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonLabelInformation As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButtonAddProgram As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButtonRemove As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
