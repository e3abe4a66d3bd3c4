Namespace My

    ''' <summary>
    ''' The start: the trial and licence check, then the main window.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Function OnStartup(ByVal eventArgs As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) As Boolean
            If Not LicenseAllowsStart() Then Return False
            Return MyBase.OnStartup(eventArgs)
        End Function

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New formMain
        End Sub

        ''' <summary>
        ''' Reads the licence state, keeps it (the first start stores the installation date) and, when
        ''' the trial has ended, shows the trial-ended alert and the licence dialog: the program starts
        ''' only when a key is accepted there.
        ''' </summary>
        Friend Shared Function LicenseAllowsStart() As Boolean
            Dim myLicense As Licenser = common.globalSettings.License
            myLicense.State = myLicense.GetLicenseState(myLicense.Key, myLicense.InstallationDate, myLicense.State)
            common.globalSettings.SaveSettings()
            If myLicense.State <> Licenser.LicenseStatus.Expired Then Return True

            Dim myAlert As New clsAlert_TrialEnded
            myAlert.Show()
            Dim keyAccepted As Boolean = formMain.Help_License()
            myAlert.Close()
            Return keyAccepted
        End Function

    End Class

End Namespace
