''' <summary>
''' Shows the TAP driver page: its button hands the work to ReinstallTAPDrivers, and ReTranslate
''' fills the header, both body labels and the button caption from Translate. ReTranslate runs once
''' on load and can be called again through ITranslateable.
''' </summary>
Public Class ucMainTAPDrivers
    Implements ITranslateable

    Private Sub ButtonReinstallTAPDrivers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReinstallTAPDrivers.Click
        ReinstallTAPDrivers()
    End Sub

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        LabelHeader.Text = Translate("TAP drivers")
        LabelBody1.Text = Translate("TAP (Test Access Port) is the virtual network adapter that bridge your internet connection and our VPN service")
        LabelBody2.Text = Translate("On rare occasions you may experience technical problems with the TAP drivers, from here you can reinstall them")

        ButtonReinstallTAPDrivers.Text = Translate("Reinstall TAP drivers")
    End Sub

    Private Sub ucMainTAPDrivers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ReTranslate()
    End Sub
End Class
