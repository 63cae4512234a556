' Stand-in for the ComponentFactory Krypton toolkit, which no package registry serves here.
' Each control is a plain Windows Forms control with only the members that ObnoVik's designers
' and code use; Values.Text, Heading, Description and Image show on the control itself.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteBackStyle
        PanelClient = 19
        ControlClient = 0
        PanelAlternate = 20
        GridBackgroundList = 1
    End Enum

    Public Enum LabelStyle
        NormalControl
        TitleControl
        TitlePanel
        AlternatePanel
        ToolTip
        SuperTip
        Custom1
    End Enum

    Public Enum PaletteMode
        Custom
    End Enum

    Public Enum InputControlStyle
        Custom1
    End Enum

    Public Enum HeaderStyle
        Secondary
    End Enum

    ''' <summary>The Values of a control: each value is shown on the owner control.</summary>
    Public Class ControlValues
        Private ReadOnly owner As Control
        Private _heading As String = ""
        Private _description As String = ""
        Private _image As Image

        Public Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        Public Property Text() As String
            Get
                Return owner.Text
            End Get
            Set(ByVal value As String)
                owner.Text = value
            End Set
        End Property

        Public Property Heading() As String
            Get
                Return _heading
            End Get
            Set(ByVal value As String)
                _heading = value
                ShowHeading()
            End Set
        End Property

        Public Property Description() As String
            Get
                Return _description
            End Get
            Set(ByVal value As String)
                _description = value
                ShowHeading()
            End Set
        End Property

        Private Sub ShowHeading()
            ' Heading and description are joined into the owner's one Text, with a space between
            ' them and the ends trimmed, so heading "Account" with an empty description shows
            ' "Account"; Krypton's header draws them as separate texts.
            owner.Text = Trim(_heading & " " & _description)
        End Sub

        Public Property Image() As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                If TypeOf owner Is ButtonBase Then
                    DirectCast(owner, ButtonBase).Image = value
                    DirectCast(owner, ButtonBase).TextImageRelation = TextImageRelation.ImageBeforeText
                ElseIf TypeOf owner Is Label Then
                    DirectCast(owner, Label).Image = value
                    DirectCast(owner, Label).ImageAlign = ContentAlignment.MiddleLeft
                End If
            End Set
        End Property
    End Class

    Public Class KryptonButton
        Inherits Button
        Private ReadOnly _values As New ControlValues(Me)
        Public ReadOnly Property Values() As ControlValues
            Get
                Return _values
            End Get
        End Property
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton
        Private ReadOnly _values As New ControlValues(Me)
        Public Sub New()
            AutoSize = True
        End Sub
        Public ReadOnly Property Values() As ControlValues
            Get
                Return _values
            End Get
        End Property
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox
        Private ReadOnly _values As New ControlValues(Me)
        Public Sub New()
            AutoSize = True
        End Sub
        Public ReadOnly Property Values() As ControlValues
            Get
                Return _values
            End Get
        End Property
        ''' <summary>
        ''' Only stored in this stub, with no effect on how the check box looks, whereas in Krypton
        ''' it sets the check box's text style.
        ''' </summary>
        Public Property LabelStyle() As LabelStyle
    End Class

    ''' <summary>A label whose LabelStyle shows: SuperTip and the title styles are bold, Custom1 takes
    ''' the palette's colour and font.</summary>
    Public Class KryptonLabel
        Inherits Label
        Private ReadOnly _values As New ControlValues(Me)
        Private _style As LabelStyle = LabelStyle.NormalControl
        Private ReadOnly baseFont As Font

        Public Sub New()
            AutoSize = True
            BackColor = Color.Transparent
            baseFont = Font
        End Sub

        Public ReadOnly Property Values() As ControlValues
            Get
                Return _values
            End Get
        End Property

        Public Property Palette() As KryptonPalette
        Public Property PaletteMode() As PaletteMode
        Public Property Target() As Control

        Public Property LabelStyle() As LabelStyle
            Get
                Return _style
            End Get
            Set(ByVal value As LabelStyle)
                _style = value
                Select Case value
                    Case LabelStyle.SuperTip, LabelStyle.TitlePanel, LabelStyle.TitleControl
                        Font = New Font(baseFont, FontStyle.Bold)
                        ForeColor = SystemColors.Highlight
                    Case LabelStyle.Custom1
                        If Palette IsNot Nothing Then
                            ' Only StateNormal is read, so a font or colour set on StateCommon is
                            ' ignored, unlike Krypton, where StateCommon backs every state; the
                            ' style is also applied only when it is set, so a Palette assigned
                            ' later changes nothing.
                            Dim state As PaletteContent = Palette.LabelStyles.LabelCustom1.StateNormal
                            If state.ShortText.Font IsNot Nothing Then Font = state.ShortText.Font
                            ForeColor = state.ShortText.Color1
                        End If
                    Case Else
                        Font = baseFont
                        ForeColor = SystemColors.ControlText
                End Select
            End Set
        End Property
    End Class

    Public Class KryptonLinkLabel
        Inherits LinkLabel
        Private ReadOnly _values As New ControlValues(Me)
        Public Sub New()
            AutoSize = True
        End Sub
        Public ReadOnly Property Values() As ControlValues
            Get
                Return _values
            End Get
        End Property
        Public Shadows Event LinkClicked As EventHandler
        Protected Overrides Sub OnLinkClicked(ByVal e As LinkLabelLinkClickedEventArgs)
            MyBase.OnLinkClicked(e)
            RaiseEvent LinkClicked(Me, e)
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize
        ''' <summary>
        ''' The back style is stored but not drawn, so the panel keeps the plain Windows Forms
        ''' background, whereas Krypton paints it from the palette.
        ''' </summary>
        Public Property PanelBackStyle() As PaletteBackStyle
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A group box whose heading and image sit on the frame and whose content is Panel.</summary>
    Public Class KryptonGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Private ReadOnly _values As New ControlValues(Me)
        Private ReadOnly _panel As New KryptonPanel

        Public Sub New()
            _panel.Dock = DockStyle.Fill
            Controls.Add(_panel)
        End Sub
        Public ReadOnly Property Values() As ControlValues
            Get
                Return _values
            End Get
        End Property
        Public ReadOnly Property Panel() As KryptonPanel
            Get
                Return _panel
            End Get
        End Property
        Public Property GroupBackStyle() As PaletteBackStyle
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonHeader
        Inherits Label
        Private ReadOnly _values As New ControlValues(Me)
        Public Sub New()
            Font = New Font(Font, FontStyle.Bold)
            TextAlign = ContentAlignment.MiddleLeft
            BackColor = SystemColors.ControlDark
        End Sub
        Public ReadOnly Property Values() As ControlValues
            Get
                Return _values
            End Get
        End Property
        Public Property HeaderStyle() As HeaderStyle
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
        Public Property InputControlStyle() As InputControlStyle
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonBreadCrumbItem
        Inherits Component
        Public Property ShortText() As String
        Public ReadOnly Property Items() As New List(Of KryptonBreadCrumbItem)
    End Class

    Public Class PaletteText
        Public Property Color1() As Color
        Public Property Color2() As Color
        Public Property Font() As Font
    End Class

    Public Class PaletteContent
        Public ReadOnly Property ShortText() As New PaletteText
        Public ReadOnly Property LongText() As New PaletteText
    End Class

    Public Class PaletteLabel
        Public ReadOnly Property StateCommon() As New PaletteContent
        Public ReadOnly Property StateNormal() As New PaletteContent
    End Class

    Public Class PaletteLabelStyles
        Public ReadOnly Property LabelCustom1() As New PaletteLabel
    End Class

    Public Class KryptonPalette
        Inherits Component
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property LabelStyles() As New PaletteLabelStyles
    End Class

    Public Class KryptonManager
        Inherits Component
        ''' <summary>
        ''' Only adds itself to the container and styles nothing, whereas Krypton's manager sets the
        ''' palette used by every Krypton control.
        ''' </summary>
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
