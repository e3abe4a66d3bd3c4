Option Strict Off 
Option Explicit On 
Public Class RegistrySettings
	Private Registry As New CSettings(False) 'False because usernames currently cannot have spaces.
	Private myAppName As String = Environment.UserName
	Private myLastLocation As String = ""
    Private myFieldLocation As String = ""
    Private mytreeNode As Integer
    Public TreeNodeString As String
	Private Const myUserFieldCount As Integer = 8
	Public UserInfo As New User
	Public UseCustomTemplate As Boolean = False
    Private Const myFieldCount As Integer = 80
    ''' <summary>
    ''' The column arrays are declared with upper bound 80, giving indexes 0 to 80, and every loop
    ''' here uses 1 to 80. ColumnOrder(slot) holds the field number shown at that position, while
    ''' ColumnWidth and ColumnVisible describe the same slot, so the three are always moved
    ''' together.
    ''' </summary>
    Friend ColumnWidth(myFieldCount) As Integer
    Friend ColumnVisible(myFieldCount) As Boolean
    Friend ColumnOrder(myFieldCount) As Integer
    ''' <summary>
    ''' FieldWidth is read and written at indexes 1 to 20, while FieldFilter is used at indexes 0 to
    ''' 19 by SaveSettings, GetSettings and New.
    ''' </summary>
    Friend FieldWidth(20) As Integer
    Friend FieldFilter(20) As Boolean
    Friend FieldFilter_Text As String = ""
    ''' <summary>
    ''' Slots 1 to 80 are label groups indexed like globalLabels. Pipeline and Dashboard are not in
    ''' these arrays but have their own flags below, and NavGroupsVisible counts all three kinds
    ''' together.
    ''' </summary>
    Friend NavigationVisible(myFieldCount) As Boolean
    Friend NavigationOrder(myFieldCount) As Integer
    ''' <summary>
    ''' Holds the open group's name: either a label text from globalLabels or the literal "Pipeline"
    ''' or "Dashboard", which the toggle code compares against.
    ''' </summary>
    Friend NavigationSelectedGroup As String = ""
    Friend NavigationDashboard As Boolean = True
    Friend NavigationPipeline As Boolean = True
    Friend NavigationOrphaned As Integer = 30
    Friend NavigationSenior As Integer = 90
    Friend NavigationKeyDeal As Decimal = 10000
	Friend HistoryKept As Boolean = False
	Friend HistoryFileName As String = Application.StartupPath & "/History.xml"
	Friend DateStampFormat As String = "Medium"
	Friend TimeStampFormat As String = "Short"
	Friend DateTimeStampName As Boolean = True
	Friend DateTimeStampStateChange As Boolean = True
	Friend License As New Licenser
	Friend FY_Start_Month As Integer = 1
	Friend FY_Start_Day As Integer = 1
	''' <summary>
	''' Not stored itself; GetSettings recomputes it from FY_Start_Month and FY_Start_Day through
	''' FY_Year.SetFYStart.
	''' </summary>
	Friend FY_Start_Of_Year As Date
	Friend FY_Year As New clsFY_Year
	Friend PO_Name As String = ""
	Friend PO_Password As String = ""
	Friend PO_Email As String = ""
	Friend Mailbox_Name As String = ""
	Friend Mailbox_Password As String = ""
	Friend Mailbox_Email As String = ""
	Friend Mailbox_Number As Integer = 0
	Friend Show_Alerts As Boolean = True
	Friend Filter_Which_Date As String = "Booking"
	Friend Filter_Begin As Integer = -365
	Friend Filter_End As Integer = 365
	Friend Prefers_Journal As Boolean = True
	Friend Email_Prefers_Include_Message As Boolean = True
	Friend Calendar_Outlook_FolderEntryID As String = ""
	Friend Calendar_DaysBefore As Integer = 30
	Friend Calendar_DaysAfter As Integer = 90
	Friend Calendar_Uses_Desktop As Boolean = True
	Friend Calendar_Uses_Google As Boolean = False
	Friend Calendar_Uses_Outlook As Boolean = False
	Public Property LastLocation() As String
		Get
			Return myLastLocation
		End Get
		Set(ByVal Value As String)
			myLastLocation = Value
		End Set
	End Property
	Public Property FieldLocation() As String
		Get
			Return myFieldLocation
		End Get
		Set(ByVal Value As String)
			myFieldLocation = Value
		End Set
	End Property
	''' <summary>
	''' Exposed as Object but kept as Integer. The setter runs CInt, so 3.6 becomes 4 and the text
	''' "3" becomes 3, while non-numeric text throws InvalidCastException.
	''' </summary>
	Public Property treeNode() As Object
		Get
			Return mytreeNode
		End Get
		Set(ByVal Value As Object)
			mytreeNode = CInt(Value)
		End Set
	End Property
    ''' <summary>
    ''' GroupNumber above 0 is a label slot, 0 is Pipeline and -1 is Dashboard. Any other negative
    ''' number leaves ItemIsNowVisible False and falls into the hide branch, where neither sub-case
    ''' matches, so nothing changes. Hiding is refused whenever NavGroupsVisible is 1 or less, so
    ''' the last visible group stays on.
    ''' </summary>
    Friend Sub NavigationGroup_ToggleVisiblity(ByVal GroupNumber As Integer)
        Dim ItemIsNowVisible As Boolean
        If GroupNumber > 0 Then
            ItemIsNowVisible = Not (NavigationVisible(GroupNumber))
            Try
                ' A label group is shown only if globalLabels reports that the label exists.
                ' Otherwise control drops to the Else branch, which writes False to an entry that
                ' is already False.
                If ItemIsNowVisible And globalLabels.Label_There(GroupNumber) Then
                    NavigationVisible(GroupNumber) = True
                    NavigationSelectedGroup = globalLabels.Label(GroupNumber)
                Else
                    ' Example: label 5 and Dashboard are visible, and label 5 is selected.
                    ' Toggling 5 sees a count of 2, hides it, and moves the selection to
                    ' Dashboard, because no label slot is left visible and Pipeline is off.
                    If NavGroupsVisible() > 1 Then
                        NavigationVisible(GroupNumber) = False
                        If NavigationSelectedGroup = globalLabels.Label(GroupNumber) Then
                            NavigationSelectedGroup = NavGroup_Get_Available_Group_Name()
                        End If
                    End If
                End If
            Catch e As Exception
            End Try
        Else
            Try
                ' pipeline
                If GroupNumber = 0 Then
                    ItemIsNowVisible = Not (NavigationPipeline)
                Else
                    ' dashboard
                    If GroupNumber = -1 Then
                        ItemIsNowVisible = Not (NavigationDashboard)
                    End If
                End If
                ' Same pattern as label groups. Showing a group also selects it. Hiding is allowed
                ' only while more than one group is visible, and it moves the selection away if it
                ' pointed at the hidden group.
                If ItemIsNowVisible = True Then
                    If GroupNumber = 0 Then
                        NavigationPipeline = True
                        NavigationSelectedGroup = "Pipeline"
                    Else
                        If GroupNumber = -1 Then
                            NavigationDashboard = True
                            NavigationSelectedGroup = "Dashboard"
                        End If
                    End If
                Else
                    If NavGroupsVisible() > 1 Then
                        If GroupNumber = 0 Then
                            NavigationPipeline = False
                            If NavigationSelectedGroup = "Pipeline" Then
                                NavigationSelectedGroup = NavGroup_Get_Available_Group_Name()
                            End If
                        Else
                            If GroupNumber = -1 Then
                                NavigationDashboard = False
                                If NavigationSelectedGroup = "Dashboard" Then
                                    NavigationSelectedGroup = NavGroup_Get_Available_Group_Name()
                                End If
                            End If
                        End If
                    End If
                End If
            Catch e As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Counts visible label slots 1 to 80 (GetLength(0) is 81), plus one each for Pipeline and
    ''' Dashboard. For example, three visible labels with Pipeline on and Dashboard off give 4.
    ''' </summary>
    Friend Function NavGroupsVisible() As Integer
        Dim Counter As Integer
        Dim CounterVisible As Integer
        CounterVisible = 0
        For Counter = 1 To NavigationVisible.GetLength(0) - 1
            If NavigationVisible(Counter) = True Then
                CounterVisible = CounterVisible + 1
            End If
        Next Counter
        If NavigationPipeline = True Then
            CounterVisible = CounterVisible + 1
        End If
        If NavigationDashboard = True Then
            CounterVisible = CounterVisible + 1
        End If
        NavGroupsVisible = CounterVisible
    End Function
    ''' <summary>
    ''' Scans label slots in index order and returns the first visible label. With none visible it
    ''' returns Pipeline if that is on; otherwise it switches Dashboard on and returns that name.
    ''' The fallback reads and writes the shared globalSettings instance rather than this object's
    ''' own fields.
    ''' </summary>
    Friend Function NavGroup_Get_Available_Group_Name() As String
        Dim Counter As Integer
        ' returns  the name of any one of the group which is visible.
        For Counter = 1 To NavigationVisible.GetLength(0) - 1
            If NavigationVisible(Counter) = True Then
                Return globalLabels.Label(Counter)
            End If
        Next Counter
        If globalSettings.NavigationPipeline Then
            Return "Pipeline"
        Else
            globalSettings.NavigationDashboard = True
            Return "Dashboard"
        End If
    End Function
    ''' <summary>
    ''' Gives navigation slots 1 to 80 the identity order and hides them all, then shows the stage
    ''' label slot and slot 80. With StageIndex 4, for example, only slots 4 and 80 end up visible.
    ''' The Pipeline and Dashboard flags are not changed.
    ''' </summary>
    Friend Sub NavigationSettingsReset()
        Dim Counter As Integer
        For Counter = 1 To myFieldCount
            NavigationOrder(Counter) = Counter
            'setting to false so that only state button is visible
            '(for first time user)
            NavigationVisible(Counter) = False
        Next Counter
        Try
            If globalLabels.StageIndex > 0 Then
                NavigationVisible(globalLabels.StageIndex) = True
            End If
            NavigationVisible(myFieldCount) = True
        Catch e As Exception
            ' Some problem with an opportunity open or something and no labels loaded.
        End Try
    End Sub
    ''' <summary>
    ''' Hides every column and sets every order to 0, leaving widths as they were. Because
    ''' Column_Visible_Data selects on order values up to 20, order 0 falls into that group.
    ''' </summary>
    Friend Sub ColumnClear()
        Dim Counter As Integer
        For Counter = 1 To myFieldCount
            ColumnVisible(Counter) = False
            ColumnOrder(Counter) = 0
        Next Counter
    End Sub
    ''' <summary>
    ''' Restores identity order, so slot n shows field n, and makes all 80 columns visible without
    ''' touching widths.
    ''' </summary>
    Friend Sub ColumnReset()
        Dim Counter As Integer
        For Counter = 1 To myFieldCount
            ColumnVisible(Counter) = True
            ColumnOrder(Counter) = Counter
        Next Counter
    End Sub
    ' Column stuff

    Friend Sub Column_Visible_Data(ByVal Visible As Boolean)
        ' Tests the field number held in each slot, not the slot position. Fields 1 to 20 receive
        ' the new visibility wherever they currently sit in the order.
        Dim Counter As Integer
        For Counter = 1 To myFieldCount
            Select Case ColumnOrder(Counter)
                Case Is <= 20
                    ColumnVisible(Counter) = Visible
            End Select
        Next Counter
    End Sub
    ''' <summary>
    ''' Counterpart of Column_Visible_Data for field numbers above 20. Between them, the two methods
    ''' cover every slot exactly once.
    ''' </summary>
    Friend Sub Column_Visible_Properties(ByVal Visible As Boolean)
        Dim Counter As Integer
        For Counter = 1 To myFieldCount
            Select Case ColumnOrder(Counter)
                Case Is > 20
                    ColumnVisible(Counter) = Visible
            End Select
        Next Counter
    End Sub
    ''' <summary>
    ''' Moves FieldNumber to slot 1 in two passes. The first pass finds the slot holding it, keeps
    ''' its width, and copies each later slot one place left to close the gap, which leaves slot 80
    ''' duplicated in slot 79. The second pass shifts slots 1 to 79 one place right, dropping that
    ''' duplicate. Example with identity order and FieldNumber 5: 5,1,2,3,4,6,...,80.
    ''' </summary>
    Sub Column_Move_To_Start(ByVal FieldNumber As Integer)
        Dim Counter As Integer
        ' Width used for slot 1 when FieldNumber is not found in ColumnOrder. In that case the
        ' first pass copies nothing, and the second pass drops whatever was in slot 80.
        Dim temporary_width As Integer = 100
        Dim Found As Boolean = False
        For Counter = 1 To myFieldCount
            Select Case ColumnOrder(Counter)
                Case FieldNumber
                    temporary_width = ColumnWidth(Counter)
                    Found = True
            End Select
            ' The Counter < myFieldCount check keeps Counter + 1 within the upper bound of 80.
            If Found = True AndAlso Counter < myFieldCount Then
                ColumnOrder(Counter) = ColumnOrder(Counter + 1)
                ColumnVisible(Counter) = ColumnVisible(Counter + 1)
                ColumnWidth(Counter) = ColumnWidth(Counter + 1)
            End If
        Next Counter
        ' Counts down so each slot is copied before it is overwritten. The bound 79 matches
        ' myFieldCount - 1, which keeps Counter + 1 within the arrays.
        For Counter = 79 To 1 Step -1
            ColumnOrder(Counter + 1) = ColumnOrder(Counter)
            ColumnVisible(Counter + 1) = ColumnVisible(Counter)
            ColumnWidth(Counter + 1) = ColumnWidth(Counter)
        Next Counter
        ColumnOrder(1) = FieldNumber
        ColumnVisible(1) = True
        ColumnWidth(1) = temporary_width
    End Sub

    ''' <summary>
    ''' Writes every persisted value through Registry.SaveSetting as user name, section, key and
    ''' value, then calls SaveSettingsToFile at the end. The section and key names here must match
    ''' the ones GetSettings reads.
    ''' </summary>
    Public Sub SaveSettings()
		' this also covers appears in Personal Settings
		Registry.SaveSetting(myAppName, "Database", "LastLocation", myLastLocation)
		Registry.SaveSetting(myAppName, "Database", "FieldLocation", myFieldLocation)
		Registry.SaveSetting(myAppName, "Mainform", "treeNodeIndex", mytreeNode)
        Registry.SaveSetting(myAppName, "Environment", "UseCustomTemplate", UseCustomTemplate.ToString)
        ' UserInfo is indexed 1 to 5, in the same order GetSettings restores it.
        Registry.SaveSetting(myAppName, "User", "UserName", UserInfo(1))
        Registry.SaveSetting(myAppName, "User", "Company", UserInfo(2))
        Registry.SaveSetting(myAppName, "User", "Identification", UserInfo(3))
        Registry.SaveSetting(myAppName, "User", "Email", UserInfo(4))
        Registry.SaveSetting(myAppName, "User", "Telephone", UserInfo(5))

        Registry.SaveSetting(myAppName, "Navigation", "Dashboard", NavigationDashboard.ToString)
        Registry.SaveSetting(myAppName, "Navigation", "Pipeline", NavigationPipeline.ToString)
        Registry.SaveSetting(myAppName, "Navigation", "Orphan", NavigationOrphaned.ToString)
        Registry.SaveSetting(myAppName, "Navigation", "Senior", NavigationSenior.ToString)
        Registry.SaveSetting(myAppName, "Navigation", "KeyDeal", NavigationKeyDeal.ToString)
        Dim Counter As Integer
        Dim ValueString As String
        For Counter = 1 To myFieldCount
            ' Each column is stored as order^visible^width, for example "5^True^150", and each
            ' navigation slot as order^visible, such as "3^False". StringToIndex, StringToVisible
            ' and DisplayStringToWidth split these on ^ when reading.
            ValueString = ColumnOrder(Counter).ToString & "^" & ColumnVisible(Counter).ToString & "^" & CStr(ColumnWidth(Counter))
            Registry.SaveSetting(myAppName, "Display", "Column" + Counter.ToString, ValueString)
            ValueString = NavigationOrder(Counter).ToString & "^" & NavigationVisible(Counter).ToString
            Registry.SaveSetting(myAppName, "Navigation", "Button" + Counter.ToString, ValueString)
        Next Counter
        ' Runs just before FieldWidth(1) to FieldWidth(20) are written, so the widths stored are
        ' the array's values after this call returns.
        globalOpportunity.FieldWidth_Survey()
        For Counter = 1 To 20
            Registry.SaveSetting(myAppName, "Display", "Field" + Counter.ToString, FieldWidth(Counter).ToString)
        Next Counter
        Registry.SaveSetting(myAppName, "Navigation", "OpenGroup", NavigationSelectedGroup)
        ' this also covers History Settings in Dialoghistory.vb

        Registry.SaveSetting(myAppName, "History", "HistoryKept", HistoryKept)
        Registry.SaveSetting(myAppName, "History", "HistoryFileName", HistoryFileName)
        ' Licensing
        Registry.SaveSetting(myAppName, "Status", "1", License.Encrypt(License.InstallationDate.ToString))
        Registry.SaveSetting(myAppName, "Status", "2", License.Encrypt(License.State.ToString))
        Registry.SaveSetting(myAppName, "Status", "3", License.Encrypt(License.Key))
        Registry.SaveSetting(myAppName, "Status", "4", License.Encrypt(License.Unique_ID))
        Registry.SaveSetting(myAppName, "Status", "Download", License.DownloadSite)
        Registry.SaveSetting(myAppName, "Status", "Source", License.LeadSource)
        Registry.SaveSetting(myAppName, "DateTimeStamp", "DateFormat", DateStampFormat)
        Registry.SaveSetting(myAppName, "DateTimeStamp", "TimeFormat", TimeStampFormat)
        Registry.SaveSetting(myAppName, "DateTimeStamp", "UseName", DateTimeStampName.ToString)
        Registry.SaveSetting(myAppName, "DateTimeStampStateChange", "StateChange", DateTimeStampStateChange.ToString)
        ' this covers journaling
        Registry.SaveSetting(myAppName, "Journal", "Uses", Prefers_Journal.ToString)
        Registry.SaveSetting(myAppName, "FY", "Month", FY_Start_Month.ToString)
        Registry.SaveSetting(myAppName, "FY", "DayOfMonth", FY_Start_Day.ToString)
        Registry.SaveSetting(myAppName, "Post Office", "Name", PO_Name)
        ' Only the two passwords go through Protect; the names, email addresses and mailbox number
        ' are stored as plain text.
        Registry.SaveSetting(myAppName, "Post Office", "Password", Protect(PO_Password))
        Registry.SaveSetting(myAppName, "Post Office", "POEmail", PO_Email)
        Registry.SaveSetting(myAppName, "Post Office", "Mailbox", Me.Mailbox_Number.ToString)
        Registry.SaveSetting(myAppName, "Post Office", "MailboxPassword", Protect(Me.Mailbox_Password))
        Registry.SaveSetting(myAppName, "Post Office", "MailboxEmail", Me.Mailbox_Email)
        Registry.SaveSetting(myAppName, "Post Office", "MailboxName", Me.Mailbox_Name)
        Registry.SaveSetting(myAppName, "Alerts", "Show", Me.Show_Alerts.ToString)

        ' filter settings
        Registry.SaveSetting(myAppName, "Filter", "Date", Me.Filter_Which_Date)
        Registry.SaveSetting(myAppName, "Filter", "Begin", Me.Filter_Begin.ToString)
        Registry.SaveSetting(myAppName, "Filter", "End", Me.Filter_End.ToString)
        ' Filter flags use the keys Use0 to Use19, matching FieldFilter indexes 0 to 19.
        For Counter = 0 To 19
            Registry.SaveSetting(myAppName, "Filter", "Use" + Counter.ToString, Me.FieldFilter(Counter).ToString)
        Next Counter
        Registry.SaveSetting(myAppName, "Filter", "Text", FieldFilter_Text)
        ' Called once, after all the SaveSetting calls above have run.
        Registry.SaveSettingsToFile()

    End Sub
    ''' <summary>
    ''' Restores everything SaveSettings writes, passing a default for each key that is used when
    ''' the key is absent. Boolean.Parse accepts True or False in any letter case, which matches the
    ''' Boolean.ToString text SaveSettings writes.
    ''' </summary>
    Public Sub GetSettings()
        myLastLocation = CStr(Registry.GetSetting(myAppName, "Database", "LastLocation", ""))
        myFieldLocation = CStr(Registry.GetSetting(myAppName, "Database", "FieldLocation", ""))
        ' With Option Strict Off, the returned value is converted to Integer implicitly, just as
        ' the KeyDeal value is converted to Decimal further down.
        mytreeNode = Registry.GetSetting(myAppName, "Mainform", "treeNodeIndex", 0)
        UseCustomTemplate = Boolean.Parse(Registry.GetSetting(myAppName, "Environment", "UseCustomTemplate", "False"))

        ' User Presets
        Dim UserDefaults As New User
        ' A fresh User supplies the defaults, so a key that was never saved takes whatever a new
        ' User holds at that index.
        UserInfo(1) = Registry.GetSetting(myAppName, "User", "UserName", UserDefaults(1))
        UserInfo(2) = Registry.GetSetting(myAppName, "User", "Company", UserDefaults(2))
        UserInfo(3) = Registry.GetSetting(myAppName, "User", "Identification", UserDefaults(3))
        UserInfo(4) = Registry.GetSetting(myAppName, "User", "Email", UserDefaults(4))
        UserInfo(5) = Registry.GetSetting(myAppName, "User", "Telephone", UserDefaults(5))
        UserDefaults = Nothing
        ' Navigation section

        NavigationSelectedGroup = Registry.GetSetting(myAppName, "Navigation", "OpenGroup", "Dashboard")
        NavigationDashboard = Boolean.Parse(Registry.GetSetting(myAppName, "Navigation", "Dashboard", "True"))
        NavigationPipeline = Boolean.Parse(Registry.GetSetting(myAppName, "Navigation", "Pipeline", "True"))
        NavigationOrphaned = CInt(Registry.GetSetting(myAppName, "Navigation", "Orphan", "30"))
        NavigationSenior = CInt(Registry.GetSetting(myAppName, "Navigation", "Senior", "90"))
        NavigationKeyDeal = Registry.GetSetting(myAppName, "Navigation", "KeyDeal", "10000")
        ' Display or just Display (microsoft words in section names)
        Dim Counter As Integer
        Dim TestingString As String
        ' The whole column and navigation loop shares one Try. An exception at any counter stops
        ' the loop and is discarded, leaving that slot and all later ones with the values New and
        ' NavigationSettingsReset gave them.
        Try
            For Counter = 1 To myFieldCount
                'give a different default displaystring (with visibiity set to false), for fields (rather than properties)
                If Counter <= 20 Then
                    ' Fields 1 to 20 default to visible and fields 21 to 80 to hidden, each with
                    ' its own number as order and a width of 150. For counter 21 the default
                    ' string is "21^False^150".
                    TestingString = CStr(Registry.GetSetting(myAppName, "Display", "Column" + Counter.ToString, CStr(Counter) + "^True^150"))
                Else
                    TestingString = CStr(Registry.GetSetting(myAppName, "Display", "Column" + Counter.ToString, CStr(Counter) + "^False^150"))
                End If
                ColumnOrder(Counter) = StringToIndex(TestingString, Counter)
                ColumnWidth(Counter) = DisplayStringToWidth(TestingString, 150)
                If Counter <= 20 Then
                    ColumnVisible(Counter) = StringToVisible(TestingString, True)
                Else
                    ColumnVisible(Counter) = StringToVisible(TestingString, False)
                End If
                ' A missing button key defaults to "n^False". A stored string with no second part
                ' instead falls back to True, so a saved "7" reads back as order 7 and visible.
                TestingString = CStr(Registry.GetSetting(myAppName, "Navigation", "Button" + Counter.ToString, CStr(Counter) & "^False"))
                'default displaywidth will be 150
                NavigationOrder(Counter) = StringToIndex(TestingString, Counter)
                NavigationVisible(Counter) = StringToVisible(TestingString, True)
            Next Counter
        Catch e As Exception
        End Try
        For Counter = 1 To 20
            ' Field widths that were never saved read back as 0.
            FieldWidth(Counter) = CInt(Registry.GetSetting(myAppName, "Display", "Field" + Counter.ToString, "0"))
        Next Counter
        ' History section
        HistoryKept = Boolean.Parse(Registry.GetSetting(myAppName, "History", "HistoryKept", "False"))
        HistoryFileName = CStr(Registry.GetSetting(myAppName, "History", "HistoryFileName", Application.StartupPath + "\History.xml"))
        Dim License_Installation_Date, License_State, License_Key_String, License_Unique_ID As String
        ' First-run defaults are built with License.Encrypt, so Set_License_Encrypted_Info
        ' receives the same encrypted form SaveSettings writes: the current time as installation
        ' date, Evaluation as state, and encrypted empty strings for key and ID.
        License_Installation_Date = CStr(Registry.GetSetting(myAppName, "Status", "1", License.Encrypt(System.DateTime.Now.ToString)))
        License_State = CStr(Registry.GetSetting(myAppName, "Status", "2", License.Encrypt(Licenser.LicenseStatus.Evaluation.ToString)))
        License_Key_String = CStr(Registry.GetSetting(myAppName, "Status", "3", License.Encrypt("")))
        License_Unique_ID = CStr(Registry.GetSetting(myAppName, "Status", "4", License.Encrypt("")))
        License.DownloadSite = CStr(Registry.GetSetting(myAppName, "Status", "Download", License.Encrypt("")))
        License.LeadSource = CStr(Registry.GetSetting(myAppName, "Status", "Source", ""))
        License.Set_License_Encrypted_Info(License_Installation_Date, License_State, License_Key_String, License_Unique_ID)

        DateStampFormat = CStr(Registry.GetSetting(myAppName, "DateTimeStamp", "DateFormat", "Medium"))
        TimeStampFormat = CStr(Registry.GetSetting(myAppName, "DateTimeStamp", "TimeFormat", "Short"))
        DateTimeStampName = Boolean.Parse(Registry.GetSetting(myAppName, "DateTimeStamp", "UseName", "True"))
        DateTimeStampStateChange = Boolean.Parse(Registry.GetSetting(myAppName, "DateTimeStampStateChange", "StateChange", "True"))
        Prefers_Journal = Boolean.Parse(Registry.GetSetting(myAppName, "Journal", "Uses", "True"))
        FY_Start_Month = CInt(Registry.GetSetting(myAppName, "FY", "Month", "1"))
        FY_Start_Day = CInt(Registry.GetSetting(myAppName, "FY", "DayOfMonth", "1"))
        ' Must come after both reads above, because SetFYStart is given the month and day just
        ' loaded.
        FY_Start_Of_Year = FY_Year.SetFYStart(FY_Start_Month, FY_Start_Day)
        PO_Name = CStr(Registry.GetSetting(myAppName, "Post Office", "Name", ""))
        PO_Password = Unprotect(CStr(Registry.GetSetting(myAppName, "Post Office", "Password", "")))
        PO_Email = CStr(Registry.GetSetting(myAppName, "Post Office", "POEmail", ""))
        Me.Mailbox_Number = CInt(Registry.GetSetting(myAppName, "Post Office", "Mailbox", "0"))
        Me.Mailbox_Password = Unprotect(CStr(Registry.GetSetting(myAppName, "Post Office", "MailboxPassword", "")))
        Me.Mailbox_Email = CStr(Registry.GetSetting(myAppName, "Post Office", "MailboxEmail", ""))
        Me.Mailbox_Name = CStr(Registry.GetSetting(myAppName, "Post Office", "MailboxName", ""))
        Me.Show_Alerts = Boolean.Parse(Registry.GetSetting(myAppName, "Alerts", "Show", "True"))

        ' filter info
        Me.Filter_Which_Date = CStr(Registry.GetSetting(myAppName, "Filter", "Date", "None"))
        ' If CInt cannot convert either key, both Begin and End reset to -365 and 365, even when
        ' the other value was valid.
        Try
            Me.Filter_Begin = Registry.GetSetting(myAppName, "Filter", "Begin", CInt(-365))
            Me.Filter_End = Registry.GetSetting(myAppName, "Filter", "End", CInt(365))
        Catch
            Me.Filter_Begin = -365
            Me.Filter_End = 365
        End Try
        ' Filter flags that were never saved default to True, matching what New sets before this
        ' runs.
        For Counter = 0 To 19
            Me.FieldFilter(Counter) = Boolean.Parse(Registry.GetSetting(myAppName, "Filter", "Use" + Counter.ToString, "True"))
        Next Counter
        Me.FieldFilter_Text = Registry.GetSetting(myAppName, "Filter", "Text", "")

    End Sub
    ''' <summary>
    ''' Takes the first ^-separated part as an integer. Missing or non-numeric text yields the
    ''' default, so "12^False^200" gives 12 and "x^True" gives thedefaultOrder.
    ''' </summary>
    Private Function StringToIndex(ByVal theRegistryString As String, ByVal thedefaultOrder As Integer) As Integer
        Dim parseCommand() As String
        parseCommand = Split(theRegistryString, "^")
        StringToIndex = thedefaultOrder
        Try
            StringToIndex = CInt(parseCommand(0))
        Catch e As Exception
            StringToIndex = thedefaultOrder
        End Try
    End Function
    ''' <summary>
    ''' Takes the third part as the width. "12^False^200" gives 200, while a string with fewer than
    ''' three parts, such as "3^True", gives the default.
    ''' </summary>
    Private Function DisplayStringToWidth(ByVal theDisplayString As String, ByVal thedefaultWidth As Integer) As Integer
        Dim parseCommand() As String
        parseCommand = Split(theDisplayString, "^")
        DisplayStringToWidth = thedefaultWidth
        Try
            DisplayStringToWidth = CInt(parseCommand(2))
        Catch e As Exception
            DisplayStringToWidth = thedefaultWidth
        End Try
    End Function
    ' The passwords are stored encrypted for this user (DPAPI); one stored before that is read as it stands.
    Private Function Protect(ByVal thePassword As String) As String
        ' Encodes the password as UTF-8, protects it with DPAPI for the current Windows user with
        ' no extra entropy, and Base64-encodes the result so it can be stored as a string.
        Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(thePassword), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function
    Private Function Unprotect(ByVal theStoredString As String) As String
        ' Any failure returns the input unchanged, whether the text is not Base64 or DPAPI rejects
        ' it. Data protected under another Windows account therefore comes back as its Base64
        ' text.
        Try
            Return System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(theStoredString), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch e As Exception
            Return theStoredString
        End Try
    End Function
    ''' <summary>
    ''' Takes the second part as a Boolean. "12^False^200" gives False, and a missing or non-Boolean
    ''' second part gives the default.
    ''' </summary>
    Private Function StringToVisible(ByVal theRegistryString As String, ByVal thedefaultVisibility As Boolean) As Boolean
        Dim parseCommand() As String
        parseCommand = Split(theRegistryString, "^")
        StringToVisible = thedefaultVisibility
        Try
            StringToVisible = Boolean.Parse(parseCommand(1))
        Catch e As Exception
            StringToVisible = thedefaultVisibility
        End Try
    End Function
	''' <summary>
	''' Fills in defaults first, so any key GetSettings cannot restore keeps them: width 150,
	''' visible and identity order for every column, and all filter flags on.
	''' </summary>
	Public Sub New()
		MyBase.New()
        Dim Counter As Integer

        For Counter = 1 To myFieldCount
            ColumnWidth(Counter) = 150
            ColumnVisible(Counter) = True
            ColumnOrder(Counter) = Counter
        Next Counter
        ' until this value is changed from disk
        For Counter = 0 To 19
            Me.FieldFilter(Counter) = True
        Next Counter
        ' Runs before GetSettings, so navigation slots start hidden except the stage slot and slot
        ' 80, and stored button values then overwrite them.
        NavigationSettingsReset()
        ' Points the settings object at the local application data folder before GetSettings reads
        ' any values.
        Registry.AlternatePath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
		GetSettings()
	End Sub
End Class
