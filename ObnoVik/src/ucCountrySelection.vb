''' <summary>
''' Lets the user pick the country their connection routes through, and keeps that choice as a
''' two-letter code under settings/selected_country in obnovik.ini in the local application data
''' folder. On load the control sets its captions through ReTranslate, reads the stored code and
''' checks the matching radio button. Each radio button's CheckedChanged handler passes its own code
''' to CheckedChanged, which writes it back to the same file.
''' </summary>
Public Class ucCountrySelection
    Implements ITranslateable
    Public Sub GetAPIContents()

    End Sub

    ''' <summary>
    ''' Sets every caption through Translate, passing the English text as the argument. Load calls
    ''' it first, and the ITranslateable implementation lets other code call it again to refresh the
    ''' captions.
    ''' </summary>
    Public Sub ReTranslate() Implements ITranslateable.ReTranslate


        KryptonGroupBoxDescription.Text = Translate("Information")
        KryptonLabelInformationContents.Text = Translate("Selects which geographic location you want your connection to route through.")
        KryptonGroupBoxCountrySelection.Text = Translate("Country selection")

        KryptonRadioButtonSE.Text = Translate("Sweden (default)")
        KryptonRadioButtonUS.Text = Translate("United States of America")
        KryptonRadioButtonFR.Text = Translate("France")
        KryptonRadioButtonDE.Text = Translate("Germany")
        KryptonRadioButtonUK.Text = Translate("United Kingdom")
        KryptonRadioButtonCH.Text = Translate("Switzerland")
        KryptonRadioButtonNL.Text = Translate("Netherlands")
        KryptonRadioButtonXX.Text = Translate("Random")
    End Sub

    Private Sub ucCountrySelection_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ReTranslate()
        Dim LocalApplicationData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim ApplicationProfile As New IniFile(LocalApplicationData & "\obnovik.ini")
        ' The third argument, "SE", is the fallback value, which matches the "Sweden (default)"
        ' caption.
        Dim Selected = ApplicationProfile.GetString("settings", "selected_country", "SE")
        ' UCase makes the match case-insensitive, so a stored "nl" still checks Netherlands. A
        ' code outside these eight cases leaves the buttons as the designer set them.
        Select Case UCase(Selected)
            Case "SE"
                KryptonRadioButtonSE.Checked = True
            Case "US"
                KryptonRadioButtonUS.Checked = True
            Case "FR"
                KryptonRadioButtonFR.Checked = True
            Case "DE"
                KryptonRadioButtonDE.Checked = True
            Case "CH"
                KryptonRadioButtonCH.Checked = True
            Case "NL"
                KryptonRadioButtonNL.Checked = True
            Case "UK"
                KryptonRadioButtonUK.Checked = True
            Case "XX"
                KryptonRadioButtonXX.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Each handler passes its button's two-letter code. Setting Checked in Load also raises these
    ''' events, so the loaded value is written straight back to the file.
    ''' </summary>
    Private Sub KryptonRadioButtonSE_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonSE.CheckedChanged
        CheckedChanged("SE")
    End Sub
    Private Sub KryptonRadioButtonUS_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUS.CheckedChanged
        CheckedChanged("US")
    End Sub
    Private Sub KryptonRadioButtonFR_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonFR.CheckedChanged
        CheckedChanged("FR")
    End Sub
    Private Sub KryptonRadioButtonDE_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonDE.CheckedChanged
        CheckedChanged("DE")
    End Sub
    Private Sub KryptonRadioButtonCH_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonCH.CheckedChanged
        CheckedChanged("CH")
    End Sub
    Private Sub KryptonRadioButtonNL_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonNL.CheckedChanged
        CheckedChanged("NL")
    End Sub
    Private Sub KryptonRadioButtonUK_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUK.CheckedChanged
        CheckedChanged("UK")
    End Sub
    Private Sub KryptonRadioButtonXX_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonXX.CheckedChanged
        CheckedChanged("XX")
    End Sub

    ''' <summary>
    ''' Builds the same ini path as Load and writes Value at once, so the file is rewritten on every
    ''' change and no profile object is kept between calls.
    ''' </summary>
    Private Sub CheckedChanged(Value As String)
        Dim LocalApplicationData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim ApplicationProfile As New IniFile(LocalApplicationData & "\obnovik.ini")
        ApplicationProfile.WriteString("settings", "selected_country", Value)

    End Sub
End Class
