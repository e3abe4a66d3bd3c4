' Edits one calendar appointment in a dialog. Appointment_Display copies a cls_Appointment into
' the controls, the user edits them, and Appointment_Retrieve writes the controls back; OK or
' Cancel is reported through DialogResult. The start and the end are each a date picker plus a
' combo box of time text. Every duration, comparison and stored time is rebuilt by joining the
' picker's short date with that text and parsing the result. Change handlers keep the end at or
' after the start, offer end times in 30-minute steps, carry the day gap when the start date
' moves, and refresh the duration label. Appointment_Display must run before the form loads,
' because Load writes the exact times it saved into the combos.
Option Explicit On

Public Class form_Appointment

#Region "Class Variables"
    ''' <summary>
    ''' Step in minutes between entries that Fill_Time_List puts into the time combo boxes.
    ''' </summary>
    Private increment As Integer = 30
    ''' <summary>
    ''' Opportunity keys kept in parallel with myID_Descriptions and the rows of listItems, so one
    ''' index refers to the same link in all three.
    ''' </summary>
    Private myID_Items As New Specialized.StringCollection
    Private myID_Descriptions As New Specialized.StringCollection
    ''' <summary>
    ''' Source of the opportunities that rbtn_Link_Connect looks up by key.
    ''' </summary>
    Friend Pipeline As Pipeline
    ''' <summary>
    ''' Exact start and end time texts saved by Appointment_Display; Load puts them back after the
    ''' start setter has rounded the start time.
    ''' </summary>
    Private myStartText As String
    Private myendText As String
    ''' <summary>
    ''' Only set from whole-day date differences in end_Date_ValueChanged, so it stays zero until
    ''' the end date is moved.
    ''' </summary>
    Private myGap As TimeSpan ' gap in days of start and end dates
#End Region

#Region "Constructor"
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Fills the duration label before any appointment has been shown.
        Show_Duration()
        'Set default importance level
        Appointment_Importance = cls_Appointment.olImportance.olImportanceNormal
    End Sub

#End Region

