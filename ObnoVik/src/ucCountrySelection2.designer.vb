<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCountrySelection2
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
        Me.KryptonRadioButtonSE_Stockholm = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUS_Kansas = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonIE = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonDE_Frankfurt_Loc1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonCH_Loc2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUS_Miami = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUK_Loc2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUS_NewYork_Loc1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUA = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUS_LosAngeles = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUS_NewYork = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonSE_Bromma = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonNL_Loc1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonCA = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonDE_Hamburg = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonRU = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonDK = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonRO = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonNO = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonFI = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonLU = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUS_Denver = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonSE = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUK = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonDE = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonFR = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonUS = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonCH = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonNL = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButtonXX = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonGroupBoxDescription = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabelInformationContents = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        CType(Me.KryptonGroupBoxCountrySelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBoxCountrySelection.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxCountrySelection.Panel.SuspendLayout()
        Me.KryptonGroupBoxCountrySelection.SuspendLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBoxDescription.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBoxDescription.Panel.SuspendLayout()
        Me.KryptonGroupBoxDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonGroupBoxCountrySelection
        '
        Me.KryptonGroupBoxCountrySelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonGroupBoxCountrySelection.GroupBackStyle = CType(19, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxCountrySelection.Location = New System.Drawing.Point(0, 53)
        Me.KryptonGroupBoxCountrySelection.Name = "KryptonGroupBoxCountrySelection"
        '
        'KryptonGroupBoxCountrySelection.Panel
        '
        Me.KryptonGroupBoxCountrySelection.Panel.AutoScroll = True
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonSE_Stockholm)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUS_Kansas)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonIE)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonDE_Frankfurt_Loc1)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonCH_Loc2)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUS_Miami)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUK_Loc2)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUS_NewYork_Loc1)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUA)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUS_LosAngeles)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUS_NewYork)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonSE_Bromma)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonNL_Loc1)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonCA)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonDE_Hamburg)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonRU)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonDK)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonRO)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonNO)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonFI)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonLU)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUS_Denver)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonSE)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUK)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonDE)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonFR)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonUS)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonCH)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonNL)
        Me.KryptonGroupBoxCountrySelection.Panel.Controls.Add(Me.KryptonRadioButtonXX)
        Me.KryptonGroupBoxCountrySelection.Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.KryptonGroupBoxCountrySelection.Size = New System.Drawing.Size(595, 345)
        Me.KryptonGroupBoxCountrySelection.TabIndex = 44
        Me.KryptonGroupBoxCountrySelection.Values.Heading = "Country selection"
        Me.KryptonGroupBoxCountrySelection.Values.Image = My.Resources.Resources.ico_globe
        '
        'KryptonRadioButtonSE_Stockholm
        '
        Me.KryptonRadioButtonSE_Stockholm.Location = New System.Drawing.Point(8, 72)
        Me.KryptonRadioButtonSE_Stockholm.Name = "KryptonRadioButtonSE_Stockholm"
        Me.KryptonRadioButtonSE_Stockholm.Size = New System.Drawing.Size(160, 26)
        Me.KryptonRadioButtonSE_Stockholm.TabIndex = 5
        Me.KryptonRadioButtonSE_Stockholm.Values.Image = My.Resources.Resources.flag_sweden
        Me.KryptonRadioButtonSE_Stockholm.Values.Text = "Sweden - Stockholm"
        '
        'KryptonRadioButtonUS_Kansas
        '
        Me.KryptonRadioButtonUS_Kansas.Location = New System.Drawing.Point(254, 200)
        Me.KryptonRadioButtonUS_Kansas.Name = "KryptonRadioButtonUS_Kansas"
        Me.KryptonRadioButtonUS_Kansas.Size = New System.Drawing.Size(256, 26)
        Me.KryptonRadioButtonUS_Kansas.TabIndex = 14
        Me.KryptonRadioButtonUS_Kansas.Values.Image = My.Resources.Resources.USA_flag_24
        Me.KryptonRadioButtonUS_Kansas.Values.Text = "United States of America - Kansas City"
        '
        'KryptonRadioButtonIE
        '
        Me.KryptonRadioButtonIE.Location = New System.Drawing.Point(8, 232)
        Me.KryptonRadioButtonIE.Name = "KryptonRadioButtonIE"
        Me.KryptonRadioButtonIE.Size = New System.Drawing.Size(133, 26)
        Me.KryptonRadioButtonIE.TabIndex = 15
        Me.KryptonRadioButtonIE.Values.Image = My.Resources.Resources.flag_ireland_24
        Me.KryptonRadioButtonIE.Values.Text = "Ireland - Dublin"
        '
        'KryptonRadioButtonDE_Frankfurt_Loc1
        '
        Me.KryptonRadioButtonDE_Frankfurt_Loc1.Location = New System.Drawing.Point(8, 360)
        Me.KryptonRadioButtonDE_Frankfurt_Loc1.Name = "KryptonRadioButtonDE_Frankfurt_Loc1"
        Me.KryptonRadioButtonDE_Frankfurt_Loc1.Size = New System.Drawing.Size(186, 26)
        Me.KryptonRadioButtonDE_Frankfurt_Loc1.TabIndex = 23
        Me.KryptonRadioButtonDE_Frankfurt_Loc1.Values.Image = My.Resources.Resources.flag_germany
        Me.KryptonRadioButtonDE_Frankfurt_Loc1.Values.Text = "Germany - Frankfurt Loc1"
        '
        'KryptonRadioButtonCH_Loc2
        '
        Me.KryptonRadioButtonCH_Loc2.Location = New System.Drawing.Point(8, 296)
        Me.KryptonRadioButtonCH_Loc2.Name = "KryptonRadioButtonCH_Loc2"
        Me.KryptonRadioButtonCH_Loc2.Size = New System.Drawing.Size(185, 26)
        Me.KryptonRadioButtonCH_Loc2.TabIndex = 19
        Me.KryptonRadioButtonCH_Loc2.Values.Image = My.Resources.Resources.flag_schweiz
        Me.KryptonRadioButtonCH_Loc2.Values.Text = "Switzerland - Zürich Loc2"
        '
        'KryptonRadioButtonUS_Miami
        '
        Me.KryptonRadioButtonUS_Miami.Location = New System.Drawing.Point(254, 168)
        Me.KryptonRadioButtonUS_Miami.Name = "KryptonRadioButtonUS_Miami"
        Me.KryptonRadioButtonUS_Miami.Size = New System.Drawing.Size(228, 26)
        Me.KryptonRadioButtonUS_Miami.TabIndex = 12
        Me.KryptonRadioButtonUS_Miami.Values.Image = My.Resources.Resources.USA_flag_24
        Me.KryptonRadioButtonUS_Miami.Values.Text = "United States of America - Miami"
        '
        'KryptonRadioButtonUK_Loc2
        '
        Me.KryptonRadioButtonUK_Loc2.Location = New System.Drawing.Point(8, 200)
        Me.KryptonRadioButtonUK_Loc2.Name = "KryptonRadioButtonUK_Loc2"
        Me.KryptonRadioButtonUK_Loc2.Size = New System.Drawing.Size(219, 26)
        Me.KryptonRadioButtonUK_Loc2.TabIndex = 13
        Me.KryptonRadioButtonUK_Loc2.Values.Image = My.Resources.Resources.flag_uk_24
        Me.KryptonRadioButtonUK_Loc2.Values.Text = "United Kingdom - London Loc2"
        '
        'KryptonRadioButtonUS_NewYork_Loc1
        '
        Me.KryptonRadioButtonUS_NewYork_Loc1.Location = New System.Drawing.Point(254, 72)
        Me.KryptonRadioButtonUS_NewYork_Loc1.Name = "KryptonRadioButtonUS_NewYork_Loc1"
        Me.KryptonRadioButtonUS_NewYork_Loc1.Size = New System.Drawing.Size(276, 26)
        Me.KryptonRadioButtonUS_NewYork_Loc1.TabIndex = 6
        Me.KryptonRadioButtonUS_NewYork_Loc1.Values.Image = My.Resources.Resources.USA_flag_24
        Me.KryptonRadioButtonUS_NewYork_Loc1.Values.Text = "United States of America - New York Loc1"
        '
        'KryptonRadioButtonUA
        '
        Me.KryptonRadioButtonUA.Location = New System.Drawing.Point(254, 232)
        Me.KryptonRadioButtonUA.Name = "KryptonRadioButtonUA"
        Me.KryptonRadioButtonUA.Size = New System.Drawing.Size(123, 26)
        Me.KryptonRadioButtonUA.TabIndex = 16
        Me.KryptonRadioButtonUA.Values.Image = My.Resources.Resources.UA
        Me.KryptonRadioButtonUA.Values.Text = "Ukraine - Kiev"
        '
        'KryptonRadioButtonUS_LosAngeles
        '
        Me.KryptonRadioButtonUS_LosAngeles.Location = New System.Drawing.Point(254, 136)
        Me.KryptonRadioButtonUS_LosAngeles.Name = "KryptonRadioButtonUS_LosAngeles"
        Me.KryptonRadioButtonUS_LosAngeles.Size = New System.Drawing.Size(259, 26)
        Me.KryptonRadioButtonUS_LosAngeles.TabIndex = 10
        Me.KryptonRadioButtonUS_LosAngeles.Values.Image = My.Resources.Resources.USA_flag_24
        Me.KryptonRadioButtonUS_LosAngeles.Values.Text = "United States of America - Los Angeles"
        '
        'KryptonRadioButtonUS_NewYork
        '
        Me.KryptonRadioButtonUS_NewYork.Location = New System.Drawing.Point(254, 104)
        Me.KryptonRadioButtonUS_NewYork.Name = "KryptonRadioButtonUS_NewYork"
        Me.KryptonRadioButtonUS_NewYork.Size = New System.Drawing.Size(276, 26)
        Me.KryptonRadioButtonUS_NewYork.TabIndex = 8
        Me.KryptonRadioButtonUS_NewYork.Values.Image = My.Resources.Resources.USA_flag_24
        Me.KryptonRadioButtonUS_NewYork.Values.Text = "United States of America - New York Loc2"
        '
        'KryptonRadioButtonSE_Bromma
        '
        Me.KryptonRadioButtonSE_Bromma.Location = New System.Drawing.Point(8, 40)
        Me.KryptonRadioButtonSE_Bromma.Name = "KryptonRadioButtonSE_Bromma"
        Me.KryptonRadioButtonSE_Bromma.Size = New System.Drawing.Size(148, 26)
        Me.KryptonRadioButtonSE_Bromma.TabIndex = 3
        Me.KryptonRadioButtonSE_Bromma.Values.Image = My.Resources.Resources.flag_sweden
        Me.KryptonRadioButtonSE_Bromma.Values.Text = "Sweden - Bromma"
        '
        'KryptonRadioButtonNL_Loc1
        '
        Me.KryptonRadioButtonNL_Loc1.Location = New System.Drawing.Point(8, 104)
        Me.KryptonRadioButtonNL_Loc1.Name = "KryptonRadioButtonNL_Loc1"
        Me.KryptonRadioButtonNL_Loc1.Size = New System.Drawing.Size(218, 26)
        Me.KryptonRadioButtonNL_Loc1.TabIndex = 7
        Me.KryptonRadioButtonNL_Loc1.Values.Image = My.Resources.Resources.flag_netherlands
        Me.KryptonRadioButtonNL_Loc1.Values.Text = "Netherlands - Amsterdam Loc1"
        '
        'KryptonRadioButtonCA
        '
        Me.KryptonRadioButtonCA.Location = New System.Drawing.Point(8, 489)
        Me.KryptonRadioButtonCA.Name = "KryptonRadioButtonCA"
        Me.KryptonRadioButtonCA.Size = New System.Drawing.Size(144, 26)
        Me.KryptonRadioButtonCA.TabIndex = 30
        Me.KryptonRadioButtonCA.Values.Image = My.Resources.Resources.flag_canada1
        Me.KryptonRadioButtonCA.Values.Text = "Canada - Toronto"
        '
        'KryptonRadioButtonDE_Hamburg
        '
        Me.KryptonRadioButtonDE_Hamburg.Location = New System.Drawing.Point(8, 425)
        Me.KryptonRadioButtonDE_Hamburg.Name = "KryptonRadioButtonDE_Hamburg"
        Me.KryptonRadioButtonDE_Hamburg.Size = New System.Drawing.Size(160, 26)
        Me.KryptonRadioButtonDE_Hamburg.TabIndex = 27
        Me.KryptonRadioButtonDE_Hamburg.Values.Image = My.Resources.Resources.flag_germany
        Me.KryptonRadioButtonDE_Hamburg.Values.Text = "Germany - Hamburg"
        '
        'KryptonRadioButtonRU
        '
        Me.KryptonRadioButtonRU.Location = New System.Drawing.Point(254, 393)
        Me.KryptonRadioButtonRU.Name = "KryptonRadioButtonRU"
        Me.KryptonRadioButtonRU.Size = New System.Drawing.Size(170, 26)
        Me.KryptonRadioButtonRU.TabIndex = 26
        Me.KryptonRadioButtonRU.Values.Image = My.Resources.Resources.flag_russia
        Me.KryptonRadioButtonRU.Values.Text = "Russia - St. Petersburg"
        '
        'KryptonRadioButtonDK
        '
        Me.KryptonRadioButtonDK.Location = New System.Drawing.Point(8, 457)
        Me.KryptonRadioButtonDK.Name = "KryptonRadioButtonDK"
        Me.KryptonRadioButtonDK.Size = New System.Drawing.Size(178, 26)
        Me.KryptonRadioButtonDK.TabIndex = 29
        Me.KryptonRadioButtonDK.Values.Image = My.Resources.Resources.flag_denmark
        Me.KryptonRadioButtonDK.Values.Text = "Denmark - Copenhagen"
        '
        'KryptonRadioButtonRO
        '
        Me.KryptonRadioButtonRO.Location = New System.Drawing.Point(254, 360)
        Me.KryptonRadioButtonRO.Name = "KryptonRadioButtonRO"
        Me.KryptonRadioButtonRO.Size = New System.Drawing.Size(154, 26)
        Me.KryptonRadioButtonRO.TabIndex = 24
        Me.KryptonRadioButtonRO.Values.Image = My.Resources.Resources.__
        Me.KryptonRadioButtonRO.Values.Text = "Romania - Bukarest"
        '
        'KryptonRadioButtonNO
        '
        Me.KryptonRadioButtonNO.Location = New System.Drawing.Point(254, 328)
        Me.KryptonRadioButtonNO.Name = "KryptonRadioButtonNO"
        Me.KryptonRadioButtonNO.Size = New System.Drawing.Size(126, 26)
        Me.KryptonRadioButtonNO.TabIndex = 22
        Me.KryptonRadioButtonNO.Values.Image = My.Resources.Resources.flag_norway24
        Me.KryptonRadioButtonNO.Values.Text = "Norway - Oslo"
        '
        'KryptonRadioButtonFI
        '
        Me.KryptonRadioButtonFI.Location = New System.Drawing.Point(254, 296)
        Me.KryptonRadioButtonFI.Name = "KryptonRadioButtonFI"
        Me.KryptonRadioButtonFI.Size = New System.Drawing.Size(141, 26)
        Me.KryptonRadioButtonFI.TabIndex = 20
        Me.KryptonRadioButtonFI.Values.Image = My.Resources.Resources.flag_finland
        Me.KryptonRadioButtonFI.Values.Text = "Finland - Helsinki"
        '
        'KryptonRadioButtonLU
        '
        Me.KryptonRadioButtonLU.Location = New System.Drawing.Point(254, 264)
        Me.KryptonRadioButtonLU.Name = "KryptonRadioButtonLU"
        Me.KryptonRadioButtonLU.Size = New System.Drawing.Size(170, 26)
        Me.KryptonRadioButtonLU.TabIndex = 18
        Me.KryptonRadioButtonLU.Values.Image = My.Resources.Resources.luxembourg_flag
        Me.KryptonRadioButtonLU.Values.Text = "Luxembourg - Steinsel"
        '
        'KryptonRadioButtonUS_Denver
        '
        Me.KryptonRadioButtonUS_Denver.Location = New System.Drawing.Point(254, 40)
        Me.KryptonRadioButtonUS_Denver.Name = "KryptonRadioButtonUS_Denver"
        Me.KryptonRadioButtonUS_Denver.Size = New System.Drawing.Size(233, 26)
        Me.KryptonRadioButtonUS_Denver.TabIndex = 4
        Me.KryptonRadioButtonUS_Denver.Values.Image = My.Resources.Resources.USA_flag_24
        Me.KryptonRadioButtonUS_Denver.Values.Text = "United States of America - Denver"
        '
        'KryptonRadioButtonSE
        '
        Me.KryptonRadioButtonSE.Location = New System.Drawing.Point(8, 8)
        Me.KryptonRadioButtonSE.Name = "KryptonRadioButtonSE"
        Me.KryptonRadioButtonSE.Size = New System.Drawing.Size(185, 26)
        Me.KryptonRadioButtonSE.TabIndex = 1
        Me.KryptonRadioButtonSE.Values.Image = My.Resources.Resources.flag_sweden
        Me.KryptonRadioButtonSE.Values.Text = "Sweden - Nacka (default)"
        '
        'KryptonRadioButtonUK
        '
        Me.KryptonRadioButtonUK.Location = New System.Drawing.Point(8, 168)
        Me.KryptonRadioButtonUK.Name = "KryptonRadioButtonUK"
        Me.KryptonRadioButtonUK.Size = New System.Drawing.Size(219, 26)
        Me.KryptonRadioButtonUK.TabIndex = 11
        Me.KryptonRadioButtonUK.Values.Image = My.Resources.Resources.flag_uk_24
        Me.KryptonRadioButtonUK.Values.Text = "United Kingdom - London Loc1"
        '
        'KryptonRadioButtonDE
        '
        Me.KryptonRadioButtonDE.Location = New System.Drawing.Point(8, 392)
        Me.KryptonRadioButtonDE.Name = "KryptonRadioButtonDE"
        Me.KryptonRadioButtonDE.Size = New System.Drawing.Size(186, 26)
        Me.KryptonRadioButtonDE.TabIndex = 25
        Me.KryptonRadioButtonDE.Values.Image = My.Resources.Resources.flag_germany
        Me.KryptonRadioButtonDE.Values.Text = "Germany - Frankfurt Loc2"
        '
        'KryptonRadioButtonFR
        '
        Me.KryptonRadioButtonFR.Location = New System.Drawing.Point(8, 328)
        Me.KryptonRadioButtonFR.Name = "KryptonRadioButtonFR"
        Me.KryptonRadioButtonFR.Size = New System.Drawing.Size(121, 26)
        Me.KryptonRadioButtonFR.TabIndex = 21
        Me.KryptonRadioButtonFR.Values.Image = My.Resources.Resources.flag_france
        Me.KryptonRadioButtonFR.Values.Text = "France - Paris"
        '
        'KryptonRadioButtonUS
        '
        Me.KryptonRadioButtonUS.Location = New System.Drawing.Point(254, 8)
        Me.KryptonRadioButtonUS.Name = "KryptonRadioButtonUS"
        Me.KryptonRadioButtonUS.Size = New System.Drawing.Size(247, 26)
        Me.KryptonRadioButtonUS.TabIndex = 2
        Me.KryptonRadioButtonUS.Values.Image = My.Resources.Resources.USA_flag_24
        Me.KryptonRadioButtonUS.Values.Text = "United States of America - Manassas"
        '
        'KryptonRadioButtonCH
        '
        Me.KryptonRadioButtonCH.Location = New System.Drawing.Point(8, 264)
        Me.KryptonRadioButtonCH.Name = "KryptonRadioButtonCH"
        Me.KryptonRadioButtonCH.Size = New System.Drawing.Size(185, 26)
        Me.KryptonRadioButtonCH.TabIndex = 17
        Me.KryptonRadioButtonCH.Values.Image = My.Resources.Resources.flag_schweiz
        Me.KryptonRadioButtonCH.Values.Text = "Switzerland - Zürich Loc1"
        '
        'KryptonRadioButtonNL
        '
        Me.KryptonRadioButtonNL.Location = New System.Drawing.Point(8, 136)
        Me.KryptonRadioButtonNL.Name = "KryptonRadioButtonNL"
        Me.KryptonRadioButtonNL.Size = New System.Drawing.Size(218, 26)
        Me.KryptonRadioButtonNL.TabIndex = 8
        Me.KryptonRadioButtonNL.Values.Image = My.Resources.Resources.flag_netherlands
        Me.KryptonRadioButtonNL.Values.Text = "Netherlands - Amsterdam Loc2"
        '
        'KryptonRadioButtonXX
        '
        Me.KryptonRadioButtonXX.Location = New System.Drawing.Point(254, 425)
        Me.KryptonRadioButtonXX.Name = "KryptonRadioButtonXX"
        Me.KryptonRadioButtonXX.Size = New System.Drawing.Size(93, 26)
        Me.KryptonRadioButtonXX.TabIndex = 28
        Me.KryptonRadioButtonXX.Values.Image = My.Resources.Resources.ico_unknown
        Me.KryptonRadioButtonXX.Values.Text = "Random"
        '
        'KryptonGroupBoxDescription
        '
        Me.KryptonGroupBoxDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonGroupBoxDescription.GroupBackStyle = CType(0, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonGroupBoxDescription.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroupBoxDescription.Name = "KryptonGroupBoxDescription"
        '
        'KryptonGroupBoxDescription.Panel
        '
        Me.KryptonGroupBoxDescription.Panel.Controls.Add(Me.KryptonLabelInformationContents)
        Me.KryptonGroupBoxDescription.Size = New System.Drawing.Size(595, 53)
        Me.KryptonGroupBoxDescription.TabIndex = 45
        Me.KryptonGroupBoxDescription.Values.Heading = "Information"
        Me.KryptonGroupBoxDescription.Values.Image = My.Resources.Resources.help
        '
        'KryptonLabelInformationContents
        '
        Me.KryptonLabelInformationContents.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabelInformationContents.Name = "KryptonLabelInformationContents"
        Me.KryptonLabelInformationContents.Size = New System.Drawing.Size(438, 20)
        Me.KryptonLabelInformationContents.TabIndex = 44
        Me.KryptonLabelInformationContents.Values.Text = "Selects which geographic location you want your connection to route through."
        '
        'ucCountrySelection2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.KryptonGroupBoxCountrySelection)
        Me.Controls.Add(Me.KryptonGroupBoxDescription)
        Me.Name = "ucCountrySelection2"
        Me.Size = New System.Drawing.Size(595, 398)
        CType(Me.KryptonGroupBoxCountrySelection.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxCountrySelection.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxCountrySelection.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxCountrySelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxCountrySelection.ResumeLayout(False)
        CType(Me.KryptonGroupBoxDescription.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxDescription.Panel.ResumeLayout(False)
        Me.KryptonGroupBoxDescription.Panel.PerformLayout()
        CType(Me.KryptonGroupBoxDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBoxDescription.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents KryptonGroupBoxCountrySelection As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Private WithEvents KryptonGroupBoxDescription As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Private WithEvents KryptonLabelInformationContents As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents KryptonRadioButtonSE As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUK As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonDE As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonFR As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUS As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonCH As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonNL As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonXX As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonLU As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUS_Denver As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonFI As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonNO As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonRO As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonDK As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonRU As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonNL_Loc1 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonCA As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonDE_Hamburg As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonSE_Bromma As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUS_NewYork_Loc1 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUA As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUS_LosAngeles As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUS_NewYork As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonCH_Loc2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUS_Miami As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUK_Loc2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonDE_Frankfurt_Loc1 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonIE As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonUS_Kansas As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents KryptonRadioButtonSE_Stockholm As ComponentFactory.Krypton.Toolkit.KryptonRadioButton

End Class
