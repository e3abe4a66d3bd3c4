' Connects the program to Outlook through late-bound COM and the Redemption Safe* wrappers, and
' implements Calendar_Storage for appointments alongside helpers for mail, contacts, tasks and
' contact-field templates; Option Strict Off is what allows the late-bound member calls on Object
' variables. Most operations first check Connected and call Logon when needed, which creates oApp
' and oNS that every later call relies on, and Logoff clears them again. Appointments are read
' from the configured or default calendar folder into a Collection of cls_Appointment and written
' back by creating, updating or deleting Outlook items identified by EntryID. Failures are mostly
' caught and reported through the shared ErrorMessage and ErrorStatus fields rather than thrown.
' The label table built in the constructor defines the <Label> tokens that OutlookMap2ContactInfo
' swaps for contact properties.
Option Strict Off
Option Explicit On

Imports Desktop_Sales_Manager.cls_Appointment
Imports Microsoft.Office.Interop

Public Class cls_Outlook
    Implements Calendar_Storage

    ''' <summary>
    ''' Outlook item type numbers passed to oApp.CreateItem; only mail, appointment, contact and
    ''' task are used in this class.
    ''' </summary>
    Friend Const olMailItem = 0
    Friend Const olAppointmentItem = 1
    Friend Const olContactItem = 2
    Friend Const olTaskItem = 3
    Friend Const olJournalItem = 4
    Friend Const olNoteItem = 5
    Friend Const olPostItem = 6

    ''' <summary>
    ''' Default folder numbers passed to oNS.GetDefaultFolder; the calendar and inbox values are the
    ''' ones used here.
    ''' </summary>
    Friend Const olFolderDeletedItems = 3
    Friend Const olFolderOutbox = 4
    Friend Const olFolderSentMail = 5
    Friend Const olFolderInbox = 6
    Friend Const olFolderCalendar = 9
    Friend Const olFolderContacts = 10
    Friend Const olFolderJournal = 11
    Friend Const olFolderNotes = 12
    Friend Const olFolderTasks = 13

    ''' <summary>
    ''' MAPI property tags; within this class only PR_DESKTOPITEMS is read, as a key into a
    ''' Redemption item's Fields collection in Appointments_Load.
    ''' </summary>
    Const PR_ALLDAYEVENT = &H800E000B

    Const PR_BODY = &H1000001E
    Const PR_CREATIONTIME = &H30070040
    Dim PR_KEYWORDS = &H8114101E

    Const PR_DURATION = &H80080003
    Const PR_END = &H80070040
    Const PR_ENTRY_ID = &HFFF0102

    Const PR_IMPORTANCE = &H170003
    Const PR_LASTMODIFICATION = &H30080040
    Const PR_LOCATION = &H8009001E
    Const PR_REMINDERMINUTESBEFORESTART = &H801C0003

    Const PR_START = &H80060040
    Const PR_SUBJECT = &H370001E

    Const PR_DESKTOPITEMS = &H83EE001E
    Const PR_ISRECURRING = &H8003000B

    Const PR_RECURRANCESTATE = &H800A0102
    Const PR_RECURRANCETYPE = &H814B0003
    Const PR_RECURRENCEPATTERN = &H814C001E
    Const PR_RECURRENCE_COMMON_START = &H80EF0040
    Const PR_RECURRENCE_COMMON_END = &H80F00040
    Const PR_RECURRENCE_END = &H814F0040
    Friend Const PR_HTML = &H10130102

    ''' <summary>
    ''' One wrapper shared by every IsStringInContact call; each call rebinds its Item, so it always
    ''' refers to the last contact checked.
    ''' </summary>
    Private myContactItem As New Redemption.SafeContactItem
    Private mylocalAppt As New cls_Appointment

    Friend Tasks As New Collection

    ''' <summary>
    ''' Case-insensitive search of the contact's full name and company, Email1 and Email2; any
    ''' single match gives True. Each field sits in its own Try so a missing or unreadable field is
    ''' skipped instead of ending the search, and an empty search string matches any non-empty field
    ''' because InStr returns the start position for an empty search value.
    ''' </summary>
    Default Friend ReadOnly Property IsStringInContact(ByVal theContact As Object, ByVal theString As String) As Boolean
        Get
            IsStringInContact = False
            Dim tempName As String

            Try
                ' If the object cannot be bound to the Redemption wrapper the property returns
                ' False without checking any field.
                myContactItem.Item = theContact

            Catch ex As Exception
                Exit Property
            End Try

            Try
                tempName = myContactItem.FullNameAndCompany.ToLower
                If InStr(tempName, theString.ToLower) > 0 Then
                    IsStringInContact = True
                End If

            Catch
            End Try

            Try
                tempName = myContactItem.Email1Address.ToLower
                If InStr(tempName, theString.ToLower) > 0 Then
                    IsStringInContact = True
                End If

            Catch
            End Try

            Try
                tempName = myContactItem.Email2Address.ToLower
                If InStr(tempName, theString.ToLower) > 0 Then
                    IsStringInContact = True
                End If

            Catch
            End Try

        End Get
    End Property

    ''' <summary>
    ''' Sends a plain-text mail at once, with no window shown; returns True only after Send
    ''' succeeds, and on failure keeps the exception text in ErrorMessage.
    ''' </summary>
    Friend Function EmailCreate(ByVal theAddress As String, ByVal theSubject As String, ByVal theBody As String) As Boolean

        ' Return Nothing in a Boolean function yields False, so a failed logon reads as a failed
        ' send.
        If Not Connected AndAlso Not Logon() Then
            Return Nothing
        End If

        Dim TheItem As Object


        Dim DefFolder As Object
        Dim CreateFile As Boolean = False

        Cursor.Current = Cursors.Default

        Try
            ' The Outlook mail item is wrapped in Redemption.SafeMailItem before recipients are
            ' added and the message is sent.
            TheItem = CreateObject("Redemption.SafeMailItem")

            DefFolder = oApp.CreateItem(olMailItem)

            TheItem.Item = DefFolder

            TheItem.Recipients.Add(theAddress)
            ' Recipients must be resolved before Send; an address that cannot be resolved makes
            ' Send throw, which the Catch reports as False.
            TheItem.Recipients.ResolveAll()
            TheItem.Subject = theSubject
            TheItem.Body = theBody
            TheItem.Send()

        Catch ex As Exception
            ErrorMessage = CStr(ex.Message)
            Cursor.Current = Cursors.Default
            Return False
        End Try

        TheItem = Nothing
        DefFolder = Nothing

        CreateFile = True
        Cursor.Current = Cursors.Default

        Return CreateFile

    End Function

    ''' <summary>
    ''' Fills Appointments with every calendar item overlapping the window set by the
    ''' Calendar_DaysBefore and Calendar_DaysAfter settings and returns how many were added; items
    ''' that fail are counted and described in ErrorMessage but do not stop the loop.
    ''' </summary>
    Public Function Appointments_Load(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Integer Implements Calendar_Storage.Appointments_Load

        Dim LastResult As Integer

        Dim Item As cls_Appointment
        Dim Folder As Object

        Dim AllItems, aItem, x As Object
        Dim FilterString As String
        Dim FilterLow As Date
        Dim FilterHigh As Date
        Dim Object1 As Outlook.Application
        Dim Current As Date
        Dim Failures As Integer

        'Check to see if we have already been run...
        If global_Appointments_Load_Was_Attempted Then
            ErrorStatus = False
            Return global_Appointments.Count()
        End If
        global_Appointments_Load_Was_Attempted = True

        If Not Connected Then
            If Not Logon() Then
                Return 0
            End If
        End If

        'Get the default folder
        Try

            ' An empty Calendar_Outlook_FolderEntryID means the default calendar; otherwise that
            ' exact folder is opened by EntryID, and an invalid ID ends the load with 0.
            If globalSettings.Calendar_Outlook_FolderEntryID = "" Then
                Folder = oNS.GetDefaultFolder(olFolderCalendar)
            Else
                Folder = oNS.GetFolderFromID(globalSettings.Calendar_Outlook_FolderEntryID)
            End If

        Catch ex As Exception
            ErrorMessage = "Unable to access an Outlook folder: " & CStr(ex.Message)
            ErrorStatus = True

            Return 0
        End Try

        AllItems = Folder.Items

        ' Items are sorted by Start before IncludeRecurrences is set, because Outlook only expands
        ' recurring appointments into separate occurrences on a collection sorted by Start.
        AllItems.Sort("[Start]", False)

        AllItems.IncludeRecurrences = True

        ' Today is midnight, so with DaysBefore 7 and DaysAfter 30 the window runs from midnight
        ' seven days back to midnight thirty days ahead.
        FilterLow = DateAdd(DateInterval.Day, CDbl(-globalSettings.Calendar_DaysBefore), Today)
        FilterHigh = DateAdd(DateInterval.Day, CDbl(globalSettings.Calendar_DaysAfter), Today)
        ' make filter

        FilterString = "[Start] <= " & _Quote(CStr(FormatDateTime(FilterHigh, Microsoft.VisualBasic.DateFormat.ShortDate) & " " & FormatDateTime(FilterHigh, Microsoft.VisualBasic.DateFormat.ShortTime))) & _
                " AND [End] > " & _Quote(CStr(FormatDateTime(FilterLow, Microsoft.VisualBasic.DateFormat.ShortDate) & " " & FormatDateTime(FilterLow, Microsoft.VisualBasic.DateFormat.ShortTime)))

        ' The filter keeps items that start at or before the upper bound and end strictly after
        ' the lower bound, so anything overlapping the window is included; an item ending exactly
        ' at the lower midnight is left out. The dates are written in the local short date and
        ' time format inside quotes, as Restrict expects.
        aItem = AllItems.Restrict(FilterString)

        Item = New cls_Appointment
        'Add the appointments into the system...
        Failures = 0
        LastResult = 0
        ErrorStatus = False


        ' A single Redemption wrapper is rebound to each item in turn to read the Body and the
        ' extended field.
        Dim mlocalRedemptionAppTest As New Redemption.SafeAppointmentItem

        For Each x In aItem
            Try
                Item = New cls_Appointment
                'Load the item...
                Item.AllDayEvent = x.AllDayEvent
                ' Outlook importance values 0, 1 and 2 map to low, normal and high; any other
                ' value leaves the new appointment's default importance.
                Select Case x.Importance
                    Case 2
                        Item.Importance = olImportance.olImportanceHigh
                    Case 0
                        Item.Importance = olImportance.olImportanceLow
                    Case 1
                        Item.Importance = olImportance.olImportanceNormal
                End Select

                Item.LastModificationTime = x.LastModificationTime
                Item.CreationTime = x.CreationTime

                Item.Location = x.Location
                Item.ID_Storage = x.EntryID
                Item.Subject = x.Subject
                Item.IsRecurring = x.IsRecurring
                Item.ReminderMinutesBeforeStart = x.ReminderMinutesBeforeStart
                Item.Start = x.Start
                Item.Duration = x.Duration

                ' EndTime is computed from Start plus Duration in minutes, not read from the item;
                ' a 90-minute item starting at 9:00 ends at 10:30.
                Item.EndTime = Item.Start.AddMinutes(Item.Duration)

                Item.Type = cls_Appointment.AppointmentType.Appointment
                Item.Storage = Calendars_Supported.Outlook

                mlocalRedemptionAppTest.Item = x
                Item.Body = mlocalRedemptionAppTest.Body

                ' Only items that carry this extended field get their item keys restored through
                ' ID_Item_Keys_FromString.
                If Not IsNothing(mlocalRedemptionAppTest.Fields(PR_DESKTOPITEMS)) Then
                    Item.ID_Item_Keys_FromString(mlocalRedemptionAppTest.Fields(PR_DESKTOPITEMS))
                End If

                ' The collection is keyed by Item.ID, so a duplicate ID throws and is counted in
                ' Failures like any other load error.
                Appointments.Add(Item, Item.ID)

                LastResult = LastResult + 1

            Catch ex As Exception
                Failures = Failures + 1
                ErrorStatus = True
                ' The message is rewritten on every failure, so after the loop it holds the total
                ' failure count and the last exception text.
                ErrorMessage = "Note: failed to load " & CStr(Failures) & " appointments: " & ex.Message
            End Try
        Next

        mlocalRedemptionAppTest = Nothing

        Item = Nothing

        x = Nothing
        aItem = Nothing
        AllItems = Nothing
        Folder = Nothing

        Return LastResult

    End Function

    ''' <summary>
    ''' Walks the occurrences of a recurring appointment through Recurrence.Next_Appointment,
    ''' starting from Today and then from each returned occurrence's Start, adding those that start
    ''' later than one year before today. The loop ends only when an occurrence comes back with
    ''' IsNewRecurrence False.
    ''' </summary>
    Private Sub _Appointments_Add_Recurring(ByVal TheCollection As Collection, ByVal theAppt As cls_Appointment)

        Dim item As New cls_Appointment
        Dim GetDate As Date

        item = theAppt.Recurrence.Next_Appointment(theAppt, Today, True)

        Do While (item.IsNewRecurrence)
            If (item.Start > DateAdd(DateInterval.Year, -1, Today)) Then
                TheCollection.Add(item, item.ID)
            End If
            GetDate = item.Start
            item = item.Recurrence.Next_Appointment(theAppt, GetDate, False)
        Loop

    End Sub

    ''' <summary>
    ''' Opens a new, empty Outlook contact window for the user to fill in; True means the window was
    ''' shown, not that a contact was saved.
    ''' </summary>
    Friend Function ContactCreate(ByVal theFolder As Object) As Boolean

        'VBUpgrade warning: theItem of type Variant/Outlook.ContactItem
        Dim theItem As Object
        Dim CreateFile As Boolean = False

        Cursor.Current = Cursors.WaitCursor

        If Not (globalOutlook.Connected OrElse globalOutlook.Logon()) Then
            Exit Function
        End If

        Try
            ' Logon is called with no dialog and no new session so the existing profile session is
            ' reused while the item is created and displayed.
            oNS.Logon(, , False, False)
            theItem = oApp.CreateItem(olContactItem)
            theItem.Display()
            oNS.Logoff()

            theItem = Nothing


            theItem = Nothing


            CreateFile = True


        Catch ex As Exception
            ErrorMessage = "Could not create an Outlook contact."
            CreateFile = False
        End Try


        Cursor.Current = Cursors.Default

        Return CreateFile

    End Function

    ''' <summary>
    ''' Returns a Redemption.SafeContactItem bound to the item with the given EntryID, or Nothing
    ''' when logon fails; lookup errors are swallowed, so callers can receive a wrapper whose Item
    ''' was never set.
    ''' </summary>
    Friend Function ContactGet(ByVal theEntryID As String)
        'gets a contact from MAPI...
        ContactGet = Nothing

        If Not (Connected OrElse Logon()) Then
            Exit Function
        End If

        Dim cBase As Object
        Dim theItem As Object

        Try
            theItem = CreateObject("Redemption.SafeContactItem")
            'VBUpgrade warning: cBase bug #204068 workaround applied.
            cBase = oNS.GetItemFromID(theEntryID)
            'VBUpgrade warning: uses Default property of interface has been changed
            theItem.Item = cBase
        Catch
        End Try

        ContactGet = theItem

    End Function

    ''' <summary>
    ''' Looks up an Outlook folder by EntryID; returns Nothing when logon fails or the ID cannot be
    ''' resolved.
    ''' </summary>
    Friend Function GetFolder(ByVal theEntryID As String)

        GetFolder = Nothing

        If Not (Connected OrElse Logon()) Then
            Exit Function
        End If

        Dim cBase As Object

        Try
            'VBUpgrade warning: cBase bug #204068 workaround applied.
            cBase = oNS.GetFolderFromID(theEntryID)
        Catch
        End Try

        GetFolder = cBase

    End Function

    ''' <summary>
    ''' Creates and saves a new Outlook appointment from theAppt in the configured or default
    ''' calendar folder and returns its EntryID, or an empty string on any failure, with the reason
    ''' in ErrorMessage.
    ''' </summary>
    Public Function Appointment_Add(ByVal theAppt As cls_Appointment) As String Implements Calendar_Storage.Appointment_Add

        Dim NewEntryID As String = ""

        If Not Connected AndAlso Not Logon() Then
            Return NewEntryID
        End If

        'VBUpgrade warning: folder of type Variant/Folder
        Dim myFolder As Object
        'VBUpgrade warning: myitem of type Variant/AppointmentItem
        Dim myitem As Object
        Dim MyID As String
        Dim localRed As Redemption.SafeAppointmentItem
        Dim UserProperty As Object

        Cursor.Current = Cursors.Default

        Try
            If globalSettings.Calendar_Outlook_FolderEntryID = "" Then
                myFolder = oNS.GetDefaultFolder(olFolderCalendar)
            Else
                myFolder = oNS.GetFolderFromID(globalSettings.Calendar_Outlook_FolderEntryID)
            End If

            ' CreateItem places new appointments in the default calendar, so the saved item is
            ' moved afterwards when a different folder is configured.
            myitem = oApp.CreateItem(olAppointmentItem)

            localRed = New Redemption.SafeAppointmentItem
            localRed.Item = myitem

            localRed.Body = theAppt.Body
            localRed.Subject = theAppt.Subject
            localRed.location = theAppt.Location
            localRed.start = theAppt.Start
            localRed.end = theAppt.EndTime
            localRed.Importance = theAppt.Importance
            localRed.AllDayEvent = theAppt.AllDayEvent

            ' The reminder is cleared first and switched on only for a positive
            ' ReminderMinutesBeforeStart, so zero or a negative value saves an appointment with no
            ' reminder.
            localRed.ReminderSet = False

            If theAppt.ReminderMinutesBeforeStart > 0 Then
                localRed.ReminderSet = True
                localRed.ReminderMinutesBeforeStart = theAppt.ReminderMinutesBeforeStart
            End If

            MyID = theAppt.ID_Item_Keys_ToString

            ' The item keys are stored as a text user property only when there is at least one
            ' key; the empty string adds nothing.
            If MyID.Length > 0 Then
                UserProperty = myitem.UserProperties.Add("Desktop Sales Manager Items", Microsoft.Office.Interop.Outlook.OlUserPropertyType.olText)
                UserProperty.Value = MyID
            End If

            localRed.Save()

            Try
                ' Move returns the item in its new folder, and its EntryID is read from that
                ' returned object; a failed move is ignored and the EntryID of the item left in
                ' the default folder is returned.
                myitem = myitem.move(myFolder)
            Catch
            End Try

            NewEntryID = myitem.EntryID

            myFolder = Nothing
            myitem = Nothing
            localRed = Nothing
        Catch ex As Exception
            ErrorMessage = ex.Message
            NewEntryID = ""
        End Try


        Cursor.Current = Cursors.Default

        Return NewEntryID

    End Function

    ''' <summary>
    ''' Creates an appointment in the default calendar from loose values, either saving it directly
    ''' or showing it for the user to finish when Save is False. Errors are shown in message boxes
    ''' rather than stored, and RecordID is not used.
    ''' </summary>
    Public Function Appointment_Create(ByVal StartTime As Date, ByVal EndTime As Date, ByVal ReminderMinutes As Integer, ByVal Subject As String, ByVal Location As String, ByVal Message As String, ByVal Save As Boolean, ByVal RecordID As String) As Boolean Implements Calendar_Storage.Appointment_Create

        If Not (Connected OrElse Logon()) Then
            MessageBox.Show(ErrorMessage, "Outlook Logon...Appointment", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        'VBUpgrade warning: folder of type Variant/Folder
        Dim myFolder As Object
        'VBUpgrade warning: myitem of type Variant/AppointmentItem
        Dim myitem As Object
        Dim CreateFile As Boolean = False
        Dim localRed As Redemption.SafeAppointmentItem

        Cursor.Current = Cursors.Default

        Try
            myFolder = oNS.GetDefaultFolder(olFolderCalendar)
            myitem = oApp.CreateItem(olAppointmentItem)

            localRed = New Redemption.SafeAppointmentItem
            localRed.Item = myitem

            localRed.Body = Message
            localRed.Subject = Subject
            localRed.location = Location
            localRed.Start = StartTime
            localRed.End = EndTime

            ' With ReminderMinutes zero or less the reminder is left as the new item's default.
            If ReminderMinutes > 0 Then
                localRed.ReminderSet = True
                localRed.ReminderMinutesBeforeStart = ReminderMinutes
            End If

            If Save Then
                localRed.Save()
            Else
                localRed.Display()
            End If

            myFolder = Nothing
            myitem = Nothing
            CreateFile = True

            localRed = Nothing
        Catch ex As Exception
            MessageBox.Show(CStr(ex.Message), "Create Outlook Appointment...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CreateFile = False
        End Try


        Cursor.Current = Cursors.Default

        Return CreateFile

    End Function

    ''' <summary>
    ''' Deletes the Outlook item with the given EntryID; on success ErrorStatus and ErrorMessage are
    ''' cleared, on failure the reason is stored and the return of Nothing reads as False.
    ''' </summary>
    Public Function Appointment_Delete(ByVal EntryID As String) As Boolean Implements Calendar_Storage.Appointment_Delete

        If Not Connected Then
            If Not Logon() Then
                ErrorMessage = "Could not logon to Outlook"
                Return False
            End If
        End If

        Cursor.Current = Cursors.WaitCursor

        'VBUpgrade warning: myareader of type Variant/AppointmentItem
        Dim myAReader As Object

        Try

            myAReader = oNS.GetItemFromID(EntryID)
            myAReader.delete()

        Catch ex As Exception
            ErrorStatus = True
            ErrorMessage = "Could not delete this appointment from Outlook: " & CStr(ex.Message)
            Return Nothing
        End Try

        Cursor.Current = Cursors.Default

        ErrorStatus = False
        ErrorMessage = ""


        myAReader = Nothing

        Return True

    End Function

    ''' <summary>
    ''' Writes theAppt's fields onto the existing Outlook item found through its ID_Storage EntryID
    ''' and saves it.
    ''' </summary>
    Public Function Appointment_Update(ByVal theAppt As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Update
        Dim myAReader As Object
        Dim myitem As Redemption.SafeAppointmentItem
        ' Updated is a String; under Option Strict Off the Boolean assignments store the text True
        ' or False and the Return converts it back to Boolean.
        Dim Updated As String = False
        Dim MyID As String
        Dim UserProperty As Object

        ErrorStatus = False

        If Not (Connected OrElse Logon()) Then
            Exit Function
        End If

        Cursor.Current = Cursors.Default

        Try
            myitem = New Redemption.SafeAppointmentItem

            myAReader = oNS.GetItemFromID(theAppt.ID_Storage)

            myitem.item = myAReader

            myitem.body = theAppt.Body
            myitem.Subject = theAppt.Subject
            myitem.location = theAppt.location
            myitem.start = theAppt.start
            ' The end time is recalculated from start plus duration in minutes, matching how
            ' Appointments_Load derives EndTime.
            myitem.end = DateAdd(DateInterval.Minute, theAppt.duration, theAppt.start)

            myitem.ReminderSet = False

            ' The reminder survives only when the appointment has a positive minute count and its
            ' ReminderSet flag is on; otherwise it is switched off.
            If theAppt.ReminderMinutesBeforeStart > 0 And theAppt.ReminderSet Then
                myitem.ReminderSet = True
                myitem.ReminderMinutesBeforeStart = theAppt.ReminderMinutesBeforeStart
            End If

            MyID = theAppt.ID_Item_Keys_ToString

            If MyID.Length > 0 Then
                UserProperty = myAReader.UserProperties.Add("Desktop Sales Manager Items", Microsoft.Office.Interop.Outlook.OlUserPropertyType.olText)
                UserProperty.Value = MyID
            End If

            ' Saving through the Redemption wrapper commits both the field changes and the user
            ' property added on the underlying item.
            myitem.save()

            Updated = True

            myAReader = Nothing
            myitem = Nothing

        Catch ex As Exception
            ErrorStatus = True
            ErrorMessage = CStr(ex.Message)
            Updated = False
        End Try


        Cursor.Current = Cursors.Default

        Return Updated

    End Function

    Public Function Appointments_Save(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Boolean Implements Calendar_Storage.Appointments_Save


    End Function

    ''' <summary>
    ''' Wraps a value in double quotes for use as a value in an Outlook Restrict filter string.
    ''' </summary>
    Private Function _Quote(ByVal MyText) As Object
        _Quote = Chr(34) & MyText & Chr(34)
    End Function

    Private Sub _dump_appts(ByVal ID As String)

        'Loop through all the appointments...
        For Each appt As cls_Appointment In global_Appointments
            If appt.AllDayEvent Then

            End If
        Next


    End Sub

    ''' <summary>
    ''' Outlook application object and its MAPI namespace, created by Logon and released by Logoff;
    ''' every Outlook call in this class goes through them.
    ''' </summary>
    Friend oApp As Object
    Friend oNS As Object

    ''' <summary>
    ''' Tells the public methods whether Logon must run before they touch oApp or oNS.
    ''' </summary>
    Friend Connected As Boolean = False
    ''' <summary>
    ''' Last error text and flag, shared by all methods; several methods set only ErrorMessage, so
    ''' ErrorStatus does not always reflect the most recent failure.
    ''' </summary>
    Friend ErrorMessage As String = ""
    Friend ErrorStatus As Boolean

    ''' <summary>
    ''' The arrays are declared with FieldCount as their upper bound, giving 34 slots with indices 0
    ''' to 33.
    ''' </summary>
    Friend Const FieldCount As Integer = 33

    Dim myOutlookLabels(FieldCount) As String
    Dim myOutlookData(FieldCount) As String
    Dim myOutlookChecked(FieldCount) As Boolean
    Dim myTemplateStr As String = ""

    ReadOnly Property Label(ByVal theIndex As Integer) As String
        Get
            Return myOutlookLabels(theIndex)
        End Get
    End Property

    ''' <summary>
    ''' Opens the Outlook inbox in a window; False with ErrorMessage set when the folder cannot be
    ''' shown, and also False when logon fails.
    ''' </summary>
    Friend Function Show() As Boolean
        If Not (Connected OrElse Logon()) Then
            Return Nothing
        End If
        'VBUpgrade warning: myfolder of type Variant/Folder
        Dim myFolder As Object
        Try
            myFolder = oNS.GetDefaultFolder(olFolderInbox)
            myFolder.Display()
        Catch ex As Exception
            ErrorMessage = CStr(ex.Message)
            ErrorStatus = True
            Return False
        End Try
        Return True
    End Function

    Friend Function Logon() As Boolean
        ' Bind to the Outlook application
        ' If it's not running, create it
        Try
            ' Any earlier application object is logged off first; when oApp is Nothing the
            ' late-bound call throws and the empty Catch ignores it.
            oApp.logoff()
            oApp = Nothing
        Catch

        End Try
        Try
            ' CreateObject attaches to the running Outlook instance, or starts one if none is
            ' running.
            oApp = CreateObject("Outlook.Application")
            oNS = oApp.GetNamespace("mapi")
            ' The last argument asks for no new session, so the namespace reuses the profile
            ' already logged on; ErrorStatus is not reset on success.
            oNS.Logon(, , , False)
            Connected = True
        Catch ex As Exception
            Connected = False
            ErrorStatus = True
            ErrorMessage = "Unable to connect to Microsoft Outlook"
        End Try

        Return Connected
    End Function

    ''' <summary>
    ''' Releases the namespace and application; Connected becomes False even when the Outlook logoff
    ''' throws.
    ''' </summary>
    Friend Sub Logoff()

        If Connected Then
            Try
                oNS.Logoff()
                oNS = Nothing
                oApp = Nothing
            Catch ex As Exception

            End Try
            Connected = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the token for a label index, for example index 3 gives &lt;First Name&gt;.
    ''' </summary>
    Public ReadOnly Property TemplateField(ByVal theIndex As Integer) As String
        Get
            TemplateField = "<" & myOutlookLabels(theIndex) & ">"
        End Get
    End Property

    ''' <summary>
    ''' Fills a template by replacing each &lt;Label&gt; token with the matching contact property,
    ''' and tokens 28 to 32 with a line break, space, period, comma or dash. Replacements run in
    ''' index order, so text substituted early is scanned again by later tokens, and an exception
    ''' stops the remaining replacements but keeps the partial result.
    ''' </summary>
    Friend ReadOnly Property OutlookMap2ContactInfo(ByVal theContact As Object, ByVal theMAPString As String) As String
        Get
            If IsNothing(theContact) Then
                Return ""
            End If
            Dim DebugString As String
            DebugString = theMAPString
            Try
                theMAPString = theMAPString.Replace(TemplateField(1), theContact.LastName)
                theMAPString = theMAPString.Replace(TemplateField(2), theContact.MiddleName)
                theMAPString = theMAPString.Replace(TemplateField(3), theContact.FirstName)
                theMAPString = theMAPString.Replace(TemplateField(4), theContact.JobTitle)
                theMAPString = theMAPString.Replace(TemplateField(5), theContact.MobileTelephoneNumber)
                theMAPString = theMAPString.Replace(TemplateField(6), theContact.HomeTelephoneNumber)
                theMAPString = theMAPString.Replace(TemplateField(7), theContact.BusinessTelephoneNumber)
                theMAPString = theMAPString.Replace(TemplateField(8), theContact.CompanyName)
                theMAPString = theMAPString.Replace(TemplateField(9), theContact.BusinessAddressStreet)
                theMAPString = theMAPString.Replace(TemplateField(10), theContact.BusinessAddressCity)
                theMAPString = theMAPString.Replace(TemplateField(11), theContact.BusinessAddressState)
                theMAPString = theMAPString.Replace(TemplateField(12), theContact.BusinessAddressPostalCode)
                theMAPString = theMAPString.Replace(TemplateField(13), theContact.BusinessAddressCountry)
                theMAPString = theMAPString.Replace(TemplateField(14), theContact.BusinessFaxNumber)
                theMAPString = theMAPString.Replace(TemplateField(15), theContact.AssistantName)
                theMAPString = theMAPString.Replace(TemplateField(16), theContact.Department)
                theMAPString = theMAPString.Replace(TemplateField(17), theContact.Email1Address)
                theMAPString = theMAPString.Replace(TemplateField(18), theContact.HomeAddressStreet)
                theMAPString = theMAPString.Replace(TemplateField(19), theContact.HomeAddressCity)
                theMAPString = theMAPString.Replace(TemplateField(20), theContact.HomeAddressState)
                theMAPString = theMAPString.Replace(TemplateField(21), theContact.HomeAddressPostalCode)
                theMAPString = theMAPString.Replace(TemplateField(22), theContact.HomeAddressCountry)
                theMAPString = theMAPString.Replace(TemplateField(23), theContact.HomeFaxNumber)
                theMAPString = theMAPString.Replace(TemplateField(24), theContact.PagerNumber)
                theMAPString = theMAPString.Replace(TemplateField(25), theContact.Spouse)
                theMAPString = theMAPString.Replace(TemplateField(26), theContact.WebPage)
                theMAPString = theMAPString.Replace(TemplateField(27), theContact.Categories)
                theMAPString = theMAPString.Replace(TemplateField(28), vbCrLf)
                theMAPString = theMAPString.Replace(TemplateField(29), " ")
                theMAPString = theMAPString.Replace(TemplateField(30), ".")
                theMAPString = theMAPString.Replace(TemplateField(31), ",")
                theMAPString = theMAPString.Replace(TemplateField(32), "-")
                theMAPString = theMAPString.Replace(TemplateField(33), theContact.Email2Address)
            Catch ex As Exception

            End Try
            DebugString = theMAPString

            ' Separators are stripped from a copy to test whether any real contact data was
            ' inserted; if nothing else remains the result is an empty string. For example <First
            ' Name><Space><Last Name> with both names empty becomes a single space, strips to
            ' nothing, and returns empty.
            DebugString = DebugString.Replace(" ", "")
            DebugString = DebugString.Replace(".", "")
            DebugString = DebugString.Replace("-", "")
            DebugString = DebugString.Replace(",", "")
            DebugString = DebugString.Replace(vbCrLf, "")
            If DebugString.Length = 0 Then
                theMAPString = ""
            End If

            Return theMAPString
        End Get
    End Property

    ''' <summary>
    ''' Clears the per-field data and checked flags for all 34 slots and resets the shared error
    ''' state.
    ''' </summary>
    Friend Sub Reset()
        Dim i As Integer
        For i = 0 To FieldCount
            myOutlookData(i) = ""
            myOutlookChecked(i) = False
        Next i
        ErrorMessage = ""
        ErrorStatus = False
    End Sub

    Public ReadOnly Property LabelChecked(ByVal theIndex As Integer) As Boolean
        Get
            Return myOutlookChecked(theIndex)
        End Get
    End Property


    ''' <summary>
    ''' The label order defines the token indices, so it must stay in step with the index used for
    ''' each property in OutlookMap2ContactInfo; index 0 has no token replacement.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        myOutlookLabels(0) = "OutlookID"
        myOutlookLabels(1) = "Last Name"
        myOutlookLabels(2) = "Middle Name"
        myOutlookLabels(3) = "First Name"
        myOutlookLabels(4) = "Job Title"
        myOutlookLabels(5) = "Mobile Phone"
        myOutlookLabels(6) = "Home Phone"
        myOutlookLabels(7) = "Business Phone"
        myOutlookLabels(8) = "Company Name"
        myOutlookLabels(9) = "Business Address Street"
        myOutlookLabels(10) = "Business Address City"
        myOutlookLabels(11) = "Business Address State"
        myOutlookLabels(12) = "Business Address Zip Code"
        myOutlookLabels(13) = "Business Address Country"
        myOutlookLabels(14) = "Business FAX Number"
        myOutlookLabels(15) = "Assistant Name"
        myOutlookLabels(16) = "Department"
        myOutlookLabels(17) = "Email Address (1)"
        myOutlookLabels(18) = "Home Address Street"
        myOutlookLabels(19) = "Home Address City"
        myOutlookLabels(20) = "Home Address State"
        myOutlookLabels(21) = "Home Address Zip Code"
        myOutlookLabels(22) = "Home Address Country"
        myOutlookLabels(23) = "Home FAX Number"
        myOutlookLabels(24) = "Pager Number"
        myOutlookLabels(25) = "Spouse"
        myOutlookLabels(26) = "Website address"
        myOutlookLabels(27) = "Category"
        myOutlookLabels(28) = "Newline"
        myOutlookLabels(29) = "Space"
        myOutlookLabels(30) = "Period"
        myOutlookLabels(31) = "Comma"
        myOutlookLabels(32) = "Dash"
        myOutlookLabels(33) = "Email Address (2)"

        Reset()
    End Sub

    Public Sub Calendar_Logoff() Implements Calendar_Storage.Calendar_Logoff
        'do we really need to do anything here?
    End Sub

    Public Function Calendar_Logon() As Boolean Implements Calendar_Storage.Calendar_Logon
        'We will handle logon inside the functions.
    End Function

    ''' <summary>
    ''' Creates and saves an Outlook task from theTask, using Start as the start date and EndTime as
    ''' the due date, and returns the new EntryID or an empty string with ErrorMessage set. Unlike
    ''' Appointment_Add, the item is not moved, so it stays where CreateItem places it.
    ''' </summary>
    Friend Function Task_Add(ByVal theTask As cls_Appointment) As String

        Dim NewEntryID As String = ""

        If Not Connected AndAlso Not Logon() Then
            Return NewEntryID
        End If

        Cursor.Current = Cursors.Default

        Dim MyID As String
        Dim localRed As Redemption.SafeTaskItem
        'VBUpgrade warning: myitem of type Variant/TaskItem
        Dim myitem As Object
        Dim UserProperty As Object

        Try
            myitem = oApp.CreateItem(olTaskItem)

            localRed = New Redemption.SafeTaskItem
            localRed.Item = myitem

            localRed.Body = theTask.Body
            localRed.Subject = theTask.Subject
            localRed.startdate = theTask.Start
            localRed.duedate = theTask.EndTime
            localRed.Importance = theTask.Importance
            localRed.ReminderSet = theTask.ReminderSet
            ' ReminderSet and ReminderTime are copied exactly as given, with no check against the
            ' start or due date.
            localRed.ReminderTime = theTask.ReminderDate

            MyID = theTask.ID_Item_Keys_ToString

            If MyID.Length > 0 Then
                UserProperty = myitem.UserProperties.Add("Desktop Sales Manager Items", Microsoft.Office.Interop.Outlook.OlUserPropertyType.olText)
                UserProperty.Value = MyID
            End If

            localRed.Save()

            NewEntryID = myitem.EntryID

            myitem = Nothing
            localRed = Nothing
        Catch ex As Exception
            ErrorMessage = ex.Message
            NewEntryID = ""
        End Try

        Cursor.Current = Cursors.Default

        Return NewEntryID

    End Function

    Public Function Task_Add1(ByVal theTask As cls_Appointment) As String Implements Calendar_Storage.Task_Add
        Return Nothing
    End Function

    Public Function Task_Delete(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Delete

    End Function

    Public Function Task_Update(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Update

    End Function

    ''' <summary>
    ''' A fixed colour reported through Calendar_Storage for appointments held in Outlook.
    ''' </summary>
    Public ReadOnly Property Appointment_Color() As Color Implements Calendar_Storage.Appointment_Color
        Get
            Return Color.Orange
        End Get
    End Property

    ''' <summary>
    ''' A fixed colour reported through Calendar_Storage for busy Outlook appointments.
    ''' </summary>
    Public ReadOnly Property Appointment_Color_Busy() As Color Implements Calendar_Storage.Appointment_Color_Busy
        Get
            Return Color.LightCoral
        End Get
    End Property

    ''' <summary>
    ''' Always reports True through Calendar_Storage for this storage.
    ''' </summary>
    Public ReadOnly Property Mileage_Enabled() As Boolean Implements Calendar_Storage.Mileage_Enabled
        Get
            Return True
        End Get
    End Property

End Class
