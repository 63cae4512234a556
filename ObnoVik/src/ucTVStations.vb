''' <summary>
''' Presents links to online television services grouped by country, with captions passed through
''' Translate. ReTranslate sets the captions and Load calls it once, so they are translated before
''' first display. Each link handler opens its own fixed address, and the members share no state.
''' </summary>
Public Class ucTVStations
    Implements ITranslateable

#Region " API CONTENTS "

    Public Sub GetAPIContents()

    End Sub

#End Region

#Region " RE-TRANSLATE "

    ''' <summary>
    ''' Each caption is rebuilt from its fixed English text rather than from the current caption, so
    ''' calling this again after a language change replaces the previous translation instead of
    ''' translating it twice.
    ''' </summary>
    Public Sub ReTranslate() Implements ITranslateable.ReTranslate
        KryptonGroupBoxDescription.Text = Translate("Information")
        KryptonLabelInformation.Text = Translate("Television, movies, series, documentaries over the internet.")
        KryptonGroupBoxSweden.Text = Translate("Sweden")
        KryptonGroupBoxUnitedStates.Text = Translate("United States of America")
    End Sub

#End Region

    ''' <summary>
    ''' Translates the captions on Load, so they appear translated from first display.
    ''' </summary>
    Private Sub ucTVStations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReTranslate()
    End Sub

    Private Sub KryptonLinkLabelSVTPlay_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabelSVTPlay.LinkClicked
        ' Process.Start with a URL hands it to the shell, so the address opens in the user's
        ' default browser; the other link handlers work the same way.
        System.Diagnostics.Process.Start("http://www.svtplay.se/")
    End Sub

    Private Sub KryptonLinkLabelTV4Play_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabelTV4Play.LinkClicked
        System.Diagnostics.Process.Start("http://www.tv4play.se/")
    End Sub

    Private Sub KryptonLinkLabelTV6Play_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabelTV6Play.LinkClicked
        System.Diagnostics.Process.Start("http://www.tv6play.se/")
    End Sub

    Private Sub KryptonLinkLabelHuluTV_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabelHuluTV.LinkClicked
        System.Diagnostics.Process.Start("http://www.hulu.com/")
    End Sub

    Private Sub KryptonLinkLabelNETFLIX_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabelNETFLIX.LinkClicked
        System.Diagnostics.Process.Start("http://www.netflix.com/")
    End Sub

End Class