#Region "Properties"
    ''' <summary>State of user selected Importance level</summary>
    Public Property Appointment_Importance() As cls_Appointment.olImportance
        Get
            ' Low is tested before High, and Normal is returned when neither is checked, including
            ' when none of the three is checked.
            If rbtn_Importance_Low.Checked Then Return cls_Appointment.olImportance.olImportanceLow
            If rbtn_Importance_High.Checked Then Return cls_Appointment.olImportance.olImportanceHigh
            Return cls_Appointment.olImportance.olImportanceNormal
        End Get
        Set(ByVal Value As cls_Appointment.olImportance)
            'Set default radio buttons off
            rbtn_Importance_High.Checked = False
            ' All three are cleared first, so a value outside the three cases leaves none checked
            ' and the getter then reports Normal.
            rbtn_Importance_Low.Checked = False
            rbtn_Importance_Normal.Checked = False

            'Set new default importance
            Select Case Value
                Case cls_Appointment.olImportance.olImportanceLow
                    rbtn_Importance_Low.Checked = True
                Case cls_Appointment.olImportance.olImportanceNormal
                    rbtn_Importance_Normal.Checked = True
                Case cls_Appointment.olImportance.olImportanceHigh
                    rbtn_Importance_High.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>Period between sending reminder and the actual event start time</summary>
    Public ReadOnly Property Reminder_Period As TimeSpan
        Get
            ' Nothing for a TimeSpan is the zero span, so an unchecked reminder counts as no lead
            ' time.
            If chkReminder.Checked = False Then Return Nothing
            Dim text As String = cboReminder.Text
            Dim newphrase As String
            Dim phrase As String
            Dim total As TimeSpan
            Try
                ' Each part between ", " separators is read on its own and the parts are added.
                For Each part As String In text.Split(New String() {", "}, StringSplitOptions.None)
                    newphrase = ""
                    ' Keeps only digits, commas and dots, so "30 minutes" yields "30".
                    For index As Integer = 1 To Len(part)
                        phrase = Mid(part, index, 1)
                        If InStr("0123456789,.", phrase, CompareMethod.Text) > 0 Then
                            newphrase = newphrase & phrase
                        End If
                    Next
                    ' A part with no number ends the getter, which then returns its unassigned
                    ' value, the zero span, and drops any parts already added.
                    If Not IsNumeric(newphrase) Then Exit Property
                    Dim value As Double = newphrase
                    ' Unit words are matched case-sensitively, and a part with no known unit adds
                    ' nothing. For example, "1 hour, 30 minutes" splits into "1 hour" and "30
                    ' minutes" and totals 1:30.
                    If InStr(part, "minute", CompareMethod.Binary) > 0 Then
                        total = total.Add(TimeSpan.FromMinutes(value))
                    ElseIf InStr(part, "hour", CompareMethod.Binary) > 0 Then
                        total = total.Add(TimeSpan.FromHours(value))
                    ElseIf InStr(part, "day", CompareMethod.Binary) > 0 Then
                        total = total.Add(TimeSpan.FromDays(value))
                    ElseIf InStr(part, "week", CompareMethod.Binary) > 0 Then
                        ' Weeks are converted as seven days each.
                        total = total.Add(TimeSpan.FromDays(value * 7))
                    End If
                Next
                Return total
            Catch
            End Try
        End Get
    End Property
#End Region

#Region " Properties "
    ''' <summary>Text that will be placed into the Journal when associated with
    ''' non-Opportunity related Item eg posted into Contact Notes and Company Events etc</summary>
    ''' <remarks>Only those details that are not Opportunity specific prices,unit quantities,return details etc.</remarks>
    Friend ReadOnly Property Journal() As String
        Get
            Dim sJournal As String = ""
            Dim sheading As String = ""

            'Set the Subject line
            If Subject.TextLength > 0 Then
                ' Heading line of the journal text.
                sheading = "Subject - " & Subject.Text
            Else
                sheading = "Appointrment with no subject given."
            End If

            'Set the Start and End date and times
            Dim sEnd_Date, sStart_Date As String
            sStart_Date = "Start - " & start_Date.Value.ToShortDateString & " " _
                            & cboStart.Text & vbCrLf
            ' sEnd_Date already contains the start line, so appending it writes both lines.
            sEnd_Date = sStart_Date & "End - " & end_Date.Value.ToShortDateString & " " _
                            & cboEnd.Text

            'Set up the main body text
            Dim sDetails As String = Details.Text

            'Construct final Journal text as desired
            sJournal = sheading & vbCrLf
            sJournal = sJournal & sEnd_Date & vbCrLf
            If sDetails.Length > 0 Then
                ' Details are wrapped in marker lines and only added when the body is not empty.
                sJournal = sJournal & "------------Details------------" & vbCrLf & sDetails & vbCrLf & "------------Details------------" & vbCrLf
            End If
            Return sJournal
        End Get
    End Property

#End Region

