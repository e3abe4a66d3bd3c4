' Options dialog for sales owner details, pipeline archiving, date and time stamp formats, the
' fiscal year start and alerts. LoadConfig fills the controls from its arguments and from
' common.globalSettings. Changes to the stamp controls refresh a live preview through the
' journalizer. The archive path is checked when it is browsed, when its box is left and when Save
' is pressed. Save writes only the stamp settings back and closes with OK; the other choices stay
' readable through User, FY_Month and FY_DayOfMonth.
#Region " Imports " 
Option Explicit On
Option Strict On
Imports DevComponents.DotNetBar
Imports System.IO
#End Region

Public Class formOptions
#Region " Declarations "
    ''' <summary>
    ''' Builds a new User on every read from the five fields, so it reflects whatever is currently
    ''' typed, including unsaved edits.
    ''' </summary>
    Public ReadOnly Property User() As User
        Get
            Dim r_User As New User
            r_User.SalesOwner(MultiField1.Text, MultiField2.Text, MultiField3.Text, MultiField4.Text, MultiField5.Text)
            Return r_User
        End Get
    End Property
    ''' <summary>
    ''' Used only to format the preview stamp.
    ''' </summary>
    Private myJournalizer As New clsJournalizer
    ''' <summary>
    ''' Set only by the date picker's change handler; each stays 0 until that handler runs.
    ''' </summary>
    Friend FY_Month As Integer
    Friend FY_DayOfMonth As Integer
