''' <summary>
''' The start: the trial check of Licenser as the start runs it through RegistrySettings. Each test
''' run has its own empty settings store (README), so it begins at day 0 of the trial.
''' </summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub Fresh_installation_starts_and_an_installation_eight_days_old_does_not()
        Assert.True(Desktop_Sales_Manager.My.MyApplication.LicenseAllowsStart())
        Assert.Equal(Licenser.LicenseStatus.Evaluation, common.globalSettings.License.State)

        ' The first start stored the installation date: a new start reads it back.
        Dim stored As New RegistrySettings
        Assert.Equal(common.globalSettings.License.InstallationDate.ToString, stored.License.InstallationDate.ToString)

        ' Eight days later the trial has ended.
        stored.License.InstallationDate = Now.AddDays(-8)
        stored.SaveSettings()
        Dim later As New RegistrySettings
        With later.License
            Assert.Equal(Licenser.LicenseStatus.Expired, .GetLicenseState(.Key, .InstallationDate, .State))
        End With

        ' Back to day 0 for the other tests.
        common.globalSettings.SaveSettings()
    End Sub

End Class
