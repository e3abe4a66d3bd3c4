''' <summary>
''' The start: the trial check of Licenser as the start runs it through RegistrySettings. Each test
''' run has its own empty settings store (README), so it begins at day 0 of the trial.
''' </summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub Fresh_installation_starts_and_an_installation_eight_days_old_does_not()
        Run(Sub()
                Dim license As Licenser = common.globalSettings.License
                Assert.True(Desktop_Sales_Manager.My.MyApplication.LicenseAllowsStart())
                Assert.Equal(Licenser.LicenseStatus.Evaluation, license.State)

                ' The first start stored the installation date: a new start reads it back.
                Dim stored As New RegistrySettings
                Assert.Equal(license.InstallationDate.ToString, stored.License.InstallationDate.ToString)

                ' Eight days later the trial has ended: the start refuses unless a key is accepted.
                Dim installed As Date = license.InstallationDate
                license.InstallationDate = Now.AddDays(-8)
                Answer(Of Form)(Sub(f) f.DialogResult = DialogResult.Cancel)
                Assert.False(Desktop_Sales_Manager.My.MyApplication.LicenseAllowsStart())
                With New RegistrySettings().License
                    Assert.Equal(Licenser.LicenseStatus.Expired, .State)
                End With

                license.InstallationDate = installed
                license.State = Licenser.LicenseStatus.Evaluation
                common.globalSettings.SaveSettings()
            End Sub)
    End Sub

End Class
