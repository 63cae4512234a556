''' <summary>
''' A settings panel where the user picks the location their connection routes through, backed by
''' the "selected_country" key in the "settings" section of obnovik.ini under the local application
''' data folder. On load it sets every caption through ReTranslate, reads the stored code and checks
''' the matching radio button. Each button's CheckedChanged handler passes its own code to the
''' shared CheckedChanged helper, which writes that code straight back to the same key. The file is
''' the only state the panel shares with the rest of the program. The load switch and the handlers
''' must agree on every code string.
''' </summary>
Public Class ucCountrySelection2
    Implements ITranslateable

    Public Sub GetAPIContents()

    End Sub

    ''' <summary>
    ''' Sets each caption from a fixed English source string through Translate, so it can be run
    ''' again after a language change without touching any checked state.
    ''' </summary>
    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        KryptonGroupBoxDescription.Text = Translate("Information")
        KryptonLabelInformationContents.Text = Translate("Selects which geographic location you want your connection to route through.")
        KryptonGroupBoxCountrySelection.Text = Translate("Country selection")

        KryptonRadioButtonUK.Text = Translate("United Kingdom - London Loc1")
        KryptonRadioButtonCH.Text = Translate("Switzerland - Zürich Loc1")
        KryptonRadioButtonFR.Text = Translate("France - Paris")
        KryptonRadioButtonUS.Text = Translate("United States of America - Manassas")
        KryptonRadioButtonUS_NewYork.Text = Translate("United States of America - New York Loc2")
        KryptonRadioButtonDE_Frankfurt_Loc1.Text = Translate("Germany - Frankfurt Loc1")
        KryptonRadioButtonDE.Text = Translate("Germany - Frankfurt Loc2")
        KryptonRadioButtonDK.Text = Translate("Denmark - Copenhagen")
        KryptonRadioButtonUS_Denver.Text = Translate("United States of America - Denver")
        KryptonRadioButtonUS_Kansas.Text = Translate("United States of America - Kansas City")
        KryptonRadioButtonLU.Text = Translate("Luxembourg - Steinsel")
        KryptonRadioButtonFI.Text = Translate("Finland - Helsinki")
        KryptonRadioButtonNO.Text = Translate("Norway - Oslo")
        KryptonRadioButtonRO.Text = Translate("Romania - Bukarest")
        KryptonRadioButtonRU.Text = Translate("Russia - St. Petersburg")
        ' The "Random" option is the only caption that names no place; its button stores the code
        ' "XX".
        KryptonRadioButtonXX.Text = Translate("Random")
        ' "(default)" matches the fallback "SE" used when the ini file has no stored choice.
        KryptonRadioButtonSE.Text = Translate("Sweden - Nacka (default)")
        KryptonRadioButtonSE_Bromma.Text = Translate("Sweden - Bromma")
        KryptonRadioButtonSE_Stockholm.Text = Translate("Sweden - Stockholm")

        KryptonRadioButtonNL.Text = Translate("Netherlands - Amsterdam Loc2")
        KryptonRadioButtonNL_Loc1.Text = Translate("Netherlands - Amsterdam Loc1")

        KryptonRadioButtonDE_Hamburg.Text = Translate("Germany - Hamburg")
        KryptonRadioButtonCA.Text = Translate("Canada - Toronto")
        KryptonRadioButtonUK_Loc2.Text = Translate("United Kingdom - London Loc2")
        KryptonRadioButtonCH_Loc2.Text = Translate("Switzerland - Zürich Loc2")

        KryptonRadioButtonUS_NewYork_Loc1.Text = Translate("United States of America - New York Loc1")
        KryptonRadioButtonUS_LosAngeles.Text = Translate("United States of America - Los Angeles")
        KryptonRadioButtonUS_Miami.Text = Translate("United States of America - Miami")

        KryptonRadioButtonUA.Text = Translate("Ukraine - Kiev")
        KryptonRadioButtonIE.Text = Translate("Ireland - Dublin")

    End Sub

    ''' <summary>
    ''' ReTranslate runs first so captions are set before a button is checked. The stored code is
    ''' then mapped to a button.
    ''' </summary>
    Private Sub ucCountrySelection2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReTranslate()

        ' The same folder and file name are built again in CheckedChanged. Both places must stay
        ' identical or the panel would read one file and write another.
        Dim path As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim ini_file As New IniFile(path & "\" & "obnovik.ini")
        ' A missing file or key yields "SE", so a first run shows the Nacka option checked.
        Dim CountryCode As String = ini_file.GetString("settings", "selected_country", "SE")

        ' Handlers write mixed-case codes such as "SE_Bromma", so the code is upper-cased and
        ' every case below is written in capitals. For example, a stored "US_NewYork_Loc1" becomes
        ' "US_NEWYORK_LOC1" and checks that button. A value that matches no case leaves every
        ' button unchecked, and nothing is written back.
        Select Case UCase(CountryCode)
            Case "SE"
                ' Setting Checked here raises the button's CheckedChanged handler, so loading also
                ' rewrites the key. The value is rewritten in that handler's own casing, for
                ' example "SE_BROMMA" read back is stored as "SE_Bromma".
                KryptonRadioButtonSE.Checked = True
            Case "SE_BROMMA"
                KryptonRadioButtonSE_Bromma.Checked = True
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
            Case "DK"
                KryptonRadioButtonDK.Checked = True
            Case "US_DENVER"
                KryptonRadioButtonUS_Denver.Checked = True
            Case "US_NEWYORK"
                KryptonRadioButtonUS_NewYork.Checked = True
            Case "LU"
                KryptonRadioButtonLU.Checked = True
            Case "FI"
                KryptonRadioButtonFI.Checked = True
            Case "NO"
                KryptonRadioButtonNO.Checked = True
            Case "RO"
                KryptonRadioButtonRO.Checked = True
            Case "RU"
                KryptonRadioButtonRU.Checked = True
            Case "DE_HAMBURG"
                KryptonRadioButtonDE_Hamburg.Checked = True
            Case "CA"
                KryptonRadioButtonCA.Checked = True
            Case "NL_LOC1"
                KryptonRadioButtonNL_Loc1.Checked = True
            ' "XX" is the code stored by the "Random" option.
            Case "XX"
                KryptonRadioButtonXX.Checked = True
            Case "UK_LOC2"
                KryptonRadioButtonUK_Loc2.Checked = True
            Case "CH_LOC2"
                KryptonRadioButtonCH_Loc2.Checked = True
            Case "US_NEWYORK_LOC1"
                KryptonRadioButtonUS_NewYork_Loc1.Checked = True
            Case "US_LOSANGELES"
                KryptonRadioButtonUS_LosAngeles.Checked = True
            Case "US_MIAMI"
                KryptonRadioButtonUS_Miami.Checked = True
            Case "US_KANSAS"
                KryptonRadioButtonUS_Kansas.Checked = True
            Case "UA"
                KryptonRadioButtonUA.Checked = True
            Case "DE_FRANKFURT_LOC1"
                KryptonRadioButtonDE_Frankfurt_Loc1.Checked = True
            Case "IE"
                KryptonRadioButtonIE.Checked = True
            Case "SE_STOCKHOLM"
                KryptonRadioButtonSE_Stockholm.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Every handler below follows the same pattern, a fixed code passed to CheckedChanged. None of
    ''' them tests whether its button became checked or unchecked. When the selection moves, both
    ''' the old and the new button may write, and the stored value is whichever event is raised
    ''' last.
    ''' </summary>
    Private Sub KryptonRadioButtonSE_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonSE.CheckedChanged
        CheckedChanged("SE")
    End Sub

    Private Sub KryptonRadioButtonSE_Bromma_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonSE_Bromma.CheckedChanged
        ' Mixed case is fine here because the load switch compares the upper-cased value.
        CheckedChanged("SE_Bromma")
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
    ''' Opens the ini file afresh on every call and overwrites "selected_country" in "settings" with
    ''' Value. No validation is done, so any string passed here becomes the stored choice. It takes
    ''' effect on the next load only if it upper-cases to one of the codes in the load switch.
    ''' </summary>
    Private Sub CheckedChanged(Value As String)
        Dim path As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim ini_file As New IniFile(path & "\" & "obnovik.ini")
        ini_file.WriteString("settings", "selected_country", Value)
    End Sub

    ''' <summary>
    ''' Adding a new location needs three matching edits: a caption in ReTranslate, an upper-case
    ''' case in the load switch, and a handler like this one passing the same code.
    ''' </summary>
    Private Sub KryptonRadioButtonDK_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonDK.CheckedChanged
        CheckedChanged("DK")
    End Sub

    ''' <summary>
    ''' Stores "US_Denver", which the load switch matches as "US_DENVER".
    ''' </summary>
    Private Sub KryptonRadioButtonUS_Denver_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUS_Denver.CheckedChanged
        CheckedChanged("US_Denver")
    End Sub

    Private Sub KryptonRadioButtonLU_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonLU.CheckedChanged
        CheckedChanged("LU")
    End Sub

    Private Sub KryptonRadioButtonFI_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonFI.CheckedChanged
        CheckedChanged("FI")
    End Sub

    Private Sub KryptonRadioButtonNO_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonNO.CheckedChanged
        CheckedChanged("NO")
    End Sub

    Private Sub KryptonRadioButtonRO_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonRO.CheckedChanged
        CheckedChanged("RO")
    End Sub

    Private Sub KryptonRadioButtonRU_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonRU.CheckedChanged
        CheckedChanged("RU")
    End Sub

    Private Sub KryptonRadioButtonCA_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonCA.CheckedChanged
        CheckedChanged("CA")
    End Sub

    Private Sub KryptonRadioButtonDE_Hamburg_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonDE_Hamburg.CheckedChanged
        CheckedChanged("DE_Hamburg")
    End Sub

    ''' <summary>
    ''' "NL_Loc1" and "NL" are separate stored choices, and plain "NL" is the Loc2 button.
    ''' </summary>
    Private Sub KryptonRadioButtonNL_Loc1_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonNL_Loc1.CheckedChanged
        CheckedChanged("NL_Loc1")
    End Sub

    ''' <summary>
    ''' "US_NewYork" is the Loc2 button, while "US_NewYork_Loc1" below is the Loc1 button. The two
    ''' codes differ only by suffix, so each must keep its own case in the load switch.
    ''' </summary>
    Private Sub KryptonRadioButtonUS_NewYork_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUS_NewYork.CheckedChanged
        CheckedChanged("US_NewYork")
    End Sub

    Private Sub KryptonRadioButtonUK_Loc2_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUK_Loc2.CheckedChanged
        CheckedChanged("UK_Loc2")
    End Sub

    ''' <summary>
    ''' "CH_Loc2" pairs with plain "CH" for Loc1, the same naming used by "UK_Loc2" and "UK".
    ''' </summary>
    Private Sub KryptonRadioButtonCH_Loc2_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonCH_Loc2.CheckedChanged
        CheckedChanged("CH_Loc2")
    End Sub

    Private Sub KryptonRadioButtonUS_NewYork_Loc1_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUS_NewYork_Loc1.CheckedChanged
        CheckedChanged("US_NewYork_Loc1")
    End Sub

    Private Sub KryptonRadioButtonUS_LosAngeles_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUS_LosAngeles.CheckedChanged
        CheckedChanged("US_LosAngeles")
    End Sub

    Private Sub KryptonRadioButtonUS_Miami_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUS_Miami.CheckedChanged
        CheckedChanged("US_Miami")
    End Sub

    ''' <summary>
    ''' "DE_Frankfurt_Loc1" is distinct from plain "DE", which is the Frankfurt Loc2 button.
    ''' </summary>
    Private Sub KryptonRadioButtonDE_Frankfurt_Loc1_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonDE_Frankfurt_Loc1.CheckedChanged
        CheckedChanged("DE_Frankfurt_Loc1")
    End Sub

    Private Sub KryptonRadioButtonUA_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUA.CheckedChanged
        CheckedChanged("UA")
    End Sub

    Private Sub KryptonRadioButtonIE_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonIE.CheckedChanged
        CheckedChanged("IE")
    End Sub

    Private Sub KryptonRadioButtonUS_Kansas_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonUS_Kansas.CheckedChanged
        CheckedChanged("US_Kansas")
    End Sub

    ''' <summary>
    ''' The code differs from plain "SE" by suffix only, so this button restores on load only
    ''' through the "SE_STOCKHOLM" case.
    ''' </summary>
    Private Sub KryptonRadioButtonSE_Stockholm_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButtonSE_Stockholm.CheckedChanged
        CheckedChanged("SE_Stockholm")
    End Sub
End Class
