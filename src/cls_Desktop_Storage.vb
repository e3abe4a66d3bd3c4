' Keeps desktop calendar appointments in one XML file in the user's isolated storage, behind the
' Calendar_Storage interface. Appointments_Save turns a collection of cls_Appointment objects into
' rows of a typed dataset and rewrites the whole file. Appointments_Load reads that file back and
' appends one object per row to a caller's collection, keyed by ID. Appointment_Add runs a load,
' add and save cycle on a fresh collection, while Appointment_Delete removes from the shared
' common.global_Appointments collection and writes that collection out. Appointment_Update chains
' the two, and Add and Delete report failures through their return values plus the ErrorStatus and
' ErrorMessage fields.
Imports System.IO.IsolatedStorage

Public Class cls_Desktop_Storage
    Implements Calendar_Storage

    ''' <summary>
    ''' Name of the one isolated-storage file that Appointments_Save replaces and Appointments_Load
    ''' reads; every appointment method here goes through that same file.
    ''' </summary>
    Private FileName As String = "Calendar.XML"
    Private myAppt As New cls_Appointment
    ''' <summary>
    ''' Appointment_Add and Appointment_Delete set this to True with a message in ErrorMessage when
    ''' they fail, and reset it to False with an empty message when they succeed; Appointments_Load
    ''' also clears both when it finishes, so callers read them right after the return value.
    ''' </summary>
    Friend ErrorStatus As Boolean = False
    Friend ErrorMessage As String = ""
    Friend Tasks As New Microsoft.VisualBasic.Collection

#Region "Calendar Properties"

    '******************************************************************************************************************************************************************************
    ' NAME     : Mileage_Enabled
    ' PURPOSE  : This property indicates that mileage can be synched to your calendar
    ' RETURNS  : True or False
    '******************************************************************************************************************************************************************************
    Public ReadOnly Property Mileage_Enabled() As Boolean Implements Calendar_Storage.Mileage_Enabled
        Get
            ' Fixed answer for this storage: mileage is always reported as syncable here, while
            ' cls_Google returns False.
            Return True
        End Get
    End Property


    '******************************************************************************************************************************************************************************
    ' NAME     : Appointment_Color
    ' PURPOSE  : This property provides the color for the appointments on this calendar
    ' RETURNS  : Calendar Color
    '******************************************************************************************************************************************************************************
    Public ReadOnly Property Appointment_Color() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color
        Get
            ' Constant per storage: desktop appointments get BurlyWood while cls_Google returns
            ' CadetBlue, and the busy color below is likewise fixed.
            Return System.Drawing.Color.BurlyWood
        End Get
    End Property


    '******************************************************************************************************************************************************************************
    ' NAME     : Appointment_Color_Busy
    ' PURPOSE  : This property indicates the color used to represent busy on your free/busy calendar
    ' RETURNS  : Calendar Color
    '******************************************************************************************************************************************************************************
    Public ReadOnly Property Appointment_Color_Busy() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Busy
        Get
            Return Color.LightYellow
        End Get
    End Property

#End Region

#Region "Calendar Methods"

    '******************************************************************************************************************************************************************************
    ' NAME     : Calendar_Logon()
    ' PURPOSE  : This function logs on to your synching calendar.
    ' RETURNS  : True or False
    '******************************************************************************************************************************************************************************
    Public Function Calendar_Logon() As Boolean Implements Calendar_Storage.Calendar_Logon
    End Function


    '******************************************************************************************************************************************************************************
    ' NAME     : Calendar_Logoff()
    ' PURPOSE  : This sub logs off of your synching calendar.
    ' RETURNS  : Nothing
    '******************************************************************************************************************************************************************************
    Public Sub Calendar_Logoff() Implements Calendar_Storage.Calendar_Logoff
    End Sub

#End Region

#Region "Appointment Methods"

    '******************************************************************************************************************************************************************************
    ' NAME     : Appointments_Save
    ' PURPOSE  : This function deletes all appointments currently in your calendar
    '            and saves all of the appointments in the array
    '******************************************************************************************************************************************************************************
    Public Function Appointments_Save(ByVal Appointments As Microsoft.VisualBasic.Collection, Optional ByVal FileName_or_FolderID As String = "") As Boolean Implements Calendar_Storage.Appointments_Save
        ' Builds a new dataset from the collection and replaces the isolated-storage file with its
        ' XML, returning True only when the write completes. The writer is declared before the Try
        ' so the Finally block can close it, and it stays Nothing if the file cannot be opened.
        Dim Outstream As System.IO.StreamWriter = Nothing
        Dim Saved As Boolean = False
        ' A fresh dataset is filled on every call, so the file ends up holding only the rows built
        ' from this collection and nothing from the previous file.
        Dim dsAppointments As New dataset_Appointments
        Dim myAppointment As cls_Appointment

        ' Each cls_Appointment becomes one Appointment row; an empty collection still produces a
        ' file with no rows that replaces the earlier one.
        For Each myAppointment In Appointments
            Dim drAppointments As dataset_Appointments.AppointmentRow
            drAppointments = dsAppointments.Appointment.NewAppointmentRow()
            With myAppointment
                drAppointments.AllDayEvent = myAppointment.AllDayEvent
                drAppointments.Body = myAppointment.Body
                drAppointments.CreationTime = myAppointment.CreationTime
                drAppointments.DueBy = myAppointment.DueBy
                drAppointments.Duration = myAppointment.Duration
                drAppointments.EndTime = myAppointment.EndTime
                drAppointments.ID = myAppointment.ID
                drAppointments.ID_Storage = myAppointment.ID_Storage
                drAppointments.ID_Parent_Appointment = myAppointment.ID_Parent_Appointment
                drAppointments.IsChild = myAppointment.IsChild
                drAppointments.IsRecurring = myAppointment.IsRecurring
                drAppointments.LastModificationTime = myAppointment.LastModificationTime
                ' Importance and the linked keys are stored in their string forms, and
                ' Appointments_Load turns them back through Importance_String and
                ' ID_Item_Keys_FromString, so both directions must agree on the format.
                drAppointments.Importance = myAppointment.Importance_String
                drAppointments.Location = myAppointment.Location
                drAppointments.Mileage = myAppointment.Mileage
                drAppointments.Progress = myAppointment.Progress
                drAppointments.ReminderDate = myAppointment.ReminderDate
                drAppointments.ReminderMinutesBeforeStart = myAppointment.ReminderMinutesBeforeStart
                drAppointments.ReminderSet = myAppointment.ReminderSet
                drAppointments.Start = myAppointment.Start
                drAppointments.Subject = myAppointment.Subject
                drAppointments.Type = myAppointment.Type
                drAppointments.Linked_Opp_IDs = myAppointment.ID_Item_Keys_ToString
                ' A row that cannot be added to the table is left out and the loop goes on with
                ' the next appointment, so the file can hold fewer rows than the collection had
                ' items.
                Try
                    dsAppointments.Appointment.AddAppointmentRow(drAppointments)
                Catch ex As Exception
                    ErrorStatus = False
                End Try
            End With
        Next
        ' Per-user isolated store tied to the application domain's identity; Appointments_Load
        ' opens the same store, which is how the two methods find the same file.
        Dim IsoFile As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForDomain

        Try
            ' GetFileNames returns the matching names, so a non-zero length means the file exists
            ' and is removed first, because FileMode.CreateNew below throws when the file is
            ' already there; a failed delete is ignored here and then surfaces as that CreateNew
            ' failure.
            If IsoFile.GetFileNames(FileName).GetLength(0) <> 0 Then IsoFile.DeleteFile(FileName)
        Catch ex As Exception
        End Try

        Try
            ' If creating or writing fails, the exception is swallowed and Saved remains False,
            ' which Appointment_Add and Appointment_Delete turn into their error state.
            Dim oStream_ As New IsolatedStorageFileStream _
                                            (FileName, System.IO.FileMode.CreateNew, IsoFile)
            Outstream = New System.IO.StreamWriter(oStream_)
            dsAppointments.WriteXml(Outstream)
            Saved = True
        Catch ex As Exception
        Finally
            ' Closing the StreamWriter flushes the XML and also closes the isolated-storage stream
            ' beneath it.
            If Outstream IsNot Nothing Then Outstream.Close()
        End Try
        Return Saved

    End Function


    ''' <summary>
    ''' Loads the whole file into a fresh collection, adds the appointment keyed by its ID and
    ''' writes everything back, returning the ID on success and an empty string on failure. For
    ''' example, adding an appointment whose ID already appears in the file makes Collection.Add
    ''' raise an error, so nothing is saved, ErrorStatus becomes True and the result is an empty
    ''' string. The shared common.global_Appointments collection is not touched.
    ''' </summary>
    Public Function Appointment_Add(ByVal theAppt As cls_Appointment) As String Implements Calendar_Storage.Appointment_Add
        Dim ret As String = ""
        Try
            Dim Appointments As New Microsoft.VisualBasic.Collection
            Appointments_Load(Appointments)
            Appointments.Add(theAppt, theAppt.ID)
            ret = theAppt.ID
            ' A False from Appointments_Save is turned into an exception so it takes the same
            ' error path as a failed load or a duplicate key.
            If Not Me.Appointments_Save(Appointments) Then Throw New System.IO.IOException("Unable to write the calendar file")
            ErrorMessage = ""
            ErrorStatus = False
        Catch ex As Exception
            ErrorMessage = "Unable to add the appointment"
            ErrorStatus = True
            ret = ""
        End Try
        Return ret
    End Function

    '******************************************************************************************************************************************************************************
    ' NAME     : Appointment_Create
    ' PURPOSE  : This function create an appointment in your calendar.  This is for backward
    '            compatiblity and is phasing out.
    '******************************************************************************************************************************************************************************
    Public Function Appointment_Create(ByVal StartTime As Date, _
                                         ByVal EndTime As Date, _
                                         ByVal ReminderMinutes As Integer, _
                                         ByVal Subject As String, _
                                         ByVal Location As String, _
                                         ByVal Message As String, _
                                         ByVal Save As Boolean, _
                                         ByVal RecordID As String) As Boolean Implements Calendar_Storage.Appointment_Create
    End Function

    '******************************************************************************************************************************************************************************
    ' NAME     : Appointment_Delete
    ' PURPOSE  : This function deletes an appointment from your desktop calendar
    '******************************************************************************************************************************************************************************
    Public Function Appointment_Delete(ByVal EntryID As String) As Boolean Implements Calendar_Storage.Appointment_Delete
        ' Removes the entry from the shared common.global_Appointments collection and then
        ' rewrites the file from that collection, so the file ends up matching the in-memory list.
        ' An ID that is not a key there makes Remove raise an error and leaves the file unchanged;
        ' if the save fails instead, the entry is already gone from memory but still in the file.
        ' Both cases return False with ErrorStatus True.
        Dim ret As Boolean = True
        Try
            common.global_Appointments.Remove(EntryID)
            If Not Me.Appointments_Save(common.global_Appointments) Then Throw New System.IO.IOException("Unable to write the calendar file")
            ErrorStatus = False
            ErrorMessage = ""
        Catch ex As Exception
            ErrorStatus = True
            ErrorMessage = "Unable to delete the appointment"
            ret = False
        End Try
        Return ret
    End Function

    '******************************************************************************************************************************************************************************
    ' NAME     : Appointment_Update
    ' PURPOSE  : This function updates an appointment in your calendar
    '******************************************************************************************************************************************************************************
    Public Function Appointment_Update(ByVal theAppt As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Update
        ' Replaces an appointment by deleting it from the shared collection and then adding the
        ' new version through the file. Even when the delete fails because the ID is not in
        ' common.global_Appointments, the save below rewrites the file from that collection, so
        ' the reload inside Appointment_Add lacks the ID and the add can go ahead. Only the add's
        ' outcome decides the result; afterwards the file holds the new version while the shared
        ' collection has no entry for that ID.
        Dim ret As Boolean = True
        Appointment_Delete(theAppt.ID)
        Me.Appointments_Save(common.global_Appointments)
        ret = (Appointment_Add(theAppt) <> "")
        Return ret
    End Function


    '******************************************************************************************************************************************************************************
    ' NAME     : Appointments_Load
    ' PURPOSE  : This function loads the global appointments from your desktop
    '******************************************************************************************************************************************************************************
    Public Function Appointments_Load(ByVal Appointments As Microsoft.VisualBasic.Collection, Optional ByVal FileName_or_FolderID As String = "") As Integer Implements Calendar_Storage.Appointments_Load
        ' Reads the isolated-storage file into a typed dataset and appends one cls_Appointment per
        ' row to the caller's collection, returning how many were appended. The collection is not
        ' cleared first, so existing items stay, and with no file the dataset is empty and the
        ' result is 0. For example, a file with three rows loaded into an empty collection returns
        ' 3 and leaves three items keyed by their IDs.
        Dim InStream As System.IO.StreamReader
        Dim dsAppointments As dataset_Appointments
        Dim myAppointment As cls_Appointment
        Dim IsoFile As IsolatedStorageFile = IsolatedStorageFile.GetUserStoreForDomain()
        dsAppointments = New dataset_Appointments

        ' Only an existing file is opened, since FileMode.Open would throw otherwise; errors while
        ' reading the XML are swallowed, so the method still goes on to convert whatever rows the
        ' dataset holds.
        If IsoFile.GetFileNames(FileName).GetLength(0) <> 0 Then
            Dim oStream As New IsolatedStorageFileStream(FileName, System.IO.FileMode.Open, IsoFile)
            Try
                InStream = New System.IO.StreamReader(oStream)
                dsAppointments.ReadXml(InStream)
            Catch ex As Exception
            Finally
                InStream.Close()
                InStream = Nothing
            End Try
        End If

        Dim intCount As Integer = 0
        Dim drAppointments As dataset_Appointments.AppointmentRow
        ' Each column is copied only when it is not null, so fields missing from the XML keep the
        ' value a new cls_Appointment starts with.
        For Each drAppointments In dsAppointments.Appointment.Rows
            myAppointment = New cls_Appointment
            With myAppointment
                If Not drAppointments.IsAllDayEventNull Then .AllDayEvent = drAppointments.AllDayEvent
                If Not drAppointments.IsBodyNull Then .Body = drAppointments.Body
                If Not drAppointments.IsCreationTimeNull Then .CreationTime = drAppointments.CreationTime
                If Not drAppointments.IsDueByNull Then .DueBy = drAppointments.DueBy
                If Not drAppointments.IsDurationNull Then .Duration = drAppointments.Duration
                If Not drAppointments.IsEndTimeNull Then .EndTime = drAppointments.EndTime
                If Not drAppointments.IsIDNull Then .ID = drAppointments.ID
                If Not drAppointments.IsID_StorageNull Then .ID_Storage = drAppointments.ID_Storage
                If Not drAppointments.IsID_Parent_AppointmentNull Then .ID_Parent_Appointment = drAppointments.ID_Parent_Appointment
                If Not drAppointments.IsImportanceNull Then myAppointment.Importance_String = drAppointments.Importance
                If Not drAppointments.IsLinked_Opp_IDsNull Then myAppointment.ID_Item_Keys_FromString(drAppointments.Linked_Opp_IDs)
                If Not drAppointments.IsIsChildNull Then .IsChild = drAppointments.IsChild
                If Not drAppointments.IsIsRecurringNull Then .IsRecurring = drAppointments.IsRecurring
                If Not drAppointments.IsLastModificationTimeNull Then .LastModificationTime = drAppointments.LastModificationTime
                If Not drAppointments.IsLocationNull Then .Location = drAppointments.Location
                If Not drAppointments.IsMileageNull Then .Mileage = drAppointments.Mileage
                If Not drAppointments.IsProgressNull Then .Progress = drAppointments.Progress
                If Not drAppointments.IsReminderDateNull Then .ReminderDate = drAppointments.ReminderDate
                If Not drAppointments.IsReminderMinutesBeforeStartNull Then .ReminderMinutesBeforeStart = drAppointments.ReminderMinutesBeforeStart
                If Not drAppointments.IsReminderSetNull Then .ReminderSet = drAppointments.ReminderSet
                If Not drAppointments.IsStartNull Then .Start = drAppointments.Start
                If Not drAppointments.IsSubjectNull Then .Subject = drAppointments.Subject
                If Not drAppointments.IsTypeNull Then .Type = CInt(drAppointments.Type)
            End With
            ' Appointments are keyed by ID, so a second row with the same ID makes Collection.Add
            ' raise an error that this method does not catch; it reaches the caller, which for
            ' Appointment_Add means its error path.
            Appointments.Add(myAppointment, myAppointment.ID)
            intCount += 1
        Next
        ' The error fields are cleared only when the whole load finishes; an error raised above
        ' leaves them as they were.
        ErrorStatus = False
        ErrorMessage = ""
        Return intCount
    End Function


#End Region

#Region "Task Methods"
    '******************************************************************************************************************************************************************************
    ' NAME     : Task_Add
    ' PURPOSE  : This function creates an task for you calendar.  It is used by
    '            both the desktop and iphone synchronizations.
    '******************************************************************************************************************************************************************************
    Public Function Task_Add(ByVal theTask As cls_Appointment) As String Implements Calendar_Storage.Task_Add
    End Function

    '******************************************************************************************************************************************************************************
    ' NAME     : Task_Delete
    ' PURPOSE  : This function deletes a task
    '******************************************************************************************************************************************************************************
    Public Function Task_Delete(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Delete
    End Function

    '******************************************************************************************************************************************************************************
    ' NAME     : Task_Update
    ' PURPOSE  : This function updates a task in you calendar
    '******************************************************************************************************************************************************************************
    Public Function Task_Update(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Update
    End Function

#End Region

End Class
