''' <summary>
''' Edits one task appointment in a dialog. Task_Display copies a cls_Appointment into the controls.
''' The user edits them and closes with OK or Cancel, after which Task_Retrieve writes the control
''' values back into an appointment. The reminder moment is split between a date picker and a combo
''' box of half-hour time strings, and the two are parsed together whenever the moment is needed.
''' Linked items live in two string collections that must stay index-aligned with the list box rows.
''' Changing the start date drags the end and reminder dates forward so they never precede it, and
''' the duration label is refreshed.
''' </summary>
Public Class form_Task
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Minutes between entries in the reminder time list, so Fill_Time_List offers half-hour slots.
    ''' </summary>
    Private increment As Integer = 30

    ''' <summary>
    ''' Keys of linked items; row N of listItems, myID_Items(N) and myID_Descriptions(N) describe
    ''' the same item, and delete and connect rely on that index match.
    ''' </summary>
    Private myID_Items As Specialized.StringCollection = New Specialized.StringCollection()
    Private myID_Descriptions As Specialized.StringCollection = New Specialized.StringCollection()
    Friend Pipeline As Pipeline

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Show_Duration()
        Task_Importance = cls_Appointment.olImportance.olImportanceNormal
    End Sub

#End Region

    ''' <summary>
    ''' Builds a plain-text summary: a header line, a start/due line, an optional reminder line, and
    ''' the details wrapped in marker lines only when details are non-empty.
    ''' </summary>
    Friend ReadOnly Property Journal() As String
        Get
            Dim output As String = ""
            Dim JournalHeader As String = ""
            Dim JournalReminder As String
            Dim strDetails As String

            If Subject.TextLength > 0 Then
                JournalHeader = "Task - " & Subject.Text
            Else
                JournalHeader = "Task with no subject given."
            End If

            JournalReminder = "Start By - " & start_Date.Value.ToShortDateString & ", Due By - " & end_Date.Value.ToShortDateString
            If chkReminder.Checked Then JournalReminder &= vbCrLf & "Reminder - " & dateReminder.Value.ToShortDateString & " " & cboReminder.Text
            strDetails = Details.Text

            output = JournalHeader & vbCrLf
            output &= JournalReminder & vbCrLf
            If strDetails.Length > 0 Then output &= "------------Details------------" & vbCrLf & strDetails & vbCrLf & "------------Details------------" & vbCrLf
            Journal = output
        End Get
    End Property

    ''' <summary>
    ''' With no button checked, the getter falls back to Normal; the setter clears all three buttons
    ''' first, so a value outside the three cases leaves none checked.
    ''' </summary>
    Public Property Task_Importance() As cls_Appointment.olImportance
        Get
            If rbtn_Importance_Low.Checked Then Return cls_Appointment.olImportance.olImportanceLow
            If rbtn_Importance_High.Checked Then Return cls_Appointment.olImportance.olImportanceHigh
            Return cls_Appointment.olImportance.olImportanceNormal
        End Get
        Set(ByVal Value As cls_Appointment.olImportance)
            rbtn_Importance_High.Checked = False
            rbtn_Importance_Low.Checked = False
            rbtn_Importance_Normal.Checked = False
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

    Public Sub Task_Display(ByVal Task As cls_Appointment)
        Dim i As String
        Dim e As Specialized.StringEnumerator

        Subject.Text = Task.Subject
        Details.Text = Task.Body

        chkReminder.Checked = Task.ReminderSet
        _Enable_Reminders(Task.ReminderSet)

        ' Without a stored reminder, the default is now rounded to a half-hour slot. From 23:31
        ' on, rounding yields midnight, so the date moves to tomorrow to keep the pair in the
        ' future; at 23:30 exactly, the slot stays 23:30 today.
        If Task.ReminderSet Then
            dateReminder.Value = Task.ReminderDate.Date
            cboReminder.Text = TimeString_Rounded(Task.ReminderDate)
        Else
            Dim load_time As Date = Date.Now
            dateReminder.Value = If(load_time.Hour = 23 AndAlso load_time.Minute > 30, load_time.Date.AddDays(1), load_time.Date)
            cboReminder.Text = TimeString_Rounded(load_time)
        End If
        start_Date.Value = Task.Start
        end_Date.Value = Task.EndTime

        myID_Descriptions = Task.ID_Item_Descriptions
        myID_Items = Task.ID_Item_Keys

        ' The list box is filled from the same descriptions just stored, so row indexes match
        ' myID_Items.
        e = Task.ID_Item_Descriptions.GetEnumerator()
        Do While e.MoveNext
            i = e.Current
            listItems.Items.Add(i)
        Loop
        Task_Importance = Task.Importance

        Show_Duration()
    End Sub

    ''' <summary>
    ''' Parses "date text + combo text" as one date; unparseable combo text makes the getter return
    ''' the start date instead.
    ''' </summary>
    Public Property ReminderTime() As Date
        Get
            Dim thisdatetime As String = dateReminder.Value.ToShortDateString & " " & cboReminder.Text
            If IsDate(thisdatetime) Then Return CDate(thisdatetime) Else Return start_Date.Value
        End Get
        Set(newTime As Date)
            ' The combo gets newTime's time rounded to a half-hour slot.
            dateReminder.Value = newTime.Date
            cboReminder.Text = TimeString_Rounded(newTime)
        End Set
    End Property

    ''' <summary>
    ''' The reminder picker is also pulled up to the start if it lies earlier. MinDate is lowered to
    ''' the start's date first because a DateTimePicker throws when Value is set below MinDate.
    ''' </summary>
    Private Sub _Enable_Reminders(ByVal TurnedOn As Boolean)
        cboReminder.Enabled = TurnedOn
        dateReminder.Enabled = TurnedOn
        If dateReminder.Value < start_Date.Value Then
            dateReminder.MinDate = start_Date.Value.Date
            dateReminder.Value = start_Date.Value
        End If
    End Sub

    Friend Sub Task_Retrieve(ByRef Task As cls_Appointment)
        Task.Type = cls_Appointment.AppointmentType.Task
        Task.Subject = Subject.Text
        Task.Body = Details.Text
        Task.Start = start_Date.Value
        ' Duration is recomputed from end minus start, and CLng rounds fractional minutes to a
        ' whole number.
        Task.Duration = CLng(Duration.TotalMinutes)
        Task.EndTime = end_Date.Value
        Task.ReminderSet = chkReminder.Checked
        ' Goes through ReminderTime, so a bad combo entry stores the start date as the reminder.
        Task.ReminderDate = ReminderTime
        Task.LastModificationTime = Date.Now
        Task.ID_Item_Descriptions = myID_Descriptions
        Task.ID_Item_Keys = myID_Items
        Task.Importance = Task_Importance()
    End Sub

    ''' <summary>
    ''' Formats with whole_seconds False, so a remainder in seconds is always appended; 90 minutes
    ''' gives "1 hour, 30 minutes, 0 seconds".
    ''' </summary>
    Private Function ReminderMinutes2Phrase(ByVal Minutes As Long) As String
        Dim output As String = ""
        Dim time_span As System.TimeSpan
        time_span = TimeSpan.FromMinutes(Minutes)

        output = FormatTimeSpan(time_span, False)
        Return output
    End Function

    Private Sub _Items_2_List()

    End Sub

    ''' <summary>
    ''' Rounds a time of day to a half-hour slot on today's date and returns it as short time text.
    ''' Minutes up to 30 give half past the same hour, and minutes over 30 give the next full hour:
    ''' 14:00 and 14:10 give 14:30, and 14:45 gives 15:00. 23:45 becomes 00:00, and only the time
    ''' text is used.
    ''' </summary>
    Friend Function TimeString_Rounded(ByVal myDateTime As Date) As String
        Try
            Dim tmp_hour As Integer = myDateTime.Hour
            Dim tmp_minutes As Integer = myDateTime.Minute
            Dim tmp_date As Date = Today() ' make sure time is 12:00 am
            tmp_date = tmp_date.AddHours(tmp_hour)
            If tmp_minutes > 30 Then
                tmp_date = tmp_date.AddHours(1)
            Else
                tmp_date = tmp_date.AddMinutes(30)
            End If
            Return tmp_date.ToShortTimeString
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult lets the caller tell Cancel from OK after Close.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Create_Send.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from startminutes after midnight up to 1410 (23:30) in steps of increment.
    ''' From 0 that is 48 entries. The text typed before the rebuild is put back afterwards.
    ''' </summary>
    Private Sub Fill_Time_List(ByVal cboList As ComboBox, ByVal startminutes As Integer)
        Dim tmp_List As String = cboList.Text
        Dim tmp_Time As Date
        Dim tmp_TimeString As String

        cboList.Items.Clear()
        For i As Integer = startminutes To 1410 Step increment
            tmp_Time = DateAdd(DateInterval.Minute, i, Today)
            tmp_TimeString = tmp_Time.ToShortTimeString
            cboList.Items.Add(tmp_TimeString)
        Next i
        cboList.Text = tmp_List
    End Sub

    ''' <summary>
    ''' Negative or sub-second spans format to an empty string, which is shown as "0 minutes".
    ''' </summary>
    Private Sub Show_Duration()
        Dim Total_Duration As TimeSpan

        lbl_Duration.Text = ""

        Total_Duration = Duration()
        lbl_Duration.Text = FormatTimeSpan(Total_Duration).Trim

        If lbl_Duration.Text.Length = 0 Then lbl_Duration.Text = "0 minutes"
    End Sub

    ''' <summary>
    ''' Negative when the end precedes the start.
    ''' </summary>
    Friend Function Duration() As TimeSpan
        Duration = end_Date.Value.Subtract(start_Date.Value)
    End Function

    ''' <summary>
    ''' Each non-zero unit appends ", N unit" and is then subtracted before the next unit is read.
    ''' The leading ", " is cut off at the end. Example: 1 day 2 hours 5 minutes gives "1 day, 2
    ''' hours, 5 minutes". Singular forms come from replacing the plural word when the count is 1.
    ''' </summary>
    Private Function FormatTimeSpan(ByVal time_span As TimeSpan, Optional ByVal whole_seconds As Boolean = True) As String
        Dim output As String = ""
        Dim minutes_span As TimeSpan

        If time_span.Days > 0 Then
            output &= ", " & time_span.Days.ToString & " days"
            If time_span.Days = 1 Then output = output.Replace("days", "day")
            minutes_span = New TimeSpan(time_span.Days, 0, 0, 0)
            time_span = time_span.Subtract(minutes_span)
        End If
        If time_span.Hours > 0 Then
            output &= ", " & time_span.Hours.ToString & " hours"
            If time_span.Hours = 1 Then output = output.Replace("hours", "hour")
            minutes_span = New TimeSpan(0, time_span.Hours, 0, 0)
            time_span = time_span.Subtract(minutes_span)
        End If
        If time_span.Minutes > 0 Then
            output &= ", " & time_span.Minutes.ToString & " minutes"
            If time_span.Minutes = 1 Then output = output.Replace("minutes", "minute")
            minutes_span = New TimeSpan(0, 0, time_span.Minutes, 0)
            time_span = time_span.Subtract(minutes_span)
        End If

        If whole_seconds Then
            If time_span.Seconds > 0 Then
                output &= ", " & time_span.Seconds.ToString & " seconds"
                If time_span.Seconds = 1 Then output = output.Replace("seconds", "second")
            End If
        Else
            output &= ", " & time_span.TotalSeconds.ToString() & " seconds"
        End If

        If output.Length > 0 Then output = output.Substring(2)

        FormatTimeSpan = output
    End Function

    Private Sub chkReminder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReminder.CheckedChanged
        _Enable_Reminders(chkReminder.Checked)
    End Sub

    Private Sub rbtn_Importance_High_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Importance_High.Click
        Task_Importance = cls_Appointment.olImportance.olImportanceHigh
    End Sub

    Private Sub rbtn_Importance_Normal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Importance_Normal.Click
        Task_Importance = cls_Appointment.olImportance.olImportanceNormal
    End Sub

    Private Sub rbtn_Importance_Low_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Importance_Low.Click
        Task_Importance = cls_Appointment.olImportance.olImportanceLow
    End Sub

    Private Sub listItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listItems.SelectedIndexChanged
        ' Delete and connect both act on the selected row, so they are enabled only while one
        ' exists.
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
        Dim Position As Integer = listItems.SelectedIndex

        ' The same index is removed from all three collections to keep them aligned.
        Try
            myID_Items.RemoveAt(Position)
            myID_Descriptions.RemoveAt(Position)
            listItems.Items.RemoveAt(Position)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rbtn_Link_Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Link_Connect.Click
        If listItems.SelectedItem Is Nothing Then Exit Sub
        Dim Position As Integer = listItems.SelectedIndex
        Dim linkedItem As Opportunity

        ' The key at the selected row is looked up in Pipeline.Opportunities and shown in the
        ' shared opportunity dialog. A failed lookup, or Pipeline left as Nothing, ends in the
        ' message box.
        Try
            Dim Item_Key As String = myID_Items(Position)
            globalOpportunity.Opportunity = CType(Me.Pipeline.Opportunities.Item(Item_Key), Opportunity)
            If globalOpportunity.ShowDialog() = Windows.Forms.DialogResult.OK Then
                linkedItem = globalOpportunity.Opportunity
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        linkedItem = Nothing
    End Sub

    Private Sub form_JournalAppointment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo list is built on load, after Task_Display may already have set the combo text,
        ' which Fill_Time_List preserves.
        Fill_Time_List(cboReminder, 0)
    End Sub

    Private Sub start_Date_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start_Date.ValueChanged
        ' Lowering MinDate first lets the new start date be chosen without later assignments
        ' throwing.
        If end_Date.MinDate > start_Date.Value.Date Then end_Date.MinDate = start_Date.Value.Date
        If dateReminder.MinDate > start_Date.Value.Date Then dateReminder.MinDate = start_Date.Value.Date
        ' The end is pushed to the start when it falls before it; MinDate is raised before Value
        ' is assigned so the assignment is in range.
        If end_Date.Value < start_Date.Value Then
            end_Date.MinDate = start_Date.Value.Date
            end_Date.Value = start_Date.Value
        End If
        If dateReminder.Value < start_Date.Value Then
            dateReminder.MinDate = start_Date.Value.Date
            dateReminder.Value = start_Date.Value
        End If
        Show_Duration()
    End Sub

    Private Sub end_Date_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles end_Date.ValueChanged
        Show_Duration()
    End Sub

    Private Sub cboReminder_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReminder.Leave
        ' Free text that does not parse with the reminder date is replaced by the current time,
        ' unrounded.
        Dim thisdatetime As String = dateReminder.Text & " " & cboReminder.Text
        If Not IsDate(thisdatetime) Then
            cboReminder.Text = Date.Now.ToShortTimeString
        End If
    End Sub

End Class
