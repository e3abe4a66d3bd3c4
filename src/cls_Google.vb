''' <summary>
''' Calendar_Storage back end for an online calendar. A member here written with no body still
''' returns its type's default: False for Boolean, 0 for Integer and Nothing for String. VB's = and
''' &lt;&gt; treat a Nothing string as equal to "", so a check such as Appointment_Add(x) &lt;&gt;
''' "" reads the result from this class as a failure.
''' </summary>
Public Class cls_Google
    Implements Calendar_Storage

    ''' <summary>
    ''' Text of the last failure, or empty after a call that succeeds. Appointment_Delete clears it,
    ''' and no member in this file puts text into it.
    ''' </summary>
    Friend ErrorMessage As String = ""
    ''' <summary>
    ''' Read together with ErrorMessage. In this file only Appointment_Delete writes it, and it only
    ''' writes False.
    ''' </summary>
    Friend ErrorStatus As Boolean = False

#Region "Calendar Properties"

    '******************************************************************************************************************************************************************************
    ' NAME     : Mileage_Enabled
    ' PURPOSE  : This property indicates that mileage can be synched to your calendar
    ' RETURNS  : True or False
    '******************************************************************************************************************************************************************************
    Public ReadOnly Property Mileage_Enabled() As Boolean Implements Calendar_Storage.Mileage_Enabled
        Get
            ' Fixed at False, so this calendar reports that mileage cannot be synched to it. The
            ' desktop store reports True.
            Return False
        End Get
    End Property


    '******************************************************************************************************************************************************************************
    ' NAME     : Appointment_Color
    ' PURPOSE  : This property provides the color for the appointments on this calendar
    ' RETURNS  : Calendar Color
    '******************************************************************************************************************************************************************************
    Public ReadOnly Property Appointment_Color() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color
        Get
            ' Fixed colour for this calendar's appointments, distinct from the desktop store's
            ' BurlyWood.
            Return System.Drawing.Color.CadetBlue
        End Get
    End Property


    '******************************************************************************************************************************************************************************
    ' NAME     : Appointment_Color_Busy
    ' PURPOSE  : This property indicates the color used to represent busy on your free/busy calendar
    ' RETURNS  : Calendar Color
    '******************************************************************************************************************************************************************************
    Public ReadOnly Property Appointment_Color_Busy() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Busy
        Get
            ' Busy colour for the free/busy view. The unqualified Color resolves to
            ' System.Drawing.Color through a project-level import, since this file has no Imports
            ' line.
            Return Color.LightSteelBlue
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
    ' NAME     : Appointment_Delete
    ' PURPOSE  : This function deletes an appointment from your synching calendar
    '******************************************************************************************************************************************************************************
    Public Function Appointment_Delete(ByVal EntryID As String) As Boolean Implements Calendar_Storage.Appointment_Delete
        ' Puts the pointer back to the normal arrow, so a wait cursor set before the call does not
        ' stay on after it returns.
        Cursor.Current = Cursors.Default
        ' EntryID is not read. No calendar is contacted, the error state is cleared and True comes
        ' back for any ID, including an empty or unknown one.
        ErrorStatus = False
        ErrorMessage = ""
        Return True
    End Function


    '******************************************************************************************************************************************************************************
    ' NAME     : Appointment_Create
    ' PURPOSE  : This function creates an appointment for you calendar.  It is used by
    '            both the desktop and iphone synchronizations.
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
    ' NAME     : Appointment_Add
    ' PURPOSE  : This function creates an appointment for you calendar.  It is used by
    '            both the desktop and iphone synchronizations.
    '******************************************************************************************************************************************************************************
    Public Function Appointment_Add(ByVal theAppt As cls_Appointment) As String Implements Calendar_Storage.Appointment_Add
    End Function


    '******************************************************************************************************************************************************************************
    ' NAME     : Appointment_Update()
    ' PURPOSE  : This function updates an appointment in your calendar
    '******************************************************************************************************************************************************************************
    Public Function Appointment_Update(ByVal theAppt As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Update
    End Function


    '******************************************************************************************************************************************************************************
    ' NAME     : Appointments_Load
    ' PURPOSE  : This function loads appointments from your calendar into the global array
    '            It is used by both the Get and Save functions.
    '******************************************************************************************************************************************************************************
    Public Function Appointments_Load(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Integer Implements Calendar_Storage.Appointments_Load
    End Function


    '******************************************************************************************************************************************************************************
    ' NAME     : Appointments_Save
    ' PURPOSE  : This function deletes all appointments currently in your calendar
    '            and saves all of the appointments in the array
    '******************************************************************************************************************************************************************************
    Public Function Appointments_Save(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Boolean Implements Calendar_Storage.Appointments_Save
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