#Region " Events "
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Create_Send.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cboStart_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStart.SelectedValueChanged
        Me.Set_Possible_End_Times()
        Me.Show_Duration()
    End Sub

    Private Sub cboStart_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStart.Leave
        Dim text As String = start_Date.Text & " " & cboStart.Text
        If Not IsDate(text) Then cboStart.Text = Date.Now.ToShortTimeString
        ' A start typed later than the end pulls the end to the same time, giving a zero-length
        ' meeting.
        If Not _Is_Start_Less_Than_End() Then cboEnd.Text = cboStart.Text
        Me.Set_Possible_End_Times()
        Me.Show_Duration()
    End Sub

    Private Sub Date_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start_Date.ValueChanged

        Try
            ' Carries the whole-day gap forward, e.g. start 3rd and end 5th (gap 2 days) with the
            ' start moved to the 10th gives an end on the 12th.
            If myGap.TotalDays >= 0 Then
                'Preserve the "gap" between Start and End
                end_Date.Value = start_Date.Value.Add(myGap)
                ' The floor is raised after the end is moved, so the end cannot be picked before
                ' the start date.
                end_Date.MinDate = start_Date.Value
            Else
                'Just make sure that End time comes after start
                end_Date.MinDate = start_Date.Value
            End If
        Catch ex As Exception
            'Just make sure that End time comes after start
            end_Date.MinDate = start_Date.Value
            ' If setting the end date failed, the end is pinned to the start date.
            end_Date.Value = start_Date.Value
        End Try

        Me.Set_Possible_End_Times()
        Me.Show_Duration()
    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Parses both date-plus-time texts; equal times count as in order, and either text failing to
    ''' parse gives False.
    ''' </summary>
    Private Function _Is_Start_Less_Than_End() As Boolean
        Dim result As Boolean = False
        Dim start_Text, end_Text As String
        Dim start_Time, end_Time As DateTime
        Try
            start_Text = start_Date.Value.ToShortDateString & " " & cboStart.Text
            If IsDate(start_Text) Then
                start_Time = CDate(start_Text)
            Else
                Return False
            End If

            end_Text = end_Date.Value.ToShortDateString & " " & cboEnd.Text
            If IsDate(end_Text) Then
                end_Time = CDate(end_Text)
            Else
                Return False
            End If

            If start_Time <= end_Time Then result = True

        Catch ex As Exception
            result = False
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Set_Checkbox is False when the checkbox's own handler calls this, so the handler does not
    ''' write back the box that raised it.
    ''' </summary>
    Private Sub _Display_AllDay_Status(ByVal Is_AllDay As Boolean, Optional ByVal Set_Checkbox As Boolean = True)
        'Display and disable start and end cboTime selections
        If Is_AllDay Then
            If Set_Checkbox Then chk_AllDayEvent.Checked = True
            cboStart.Visible = False
            cboEnd.Visible = False
        Else
            If Set_Checkbox Then chk_AllDayEvent.Checked = False
            cboStart.Visible = True
            cboEnd.Visible = True
        End If
    End Sub

    Public Sub Appointment_Display(ByVal Appointment As cls_Appointment)
        Me.Subject.Text = Appointment.Subject
        Me.Details.Text = Appointment.Body


        'Set the time and date
        Me.cboReminder.Text = ReminderMinutes2Phrase(Appointment.ReminderMinutesBeforeStart)
        Me.chkReminder.Checked = Appointment.ReminderSet

        'Check for and set all day event
        _Display_AllDay_Status(Appointment.AllDayEvent)

        ' These are the appointment's own collection objects, not copies, so link deletions in
        ' this form also change the passed appointment.
        myID_Descriptions = Appointment.ID_Item_Descriptions
        myID_Items = Appointment.ID_Item_Keys

        'Copy wat's shown into ListItems box
        For Each item As String In Appointment.ID_Item_Descriptions
            listItems.Items.Add(item)
        Next

        Me.Place.Text = Appointment.Location
        Me.Appointment_Importance = Appointment.Importance
        ' The start setter rounds the start time up to a half hour; the exact time is kept in
        ' myStartText for Load.
        Me.Appointment_Start = Appointment.Start


        'Prepare to handle zero length meeting setting
        Me.myStartText = Appointment.Start.ToShortTimeString
        ' The end is the start plus Duration minutes; the end setter does not round it.
        Me.Appointment_End = DateAdd(DateInterval.Minute, Appointment.Duration, Appointment.Start)
        Me.myendText = DateAdd(DateInterval.Minute, Appointment.Duration, Appointment.Start).ToShortTimeString

        Me.Mileage.Text = Appointment.Mileage.ToString
        Me.Show_Duration()
    End Sub
    Friend Sub Appointment_Retrieve(ByRef Appointment As cls_Appointment)
        Appointment.Type = cls_Appointment.AppointmentType.Appointment
        Appointment.Subject = Me.Subject.Text
        Appointment.Body = Me.Details.Text
        Appointment.Start = Me.Appointment_Start
        Appointment.Duration = Me.Duration.TotalMinutes
        ' The end time is derived again from the start and the whole-minute duration rather than
        ' read from the end controls.
        Appointment.EndTime = DateAdd(DateInterval.Minute, Appointment.Duration, Appointment.Start)
        ' An unchecked reminder gives a zero span, so zero minutes is stored.
        Dim ts As New TimeSpan : ts = Me.Reminder_Period : Appointment.ReminderMinutesBeforeStart = CLng(ts.TotalMinutes)
        Appointment.ReminderSet = Me.chkReminder.Checked
        Appointment.LastModificationTime = Date.Now
        Appointment.AllDayEvent = Me.chk_AllDayEvent.Checked
        Appointment.ID_Item_Descriptions = myID_Descriptions
        Appointment.ID_Item_Keys = myID_Items
        Appointment.Location = Me.Place.Text
        Appointment.Importance = Me.Appointment_Importance

        'Set which Calendar to be stored in
        Appointment.Storage = common.Calendars_Supported.Outlook

        'Set Mileage
        Try
            ' Mileage is set to zero before parsing, so empty or non-numeric text, e.g. after a
            ' Google selection cleared it, leaves 0.
            Appointment.Mileage = 0
            Appointment.Mileage = CDbl(Me.Mileage.Text)
        Catch ex As Exception
            Appointment.Mileage = 0
        End Try

    End Sub

    Private Function ReminderMinutes2Phrase(ByVal Minutes As Long) As String
        Dim result As String = ""
        Dim span As New System.TimeSpan
        span = TimeSpan.FromMinutes(Minutes)
        ' Passing False adds fractional seconds only when present; whole minutes leave none, so 90
        ' minutes gives "1 hour, 30 minutes".
        result = FormatTimeSpan(span, False)
        Return result
    End Function

    Private Sub _Items_2_List()

    End Sub

    ''' <summary>
    ''' Rounds up to the next half hour on today's date and returns only the time text: 9:10 and
    ''' 9:00 give 9:30, 9:30 stays 9:30, and 9:45 gives 10:00.
    ''' </summary>
    Friend Function TimeString_Rounded(ByVal myDateTime As DateTime) As String
        Try
            Dim hr, min As Integer
            hr = myDateTime.Hour
            min = myDateTime.Minute
            Dim result As DateTime
            result = Today
            result = result.AddHours(hr)
            If min > 30 Then
                result = result.AddHours(1)
            Else
                result = result.AddMinutes(30)
            End If
            Return result.ToShortTimeString
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Retitles the dialog for tasks, hides the location field and switches the create button's
    ''' image.
    ''' </summary>
    Friend Sub Is_Task()
        Me.Text = "T a s k  W i t h  J o u r n a l  E n t r y"
        Me.lblLocation.Visible = False
        Me.Place.Visible = False
        Me.btn_Create_Send.ImageIndex = 1
    End Sub

    ''' <summary>
    ''' Getter falls back to the current date and time when the joined text does not parse.
    ''' </summary>
    Public Property Appointment_Start() As DateTime
        Get
            Dim text As String
            Dim result As DateTime = Date.Now
            Try
                text = start_Date.Value.ToShortDateString & " " & cboStart.Text
                result = CDate(text)
            Catch ex As Exception
            End Try
            Return result
        End Get
        Set(ByVal value As DateTime)
            'Make sure entries are in the list
            If cboStart.Items.Count = 0 Then Me.Fill_Time_List(Me.cboStart, 0)
            start_Date.Value = value.Date
            cboStart.Text = Me.TimeString_Rounded(value)
        End Set
    End Property

    Friend Property Appointment_End() As DateTime
        Get
            Dim text As String
            Dim result As DateTime = Date.Now
            Try
                text = end_Date.Value.ToShortDateString & " " & cboEnd.Text
                result = CDate(text)
            Catch ex As Exception
            End Try
            Return result
        End Get
        Set(ByVal value As DateTime)
            end_Date.Value = value.Date
            cboEnd.Text = value.ToShortTimeString
        End Set
    End Property


    Private Sub Set_Possible_End_Times()

        'Check whether it's OK to populate possible End times
        If Not IsDate(cboStart.Text) Then cboStart.Text = Date.Now.ToShortTimeString
        ' Different days get a full-day list of end times; on the same day the list starts at the
        ' start time.
        If start_Date.Value.Date <> end_Date.Value.Date Then
            Fill_Time_List(cboEnd, startminutes:=0)
        Else
            'Get minutes since start of today to begin building List
            Dim minutes, startminutes As Integer
            Dim starttime As String
            Dim sTime As DateTime
            Try
                starttime = Date.Today.ToShortDateString & " " & cboStart.Text
                sTime = starttime
                ' Minutes since midnight, e.g. a 9:30 start gives 570, so the end list runs 9:30,
                ' 10:00 and so on up to 23:30.
                minutes = DateDiff(DateInterval.Minute, Date.Today, sTime)
                startminutes = minutes
                Fill_Time_List(cboEnd, startminutes)
                'Wipe out existing end time selection
                If Not _Is_Start_Less_Than_End() Then cboEnd.Text = cboStart.Text
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Keeps the displayed text across the refill, so rebuilding the items does not change the
    ''' chosen time.
    ''' </summary>
    Private Sub Fill_Time_List(ByVal cboList As ComboBox, ByVal startminutes As Integer)
        Dim time As String
        Dim sTime As DateTime
        Dim saveText As String = cboList.Text
        cboList.Items.Clear()
        ' 1410 minutes is 23:30, the last step that fits in one day with 30-minute increments.
        For j As Integer = startminutes To 1410 Step increment
            sTime = DateAdd(DateInterval.Minute, j, Date.Today)
            time = sTime.ToShortTimeString
            cboList.Items.Add(time)
        Next
        cboList.Text = saveText
    End Sub

    Private Sub Show_Duration()
        lbl_Duration.Text = ""
        Dim ts As TimeSpan = Duration()
        lbl_Duration.Text = FormatTimeSpan(ts).Trim
        ' FormatTimeSpan returns empty text for zero or negative spans, which the label shows as
        ' "0 minutes".
        If lbl_Duration.Text.Length = 0 Then
            lbl_Duration.Text = "0 minutes"
        End If
    End Sub

    Friend Function Duration() As TimeSpan
        Dim end_Time, start_Time As DateTime
        Dim start_Text As String
        Dim end_Text As String
        ' Both texts must parse as dates; unlike Appointment_Start there is no fallback here.
        start_Text = Me.start_Date.Value.ToShortDateString & " " & cboStart.Text
        start_Time = CDate(start_Text)
        end_Text = Me.end_Date.Value.ToShortDateString & " " & cboEnd.Text
        end_Time = CDate(end_Text)
        Return end_Time.Subtract(start_Time)
    End Function

    ''' <summary>
    ''' Takes off days, hours and minutes in turn, each prefixed with ", ". For example, 90 minutes
    ''' builds ", 1 hour, 30 minutes" and the leading separator is then dropped.
    ''' </summary>
    Private Function FormatTimeSpan(ByVal time_span As TimeSpan, Optional ByVal whole_seconds As Boolean = True) As String
        Dim result As String = ""
        Dim [rem] As TimeSpan
        Dim value As Double

        ' Display the days if there are more than 0
        If time_span.Days > 0 Then
            result = result & ", " & time_span.Days.ToString & " days"
            ' The singular replace runs when the count is 1, so "1 days" becomes "1 day".
            If time_span.Days = 1 Then result = result.Replace("days", "day")
            [rem] = New TimeSpan(time_span.Days, 0, 0, 0)
            time_span = time_span.Subtract([rem])
        End If

        ' Display the hours if there are more than 0
        If time_span.Hours > 0 Then
            result = result & ", " & time_span.Hours.ToString & " hours"
            If time_span.Hours = 1 Then result = result.Replace("hours", "hour")
            [rem] = New TimeSpan(0, time_span.Hours, 0, 0)
            time_span = time_span.Subtract([rem])
        End If

        ' Display the minutes if there are more than 0
        If time_span.Minutes > 0 Then
            result = result & ", " & time_span.Minutes.ToString & " minutes"
            If time_span.Minutes = 1 Then result = result.Replace("minutes", "minute")
            [rem] = New TimeSpan(0, 0, time_span.Minutes, 0)
            time_span = time_span.Subtract([rem])
        End If

        ''If a whole number of seconds
        If whole_seconds Then
            If time_span.Seconds > 0 Then
                result = result & ", " & time_span.Seconds.ToString & " seconds"
                If time_span.Seconds = 1 Then result = result.Replace("seconds", "second")
            End If
        Else
            'Include partial seconds
            value = time_span.TotalSeconds
            ' TotalSeconds keeps the fractional part left after whole minutes were removed.
            If value > 0 Then result = result & ", " & value.ToString & " seconds"
        End If

        'Do the final dispay, starting at the first comma in
        'the result string. Do not display if a zero length timespan.
        If result.Length > 0 Then result = result.Substring(2)
        Return result

    End Function

    ''' <summary>
    ''' Runs both on selection and on leaving the box; an unparsable end, or one before the start,
    ''' is reset to the start time.
    ''' </summary>
    Private Sub cboEnd_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEnd.SelectedValueChanged, cboEnd.Leave
        Dim value As String = end_Date.Text & " " & cboEnd.Text
        If Not IsDate(value) Then cboEnd.Text = cboStart.Text
        If Not _Is_Start_Less_Than_End() Then cboEnd.Text = cboStart.Text
        Me.Show_Duration()
    End Sub

    Private Sub chkReminder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReminder.CheckedChanged
        Me.cboReminder.Enabled = chkReminder.Checked
    End Sub

    Private Sub rbtn_Importance_High_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Importance_High.Click
        Me.Appointment_Importance = cls_Appointment.olImportance.olImportanceHigh
    End Sub

    Private Sub rbtn_Importance_Normal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Importance_Normal.Click
        Me.Appointment_Importance = cls_Appointment.olImportance.olImportanceNormal
    End Sub

    Private Sub rbtn_Importance_Low_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Importance_Low.Click
        Me.Appointment_Importance = cls_Appointment.olImportance.olImportanceLow
    End Sub

    Private Sub listItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listItems.SelectedIndexChanged
        ' Delete and connect are only enabled while a linked item is selected.
        If listItems.SelectedIndices.Count > 0 Then
            rbtn_Link_Delete.Enabled = True
            rbtn_Link_Connect.Enabled = True
        Else
            rbtn_Link_Delete.Enabled = False
            rbtn_Link_Connect.Enabled = False
        End If
    End Sub

    Private Sub rbtn_Link_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Link_Delete.Click
        If listItems.SelectedItem Is Nothing Then Exit Sub
        Dim index As Integer
        index = listItems.SelectedIndex
        Try
            ' Removes the same index from both collections and the list, keeping all three
            ' aligned.
            myID_Items.RemoveAt(index)
            myID_Descriptions.RemoveAt(index)
            listItems.Items.RemoveAt(index)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rbtn_Link_Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Link_Connect.Click
        If listItems.SelectedItem Is Nothing Then Exit Sub
        Dim index As Integer
        index = listItems.SelectedIndex
        Dim myOpportunity As Opportunity
        Try
            ' The key at the selected row's index picks the opportunity shown in the shared
            ' opportunity dialog; errors are shown in a message box.
            Dim ItemKey As String = myID_Items.Item(index)
            common.globalOpportunity.Opportunity = Pipeline.Opportunities(ItemKey)
            If common.globalOpportunity.ShowDialog = DialogResult.OK Then
                myOpportunity = common.globalOpportunity.Opportunity
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        myOpportunity = Nothing
    End Sub

    Private Sub chk_AllDayEvent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_AllDayEvent.CheckedChanged
        _Display_AllDay_Status(chk_AllDayEvent.Checked, Set_Checkbox:=False)
    End Sub

#End Region

    Private Sub form_JournalAppointment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set text BEFORE Possible End Times set
        Me.cboStart.Text = Me.myStartText
        Me.cboEnd.Text = Me.myendText
        Me.Set_Possible_End_Times()

        'Enable/Disable the Calendar selection options
        Me.rdo_Store_Desktop.Enabled = common.globalSettings.Calendar_Uses_Desktop
        Me.rdo_Store_Google.Enabled = common.globalSettings.Calendar_Uses_Google
        Me.rdo_Store_Outlook.Enabled = common.globalSettings.Calendar_Uses_Outlook

    End Sub

    Private Sub end_Date_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles end_Date.ValueChanged
        Dim days As TimeSpan = end_Date.Value.Date.Subtract(start_Date.Value.Date)
        ' A same or later end date updates the gap. Setting the end to the same day sets the
        ' gap to zero.
        If days.TotalMinutes >= 0 Then myGap = end_Date.Value.Date.Subtract(start_Date.Value.Date)
    End Sub

    Private Sub Mileage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mileage.KeyPress
        Dim sValid As String = "1234567890." & vbBack & Chr(255).ToString
        Dim c As Char
        c = e.KeyChar
        ' Keys outside digits, the period, backspace and Chr(255) are swallowed by setting
        ' Handled.
        If InStr(sValid, c.ToString, CompareMethod.Binary) = 0 Then e.Handled = True
    End Sub

    Private Sub rdo_Store_Desktop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Store_Desktop.CheckedChanged, rdo_Store_Google.CheckedChanged, rdo_Store_Outlook.CheckedChanged

        ' One handler serves all three storage buttons and checks the Google one on each change.
        If Me.rdo_Store_Google.Checked Then
            'Mileage is not relevant if Google Calendar
            Me.Mileage.Text = ""
            Me.Mileage.Enabled = False
        Else
            Me.Mileage.Enabled = True

            'Set to zero if no Mileage value exists
            If Me.Mileage.TextLength = 0 Then Me.Mileage.Text = 0
        End If

    End Sub
End Class
