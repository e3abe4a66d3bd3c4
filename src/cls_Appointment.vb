Option Strict On
Option Explicit On 

Imports System.Web
Imports System.Security.Cryptography
Imports System.Threading.Timer

Imports System.Collections.Specialized

Public Class cls_Appointment
   Friend Type As AppointmentType
   Friend AllDayEvent As Boolean = False 'True if the current event is an all-day event. Read/write. 
   ''' <summary>
   ''' Add treats an empty ID_Storage as a failed save.
   ''' </summary>
   Friend ID_Storage As String = "" 'Desktop " DB ID, Google ID or Outlook ID" or the MOST recent
   Friend ID_Parent_Appointment As String 'If this is a recurring appintment, this field holds the "Master" Appt's ID
   Friend ID_Item_Keys As StringCollection = New StringCollection
   Friend ID_Item_Descriptions As StringCollection = New StringCollection
   Friend ID As String 'Desktop Sales manager ID
   Friend Body As String = "" ' The main body of text associated with the item.
   Friend CreationTime As Date 'Date and time the item was created.
   Friend Duration As Long 'Duration (in minutes) of the appointment. Read/write. 
   Friend DueBy As Date 'Tasks only - specifies the date by which this task must be completed. Read/write
   Friend EndTime As Date 'Date and time that the appointment ends. 
   Friend ReminderDate As Date
   Friend Importance As olImportance 'Enumeration | 0 = Low importance RW 
   Friend LastModificationTime As Date 'Date and time that the item was last modified in the store.
   Friend Location As String ' The location of the appointment or meeting. Read/write.
   Friend Mileage As Double ' Mileage for this appointment
   Friend Progress As Double = 0 'Tasks only - a value between 0 and 1, in increments of 0.25, which indicates the task progress made to date. Read/write.
   Friend ReminderMinutesBeforeStart As Long 'The number of minutes before the start of the appointment or task that the reminder is to be triggered. 
   Friend ReminderSet As Boolean 'True if a reminder is to be sent to the user. Read/write. 
   Friend Start As Date 'Date and time the appointment or task begins. Read/write. 
   Friend Subject As String 'The subject of the associated AppointmentItem. Subject property is also used as the display name for the item in the Microsoft Outlook UI. Read/write. 
   Friend Storage As Calendars_Supported  'Where it was most recently stored - Google, Outlook, SQL_Compact
   Friend ID_Timeline As Integer
   Friend ErrorMessage As String = ""
   Friend Milestone As AppointmentMilestone = AppointmentMilestone.None
   ' Recurrence
   Friend IsRecurring As Boolean
   Friend IsNewRecurrence As Boolean
   Friend IsChild As Boolean
   Friend Recurrence As cls_Recurrence = New cls_Recurrence
   'Outlook Categories & User Defined Properties
   Private Structure UserProperty
      Friend Name As String
      Friend Value As String
      Friend Index As Long 'Collection index
   End Structure
   Friend Const UserProperty_Name As String = "Desktop Sales Manager Items"
   Public Enum AppointmentType
      Task
      Appointment
      Milestone
   End Enum
   Public ReadOnly Property Has_Links As Boolean
      Get
         Dim result As Boolean = False
         If Me.ID_Item_Keys.Count > 0 Then result = True
         Return result
      End Get
   End Property
   Public Property Is_Task() As Boolean
      Get
         Dim result As Boolean = False
         If Me.Type = AppointmentType.Task Then result = True
         Return result
      End Get
      Set(ByVal value As Boolean)
         If value Then
            Me.Type = AppointmentType.Task
            Me.AllDayEvent = False
         End If
      End Set
   End Property
   Public Property Importance_String() As String
      Get
         ' Any other value falls through and returns Nothing.
         Select Case Me.Importance
            Case olImportance.olImportanceHigh
               Return "High"
            Case olImportance.olImportanceLow
               Return "Low"
            Case olImportance.olImportanceNormal
               Return "Normal"
         End Select
      End Get
      Set(ByVal Value As String)
         ' Matching ignores case. An unrecognised string leaves Importance unchanged, and Nothing
         ' throws.
         Dim temp As String = Value.ToLower
         If temp = "olimportancehigh" OrElse temp = "high" Then
            Me.Importance = olImportance.olImportanceHigh
         ElseIf temp = "olimportancenormal" OrElse temp = "normal" Then
            Me.Importance = olImportance.olImportanceNormal
         ElseIf temp = "olimportancelow" OrElse temp = "low" Then
            Me.Importance = olImportance.olImportanceLow
         End If
      End Set
   End Property
   Friend Function Is_Linked_To(ByVal Item_Key As String) As Boolean
      Dim result As Boolean = False
      Dim temp As String
      For Each temp In Me.ID_Item_Keys
         ' Keys are matched exactly and are case-sensitive.
         If Item_Key = temp Then result = True
      Next
      Return result
   End Function
   Friend Sub ID_Item_Keys_FromString(ByVal theString As Object)
      'The linked item will be added to the Item_Key collection, and a placeholder will be added
      'to the descriptions collection. When an Items collection is support, the descriptions will be populated
      Me.ID_Item_Keys = New StringCollection
      Me.ID_Item_Descriptions = New StringCollection
      Try
         ' Empty segments are skipped, so an empty string or doubled separators add no links. A
         ' value that CStr cannot convert, such as DBNull, throws and is swallowed, which leaves
         ' no links.
         Dim segments() As String = Split(CStr(theString), delim)
         Dim index As Integer
         For index = 0 To segments.Length - 1
            If segments(index).Length > 0 Then
               Me.ID_Item_Keys.Add(segments(index))
               ' One placeholder description is added for each key kept.
               Me.ID_Item_Descriptions.Add("Linked item is not available")
            End If
         Next
      Catch
      End Try
   End Sub

   Friend Function Description() As String
      '"Description" is built from the :Subject, Linked records and any (Event)Body text
      Dim result As String = Subject
      Dim singleLink As String
      Dim temp As String = ""
      For Each singleLink In Me.ID_Item_Descriptions
         If singleLink.Length > 0 Then
            temp &= singleLink & ", "
         End If
      Next
      ' This drops the final ", ". Descriptions A and B give "Subject (A, B)".
      If temp.Length > 2 Then temp = Left(temp, (temp.Length - 2))
      If temp.Length > 0 Then result &= " (" & temp & ")"
      result = result
      ' An empty Body that is not Nothing still adds two line breaks.
      If Not IsNothing(Body) Then result &= vbNewLine & Body & vbNewLine
      Return result
   End Function
   ''' <summary>
   ''' Build a single string to be stored in the database...
   ''' </summary>
   Friend Function ID_Item_Keys_ToString() As String
      Dim result As String = ""
      Dim singleLink As String
      For Each singleLink In Me.ID_Item_Keys
         result &= singleLink & delim
      Next
      ' This trims one character, so it removes the trailing separator only while delim is a
      ' single character.
      If result.Length > 0 Then result = Left(result, (result.Length - 1))
      Return result
   End Function
   ''' <summary>
   ''' Only the Desktop branch copies an error message back.
   ''' </summary>
   Public Function Delete() As Boolean
      Dim result As Boolean = False
      Me.ErrorMessage = ""
      Select Case Me.Storage
         Case Calendars_Supported.Desktop
            result = globalDesktop.Appointment_Delete(Me.ID_Storage)
            Me.ErrorMessage = globalDesktop.ErrorMessage
         Case Calendars_Supported.Google
            result = globalGoogle.Appointment_Delete(Me.ID_Storage)
         Case Calendars_Supported.Outlook
            result = globalOutlook.Appointment_Delete(Me.ID_Storage)
         Case Calendars_Supported.Unknown
            result = False
            Me.ErrorMessage = "Internal error - this item does not have a storage location like Google, Outlook or Desktop Sales Manager..."
      End Select
      Return result
   End Function
   Public Sub Display()

   End Sub
   Public Sub Move()

   End Sub
   Public Sub Print()

   End Sub
   Public Function Add() As Boolean
      Dim result As Boolean
      ErrorMessage = ""
      If Type = AppointmentType.Appointment Then
         Select Case Me.Storage
            Case Calendars_Supported.Outlook
               ID_Storage = globalOutlook.Appointment_Add(Me)
               If ID_Storage = "" Then Me.ErrorMessage = globalOutlook.ErrorMessage
            Case Calendars_Supported.Google
               ID_Storage = globalGoogle.Appointment_Add(Me)
               If ID_Storage = "" Then Me.ErrorMessage = globalGoogle.ErrorMessage
            Case Calendars_Supported.Desktop
               ID_Storage = globalDesktop.Appointment_Add(Me)
               If ID_Storage = "" Then Me.ErrorMessage = globalDesktop.ErrorMessage
            Case Calendars_Supported.Unknown
               ' Storage is changed to Desktop as a side effect, before saving.
               Me.Storage = Calendars_Supported.Desktop
               ID_Storage = globalDesktop.Appointment_Add(Me)
               If ID_Storage = "" Then Me.ErrorMessage = globalDesktop.ErrorMessage
         End Select
         ' 1 - (0 - 1) is 2, and CBool(2) is True.
         If ID_Storage = "" Then result = False Else result = CBool(1 - (0 - 1))
      ElseIf Type = AppointmentType.Task Then
         ' Tasks always go to Outlook, whatever Storage is. The Milestone type stores nothing and
         ' returns False.
         ID_Storage = globalOutlook.Task_Add(Me)
         If ID_Storage = "" Then Me.ErrorMessage = globalOutlook.ErrorMessage Else result = True
      End If
      Return result
   End Function
   ''' <summary>
   ''' ErrorMessage is not cleared first, so a successful update leaves any earlier message in
   ''' place.
   ''' </summary>
   Public Function Update() As Boolean
      Dim result As Boolean = True
      Select Case Storage
         Case Calendars_Supported.Outlook
            result = globalOutlook.Appointment_Update(Me)
            If Not result Then Me.ErrorMessage = globalOutlook.ErrorMessage
         Case Calendars_Supported.Desktop
            result = globalDesktop.Appointment_Update(Me)
            If Not result Then Me.ErrorMessage = globalDesktop.ErrorMessage
         Case Calendars_Supported.Google
            result = globalGoogle.Appointment_Update(Me)
            If Not result Then Me.ErrorMessage = globalGoogle.ErrorMessage
         Case Calendars_Supported.Unknown
            ' If the Storage property is not set, tasks go to Outlook and anything else defaults to Desktop
            ' Hoping that this will help make data entry consistent and save new information
            If Type = AppointmentType.Task Then
               result = globalOutlook.Task_Update(Me)
               If Not result Then Me.ErrorMessage = globalOutlook.ErrorMessage
            Else
               Me.Storage = Calendars_Supported.Desktop
               result = globalDesktop.Appointment_Update(Me)
               If Not result Then Me.ErrorMessage = globalDesktop.ErrorMessage
            End If
      End Select
      Return result
   End Function
   ''' <summary>
   ''' ID_Item_Keys and ID_Item_Descriptions are shared rather than copied, so a link added to one
   ''' appointment shows in both. ID, Duration, ReminderDate, ID_Timeline and Recurrence StartTime
   ''' and EndTime are not copied. The clone keeps its own new GUID.
   ''' </summary>
   Friend Function Clone(ByVal theAppointment As cls_Appointment) As cls_Appointment
      Dim result As cls_Appointment = New cls_Appointment
      With theAppointment
         result.ID_Storage = .ID_Storage
         result.ID_Item_Keys = .ID_Item_Keys
         result.ID_Item_Descriptions = .ID_Item_Descriptions
         result.ID_Parent_Appointment = .ID_Parent_Appointment
         result.IsChild = .IsChild
         result.AllDayEvent = .AllDayEvent
         result.Body = .Body
         result.CreationTime = .CreationTime
         result.DueBy = .DueBy
         result.EndTime = .EndTime
         result.Importance = .Importance
         result.LastModificationTime = .LastModificationTime
         result.IsRecurring = .IsRecurring
         result.IsNewRecurrence = .IsNewRecurrence
         result.Location = .Location
         result.Mileage = .Mileage
         result.Milestone = .Milestone
         result.Progress = .Progress
         result.ReminderMinutesBeforeStart = .ReminderMinutesBeforeStart
         result.ReminderSet = .ReminderSet
         result.Start = .Start
         result.Subject = .Subject
         result.Storage = .Storage
         result.Type = .Type
         result.ErrorMessage = .ErrorMessage

         result.Recurrence.RecurrenceType = .Recurrence.RecurrenceType
         result.Recurrence.DayOfMonth = .Recurrence.DayOfMonth
         result.Recurrence.DayOfWeekMask = .Recurrence.DayOfWeekMask
         result.Recurrence.Duration = .Recurrence.Duration
         result.Recurrence.Instance = .Recurrence.Instance
         result.Recurrence.Interval = .Recurrence.Interval
         result.Recurrence.MonthOfYear = .Recurrence.MonthOfYear
         result.Recurrence.NoEndDate = .Recurrence.NoEndDate
         result.Recurrence.Occurences = .Recurrence.Occurences
         result.Recurrence.PatternEndDate = .Recurrence.PatternEndDate
         result.Recurrence.PatternStartDate = .Recurrence.PatternStartDate
         result.Recurrence.RecurrenceType = .Recurrence.RecurrenceType
      End With

      Return result
   End Function

   Public Enum olImportance
      olImportanceLow = 0
      olImportanceNormal = 1
      olImportanceHigh = 2
   End Enum
   Public Enum AppointmentMilestone
      None
      Date_Created
      Date_Last_Modified
      Date_Closed
      Date_Expected
   End Enum
