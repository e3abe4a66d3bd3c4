' Handles the clicks on the opportunity form's command bar, status box, watched buttons, journal
' buttons and clipboard buttons. The navigation bar routes Save and Cancel by item name. The
' status box records the state shown before the user opens it, then calls StateChanged on the
' later Click. The email, task and appointment buttons each open a modal dialog and pass its
' fields to a creation routine. On success they put a timestamped entry at the top of txtJournal,
' so the newest entry comes first.
Option Strict Off
Option Explicit On

Partial Public Class formOpportunity
	Inherits formMDIMaster



    Private Sub dnbManager_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dnbManager.ItemClick
        ' While IgnoreClick is set, a navigation bar click does nothing.
        If IgnoreClick Then Exit Sub

        Dim Item As DevComponents.DotNetBar.BaseItem
        Dim sKey As String

        ' A sender that is Nothing, or one that is not a BaseItem, ends the handler quietly: the
        ' failed cast is caught and the click is dropped.
        Try
            If sender Is Nothing Then Exit Sub
            Item = CType(sender, DevComponents.DotNetBar.BaseItem)

        Catch exc1 As System.Exception

            Exit Sub
        End Try

        sKey = Item.Name

        ' Items are matched by their Name, so renaming btnCancel or btnSave stops them working.
        ' Any other item name falls through with no action.
        If sKey = "btnCancel" Then
            ' DialogResult is set before Close so that a caller that opened the form with
            ' ShowDialog gets Cancel back.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        ElseIf sKey = "btnSave" Then
            Me.SaveAndExit()
        End If

    End Sub

    Private Sub btn_Set_Watched_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Set_Watched.Click
        ' Only the button's caption changes here; no watched state is stored by this handler.
        Me.btnWatched.Text = "Watched"
        Me.Refresh()

    End Sub

    Private Sub btn_Set_NotWatched_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Set_NotWatched.Click
        Me.btnWatched.Text = "Not Watched"
        Me.Refresh()

    End Sub

    Private Sub cboStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.Click
        If IgnoreClick Then Exit Sub
        StateChanged()

    End Sub

    Private Sub cboStatus_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboStatus.MouseDown
        ' MouseDown fires before Click, so the state shown before the user picks a new one is
        ' captured before cboStatus_Click calls StateChanged.
        MyOriginalState = globalStateFromString(Me.cboStatus.Text)

    End Sub

    Private Sub rib_Contacts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rib_Contacts.Click
        Me.Cursor = Cursors.WaitCursor
        ' TabSentMe is set before Prepare runs. If Prepare throws, the wait cursor is not
        ' restored.
        Me.ClsOutlookSelector1.TabSentMe = True
        Me.ClsOutlookSelector1.Prepare()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btn_Email_Journal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Email_Journal.Click
        Dim sEmail As String = ""
        ' The recipient is prefilled only when globalLabels.EmailIndex is above zero. Otherwise
        ' the Email box starts empty.
        If globalLabels.EmailIndex > 0 Then sEmail = Opportunity.Email
        Dim sJournal As String

        Dim formMessage As New form_JournalMessage
        formMessage.Email.Text = sEmail

        Dim H As DialogResult = formMessage.ShowDialog

        If H = Windows.Forms.DialogResult.Cancel Then
            formMessage.Dispose()
            formMessage = Nothing
            GC.Collect()
            Exit Sub
        End If

        ' Every value is read back from the dialog after it closes, so the user's edits to the
        ' prefilled address are the ones used.
        Dim bEmailCreated As Boolean = CreateEmail(formMessage.Email.Text, formMessage.CC.Text, formMessage.Bcc.Text, formMessage.Subject.Text, formMessage.Message.Text, formMessage.html.DocumentHTML, True)

        ' No journal text is written if the email was not created or if Prepares_Journal is off.
        ' In both cases the dialog is still disposed.
        If Not bEmailCreated Then formMessage.Dispose() : Exit Sub
        If Not globalSettings.Prefers_Journal Then formMessage.Dispose() : Exit Sub

        ' For example, subject Quote sent to a@x with Cc b@y gives the stamp and "Email sent with
        ' the subject Quote", then "To: a@x, Cc: b@y". An empty Cc or Bcc is left out.
        sJournal = myJournalizer.DateTimeStamp(True, globalSettings.DateStampFormat, globalSettings.TimeStampFormat) & " Email sent with the subject " & formMessage.Subject.Text & vbNewLine

        Dim sRecipients As String = "To: " & formMessage.Email.Text
        If formMessage.CC.TextLength > 0 Then sRecipients &= ", Cc: " & formMessage.CC.Text
        If formMessage.Bcc.TextLength > 0 Then sRecipients &= ", Bcc: " & formMessage.Bcc.Text
        sJournal &= sRecipients & vbNewLine

        If formMessage.Journal.TextLength > 0 Then
            sJournal &= vbNewLine & "Note: " & vbNewLine & formMessage.Journal.Text & vbNewLine
        End If

        If formMessage.Message.TextLength > 0 Then
            sJournal &= vbNewLine & "Message:" & vbNewLine & formMessage.Message.Text & vbNewLine
        End If

        ' The entry goes before the existing text, with a blank line between them, so the newest
        ' entry reads first.
        Me.txtJournal.Text = sJournal & vbNewLine & Me.txtJournal.Text

        MessageBox.Show("The message " & formMessage.Subject.Text & " has been sent.", "Send a message...", MessageBoxButtons.OK, MessageBoxIcon.Information)

        formMessage.Dispose()
        formMessage = Nothing
        GC.Collect()

    End Sub

    Private Sub btn_Task_Journal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Task_Journal.Click
        Dim bTaskCreated As Boolean
        Dim sJournal As String


        Dim formTask As New form_JournalAppointment
        ' Is_Task switches the shared appointment dialog into task mode before it is shown.
        formTask.Is_Task()

        Dim H As DialogResult = formTask.ShowDialog

        If H = Windows.Forms.DialogResult.Cancel Then
            formTask.Dispose()
            formTask = Nothing
            GC.Collect()
            Exit Sub
        End If

        Dim bJournal As Boolean = False
        ' Any result other than Cancel goes on. Only OK sets bJournal, and bJournal controls only
        ' the confirmation message.
        If H = Windows.Forms.DialogResult.OK Then bJournal = True

        ' TotalMinutes is a Double. With Option Strict Off it is rounded into an Integer, so a 1.5
        ' hour reminder becomes 90.
        Dim iReminderPeriod As Integer = formTask.Reminder_Period.TotalMinutes

        ' H is passed through so the routine sees which button closed the dialog.
        bTaskCreated = CreateOutLookTask(formTask.Appointment_Start, formTask.Appointment_End, iReminderPeriod, formTask.Subject.Text, formTask.Details.Text, formTask.Include_In_Journal.Checked, H)

        If Not bTaskCreated Then formTask.Dispose() : Exit Sub


        sJournal = Me.myJournalizer.DateTimeStamp(True, globalSettings.DateStampFormat, globalSettings.TimeStampFormat) & " Task regarding " & formTask.Subject.Text & vbNewLine

        If formTask.Details.TextLength > 0 Then
            sJournal &= formTask.Details.Text & vbNewLine
        End If


        If bJournal Then MessageBox.Show("An Outlook task and a journal entry regarding " & formTask.Subject.Text & " have been created for " & formTask.Appointment_Start.Date.ToLongDateString & " starting at " & formTask.Appointment_Start.ToShortTimeString, "Create a task...", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' The journal entry is added whenever the task was created, even when bJournal is false
        ' and no message was shown.
        Me.txtJournal.Text = sJournal & vbNewLine & Me.txtJournal.Text

        formTask.Dispose()
        formTask = Nothing
        GC.Collect()

    End Sub

    Private Sub btn_Appointment_Journal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Appointment_Journal.Click
        Dim bAppointmentCreated As Boolean
        Dim sJournal As String

        Dim formAppointment As New form_JournalAppointment

        Dim H As DialogResult = formAppointment.ShowDialog

        If H = Windows.Forms.DialogResult.Cancel Then
            formAppointment.Dispose()
            formAppointment = Nothing
            GC.Collect()
            Exit Sub
        End If

        Dim bJournal As Boolean = False
        If H = Windows.Forms.DialogResult.OK Then bJournal = True

        ' The reminder is converted to whole minutes in the same way as for tasks.
        Dim iReminderPeriod As Integer = formAppointment.Reminder_Period.TotalMinutes


        bAppointmentCreated = CreateOutlookAppointment(formAppointment.Appointment_Start, formAppointment.Appointment_End, iReminderPeriod, formAppointment.Subject.Text, formAppointment.Place.Text, formAppointment.Details.Text, formAppointment.Include_In_Journal.Checked, H)

        If Not bAppointmentCreated Then formAppointment.Dispose() : Exit Sub


        sJournal = Me.myJournalizer.DateTimeStamp(True, globalSettings.DateStampFormat, globalSettings.TimeStampFormat) & " Appointment regarding " & formAppointment.Subject.Text & vbNewLine

        ' A Location line is added only when Place holds text.
        If formAppointment.Place.TextLength > 0 Then
            sJournal &= "Location: " & formAppointment.Place.Text & vbNewLine
        End If

        If formAppointment.Details.TextLength > 0 Then
            sJournal &= formAppointment.Details.Text & vbNewLine
        End If


        If bJournal Then MessageBox.Show("An Outlook appointment and a journal entry regarding " & formAppointment.Subject.Text & " have been created for " & formAppointment.Appointment_Start.Date.ToLongDateString & " starting at " & formAppointment.Appointment_Start.ToShortTimeString, "Create an appointment...", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.txtJournal.Text = sJournal & vbNewLine & Me.txtJournal.Text

        formAppointment.Dispose()
        formAppointment = Nothing
        GC.Collect()

    End Sub

    Private Sub btn_Clipboard_Name_Address_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clipboard_Name_Address.Click
        ' The letter heading is copied as plain text, and Beep signals that the copy is done.
        Clipboard.SetDataObject(Me.Opportunity.Letter_Heading)
        Beep()

    End Sub

    Private Sub btn_Clipboard_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clipboard_All.Click
        ' The opportunity's ToString output is what gets copied.
        Clipboard.SetDataObject(Me.Opportunity.ToString)
        Beep()

    End Sub

End Class