#End Region

    ''' <summary>
    ''' Returns True when the path's folder exists and the file either exists or was just created.
    ''' Empty text, a missing folder, a No answer or a failed create all give False. A bare name
    ''' such as "pipe.xml" has an empty directory part, so it fails the folder check. Any extension
    ''' other than .xml is replaced: "C:\data\pipe.txt" becomes "C:\data\pipe.xml", and the text box
    ''' is updated to match.
    ''' </summary>
    Private Function VerifyArchivePath(ByVal thePath As String) As Boolean
        If String.IsNullOrEmpty(thePath) Then Return False
        If IO.Directory.Exists(Path.GetDirectoryName(thePath)) = False Then
            MessageBox.Show( _
                "The directory " + IO.Path.GetDirectoryName(thePath) + " does not exist. Please check the information, or you can use " & _
                "the Browse button to select new archive file, create a directory, etc.", _
                "Archive Sales Pipeline...", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            ' Nothing converts to False for a Boolean result.
            Return Nothing
        End If

        If IO.File.Exists(thePath) = False Then
            Dim responseFileNotExists As System.Windows.Forms.DialogResult
            responseFileNotExists = MessageBox.Show( _
                    txtHistoryFileName.Text + " does not exist. Do you want to create a new sales pipeline?", _
                    "Archive Sales Pipeline...", _
                    MessageBoxButtons.YesNo)

            If responseFileNotExists = DialogResult.Yes Then
                Try
                    Dim thePathExtension As String = Path.GetExtension(thePath).ToLower()
                    If thePathExtension <> ".xml" Then
                        thePath = Path.ChangeExtension(thePath, ".xml")
                        txtHistoryFileName.Text = thePath
                    End If
                    ' The file is checked again because the new extension may point at a file that
                    ' already exists. Close releases the handle on the new empty file.
                    If IO.File.Exists(thePath) = False Then IO.File.Create(thePath).Close()
                Catch ex As Exception
                    MessageBox.Show("Unable to create the file " + thePath, _
                                "Archive Sales Pipeline...", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
                    ' Exit Function leaves the default result, False.
                    Exit Function
                End Try
            ElseIf responseFileNotExists = DialogResult.No Then
                Exit Function
            End If
        End If

        Return True
    End Function

    Friend Sub LoadConfig(ByVal theUser As User, ByVal theHistory As Boolean, ByVal theHistoryFile As String, ByVal ShowAlerts As Boolean)
        ' Indexes 1 to 5 fill the fields in the same order that the User property reads them back.
        MultiField1.Text = theUser(1)
        MultiField2.Text = theUser(2)
        MultiField3.Text = theUser(3)
        MultiField4.Text = theUser(4)
        MultiField5.Text = theUser(5)

        CheckBox1.Checked = theHistory
        ' Keeps the path controls in step with the checkbox, as CheckBox1_Click does.
        txtHistoryFileName.Enabled = theHistory
        btnBrowse.Enabled = theHistory

        ' A null path leaves the designer's text in place.
        If IsNothing(theHistoryFile) = False Then txtHistoryFileName.Text = theHistoryFile

        chkDateTimeName.Checked = common.globalSettings.DateTimeStampName
        chkStateChange.Checked = common.globalSettings.DateTimeStampStateChange
        cboDateStampFormat.Text = common.globalSettings.DateStampFormat
        cboTimeFormat.Text = common.globalSettings.TimeStampFormat
        ' Runs after the format controls are set, so the preview matches the loaded values.
        ResetDateTimeStamp()

        ' A stored day past the end of its month this year, such as 29 February in a non-leap
        ' year, is moved to the last day of that month.
        Dim FY_Date As New Date(Today.Year, common.globalSettings.FY_Start_Month, Math.Min(common.globalSettings.FY_Start_Day, Date.DaysInMonth(Today.Year, common.globalSettings.FY_Start_Month)))
        ' Only the month and day are used; the current year just carries them.
        Me.date_FY_Year.Value = FY_Date

        Me.chkAlertsAllowed.Checked = ShowAlerts
    End Sub

    Private Sub ResetDateTimeStamp()
        lblExampleDate.Text = myJournalizer.DateTimeStamp(chkDateTimeName.Checked, cboDateStampFormat.Text, cboTimeFormat.Text)
    End Sub

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        MultiField1.mLabel = "Name"
        MultiField1.Style = multiField.ControlStyle.TextControl
        MultiField2.mLabel = "Company"
        MultiField2.Style = multiField.ControlStyle.TextControl
        MultiField3.mLabel = "Organization"
        MultiField3.Style = multiField.ControlStyle.TextControl
        MultiField4.mLabel = "Email"
        MultiField4.Style = multiField.ControlStyle.TextControl
        MultiField5.mLabel = "Telephone"
        MultiField5.Style = multiField.ControlStyle.TextControl
    End Sub

    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        txtHistoryFileName.Enabled = CheckBox1.Checked
        btnBrowse.Enabled = CheckBox1.Checked
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If SaveFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtHistoryFileName.Text = SaveFile.FileName
        End If
        ' Also runs when the dialog is cancelled, so the existing text is checked again.
        VerifyArchivePath(txtHistoryFileName.Text)
    End Sub

    Private Sub txtHistoryFileName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHistoryFileName.Leave
        ' Shows warnings when focus leaves the box. The result is ignored here and enforced only
        ' at save.
        VerifyArchivePath(txtHistoryFileName.Text)
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If Me.CheckBox1.Checked Then
            ' The path is validated only when archiving is on. A failed check keeps the dialog
            ' open and saves nothing.
            If VerifyArchivePath(Me.txtHistoryFileName.Text) = False Then Exit Sub
        End If

        ' Only the stamp settings are written here; the other choices remain on the form.
        common.globalSettings.DateTimeStampName = chkDateTimeName.Checked
        common.globalSettings.DateTimeStampStateChange = chkStateChange.Checked
        common.globalSettings.DateStampFormat = cboDateStampFormat.Text
        common.globalSettings.TimeStampFormat = cboTimeFormat.Text

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub chkDateTimeName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateTimeName.CheckedChanged
        ResetDateTimeStamp()
    End Sub

    Private Sub cboDateStampFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDateStampFormat.SelectedIndexChanged
        ResetDateTimeStamp()
    End Sub

    Private Sub cboTimeFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTimeFormat.SelectedIndexChanged
        ResetDateTimeStamp()
    End Sub

    Private Sub dateFYStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles date_FY_Year.ValueChanged
        ' Keeps only the month and day; the year is dropped.
        With Me.date_FY_Year.Value
            FY_Month = .Month
            FY_DayOfMonth = .Day
        End With
    End Sub

    Private Sub btnCancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel1.Click
        ' Closes without writing anything to globalSettings.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