#Region "Constructor"
   Public Sub New()
      MyBase.New()
      ' Every new instance gets a fresh GUID.
      ID = System.Guid.NewGuid.ToString
      ID_Storage = ""
      ID_Parent_Appointment = ""
      AllDayEvent = False
      ID_Item_Keys = New StringCollection
      Body = ""
      ' Start, EndTime and DueBy all equal the creation time, so a new item has zero length until
      ' they are set.
      CreationTime = System.DateTime.Now
      Duration = 0
      DueBy = CreationTime
      EndTime = CreationTime
      Importance = cls_Appointment.olImportance.olImportanceNormal
      LastModificationTime = CreationTime
      Location = ""
      Mileage = 0
      Progress = 0
      ReminderMinutesBeforeStart = 0
      ReminderSet = False
      Start = CreationTime
      ReminderDate = Date.Now
      Subject = ""
      Storage = Calendars_Supported.Unknown
      Milestone = AppointmentMilestone.None
      IsRecurring = False
      IsChild = False
      IsNewRecurrence = False
   End Sub
#End Region
End Class
Public Class cls_Recurrence

   Public Enum Appointment_RecurrenceType
      RecursDaily = 0
      RecursWeekly = 1
      RecursMonthly = 2
      RecursMonthlyNth = 3
      RecursYearly = 5
      RecursYearlyNth = 6
   End Enum
   Public Enum DaysOfWeek
      Sunday = 0
      Monday = 1
      Tuesday = 2
      Wednesday = 3
      Thursday = 4
      Friday = 5
      Saturday = 6
   End Enum
   Friend DayOfMonth As Long
   Friend DayOfWeekMask As Long
   Friend Duration As Long
   Friend Instance As Long
   Friend Interval As Long
   Friend MonthOfYear As Long
   Friend NoEndDate As Boolean
   Friend Occurences As Long
   Friend PatternEndDate As Date
   Friend PatternStartDate As Date
   Friend RecurrenceType As Appointment_RecurrenceType
   Friend StartTime As Date
   Friend EndTime As Date
   ''' <summary>
   ''' This is evaluated when each instance is created, so the horizon is two years after that
   ''' moment.
   ''' </summary>
   Friend NoEnd_Horizon As Date = DateAdd(DateInterval.Year, 2, System.DateTime.Now)

   Friend Function Next_Appointment(ByVal masterAppointment As cls_Appointment, ByVal lastStart As Date, ByVal UseInitialdate As Boolean) As cls_Appointment
      Dim result As New cls_Appointment
      Select Case RecurrenceType
         Case Appointment_RecurrenceType.RecursDaily

         Case Appointment_RecurrenceType.RecursWeekly

         Case Appointment_RecurrenceType.RecursMonthly

         Case Appointment_RecurrenceType.RecursMonthlyNth

         Case Appointment_RecurrenceType.RecursYearly
            ' The call runs on the new appointment's own cls_Recurrence, while every pattern value
            ' is read from masterAppointment.
            result = result.Recurrence._Next_Annual_Appointment(masterAppointment, lastStart, UseInitialdate)
         Case Appointment_RecurrenceType.RecursYearlyNth
            result = result.Recurrence._Next_Annual_Nth_Appointment(masterAppointment, lastStart, UseInitialdate)
      End Select
      Return result
   End Function
   Private Function _Next_Annual_Appointment(ByRef master_Appointment As cls_Appointment, ByVal previous_Date As Date, Optional ByVal UseInitialDate As Boolean = False) As cls_Appointment
      Dim result As New cls_Appointment
      result = result.Clone(master_Appointment)
      result.IsNewRecurrence = False
      result.ID_Parent_Appointment = master_Appointment.ID
      result.IsChild = True
      Try
         Dim startTime As Date
         Dim endTime As Date
         Dim minutes As Integer
         ' Interval is divided by 12 as a Double, and CInt rounds halves to even. Interval 12 adds
         ' one year to the previous start's year.
         Dim seedDate As Integer = CInt(previous_Date.Year + (master_Appointment.Recurrence.Interval / 12))
         ' With UseInitialDate, the first occurrence is built from the pattern's start year
         ' instead of the previous start.
         If UseInitialDate Then seedDate = master_Appointment.Recurrence.PatternStartDate.Year
         ' DateSerial rolls a day or month that is out of range into the next period. Any
         ' exception in this block is swallowed, which leaves IsNewRecurrence False and Start as
         ' copied from the master.
         startTime = (DateSerial(seedDate, _
                                 CInt(master_Appointment.Recurrence.MonthOfYear),
                                 CInt(master_Appointment.Recurrence.DayOfMonth)))
         minutes = 0
         ' An all-day event starts at midnight. Otherwise the time of day comes from the master's
         ' Recurrence.StartTime.
         If Not master_Appointment.AllDayEvent Then minutes = CInt(master_Appointment.Recurrence.StartTime.TimeOfDay.TotalMinutes)
         startTime = startTime.AddMinutes(minutes)
         ' Every occurrence is at least 15 minutes long. A longer Duration ends one minute early,
         ' so Duration 60 gives an end 59 minutes after the start.
         minutes = 15
         If master_Appointment.Duration > 15 Then minutes = CInt(master_Appointment.Duration - 1)
         endTime = DateAdd(DateInterval.Minute, minutes, startTime)
         result.Start = startTime
         result.EndTime = endTime
         ' This is set only when the start and end were worked out without an exception. The
         ' checks below can still clear it.
         result.IsNewRecurrence = True
      Catch
      End Try

      ' NoEnd_Horizon belongs to the object this runs on, not to the clone's recurrence.
      If result.Recurrence.NoEndDate Then
         If result.Start > NoEnd_Horizon Then result.IsNewRecurrence = False
      Else
         If result.Start > result.Recurrence.PatternEndDate Then
            result.IsNewRecurrence = False
         End If
      End If
      Return result
   End Function
   Private Function _Next_Annual_Nth_Appointment(ByVal Master_Appointment As cls_Appointment,
                                                 ByVal previous_Date As Date,
                                                 Optional ByVal UseInitialDate As Boolean = False) As cls_Appointment
      Dim result As New cls_Appointment
      result = result.Clone(Master_Appointment)
      result.IsNewRecurrence = False
      result.ID_Parent_Appointment = Master_Appointment.ID
      result.IsChild = True

      'Need to determine what Year/Month we are establishing an appointment
      Dim startTime As Date
      Dim seedDate As Integer = CInt(previous_Date.Year + Master_Appointment.Recurrence.Interval / 12)
      If UseInitialDate Then seedDate = Master_Appointment.Recurrence.PatternStartDate.Year
      ' The date starts on the first of the month so that _Instance_2_Date can count weekdays
      ' forward from it.
      startTime = DateSerial(seedDate,
                              CInt(Master_Appointment.Recurrence.MonthOfYear),
                              1)
      startTime = _Instance_2_Date(startTime,
                                   Master_Appointment.Recurrence.Instance,
                                   Master_Appointment.Recurrence.DayOfWeekMask)
      If result.Recurrence.NoEndDate Then
         If result.Start > NoEnd_Horizon Then result.IsNewRecurrence = False
      Else
         If result.Start > result.Recurrence.PatternEndDate Then
            result.IsNewRecurrence = False
         End If
      End If
      result.IsNewRecurrence = False
      Return result
   End Function
   ''' <summary>
   ''' This counts matching weekdays forward from the first of the month. result keeps the last
   ''' match, so an Instance larger than the number of matches returns the last one in the month. A
   ''' mask with no days set returns the default Date. For example, in a month that begins on a
   ''' Wednesday, mask 2 (Monday) with Instance 2 gives the 13th.
   ''' </summary>
   Private Function _Instance_2_Date(ByVal FirstOfMonth As Date,
                                     ByVal Instance As Long,
                                     ByVal DayOfWeekMask As Long) As Date
      ' Given (1). The First day of a month, (2). A specific instance of a day of the week (1, 2 , 3, or Last)
      '    Return the actual date.
      Dim firstDay_of_week As Integer
      Dim validDay() As Boolean
      Dim Sequence As Integer
      Dim theDate As Date
      Dim result As Date
      validDay = CType(_DaysOfWeek(DayOfWeekMask), Boolean())
      theDate = FirstOfMonth
      ' Not applies to the whole comparison, so the loop runs until Instance matching days are
      ' counted or the month ends. Instance 0 never enters the loop and returns the default Date.
      Do While Not Sequence = Instance And theDate.Month = FirstOfMonth.Month
         firstDay_of_week = CInt(theDate.DayOfWeek)
         If validDay(firstDay_of_week) Then
            result = theDate
            Sequence = Sequence + 1
         End If
         theDate = DateAdd(DateInterval.Day, 1, theDate)
      Loop

      Return result
   End Function
   ''' <summary>
   ''' Bits run Sunday = 1 up to Saturday = 64, and array indexes follow DayOfWeek, with Sunday = 0.
   ''' For example, mask 42 = 32 + 8 + 2 gives Friday, Wednesday and Monday. Only masks from 0 to
   ''' 127 map bit for bit.
   ''' </summary>
   Private Function _DaysOfWeek(ByVal DaysOfWeekMask As Long) As Array
      ' converts the binary mask for days of the week into an array...
      Dim result(6) As Boolean
      Dim temp As Long = DaysOfWeekMask
      result(0) = False
      result(1) = False
      result(2) = False
      result(3) = False
      result(4) = False
      result(5) = False
      result(6) = False

      If temp >= 64 Then ' Saturday
         result(6) = True
         temp -= 64
      End If
      If temp >= 32 Then ' Friday
         result(5) = True
         temp -= 32
      End If
      If temp >= 16 Then ' Thursday
         result(4) = True
         temp -= 16
      End If
      If temp >= 8 Then  ' Wednesday
         result(3) = True
         temp -= 8
      End If
      If temp >= 4 Then  ' Tuesday
         result(2) = True
         temp -= 4
      End If
      If temp >= 2 Then ' Monday
         result(1) = True
         temp -= 2
      End If
      If temp = 1 Then ' Sunday
         result(0) = True
      End If
      Return result
   End Function
End Class
Friend Interface Calendar_Storage
#Region "Properties"
   ReadOnly Property Mileage_Enabled() As Boolean
   ReadOnly Property Appointment_Color() As System.Drawing.Color
   ReadOnly Property Appointment_Color_Busy() As System.Drawing.Color
#End Region
#Region "Appointment Methods"
   Function Appointment_Delete(ByVal EntryID As String) As Boolean
   Function Appointment_Create(ByVal StartTime As Date,
                               ByVal EndTime As Date,
                               ByVal ReminderMinutes As Integer,
                               ByVal Subject As String,
                               ByVal Location As String,
                               ByVal Message As String,
                               ByVal Save As Boolean,
                               ByVal RecordID As String) As Boolean
   Function Appointment_Update(ByVal theAppt As cls_Appointment) As Boolean
   ''' <summary>
   ''' The cls_Appointment code treats an empty returned ID as failure and then reads ErrorMessage.
   ''' </summary>
   Function Appointment_Add(ByVal theAppt As cls_Appointment) As String
   Function Appointments_Load(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Integer
   Function Appointments_Save(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Boolean
#End Region
#Region "Task Methods"
   Function Task_Add(ByVal theTask As cls_Appointment) As String
   Function Task_Delete(ByVal Task As cls_Appointment) As Boolean
   Function Task_Update(ByVal Task As cls_Appointment) As Boolean
#End Region
#Region "Base Methods"
   'methods
   Function Calendar_Logon() As Boolean
   Sub Calendar_Logoff()
#End Region
End Interface
