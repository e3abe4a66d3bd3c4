' A dialog collects an appointment's or task's start and end date-time and an optional reminder,
' and closes with a DialogResult that the caller checks before reading Appointment_Start,
' Appointment_End and Reminder_Period. On load the start list is filled in half-hour steps and the
' current time is rounded up into it. After that, each change of date or start time rebuilds the
' end list and refreshes the duration label. Option Compare Text makes plain string comparisons
' ignore case.
Option Compare Text

Imports DevComponents.DotNetBar

Public Class form_JournalAppointment
    ''' <summary>
    ''' Step in minutes between entries that Fill_Time_List adds to the time lists.
    ''' </summary>
    Private increment As Integer = 30

    ''' <summary>
    ''' Returns a zero TimeSpan when the box is unchecked, has no number or names no known unit.
    ''' Units are matched case-sensitively and checked in the order minute, hour, day, week. For
    ''' example, "1.5 hours" gives 90 minutes and "2 weeks" gives 14 days.
    ''' </summary>
    ReadOnly Property Reminder_Period As TimeSpan
        Get
            Dim myTimeSpan As TimeSpan
            Dim NumeralString As String

            If Not chkReminder.Checked Then Return myTimeSpan

            Try
                Dim str As String = cboReminder.Text

                ' Keeps digits, commas and periods in their order, so "15 minutes" yields "15".
                ' NumeralString stays Nothing when there are none, which fails IsNumeric.
                For i As Int32 = 1 To str.Length
                    Dim chr As String = Mid(str, i, 1)
                    If InStr("0123456789,.", chr) > 0 Then NumeralString += chr
                Next

                If Not IsNumeric(NumeralString) Then Return myTimeSpan

                Dim numeric_value As Double = CDbl(NumeralString)
                If InStr(str, "minute", CompareMethod.Binary) > 0 Then myTimeSpan = TimeSpan.FromMinutes(numeric_value) : Exit Try
                If InStr(str, "hour", CompareMethod.Binary) > 0 Then myTimeSpan = TimeSpan.FromHours(numeric_value) : Exit Try
                If InStr(str, "day", CompareMethod.Binary) > 0 Then myTimeSpan = TimeSpan.FromDays(numeric_value) : Exit Try
                If InStr(str, "week", CompareMethod.Binary) > 0 Then myTimeSpan = TimeSpan.FromDays(numeric_value * 7) : Exit Try

            Catch ex As Exception
            End Try

            Return myTimeSpan

        End Get

    End Property

    ''' <summary>
    ''' Rounds a time up to the next half hour: 14:10 and 14:00 give 14:30, 14:45 gives 15:00, and
    ''' 14:30 stays. After 23:30 the hour overflows into the next day, so TimeOfDay returns
    ''' midnight.
    ''' </summary>
    Private Function TimeString_Rounded(ByVal myDateTime As DateTime) As String

        Try
            Dim myHour As Integer = myDateTime.Hour
            Dim myMinute As Integer = myDateTime.Minute
            Dim tod As Date = Today

            tod = tod.AddHours(myHour)
            If myMinute > 30 Then
                tod = tod.AddHours(1)
            Else
                tod = tod.AddMinutes(30)
            End If

            Return tod.TimeOfDay.ToString

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Sets the dialog up for a task: it changes the title, hides the location field and swaps the
    ''' main button's image.
    ''' </summary>
    Friend Sub Is_Task()
        Me.Text = "T a s k  W i t h  J o u r n a l  E n t r y"
        lblLocation.Visible = False
        Place.Visible = False
        btn_Create_Send.ImageIndex = 1
    End Sub

    ''' <summary>
    ''' Joins the picker's date with the start box text. If that text does not parse, it falls back
    ''' to Date.Now.
    ''' </summary>
    Friend ReadOnly Property Appointment_Start As Date
        Get
            Dim tod As Date = Date.Now, str_tod As String
            Try

                str_tod = start_Date.Value.Date.ToShortDateString + " " + cboStart.Text
                tod = CDate(str_tod)

            Catch ex As Exception
            End Try

            Return tod
        End Get
    End Property
    ''' <summary>
    ''' Uses the same method as Appointment_Start with the end picker and end box, and also falls
    ''' back to Date.Now.
    ''' </summary>
    Friend ReadOnly Property Appointment_End As Date
        Get
            Dim tod As Date = Date.Now, str_tod As String
            Try

                str_tod = end_Date.Value.ToShortDateString + " " + cboEnd.Text
                tod = CDate(str_tod)

            Catch ex As Exception
            End Try

            Return tod
        End Get
    End Property

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Create_Send.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes with DialogResult.Yes, which the caller can tell apart from the OK returned by
    ''' btnContinue_Click.
    ''' </summary>
    Private Sub btn_Create_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    ''' <summary>
    ''' Past 23:30, rounding wraps to midnight, so a start date of today is moved to tomorrow before
    ''' the end picker's minimum is set. cboEnd.Text is set first, and Set_Possible_End_Times then
    ''' refills cboEnd and copies the start time into it.
    ''' </summary>
    Private Sub form_JournalAppointment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_Time_List(cboStart, 0)
        Dim load_time As Date = Now
        If load_time.Hour = 23 AndAlso load_time.Minute > 30 AndAlso start_Date.Value.Date = load_time.Date Then
            start_Date.Value = start_Date.Value.AddDays(1)
        End If
        end_Date.MinDate = start_Date.Value.Date
        cboStart.Text = TimeString_Rounded(load_time)
        cboEnd.Text = cboStart.Text
        Set_Possible_End_Times()
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the start box, so a time typed into the box also updates the end list
    ''' and the duration.
    ''' </summary>
    Private Sub cboStart_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStart.Leave
        Set_Possible_End_Times()
        Show_Duration()
    End Sub

    Private Sub Date_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles end_Date.ValueChanged, start_Date.ValueChanged
        ' Stops the end picker from showing a date earlier than the start.
        end_Date.MinDate = start_Date.Value
        Set_Possible_End_Times()
        Show_Duration()
    End Sub

    ''' <summary>
    ''' When both dates fall on the same day, the end list begins at the start time, so 09:30 gives
    ''' 570 minutes and entries 09:30 to 23:30, and the end is reset to the start. Across days the
    ''' full list is offered and the end text is kept. Parse failures are ignored.
    ''' </summary>
    Private Sub Set_Possible_End_Times()
        Dim startminutes As Integer, start_DateTime As Date, start_date_string As String
        If start_Date.Value.Date = end_Date.Value.Date Then
            Try

                start_date_string = Today.ToShortDateString + " " + cboStart.Text
                start_DateTime = CDate(start_date_string)

                startminutes = DateDiff(DateInterval.Minute, Today, start_DateTime)
                Fill_Time_List(cboEnd, startminutes)
                cboEnd.Text = cboStart.Text
            Catch ex As Exception
            End Try
        Else
            startminutes = 0
            Fill_Time_List(cboEnd, startminutes)
        End If
    End Sub

    Private Sub Fill_Time_List(ByVal cboList As ComboBox, ByVal startminutes As Integer)
        Dim nextItem As Date, nextItemText As String

        cboList.Items.Clear()
        ' Adds entries from startminutes up to 23:30 (1410 minutes) inclusive, which is 48 entries
        ' when starting at zero.
        For iMinutes As Integer = startminutes To (24 * 60) - 30 Step increment

            nextItem = DateAdd(DateInterval.Minute, iMinutes, Today)    ' now we have the date (which is time really)
            nextItemText = nextItem.ToShortTimeString()
            cboList.Items.Add(nextItemText)                             ' then add it to the ComboBox

        Next iMinutes

    End Sub

    ''' <summary>
    ''' The label is cleared first, so a start or end that fails to parse leaves it blank. A zero or
    ''' negative difference formats to an empty string, which is then shown as "0 minutes".
    ''' </summary>
    Private Sub Show_Duration()
        Dim timediff As TimeSpan, tod As String, start_tod As String

        lblDuration.Text = ""
        Try
            start_tod = start_Date.Value.ToShortDateString + " " + cboStart.Text
            Dim start_date_time As Date = CDate(start_tod)
            tod = end_Date.Value.ToShortDateString + " " + cboEnd.Text
            Dim end_date_time As Date = CDate(tod)
            timediff = end_date_time.Subtract(start_date_time)
            lblDuration.Text = FormatTimeSpan(timediff).Trim
            If lblDuration.Text.Length = 0 Then lblDuration.Text = "0 minutes"
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Adds ", n unit" parts for days, hours, minutes and seconds, skipping zero parts and making a
    ''' count of 1 singular. One day, two hours and thirty minutes gives "1 day, 2 hours, 30
    ''' minutes". Each part is taken off time_span so that TotalSeconds in the fractional branch
    ''' counts only what remains.
    ''' </summary>
    Private Function FormatTimeSpan(ByVal time_span As TimeSpan, Optional ByVal whole_seconds As Boolean = True) As String

        Dim duration As String = "", days_span As TimeSpan, hours_span As TimeSpan, minutes_span As TimeSpan
        If time_span.Days > 0 Then
            duration = duration + ", " & time_span.Days.ToString & " days"
            If time_span.Days = 1 Then duration = duration.Replace("days", "day")
            days_span = New TimeSpan(time_span.Days, 0, 0, 0)
            time_span = time_span.Subtract(days_span)
        End If
        If time_span.Hours > 0 Then
            duration = duration + ", " & time_span.Hours.ToString & " hours"
            If time_span.Hours = 1 Then duration = duration.Replace("hours", "hour")
            hours_span = New TimeSpan(0, time_span.Hours, 0, 0)
            time_span = time_span.Subtract(hours_span)
        End If
        If time_span.Minutes > 0 Then
            duration = duration + ", " & time_span.Minutes.ToString & " minutes"
            If time_span.Minutes = 1 Then duration = duration.Replace("minutes", "minute")
            minutes_span = New TimeSpan(0, 0, time_span.Minutes, 0)
            time_span = time_span.Subtract(minutes_span)

        End If
        If whole_seconds Then
            If time_span.Seconds > 0 Then
                duration = duration + ", " & time_span.Seconds.ToString & " seconds"
                If time_span.Seconds = 1 Then duration = duration.Replace("seconds", "second")
            End If
        Else
            duration = duration & ", " & time_span.TotalSeconds.ToString & " seconds"
        End If
        ' Strips the leading ", " left by the first part.
        If duration.Length > 0 Then duration = duration.Substring(2)

        Return duration

    End Function

    ''' <summary>
    ''' Refreshes the duration whenever the end time is picked or typed.
    ''' </summary>
    Private Sub cboEnd_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEnd.SelectedValueChanged, cboEnd.Leave
        Show_Duration()
    End Sub

    ''' <summary>
    ''' Reminder_Period also returns zero while the box is unchecked.
    ''' </summary>
    Private Sub chkReminder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReminder.CheckedChanged
        cboReminder.Enabled = chkReminder.Checked
    End Sub

End Class
