<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.KryptonLabelStep = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonButtonExit = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButtonUpdate = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabelStatus = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PictureBoxQuestion = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOk = New System.Windows.Forms.PictureBox()
        Me.PictureBoxNotOk = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDownload = New System.Windows.Forms.PictureBox()
        Me.KryptonButtonRetry = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxNotOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 4000
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel2)
        Me.KryptonPanel1.Controls.Add(Me.ProgressBar2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabelStep)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.PanelBackStyle = CType(49, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel1.Size = New System.Drawing.Size(514, 55)
        Me.KryptonPanel1.TabIndex = 15
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel2.Location = New System.Drawing.Point(12, 20)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(176, 29)
        Me.KryptonLabel2.TabIndex = 14
        Me.KryptonLabel2.Values.Text = "ObnoVik updater"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(407, 32)
        Me.ProgressBar2.Maximum = 3
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(95, 17)
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 13
        Me.ProgressBar2.Value = 1
        '
        'KryptonLabelStep
        '
        Me.KryptonLabelStep.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.AlternatePanel
        Me.KryptonLabelStep.Location = New System.Drawing.Point(424, 12)
        Me.KryptonLabelStep.Name = "KryptonLabelStep"
        Me.KryptonLabelStep.Size = New System.Drawing.Size(60, 20)
        Me.KryptonLabelStep.TabIndex = 0
        Me.KryptonLabelStep.Values.Text = "Step 1/3"
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.WebBrowser1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonHeader1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonPanel3)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 55)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Size = New System.Drawing.Size(514, 417)
        Me.KryptonPanel2.TabIndex = 17
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 204)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(514, 213)
        Me.WebBrowser1.TabIndex = 15
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader1.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader1.Location = New System.Drawing.Point(0, 182)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.Size = New System.Drawing.Size(514, 22)
        Me.KryptonHeader1.TabIndex = 17
        Me.KryptonHeader1.Values.Description = ""
        Me.KryptonHeader1.Values.Heading = "Changelog"
        Me.KryptonHeader1.Values.Image = Nothing
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.KryptonButtonRetry)
        Me.KryptonPanel3.Controls.Add(Me.PictureBoxDownload)
        Me.KryptonPanel3.Controls.Add(Me.PictureBoxNotOk)
        Me.KryptonPanel3.Controls.Add(Me.PictureBoxOk)
        Me.KryptonPanel3.Controls.Add(Me.PictureBoxQuestion)
        Me.KryptonPanel3.Controls.Add(Me.KryptonButtonExit)
        Me.KryptonPanel3.Controls.Add(Me.KryptonButtonUpdate)
        Me.KryptonPanel3.Controls.Add(Me.KryptonLabelStatus)
        Me.KryptonPanel3.Controls.Add(Me.KryptonLabel4)
        Me.KryptonPanel3.Controls.Add(Me.KryptonLabel3)
        Me.KryptonPanel3.Controls.Add(Me.PictureBox1)
        Me.KryptonPanel3.Controls.Add(Me.ProgressBar1)
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.PanelBackStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel3.Size = New System.Drawing.Size(514, 182)
        Me.KryptonPanel3.TabIndex = 18
        '
        'KryptonButtonExit
        '
        Me.KryptonButtonExit.Enabled = False
        Me.KryptonButtonExit.Location = New System.Drawing.Point(237, 140)
        Me.KryptonButtonExit.Name = "KryptonButtonExit"
        Me.KryptonButtonExit.Size = New System.Drawing.Size(169, 25)
        Me.KryptonButtonExit.TabIndex = 24
        Me.KryptonButtonExit.Values.Text = "&Exit and start ObnoVik"
        '
        'KryptonButtonUpdate
        '
        Me.KryptonButtonUpdate.Enabled = False
        Me.KryptonButtonUpdate.Location = New System.Drawing.Point(412, 140)
        Me.KryptonButtonUpdate.Name = "KryptonButtonUpdate"
        Me.KryptonButtonUpdate.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButtonUpdate.TabIndex = 23
        Me.KryptonButtonUpdate.Values.Text = "&Update"
        '
        'KryptonLabelStatus
        '
        Me.KryptonLabelStatus.Location = New System.Drawing.Point(100, 101)
        Me.KryptonLabelStatus.Name = "KryptonLabelStatus"
        Me.KryptonLabelStatus.Size = New System.Drawing.Size(74, 20)
        Me.KryptonLabelStatus.TabIndex = 22
        Me.KryptonLabelStatus.Values.Text = "Initializing..."
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(83, 47)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(346, 20)
        Me.KryptonLabel4.TabIndex = 20
        Me.KryptonLabel4.Values.Text = "Any updates must be installed before application may launch."
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.AlternatePanel
        Me.KryptonLabel3.Location = New System.Drawing.Point(83, 21)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(189, 20)
        Me.KryptonLabel3.TabIndex = 19
        Me.KryptonLabel3.Values.Text = "Checking for available updates"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(29, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(83, 77)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(419, 10)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 18
        '
        'BackgroundWorker1
        '
        '
        'PictureBoxQuestion
        '
        Me.PictureBoxQuestion.BackColor = System.Drawing.Color.White
        Me.PictureBoxQuestion.Image = CType(resources.GetObject("PictureBoxQuestion.Image"), System.Drawing.Image)
        Me.PictureBoxQuestion.Location = New System.Drawing.Point(83, 102)
        Me.PictureBoxQuestion.Name = "PictureBoxQuestion"
        Me.PictureBoxQuestion.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxQuestion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxQuestion.TabIndex = 25
        Me.PictureBoxQuestion.TabStop = False
        '
        'PictureBoxOk
        '
        Me.PictureBoxOk.BackColor = System.Drawing.Color.White
        Me.PictureBoxOk.Image = CType(resources.GetObject("PictureBoxOk.Image"), System.Drawing.Image)
        Me.PictureBoxOk.Location = New System.Drawing.Point(83, 102)
        Me.PictureBoxOk.Name = "PictureBoxOk"
        Me.PictureBoxOk.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxOk.TabIndex = 26
        Me.PictureBoxOk.TabStop = False
        Me.PictureBoxOk.Visible = False
        '
        'PictureBoxNotOk
        '
        Me.PictureBoxNotOk.BackColor = System.Drawing.Color.White
        Me.PictureBoxNotOk.Image = CType(resources.GetObject("PictureBoxNotOk.Image"), System.Drawing.Image)
        Me.PictureBoxNotOk.Location = New System.Drawing.Point(83, 102)
        Me.PictureBoxNotOk.Name = "PictureBoxNotOk"
        Me.PictureBoxNotOk.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxNotOk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxNotOk.TabIndex = 27
        Me.PictureBoxNotOk.TabStop = False
        Me.PictureBoxNotOk.Visible = False
        '
        'PictureBoxDownload
        '
        Me.PictureBoxDownload.BackColor = System.Drawing.Color.White
        Me.PictureBoxDownload.Image = CType(resources.GetObject("PictureBoxDownload.Image"), System.Drawing.Image)
        Me.PictureBoxDownload.Location = New System.Drawing.Point(83, 102)
        Me.PictureBoxDownload.Name = "PictureBoxDownload"
        Me.PictureBoxDownload.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDownload.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxDownload.TabIndex = 28
        Me.PictureBoxDownload.TabStop = False
        Me.PictureBoxDownload.Visible = False
        '
        'KryptonButtonRetry
        '
        Me.KryptonButtonRetry.Location = New System.Drawing.Point(83, 140)
        Me.KryptonButtonRetry.Name = "KryptonButtonRetry"
        Me.KryptonButtonRetry.Size = New System.Drawing.Size(77, 25)
        Me.KryptonButtonRetry.TabIndex = 29
        Me.KryptonButtonRetry.Values.Text = "&Retry"
        Me.KryptonButtonRetry.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 472)
        Me.Controls.Add(Me.KryptonPanel2)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Updater"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonPanel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxNotOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDownload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents KryptonLabelStep As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabelStatus As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents KryptonButtonExit As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButtonUpdate As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureBoxQuestion As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOk As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxNotOk As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDownload As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonButtonRetry As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
