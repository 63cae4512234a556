Imports ObnoVik
Imports Xunit

<Collection("vendor service")>
Public Class VendorApiTests
    Private ReadOnly vendor As VendorServiceFixture

    Public Sub New(ByVal vendor As VendorServiceFixture)
        Me.vendor = vendor
    End Sub

    <Fact>
    Public Sub UpdaterSeesWhetherTheInstalledClientIsCurrent()
        Dim check As New ObnoVik.Updater.CheckForNewVersion
        vendor.SetCurrentVersion("2.0.0.0")
        Assert.False(check.SoftwareNeedsUpdate())
        vendor.SetCurrentVersion("2.1.0.0")
        Assert.True(check.SoftwareNeedsUpdate())
        ' Puts the reported version back, since the fixture is shared by every test in the
        ' collection.
        vendor.SetCurrentVersion("2.0.0.0")
    End Sub

    <Fact>
    Public Sub AccountInformationFillsOneRow()
        ' A known user gives one table with exactly one row of account fields, while an unknown
        ' user gives a DataSet with no tables at all.
        Dim info As DataSet = New API.UserAccountInformation().GetAccountInformation("demo")
        Dim row As DataRow = info.Tables(0).Rows(0)
        Assert.Equal(1, info.Tables(0).Rows.Count)
        Assert.Equal("demo", row("username"))
        Assert.Equal("demo@mail.example", row("email"))
        Assert.Equal(True, row("newsletter"))
        Assert.Equal(False, row("is_premium"))
        Assert.Equal(0, row("premium_days_left"))
        Assert.Equal(0, New API.UserAccountInformation().GetAccountInformation("nobody").Tables.Count)
    End Sub

    <Fact>
    Public Sub AgreeingToNewTermsChangesTheAccount()
        Dim account As New API.UserAccountInformation()
        Assert.Equal(False, account.GetAccountInformation("newterms").Tables(0).Rows(0)("new_tac"))
        ' Agreeing changes the account in the fixture's copy of the data, so new_tac stays True
        ' for later tests in the same run.
        Call New API.UserAgreeNewTac().AgreeNewTac("newterms")
        Assert.Equal(True, account.GetAccountInformation("newterms").Tables(0).Rows(0)("new_tac"))
    End Sub
End Class
