''' <summary>
''' The start (My.MyApplication) and its trial check. Each test run has its own empty settings store
''' (README), so the program's start in tests/Program.vb begins at day 0 of the trial.
''' </summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub A_fresh_installation_starts_and_one_eight_days_old_ends_at_the_licence_dialog()
        Run(Sub()
                Dim license As Licenser = common.globalSettings.License
                Assert.Equal(Licenser.LicenseStatus.Evaluation, license.State)

                ' The first start stored the installation date: a new start reads it back.
                Dim stored As New RegistrySettings
                Assert.Equal(license.InstallationDate.ToString, stored.License.InstallationDate.ToString)

                ' Eight days later the trial has ended: Cancel at the licence dialog ends the start.
                Dim installed As Date = license.InstallationDate
                license.InstallationDate = Now.AddDays(-8)
                Dim expired As New ProgramStart
                Answer(Of Form)(Sub(f) f.DialogResult = DialogResult.Cancel)
                Assert.False(expired.Starts())
                With New RegistrySettings().License
                    Assert.Equal(Licenser.LicenseStatus.Expired, .State)
                End With

                license.InstallationDate = installed
                license.State = Licenser.LicenseStatus.Evaluation
                common.globalSettings.SaveSettings()
            End Sub)
    End Sub

End Class
