' Holds one sales opportunity as a fixed array of text fields and derives everything else from it
' on demand: revenue, weighted revenue, booking periods, fiscal-year buckets, age, overdue and
' activity flags, and mail-merge text. Which slot holds the amount, quantity, discount, booking
' date and so on is not fixed here; every lookup goes through index numbers read from the shared
' globalLabels object, and fiscal periods come from globalSettings.FY_Year. Data returns display
' text for slot numbers 1 to 80, and DataKey returns sortable keys for the same numbers. The
' creation date, closed date and State together decide whether the record is active, closed or
' overdue. New must run before use: it fills the field slots with empty strings, issues a GUID
' record number and sets both analysis arrays to 50.
Option Explicit On 

Imports System
Imports Desktop_Sales_Manager.common

''' <summary>
''' Slots 1 to 20 of myFields hold the stored values, and slots 21 to 80 exist only as computed
''' views inside Data and DataKey, so Count reports 80.
''' </summary>
Public Class Opportunity

	' Define the fields that are available for an integrated document/record system
	<Flags()> _
	Enum dataFieldType
		''' <summary>
		''' Values run from 1 to 7 and each code describes what one data slot holds; FieldType keeps
		''' one per slot and Clone copies them.
		''' </summary>
		Text = 1 : Quantity = 2 : Price = 3 : Percentage = 4 : NotableDate = 5 : Logical = 6 : Agreement = 7
	End Enum

    ''' <summary>
    ''' Chooses the period start that BookingDate snaps to: Day keeps the date, and Week, Month,
    ''' Quarter and Year move back to the first day of that period.
    ''' </summary>
    Enum BookingDateType : Day : Week : Month : Quarter : Year : End Enum
    ''' <summary>
    ''' IsActive and PastDue treat Won, Lost and Postponed as closed, and every other state as still
    ''' running; DataKey ranks the states in a different order from this declaration.
    ''' </summary>
    Enum OpportunityState : Won : Lost : Postponed : Engaged : Unknown : Contract : End Enum
    '---------------------------------------------------------------------------------------
    Friend myFields(81) As String
    ''' <summary>
    ''' Label text for each slot is filled by SetLabels, and LabelToIndex searches it; it stays
    ''' empty until SetLabels is called.
    ''' </summary>
    Private myKeyWords(81) As String
    Private myState As OpportunityState = OpportunityState.Unknown
    Private myLastModifiedDate As Date = Date.Now
    ''' <summary>
    ''' Creation time; it is the starting point for AgeInDays and SalesCycleDays and the reference
    ''' that the closed date is compared against.
    ''' </summary>
    Private myDate As Date = Date.Now
    ''' <summary>
    ''' A closed date equal to the creation date means not closed yet; IsClosedDateSet only reports
    ''' true once this moves later than myDate.
    ''' </summary>
    Private myClosedDate As Date = myDate
    ''' <summary>
    ''' The record number is replaced by a new GUID string in New and Clear, and Key builds on it.
    ''' </summary>
    Private myRecordNumber As String, mySalesOwner As String = "Northwind Outfitters"
    Private myVisible As Boolean = True
    Private myFieldTypes(21) As dataFieldType

    ''' <summary>
    ''' Holds 16 slots, of which New sets slots 0 to 14 to 50 and Analysis2String and Clone use only
    ''' 0 to 14; the bounds passed to AnalysisValue group them as 0–4, 5–9, 10–14 and 5–14.
    ''' </summary>
    Friend AnalysisItem(15) As Integer
    ''' <summary>
    ''' Competitor counterpart of AnalysisItem with the same layout; AdvantageIndex and Data slot 44
    ''' compare the two over items 5 to 14.
    ''' </summary>
    Friend AnalysisCompetitiveItem(15) As Integer
    Friend Watch As Boolean = False
    ''' <summary>
    ''' Journal_Add_Entry puts each new entry in front, so the newest text comes first; DataKey slot
    ''' 61 sorts on its first 50 characters.
    ''' </summary>
    Friend Journal As String = ""
    Friend Journal1 As String
    Friend Journal2 As String
    ''' <summary>
    ''' When true, PastDue always reports false, whatever the booking date is.
    ''' </summary>
    Friend IsArchive As Boolean = False

    Private myFYYear As New clsFY_Year
    Friend IsVisible_In_Category As Boolean = True
    ''' <summary>
    ''' Builds the optional date/time prefix for journal entries in Journal_Add_Entry.
    ''' </summary>
    Private myJournalizer As New clsJournalizer

    ''' <summary>
    ''' Gives the first character of slot 1, or "None" when slot 1 is empty; Data slot 80 and
    ''' DataKey slot 80 expose it for grouping by letter.
    ''' </summary>
    Public ReadOnly Property IndexLetter() As String
        Get
            Dim myFName As String = "None"
            If myFields(1).Length > 0 Then
                myFName = Left$(myFields(1), 1)
            End If
            Return myFName
        End Get
    End Property

    ''' <summary>
    ''' Builds one mail-merge row in eight columns (first name, last name, then six address parts),
    ''' using the same delimiter as Mailmerge_Contact_Labels so the columns line up with its header.
    ''' </summary>
    Default Public ReadOnly Property MailMerge_Contact(ByVal Delimiter As String) As String
        Get
            Dim MyContact As String
            Dim MyVal = Me.Data(globalLabels.AddressIndex)
            ' globalAddress is shared, so LoadAddress must run before the reads below; each call
            ' overwrites whatever address the previous record loaded.
            globalAddress.LoadAddress(MyVal)

            MyContact = globalAddress.FirstName(Data(globalLabels.ContactIndex))
            MyContact = BuildDelimitedString(MyContact, Delimiter, globalAddress.LastName(Data(globalLabels.ContactIndex)))
            MyContact = BuildDelimitedString(MyContact, Delimiter, globalAddress.Address(0))
            MyContact = BuildDelimitedString(MyContact, Delimiter, globalAddress.Address(1))
            MyContact = BuildDelimitedString(MyContact, Delimiter, globalAddress.Address(2))
            MyContact = BuildDelimitedString(MyContact, Delimiter, globalAddress.Address(3))
            MyContact = BuildDelimitedString(MyContact, Delimiter, globalAddress.Address(4))
            MyContact = BuildDelimitedString(MyContact, Delimiter, globalAddress.Address(5))
            Return MyContact
        End Get
    End Property
    ''' <summary>
    ''' Header row for MailMerge_Contact: eight column names in the same order as the values that
    ''' property emits.
    ''' </summary>
    Public ReadOnly Property Mailmerge_Contact_Labels(ByVal Delimiter As String) As String
        Get
            Dim MyContact As String
            MyContact = "First Name"
            MyContact = BuildDelimitedString(MyContact, Delimiter, "Last Name")
            MyContact = BuildDelimitedString(MyContact, Delimiter, "Address 1")
            MyContact = BuildDelimitedString(MyContact, Delimiter, "Address 2")
            MyContact = BuildDelimitedString(MyContact, Delimiter, "City")
            MyContact = BuildDelimitedString(MyContact, Delimiter, "State")
            MyContact = BuildDelimitedString(MyContact, Delimiter, "Postal Code")
            MyContact = BuildDelimitedString(MyContact, Delimiter, "Country Or Region")
            Return MyContact
        End Get
    End Property
    ''' <summary>
    ''' Scores analysis items 0 to 4 with AnalysisValue and maps the score through
    ''' globalJudgementIndex; Data slot 37 shows the same score as a description.
    ''' </summary>
    Public ReadOnly Property Rating_Level() As Integer
        Get
            Dim myVal As Integer
            Dim myIndex As Integer
            myVal = globalLabels.AnalysisValue(AnalysisItem, 0, 4)
            myIndex = globalJudgementIndex(myVal)
            Return myIndex
        End Get
    End Property
    ''' <summary>
    ''' Gives 0 while the record is active, so callers can tell "no closed year" from a real fiscal
    ''' year; otherwise it gives the fiscal year of the closed date.
    ''' </summary>
    Public ReadOnly Property FY_ClosedYear() As Integer
        Get
            Dim myYear As Integer = 0
            If IsActive = False Then
                myYear = globalSettings.FY_Year.Year_Is(myClosedDate)
            End If
            Return myYear
        End Get
    End Property
    ''' <summary>
    ''' Shows "Active" whenever FY_ClosedQuarter is 0, which happens exactly when IsActive is true;
    ''' otherwise it formats the quarter, for example year 2024 quarter 3 becomes "FY2024, Q3".
    ''' </summary>
    Public ReadOnly Property FY_ClosedQuarterString() As String
        Get
            Dim myString As String = "Active"
            Dim myQuarter As Integer
            myQuarter = FY_ClosedQuarter
            If myQuarter > 0 Then
                myString = "FY" & FY_ClosedYear.ToString & ", Q" & myQuarter.ToString
            End If
            Return myString
        End Get
    End Property
    Public ReadOnly Property FY_ClosedQuarter() As Integer
        Get
            Dim myQuarter As Integer = 0
            If IsActive = False Then
                myQuarter = globalSettings.FY_Year.Quarter_Is(myClosedDate)
            End If
            Return myQuarter
        End Get
    End Property
    ''' <summary>
    ''' Pads the fiscal month to two digits, so fiscal month 3 of year 2024 becomes "FY2024, 03",
    ''' which sorts correctly as text.
    ''' </summary>
    Public ReadOnly Property FY_ClosedMonthString() As String
        Get
            Dim myString As String = "Active"
            Dim myMonth As Integer
            myMonth = FY_ClosedMonth
            If myMonth > 0 Then
                myString = "FY" & FY_ClosedYear.ToString & ", " & Format(myMonth, "00")
            End If
            Return myString
        End Get
    End Property
    Public ReadOnly Property FY_ClosedMonth() As Integer
        Get
            Dim myMonth As Integer = 0
            If IsActive = False Then
                myMonth = globalSettings.FY_Year.Month_Is(myClosedDate)
            End If
            Return myMonth
        End Get
    End Property
    ''' <summary>
    ''' Pads the fiscal day to three digits, so day 45 becomes "045" and every day of the year keeps
    ''' the same width.
    ''' </summary>
    Public ReadOnly Property FY_ClosedDayString() As String
        Get
            Dim myString As String = "Active"
            Dim myDay As Integer
            myDay = FY_ClosedDay
            If myDay > 0 Then
                myString = "FY" & FY_ClosedYear.ToString & ", " & Format(myDay, "000")
            End If
            Return myString

        End Get
    End Property
    Public ReadOnly Property FY_ClosedDay() As Integer
        Get
            Dim myDay As Integer = 0
            If IsActive = False Then
                myDay = globalSettings.FY_Year.Day_Is(myClosedDate)
            End If
            Return myDay
        End Get
    End Property
    ''' <summary>
    ''' Returns 0 when no booking-date slot is configured; when one is configured but holds no valid
    ''' date, BookingDate gives today, so the result is the current fiscal year.
    ''' </summary>
    Public ReadOnly Property FY_BookingYear() As Integer
        Get
            Dim myYear As Integer = 0
            If globalLabels.BookDateIndex > 0 Then
                Dim myDate As Date = BookingDate(globalLabels.BookDateIndex, BookingDateType.Day)
                myYear = globalSettings.FY_Year.Year_Is(myDate)
            End If
            Return myYear
        End Get
    End Property
    ''' <summary>
    ''' Shows "No Booking Date" only when FY_BookingQuarter is 0, that is when BookDateIndex is not
    ''' set above zero.
    ''' </summary>
    Public ReadOnly Property FY_BookingQuarterString() As String
        Get
            Dim myQuarter As Integer = FY_BookingQuarter
            Dim myString As String = "No Booking Date"
            If myQuarter > 0 Then
                myString = "FY" & FY_BookingYear.ToString & ", Q" & myQuarter.ToString
            End If
            Return myString
        End Get
    End Property
    ''' <summary>
    ''' Uses the same fallback as FY_BookingYear: a booking field that holds no date counts as
    ''' today.
    ''' </summary>
    Public ReadOnly Property FY_BookingQuarter() As Integer
        Get
            Dim myQuarter As Integer = 0
            If (globalLabels.BookDateIndex > 0) Then
                Dim myDate As Date = BookingDate(globalLabels.BookDateIndex, BookingDateType.Day)
                myQuarter = globalSettings.FY_Year.Quarter_Is(myDate)
            End If
            Return myQuarter
        End Get
    End Property
    Public ReadOnly Property FY_BookingMonthString() As String
        Get
            Dim myString As String = "No Booking Date"
            Dim myMonth As Integer
            myMonth = FY_BookingMonth
            If myMonth > 0 Then
                myString = "FY" & FY_BookingYear.ToString & ", " & Format((myMonth), "00")
            End If
            Return myString
        End Get

    End Property
    Public ReadOnly Property FY_BookingMonth() As Integer
        Get
            Dim myMonth As Integer = 0
            If globalLabels.BookDateIndex > 0 Then
                Dim myDate As Date = BookingDate(globalLabels.BookDateIndex, BookingDateType.Day)
                myMonth = globalSettings.FY_Year.Month_Is(myDate)
            End If
            Return myMonth
        End Get
    End Property
    ''' <summary>
    ''' Day number of the booking date within its fiscal year; DataKey slot 66 combines it with
    ''' FY_BookingYear into one sortable number.
    ''' </summary>
    Public ReadOnly Property FY_BookingDay() As Integer
        Get
            Dim myDay As Integer = 0
            If globalLabels.BookDateIndex > 0 Then
                Dim myDate As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Day)
                myDay = globalSettings.FY_Year.Day_Is(myDate)
            End If
            Return myDay
        End Get
    End Property
    ''' <summary>
    ''' Only Lost, Postponed and Won end activity; Unknown, Engaged and Contract all count as
    ''' active.
    ''' </summary>
    Public ReadOnly Property IsActive() As Boolean
        Get
            Dim myActive As Boolean = True
            If myState = OpportunityState.Lost Or _
            myState = OpportunityState.Postponed Or myState = OpportunityState.Won Then
                myActive = False
            End If
            Return myActive
        End Get
    End Property
    Public ReadOnly Property ActiveString() As String
        Get
            Dim myString As String = "Not Active"
            If Me.IsActive Then
                myString = "Active"
            End If
            Return myString
        End Get
    End Property
    ''' <summary>
    ''' Text depends first on the booking date and is then replaced by the sales-cycle text once a
    ''' closed date is set; "Unknown" stays only when no booking slot is configured and the record
    ''' is not closed.
    ''' </summary>
    Public ReadOnly Property DaysUntilClosingString() As String
        Get
            Dim myString As String = "Unknown"
            Dim myDays As Integer
            myDays = DaysUntilClosing
            If globalLabels.BookDateIndex > 0 Then
                ' The sign carries the meaning: 0 is today, 1 is tomorrow, more than 1 counts
                ' down, and negative values are turned positive and read as days overdue (for
                ' example -5 becomes "5 days overdue").
                Select Case myDays
                    Case 0
                        myString = "Expected today (" & Date.Now.ToShortDateString & ")"
                    Case 1
                        myString = "Expected tomorrow (" & DateAdd(DateInterval.Day, 1, Date.Now).ToShortDateString & ")"
                    Case Is > 1
                        myString = myDays.ToString & " days until closing"
                    Case -1
                        myString = "One day overdue"
                    Case Is < -1
                        myString = (myDays * -1).ToString & " days overdue"
                End Select
            End If
            ' A closed record has no meaningful countdown, so the sales-cycle length (for example
            ' "Closed: 12 days") replaces any countdown text built above.
            If Me.IsClosedDateSet Then
                myString = SalesCycleDaysString
            End If
            Return myString
        End Get
    End Property
    ''' <summary>
    ''' Whole days from today to the booking date, negative when the date has passed; a booking
    ''' field that holds no date makes BookingDate return today, which gives 0.
    ''' </summary>
    Public ReadOnly Property DaysUntilClosing() As Integer
        Get
            Dim myDays As Integer = 0
            If globalLabels.BookDateIndex > 0 Then
                Dim myExpectedDate As Date
                Try
                    myExpectedDate = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Day)
                    myDays = DateDiff(DateInterval.DayOfYear, Date.Today, myExpectedDate)
                Catch ex As System.ArgumentException
                    myDays = 0
                End Try
            End If
            Return myDays
        End Get
    End Property
    Public ReadOnly Property SalesCycleDaysString() As String
        Get
            Dim myDays As Integer = SalesCycleDays
            Dim myString As String
            Dim myPrefix As String = "Active: "
            If IsClosedDateSet Then myPrefix = "Closed: "
            If myDays = 1 Then
                myString = myPrefix & myDays.ToString & " day"
            Else
                myString = myPrefix & myDays.ToString & " days"
            End If
            Return myString
        End Get
    End Property
    ''' <summary>
    ''' For a closed record it measures from creation to closing in whole days, floored at zero; for
    ''' an open record it falls back to AgeInDays, the time elapsed so far.
    ''' </summary>
    Public ReadOnly Property SalesCycleDays() As Integer
        Get
            Dim myDays As Integer = 0
            If IsClosedDateSet Then
                Dim myMinutes As Long
                Try
                    myMinutes = DateDiff(DateInterval.Minute, myDate, myClosedDate)
                Catch ex As System.ArgumentException
                    myMinutes = 0
                End Try
                ' Integer division by 1440 minutes per day drops partial days, so 2879 minutes
                ' (one minute short of two days) gives 1.
                myDays = myMinutes \ 1440
                If myDays < 0 Then myDays = 0
            Else
                myDays = AgeInDays
            End If
            Return myDays
        End Get
    End Property
    ''' <summary>
    ''' Changing State alone leaves the closed date untouched; callers set the timestamp separately
    ''' through CloseDateTime_Stamp.
    ''' </summary>
    Public Property State() As OpportunityState
        Get
            Return myState
        End Get
        Set(ByVal Value As OpportunityState)
            myState = Value
        End Set
    End Property
    Public ReadOnly Property ClosedDateTime() As Date
        Get
            Return myClosedDate
        End Get
    End Property
    ''' <summary>
    ''' Setting this to any time later than DateCreated makes IsClosedDateSet true and switches
    ''' SalesCycleDays to the created-to-closed span.
    ''' </summary>
    Public WriteOnly Property CloseDateTime_Stamp() As DateTime
        Set(ByVal Value As DateTime)
            myClosedDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Sets the closed date equal to the creation date, the value IsClosedDateSet reads as "not
    ''' closed".
    ''' </summary>
    Friend Sub ClosedDateTime_Reset()
        myClosedDate = myDate
    End Sub
    ''' <summary>
    ''' Uses a strict comparison, so a closed date equal to the creation date, or earlier than it,
    ''' counts as unset.
    ''' </summary>
    Public ReadOnly Property IsClosedDateSet() As Boolean
        Get
            Dim myIsClosedDateSet As Boolean = False
            If myClosedDate > myDate Then
                myIsClosedDateSet = True
            End If
            Return myIsClosedDateSet
        End Get
    End Property
    ''' <summary>
    ''' True when the index equals any of the fourteen slot numbers configured in globalLabels;
    ''' ToString skips these slots. A label index left at 0 makes index 0 match as well.
    ''' </summary>
    Public ReadOnly Property IsDataFieldIndexed(ByVal theIndex As Integer) As Boolean
        Get
            Dim myIndeXState As Boolean = False
            Select Case theIndex
                Case globalLabels.AddressIndex, globalLabels.AmountIndex, globalLabels.BookDateIndex, globalLabels.CompanyIndex, _
                globalLabels.ContactIndex, globalLabels.DiscountIndex, globalLabels.EmailIndex, globalLabels.PhoneIndex, _
                globalLabels.ProbabilityIndex, globalLabels.ProductIndex, globalLabels.QuantityIndex, globalLabels.StageIndex, _
                globalLabels.TerritoryIndex, globalLabels.TitleRoleIndex
                    myIndeXState = True
            End Select
            Return myIndeXState
        End Get
    End Property
    ''' <summary>
    ''' Compares full revenue (after quantity and discount) with the NavigationKeyDeal setting
    ''' turned into an integer; a revenue exactly equal to the threshold does not count.
    ''' </summary>
    Public ReadOnly Property IsOverAmount() As Boolean
        Get
            Dim myState As Boolean = False
            Dim myRevenue As Decimal
            myRevenue = Me.Revenue(globalLabels.AmountIndex, globalLabels.QuantityIndex, globalLabels.DiscountIndex)
            If myRevenue > CInt(globalSettings.NavigationKeyDeal) Then
                myState = True
            End If
            Return myState
        End Get
    End Property

    ''' <summary>
    ''' Stays false whenever no booking-date slot is configured, because PastDue is never consulted
    ''' in that case.
    ''' </summary>
    Public ReadOnly Property IsOverdue() As Boolean
        Get
            Dim myIsOverdue As Boolean
            'Else does not evaluate overdue when it is not set up in labels
            If globalLabels.BookDateIndex > 0 Then
                myIsOverdue = Me.PastDue(globalLabels.BookDateIndex)
            End If

            Return myIsOverdue
        End Get
    End Property

    ''' <summary>
    ''' Measures from the last-modified time, not the creation time, so any journal entry or other
    ''' TimeStamp call resets the count; the result is true only when the whole days exceed
    ''' NavigationOrphaned.
    ''' </summary>
    Public ReadOnly Property IsNoActivity() As Boolean
        Get
            Dim myState As Boolean = False
            Dim myDate As Date = Me.TimeStampSet
            Dim myDays As Integer = DateDiff(DateInterval.Day, myDate, Now)
            If myDays > globalSettings.NavigationOrphaned Then
                myState = True
            End If
            Return myState
        End Get
    End Property
    ''' <summary>
    ''' True only when AdvantageIndex is above 3; IsDisadvantage covers values below 3, so a value
    ''' of exactly 3 makes both false.
    ''' </summary>
    Public ReadOnly Property IsAdvantage() As Boolean
        Get
            Dim myIsAdvantage As Boolean = False
            Dim myState As Integer = Me.AdvantageIndex
            If myState > 3 Then
                myIsAdvantage = True
            End If
            Return myIsAdvantage
        End Get
    End Property
    Public ReadOnly Property IsDisadvantage() As Boolean
        Get
            Dim myIsDisadvantage As Boolean = False
            Dim myState As Integer = Me.AdvantageIndex
            If myState < 3 Then
                myIsDisadvantage = True
            End If
            Return myIsDisadvantage
        End Get
    End Property
    ''' <summary>
    ''' Compares calendar month and year of the booking date with the current date; since the Year
    ''' variant starts in the same year, taking the year from it matches the Day variant. A booking
    ''' field without a valid date counts as today and so returns true.
    ''' </summary>
    Public ReadOnly Property IsThisMonth() As Boolean
        Get
            Dim ThisMonth As Boolean = False
            If globalLabels.BookDateIndex > 0 Then
                Dim myMonth As Integer
                Dim myYear As Integer
                Dim myCurrentMonth As Integer
                Dim myCurrentYear As Integer
                myCurrentMonth = DatePart(DateInterval.Month, Date.Now)
                myCurrentYear = DatePart(DateInterval.Year, Date.Now)
                myMonth = DatePart(DateInterval.Month, Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Day))
                myYear = DatePart(DateInterval.Year, Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Year))
                If myCurrentMonth = myMonth And myCurrentYear = myYear Then
                    ThisMonth = True
                End If
            End If
            Return ThisMonth
        End Get
    End Property
    Public ReadOnly Property IsWatched() As Boolean
        Get
            Return Watch
        End Get
    End Property
    ''' <summary>
    ''' Builds an address block line by line: contact, then company, each followed by a line break
    ''' only when not empty, then the formatted address when an address slot is configured.
    ''' </summary>
    Public ReadOnly Property Letter_Heading() As String
        Get
            Dim myLetter As String = ""
            If globalLabels.ContactIndex > 0 Then
                Dim myVal As String = Me.Data(globalLabels.ContactIndex)
                If myVal.Length > 0 Then myLetter &= myVal & vbCrLf
            End If
            If globalLabels.CompanyIndex > 0 Then
                Dim myVal As String = Me.Data(globalLabels.CompanyIndex)
                If myVal.Length > 0 Then myLetter &= myVal & vbCrLf
            End If
            If globalLabels.AddressIndex > 0 Then
                Dim myVal As String = Me.Data(globalLabels.AddressIndex)
                ' Uses its own clsAddress rather than the shared globalAddress, so building a
                ' heading leaves the shared object's loaded address untouched.
                Dim myAddress As New clsAddress
                myAddress.LoadAddress(myVal)
                myLetter &= myAddress.Address_Letter
                myAddress = Nothing
                Return myLetter
            End If
            Return myLetter
        End Get

    End Property
    ''' <summary>
    ''' Like the contact, phone, email, company and other accessors below, this returns fixed
    ''' placeholder text only when the label index is not set; a configured but empty slot returns
    ''' an empty string.
    ''' </summary>
    Public ReadOnly Property TitleRole() As String
        Get
            Dim myVal As String = "Role not identified"
            If globalLabels.TitleRoleIndex > 0 Then
                myVal = Me.Data(globalLabels.TitleRoleIndex)
            End If
            Dim strTitle As String
            strTitle = myVal
            Return strTitle
        End Get
    End Property
    Public ReadOnly Property Contact() As String
        Get
            Dim myVal As String = "Contact not identified"
            If globalLabels.ContactIndex > 0 Then
                myVal = Me.Data(globalLabels.ContactIndex)
            End If
            Dim strContact As String
            strContact = myVal
            Return strContact
        End Get
    End Property
    Public ReadOnly Property Phone() As String
        Get
            Dim myVal As String = "Telephone number not identified"
            If globalLabels.PhoneIndex > 0 Then
                myVal = Me.Data(globalLabels.PhoneIndex)
            End If
            Dim myPhone As String = myVal
            Return myPhone
        End Get
    End Property
    Public ReadOnly Property Email() As String
        Get
            Dim myVal As String = "Email address not identified"
            If globalLabels.EmailIndex > 0 Then
                myVal = Me.Data(globalLabels.EmailIndex)
            End If
            Dim myEmail As String = myVal
            Return myEmail
        End Get
    End Property
    Public ReadOnly Property Company() As String
        Get
            Dim strCompany As String
            Dim myVal As String = "Company not identified"
            If globalLabels.CompanyIndex > 0 Then
                myVal = Me.Data(globalLabels.CompanyIndex)
            End If
            strCompany = myVal
            Return strCompany
        End Get
    End Property
    Public ReadOnly Property ProbabilityString() As String
        Get
            Dim myVal As String = "Probability not identified"
            If globalLabels.ProbabilityIndex > 0 Then
                myVal = Me.Data(globalLabels.ProbabilityIndex)
            End If
            Return myVal
        End Get
    End Property
    ''' <summary>
    ''' PastDue's Boolean is turned into text and back into a Boolean before choosing "Overdue" or
    ''' "Not Overdue".
    ''' </summary>
    Public ReadOnly Property PastDueString() As String
        Get
            Dim myVal As String = "Not Overdue"
            If CType(Me.PastDue(globalLabels.BookDateIndex).ToString, Boolean) Then myVal = "Overdue"
            Return myVal
        End Get
    End Property
    Public ReadOnly Property WatchedString() As String
        Get
            Dim StringWatch As String = "Watched"
            If Watch = False Then StringWatch = "Not Watched"
            Return StringWatch
        End Get
    End Property
    Public ReadOnly Property [Type]() As String
        Get
            Dim myVal As String = "Type not identified"
            If globalLabels.TypeIndex > 0 Then
                myVal = Me.Data(globalLabels.TypeIndex)
            End If
            Dim strState As String
            strState = myVal
            Return strState
        End Get
    End Property
    Public ReadOnly Property Territory() As String
        Get
            Dim myVal As String = "Territory not identified"
            If globalLabels.TerritoryIndex > 0 Then
                myVal = Me.Data(globalLabels.TerritoryIndex)
            End If
            Dim strTerritory As String
            strTerritory = myVal
            Return strTerritory
        End Get
    End Property
    Public ReadOnly Property Stage()

        Get
            Dim myVal As String = "Stage not identified"
            If globalLabels.StageIndex > 0 Then
                myVal = Me.Data(globalLabels.StageIndex)
            End If
            Dim strStage
            strStage = myVal
            Return strStage
        End Get
    End Property
    Public ReadOnly Property Product() As String
        Get
            Dim myVal As String = "Product not identified"
            If globalLabels.ProductIndex > 0 Then
                myVal = Me.Data(globalLabels.ProductIndex)
            End If
            Dim strProduct As String
            strProduct = myVal
            Return strProduct
        End Get
    End Property
    ''' <summary>
    ''' Reads the raw quantity slot without stripping symbols; CInt rounds any fractional quantity
    ''' to a whole number, and non-numeric text gives 0.
    ''' </summary>
    Public ReadOnly Property QuantityValue() As Decimal
        Get
            Dim myOutput As Decimal = 0
            Dim myVal As String = Me.Data(globalLabels.QuantityIndex)
            If IsNumeric(myVal) Then
                myOutput = CInt(myVal)
            End If
            Return CType(myOutput, Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Returns the discount as typed once symbols are stripped by ToNumber, for example "15%" gives
    ''' 15; it does not apply the percentage scaling that Revenue uses.
    ''' </summary>
    Public ReadOnly Property DiscountValue() As Double
        Get
            Dim myOutput As Double = 0
            Dim myVal As String = Me.ToNumber(Me.Data(globalLabels.DiscountIndex))
            If IsNumeric(myVal) Then
                myOutput = CDbl(myVal)
            End If
            Return CType(myOutput, Double)
        End Get
    End Property

    ''' <summary>
    ''' Reads the amount slot as is; text that IsNumeric rejects, such as a value with a currency
    ''' sign, gives 0 here, unlike Revenue, which strips symbols first.
    ''' </summary>
    Public ReadOnly Property PriceValue() As Decimal
        Get
            Dim myOutput As Decimal = 0
            Dim myVal As String = Me.Data(globalLabels.AmountIndex)
            If IsNumeric(myVal) Then
                myOutput = CType(myVal, Decimal)
            End If
            Return myOutput
        End Get
    End Property
    ''' <summary>
    ''' Returns the judgement description that Data slot 44 derives from the own-versus-competitor
    ''' comparison.
    ''' </summary>
    Public ReadOnly Property AdvantageString() As String
        Get
            Dim myString As String = Me.Data(44)
            Return myString
        End Get
    End Property
    ''' <summary>
    ''' Halves the gap between the own and competitor scores over items 5 to 14 and centres it on 50
    ''' before mapping; for example 70 against 30 gives (40 / 2) + 50 = 70, and equal scores give
    ''' 50.
    ''' </summary>
    Public ReadOnly Property AdvantageIndex() As Integer
        Get
            Dim myOwnAnalysis As Integer
            Dim myOtherAnalysis As Integer
            Dim myIndex As Integer
            myOwnAnalysis = globalLabels.AnalysisValue(AnalysisItem, 5, 14)
            myOtherAnalysis = globalLabels.AnalysisValue(AnalysisCompetitiveItem, 5, 14)
            myIndex = ((myOwnAnalysis - myOtherAnalysis) / 2) + 50
            Return globalJudgementIndex(myIndex)
        End Get
    End Property
    ''' <summary>
    ''' Returns today's date whenever the slot number is outside 1 to 19 or the slot does not hold a
    ''' date, so callers never get an empty date; any other date is snapped to the start of the
    ''' requested period.
    ''' </summary>
    Public ReadOnly Property BookingDate(ByVal indexBookingdate As Integer, ByVal period As BookingDateType) As Date
        Get
            Dim myBookingDate As Date
            Dim myDate As Date
            myBookingDate = Date.Today
            If indexBookingdate >= 1 AndAlso indexBookingdate <= 19 AndAlso IsDate(Me.myFields(indexBookingdate)) Then
                Try
                    myDate = Me.myFields(indexBookingdate)
                Catch ex As Exception
                    myDate = Date.Today
                End Try

                Select Case period
                    Case BookingDateType.Day
                        myBookingDate = myDate
                    Case BookingDateType.Month
                        ' Moves back Day − 1 days to the first of the month, so the 17th becomes
                        ' the 1st.
                        myBookingDate = DateAdd(DateInterval.Day, 0 - myDate.Day + 1, myDate)
                    Case BookingDateType.Quarter
                        Dim myFirstDate As Date
                        Dim myMonths As Integer = 0
                        ' Counts how many whole quarters lie before the date's month: months 1–3
                        ' give 0 and months 10–12 give 3.
                        Select Case myDate.Month
                            Case 1, 2, 3
                                myMonths = 0
                            Case 4, 5, 6
                                myMonths = 1
                            Case 7, 8, 9
                                myMonths = 2
                            Case 10, 11, 12
                                myMonths = 3
                        End Select
                        myFirstDate = DateAdd(DateInterval.Day, 0 - myDate.DayOfYear + 1, myDate)
                        ' Goes back to 1 January and then forward by whole quarters; for example
                        ' 15 August gives 2 quarters, which lands on 1 July.
                        myBookingDate = DateAdd(DateInterval.Quarter, myMonths, myFirstDate)
                    Case BookingDateType.Week
                        ' DayOfWeek counts Sunday as 0, so subtracting it moves any date back to
                        ' the Sunday that starts its week; a Sunday stays where it is.
                        myBookingDate = DateAdd(DateInterval.Day, 0 - myDate.DayOfWeek, myDate)
                    Case BookingDateType.Year
                        myBookingDate = DateAdd(DateInterval.Day, 0 - myDate.DayOfYear + 1, myDate)
                End Select
            End If
            Return myBookingDate
        End Get
    End Property
    ''' <summary>
    ''' Only open, non-archived records can be past due; the due date must be strictly before today,
    ''' so a date of today is not yet overdue.
    ''' </summary>
    Public ReadOnly Property PastDue(ByVal indexBookingDate As Integer) As Boolean
        ' Note: the problem is that it cannot discriminate on whether it is closed in time, or closed
        ' when delayed. 
        Get
            Dim myTimeout As Boolean = False
            If Me.State <> OpportunityState.Won And Me.State <> OpportunityState.Lost And Me.State <> OpportunityState.Postponed And IsArchive = False Then
                Try
                    Dim myDueDate As Date = Me.BookingDate(indexBookingDate, BookingDateType.Day)
                    If myDueDate < Date.Today Then
                        myTimeout = True
                    End If
                Catch
                    myTimeout = False
                End Try
            End If
            Return myTimeout
        End Get
    End Property
    ''' <summary>
    ''' Computes price × quantity × (1 − discount), with the slot indexes passed in so callers
    ''' choose which fields to use; parse failures yield zero rather than exceptions.
    ''' </summary>
    Public ReadOnly Property Revenue(ByVal AmountIndex As Integer, ByVal QuantityIndex As Integer, ByVal DiscountIndex As Integer) As Decimal
        Get
            Dim myRevenue As Decimal
            Dim myQuantity As Decimal
            Dim myPrice As Decimal
            Dim myDiscount As Double

            myRevenue = Decimal.Zero
            myQuantity = Decimal.One
            myPrice = Decimal.Zero
            myDiscount = 0
            ' With no amount slot there is nothing to price, so the method returns zero before
            ' reading any field.
            If AmountIndex = 0 Then Return Decimal.Zero

            Try
                ' ToNumber keeps only digits, commas and periods, so "$1,250.00" becomes
                ' "1,250.00" before conversion and minus signs are dropped.
                Dim myStringPrice As String = ToNumber(Me.myFields(AmountIndex))
                Dim myStringQuantity As String
                If QuantityIndex > 0 Then
                    myStringQuantity = ToNumber(Me.myFields(QuantityIndex))
                Else
                    myStringQuantity = "1"
                End If

                ' Will cause error if numbers are incorrect
                myPrice = CType(myStringPrice, Decimal)
                ' An empty or unparseable price or quantity throws here and the catch below sets
                ' revenue to zero; a missing quantity slot counts as a quantity of 1 instead.
                myQuantity = CType(myStringQuantity, Decimal)

                ' Negative price is forced to zero and negative quantity to one, so the product
                ' below is never negative.
                If myPrice < Decimal.Zero Then myPrice = Decimal.Zero
                If myQuantity < Decimal.Zero Then myQuantity = Decimal.One
                myRevenue = (myPrice * myQuantity)

            Catch
                myRevenue = Decimal.Zero
            End Try
            ' The discount is applied only when a discount slot exists and there is positive
            ' revenue to reduce; Val reads the leading number of the raw text, so "10%" gives 10.
            If DiscountIndex > 0 And myRevenue > Decimal.Zero Then
                Try
                    myDiscount = Val(Me.myFields(DiscountIndex))
                    If myDiscount > 100 Then myDiscount = 0
                    If myDiscount < 0 Then myDiscount = 0
                    ' Values above 1 are read as percentages and values from 0 to 1 as fractions:
                    ' 10 becomes 0.10, 0.2 stays 0.2, and 1 means 100% off. For example, price
                    ' 1,000, quantity 3 and discount 10 give 3,000 × 0.9 = 2,700.
                    If myDiscount > 1 Then myDiscount = myDiscount / 100
                    myRevenue = CDec(myRevenue * (1.0# - myDiscount))
                Catch
                End Try

            End If
            Return myRevenue
        End Get
    End Property
    ''' <summary>
    ''' Returns a fraction from 0 to 1; a missing slot or non-numeric text counts as 100%, so
    ''' weighted revenue then equals full revenue. "75%" becomes 0.75, and values outside 0–100 are
    ''' clamped.
    ''' </summary>
    Public ReadOnly Property ProbabilityValue() As Double
        Get
            Dim myProbability As Double = 100.0#
            If globalLabels.ProbabilityIndex > 0 Then
                Dim myStringProbability As String = ToNumber(Me.myFields(globalLabels.ProbabilityIndex))
                If IsNumeric(myStringProbability) Then
                    myProbability = CDbl(myStringProbability)
                    If myProbability < 0.0# Then myProbability = 0
                    If myProbability > 100.0# Then myProbability = 100.0#
                End If
            End If
            Return (myProbability / 100.0#)
        End Get
    End Property
    ''' <summary>
    ''' Multiplies full revenue by ProbabilityValue, for example 2,700 at 0.75 gives 2,025; a
    ''' probability of zero gives zero.
    ''' </summary>
    Public ReadOnly Property RevenueWeighted() As Decimal
        Get
            Dim myRevenue As Decimal
            myRevenue = Me.Revenue(globalLabels.AmountIndex, globalLabels.QuantityIndex, globalLabels.DiscountIndex)
            Dim myRevenueWeighted As Decimal = Decimal.Zero
            If Me.ProbabilityValue > 0.0# Then
                myRevenueWeighted = myRevenue * Me.ProbabilityValue
            End If
            Return myRevenueWeighted
        End Get
    End Property
    ''' <summary>
    ''' Counts whole days elapsed since creation, dropping partial days through integer division of
    ''' minutes by 1440.
    ''' </summary>
    Public ReadOnly Property AgeInDays() As Integer
        Get
            Dim myDays As Integer
            Dim theMinutes As Long
            Try
                theMinutes = DateDiff(DateInterval.Minute, myDate, Now)
            Catch ex As System.ArgumentException
                theMinutes = 0
            End Try
            myDays = theMinutes \ 1440
            AgeInDays = myDays
        End Get
    End Property
    ''' <summary>
    ''' Splits the elapsed minutes into days, hours and minutes, leaving out zero parts and using
    ''' singular words for 1.
    ''' </summary>
    Public ReadOnly Property AgeString() As String
        Get
            Dim myMinutes As Long
            Dim myHours As Long
            Dim myDays As Long
            Try
                myMinutes = DateDiff(DateInterval.Minute, myDate, Now)
            Catch ex As System.ArgumentException
                myMinutes = 0
            End Try
            ' The variable names get swapped here: after these steps myMinutes holds the hours and
            ' myHours holds the leftover minutes. For example 1565 minutes gives 1 day, 125 left,
            ' then 2 hours and 5 minutes, shown as "1 day, 2 hours, 5 minutes".
            myDays = myMinutes \ 1440
            myHours = myMinutes - (myDays * 1440)
            myMinutes = myHours \ 60
            myHours = myHours - (myMinutes * 60)
            Dim myStringDays As String
            Dim myStringHours As String
            Dim myStringMinutes As String

            myStringDays = myDays.ToString & " days"
            If myDays = 0 Then myStringDays = ""
            If myDays = 1 Then myStringDays = myDays.ToString & " day"
            myStringHours = myMinutes.ToString & " hours"
            If myMinutes = 0 Then myStringHours = ""
            If myMinutes = 1 Then myStringHours = "1 hour"

            myStringMinutes = myHours.ToString & " minutes"
            If myHours = 0 Then myStringMinutes = ""
            If myHours = 1 Then myStringMinutes = "1 minute"
            ' Less than one minute since creation makes every part zero, so a fixed label replaces
            ' the empty text.
            If (myMinutes + myDays + myHours = 0) Then
                Return "New Sales Opportunity"
            End If
            Dim myAgeString As String

            myAgeString = myStringDays
            If myMinutes > 0 Then
                If myAgeString.Length > 0 Then myAgeString = myAgeString & ", "
                myAgeString = myAgeString & myStringHours
            End If
            If myHours > 0 Then
                If myAgeString.Length > 0 Then myAgeString = myAgeString & ", "
                myAgeString = myAgeString & myStringMinutes
            End If
            Return myAgeString

        End Get
    End Property
    ''' <summary>
    ''' No bounds check: indexes 0 to 21 fit the array, and anything else throws.
    ''' </summary>
    Property FieldType(ByVal theIndex As Integer) As dataFieldType
        Get
            Return myFieldTypes(theIndex)
        End Get

        Set(ByVal Value As dataFieldType)
            myFieldTypes(theIndex) = Value
        End Set
    End Property
    ''' <summary>
    ''' Set directly while loading and by TimeStamp on each journal entry; IsNoActivity and Data
    ''' slot 35 read it.
    ''' </summary>
    Friend Property TimeStampSet() As DateTime
        Get
            Return myLastModifiedDate
        End Get
        Set(ByVal Value As DateTime)
            myLastModifiedDate = Value
        End Set
    End Property
    Public ReadOnly Property LastModified() As DateTime
        Get
            Return Me.myLastModifiedDate
        End Get
    End Property
    Public ReadOnly Property Key() As String
        Get
            Return ("Key=" & Me.myRecordNumber)
        End Get
    End Property
    ''' <summary>
    ''' Matches the highest slot number that Data and DataKey compute.
    ''' </summary>
    Public ReadOnly Property Count() As Integer
        Get
            Return 80
        End Get
    End Property
    Public Property IsVisibleInList() As Boolean
        Get
            Return myVisible
        End Get
        Set(ByVal Value As Boolean)
            myVisible = Value
        End Set
    End Property
    Public Property RecordNumber() As String
        Get
            Return myRecordNumber
        End Get
        Set(ByVal Value As String)
            myRecordNumber = Value
        End Set
    End Property
    ''' <summary>
    ''' Finds a label among the first FieldCount keywords loaded by SetLabels; if the label repeats,
    ''' the last matching slot wins, and 0 means not found.
    ''' </summary>
    Public ReadOnly Property LabelToIndex(ByVal theLabel As String) As Integer
        Get
            Dim myValue As Integer = 0
            Dim i As Integer
            For i = 1 To globalLabels.FieldCount
                If theLabel = myKeyWords(i) Then myValue = i
            Next
            Return myValue
        End Get
    End Property
    ''' <summary>
    ''' Slots up to 20 return stored text; 21 to 80 are computed on each read from other fields,
    ''' settings and analysis; any other positive number falls through to an empty string.
    ''' </summary>
    Public Property Data(ByVal Index As Integer) As String
        Get
            Dim myField As String = ""
            '---Return the original data
            If Index <= 20 Then
                ' A negative index is not guarded and fails on the array access.
                myField = myFields(Index)

            Else
                '---Process the information for other data fields
                Select Case Index
                    ' Currency text is for display only; DataKey slot 21 gives the zero-padded
                    ' sortable form of the same revenue.
                    Case 21 'numeric.revenue
                        myField = FormatCurrency(Me.Revenue(globalLabels.AmountIndex, globalLabels.QuantityIndex, globalLabels.DiscountIndex))
                    Case 22 'numeric.weighted revenue
                        myField = FormatCurrency(Me.RevenueWeighted)
                    Case 23 'datetime.booking week
                        Dim myBookingdateWeek As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Week)
                        ' Shows the Sunday that starts the booking week plus its week-of-year
                        ' number from DatePart's default first day and first week.
                        myField = Format(myBookingdateWeek, "d") & " (Week " & DateAndTime.DatePart(DateInterval.WeekOfYear, myBookingdateWeek).ToString & ")"
                    Case 24 'datetime.booking month
                        Dim myBookingdateMonth As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Month)
                        Dim myMonthFormatString As String = Format(myBookingdateMonth, "Y")
                        myField = myMonthFormatString
                    Case 25 'datetime.booking quarter
                        Dim myBookingDateQuarter As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Quarter)
                        Dim myQuarterString As String
                        myQuarterString = Format(myBookingDateQuarter, "Y")
                        ' A quarter start always falls in month 1, 4, 7 or 10, so these four cases
                        ' cover every value BookingDate can return for Quarter.
                        Select Case Month(myBookingDateQuarter)
                            Case 1 : myQuarterString &= " (Q1)"
                            Case 4 : myQuarterString &= " (Q2)"
                            Case 7 : myQuarterString &= " (Q3)"
                            Case 10 : myQuarterString &= " (Q4)"
                        End Select
                        myField = myQuarterString
                    Case 26 'datetime.booking year
                        Dim myBookingdateYear As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Year)
                        ' Formatting a string with an empty pattern leaves it unchanged, so the
                        ' result is just the four-digit year.
                        myField = Format(myBookingdateYear.ToString("yyyy"), "")
                    Case 27 'datetime.opportunity age
                        Dim ReturnString As String
                        Dim myDays As Integer = Me.AgeInDays

                        If myDays = 1 Then
                            ReturnString = Me.AgeInDays.ToString & " day old"
                        Else
                            ReturnString = Me.AgeInDays.ToString & " days old"
                        End If

                        myField = ReturnString
                    Case 28 'string.owner company name
                        myField = globalSettings.UserInfo(1)
                    Case 29 'string.owner contact name
                        myField = globalSettings.UserInfo(2)
                    Case 30 'string.owner Email address
                        myField = globalSettings.UserInfo(3)
                    Case 31 'string.owner web address
                        myField = globalSettings.UserInfo(4)
                    Case 32
                        myField = globalSettings.UserInfo(5)
                    Case 33 'logical.has passed the due date
                        myField = Me.PastDueString
                    Case 34 'datetime.date created
                        myField = Me.DateCreated.ToShortDateString & " " & Me.DateCreated.ToShortTimeString
                    Case 35 'datetime.last modified
                        myField = Me.TimeStampSet.ToShortDateString & " " & Me.TimeStampSet.ToShortTimeString

                    Case 36 'string.custodian of the record
                        myField = Me.SalesOwner
                    Case 37
                        ' Slots 37 to 43 score different item ranges of the two analysis arrays
                        ' (0–4, 5–9, 10–14 and 5–14) and show the judgement description for each
                        ' score.
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 0, 4)
                        myField = globalJudgementDescription(myJudgementIndex)
                    Case 38
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 5, 9)
                        myField = globalJudgementDescription(myJudgementIndex)
                    Case 39
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 10, 14)
                        myField = globalJudgementDescription(myJudgementIndex)
                    Case 40
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 5, 14)
                        myField = globalJudgementDescription(myJudgementIndex)
                    Case 41
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 9)
                        myField = globalJudgementDescription(myJudgementIndex)
                    Case 42
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisCompetitiveItem, 10, 14)
                        myField = globalJudgementDescription(myJudgementIndex)
                    Case 43
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 14)
                        myField = globalJudgementDescription(myJudgementIndex)
                    Case 44
                        Dim myOwnAnalysis As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 5, 14)
                        Dim myOthersAnalysis As Integer = globalLabels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 14)
                        ' Same centring formula as AdvantageIndex, but the description is looked
                        ' up straight from the raw centred score.
                        Dim myJudgementIndex As Integer = (((myOwnAnalysis - myOthersAnalysis) / 2) + 50)
                        myField = globalJudgementDescription(myJudgementIndex)
                    Case 45
                        myField = Me.WatchedString

                    Case 46
                        myField = Me.Product
                    Case 47
                        Dim myBookingdate As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Day)
                        myField = Format(myBookingdate, "D")
                    Case 48
                        Dim myVal As Decimal = Me.QuantityValue
                        myField = myVal.ToString
                    Case 49
                        myField = myFields(globalLabels.DiscountIndex)
                    Case 50 'numeric.Price
                        myField = myFields(globalLabels.AmountIndex)
                    Case 51
                        myField = myFields(globalLabels.StageIndex)
                    Case 52
                        myField = myFields(globalLabels.ProbabilityIndex)
                    Case 53 'string.territory
                        myField = myFields(globalLabels.TerritoryIndex)
                    Case 54
                        myField = myFields(globalLabels.TypeIndex)
                    Case 55 'logical.cycle state
                        myField = Me.State.ToString
                    Case 56 'string.Company
                        myField = myFields(globalLabels.CompanyIndex)
                    Case 57 'string.Contact
                        myField = myFields(globalLabels.ContactIndex)
                    Case 58 'string.email
                        myField = myFields(globalLabels.EmailIndex)
                    Case 59
                        myField = myFields(globalLabels.PhoneIndex)
                    Case 60 'string.address
                        myField = myFields(globalLabels.AddressIndex)
                    Case 61
                        myField = Me.Journal
                    Case 62
                        myField = Me.Data(globalLabels.TitleRoleIndex)
                    Case 63 'closed date
                        myField = Me.ClosedDateTime.ToShortDateString & " " & Me.ClosedDateTime.ToShortTimeString
                    Case 64
                        myField = Me.SalesCycleDaysString
                    Case 65
                        myField = Me.ActiveString
                    Case 66
                        ' Unlike the other FY slots this one builds its text inline and shows the
                        ' day padded to three digits, for example "FY2024, 045".
                        myField = "FY" & Me.FY_BookingYear.ToString & ", " & Format(Me.FY_BookingDay, "000")
                    Case 67  '67 FY Booking month
                        myField = Me.FY_BookingMonthString
                    Case 68   '68 FY Booking Quarter
                        myField = Me.FY_BookingQuarterString
                    Case 69  '69 FY ClosedDay
                        myField = Me.FY_ClosedDayString
                    Case 70  '70 FY ClosedMonth
                        myField = Me.FY_ClosedMonthString
                    Case 71  '71 FY ClosedQuarter
                        myField = Me.FY_ClosedQuarterString
                    Case 72
                        myField = globalAddress.FirstName(Me.myFields(globalLabels.ContactIndex))
                    Case 73
                        myField = globalAddress.LastName(Me.myFields(globalLabels.ContactIndex))
                    Case 74
                        ' Slots 74 to 79 each reload the shared globalAddress before reading one
                        ' part, so every read parses the current record's address again.
                        globalAddress.LoadAddress(Me.myFields(globalLabels.AddressIndex))
                        myField = globalAddress.Address(0)
                    Case 75
                        globalAddress.LoadAddress(Me.myFields(globalLabels.AddressIndex))
                        myField = globalAddress.Address(1)
                    Case 76
                        globalAddress.LoadAddress(Me.myFields(globalLabels.AddressIndex))
                        myField = globalAddress.Address(2)
                    Case 77
                        globalAddress.LoadAddress(Me.myFields(globalLabels.AddressIndex))
                        myField = globalAddress.Address(3)
                    Case 78
                        globalAddress.LoadAddress(Me.myFields(globalLabels.AddressIndex))
                        myField = globalAddress.Address(4)
                    Case 79
                        globalAddress.LoadAddress(Me.myFields(globalLabels.AddressIndex))
                        myField = globalAddress.Address(5)
                    Case 80
                        myField = Me.IndexLetter
                End Select
            End If

            ' Unknown slot numbers above 20 return an empty string rather than raising an error.
            Return myField
        End Get
        Set(ByVal Value As String)
            ' Only stored slots accept writes; assigning to a computed slot (21 and above) is
            ' silently ignored.
            If Index <= 20 Then
                myFields(Index) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Gives a key string for the same slot numbers as Data, built so that plain text comparison
    ''' sorts in value order: numbers are zero-padded, dates use sortable patterns, and states use a
    ''' fixed rank.
    ''' </summary>
    Friend ReadOnly Property DataKey(ByVal theIndex As Integer) As String
        Get
            Dim theKeyValue As String = ""
            ' Thirty integer digits pad every non-negative value to the same width, for example
            ' 2700 becomes "000…0002700.00", so sorting as text matches sorting by value.
            Dim numberString As String = "000000000000000000000000000000.00"
            Dim numberString2 As String = "000000000000000000000000000000"
            '---Return the original data
            If theIndex <= 20 Then
                ' Stored numeric slots are keyed by their parsed values, so "$1,000" and "1000"
                ' sort alike; all other stored slots are keyed by their raw text.
                If theIndex = globalLabels.DiscountIndex Then
                    theKeyValue = Format(Me.DiscountValue, numberString)
                ElseIf theIndex = globalLabels.QuantityIndex Then
                    theKeyValue = Format(Me.QuantityValue, numberString2)
                ElseIf theIndex = globalLabels.AmountIndex Then
                    theKeyValue = Format(Me.PriceValue, numberString)
                ElseIf theIndex = globalLabels.ProbabilityIndex Then
                    theKeyValue = Format(Me.ProbabilityValue, numberString)

                Else
                    theKeyValue = myFields(theIndex)
                End If
            Else
                '---Process the information for other data fields
                Select Case theIndex
                    Case 21 'numeric.revenue
                        theKeyValue = Format(Me.Revenue(globalLabels.AmountIndex, globalLabels.QuantityIndex, globalLabels.DiscountIndex), numberString)

                    Case 22 'numeric.weighted revenue
                        theKeyValue = Format(Me.RevenueWeighted, numberString)
                    Case 23 'datetime.booking week
                        Dim myBookingdateWeek As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Week)
                        ' Year and month of the week start come first so keys sort by calendar
                        ' time, followed by the zero-padded week number.
                        theKeyValue = Format(myBookingdateWeek, "yyyy/MM") & Format(DateAndTime.DatePart(DateInterval.WeekOfYear, myBookingdateWeek), numberString2)
                    Case 24 'datetime.booking month
                        Dim myBookingdateMonth As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Month)
                        Dim monthCounter As Integer = DateAndTime.Month(myBookingdateMonth)
                        Dim monthFormatString As String = DateAndTime.MonthName(monthCounter, False)
                        Dim theFinalString As String
                        theFinalString = Format(myBookingdateMonth, "yyyy/MM") & " (" & monthFormatString & ")"
                        theKeyValue = theFinalString
                    Case 25 'datetime.booking quarter
                        Dim myBookingdateQuarter As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Quarter)
                        theKeyValue = Format(myBookingdateQuarter, "yyyy/MM")
                        Select Case DateAndTime.Month(myBookingdateQuarter)
                            Case 1 : theKeyValue &= " (Q1)"
                            Case 4 : theKeyValue &= " (Q2)"
                            Case 7 : theKeyValue &= " (Q3)"
                            Case 10 : theKeyValue &= " (Q4)"
                        End Select
                    Case 26 'datetime.booking year
                        Dim myBookingdateYear As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Year)
                        theKeyValue = Format(myBookingdateYear.ToString("yyyy"), "")
                    Case 27 'datetime.opportunity age
                        Dim myDays As Integer = Me.AgeInDays
                        ' A custom numeric pattern of zeros pads the day count to 30 digits.
                        theKeyValue = myDays.ToString(numberString2)
                    Case 28 'string.owner company name
                        theKeyValue = globalSettings.UserInfo(1)
                    Case 29 'string.owner contact name
                        theKeyValue = globalSettings.UserInfo(2)
                    Case 30 'string.owner Email address
                        theKeyValue = globalSettings.UserInfo(3)
                    Case 31 'string.owner web address
                        theKeyValue = globalSettings.UserInfo(4)
                    Case 32
                        theKeyValue = globalSettings.UserInfo(5)
                    Case 33 'logical.has passed the due date

                        Dim theState As Boolean = Me.PastDue(globalLabels.BookDateIndex)
                        theKeyValue = theState.ToString
                    Case 34 'datetime.date created
                        Dim date1 As Date = Me.DateCreated
                        ' The "s" pattern gives a sortable date-time (year first, then month, day
                        ' and time), so text order matches time order.
                        theKeyValue = date1.ToString("s")
                    Case 35 'datetime.last modified
                        Dim date1 As Date = Me.TimeStampSet
                        theKeyValue = date1.ToString("s")
                    Case 36 'string.custodian of the record
                        theKeyValue = Me.SalesOwner
                    Case 37 'numeric.
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 0, 4)
                        theKeyValue = globalJudgementIndex(myJudgementIndex).ToString(numberString2)
                    Case 38
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 5, 9)
                        theKeyValue = globalJudgementIndex(myJudgementIndex).ToString(numberString2)
                    Case 39
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 10, 14)
                        theKeyValue = globalJudgementIndex(myJudgementIndex).ToString(numberString2)
                    Case 40
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 5, 14)
                        theKeyValue = globalJudgementIndex(myJudgementIndex).ToString(numberString2)
                    Case 41
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 9)
                        theKeyValue = globalJudgementIndex(myJudgementIndex).ToString(numberString2)
                    Case 42
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisCompetitiveItem, 10, 14)
                        theKeyValue = globalJudgementIndex(myJudgementIndex).ToString(numberString2)
                    Case 43
                        Dim myJudgementIndex As Integer = globalLabels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 14)
                        theKeyValue = globalJudgementIndex(myJudgementIndex).ToString(numberString2)
                    Case 44
                        Dim myOwnAnalysis As Integer = globalLabels.AnalysisValue(Me.AnalysisItem, 5, 14)
                        Dim myOthersAnalysis As Integer = globalLabels.AnalysisValue(Me.AnalysisCompetitiveItem, 5, 14)
                        Dim myJudgementIndex As Integer = (((myOwnAnalysis - myOthersAnalysis) / 2) + 50)
                        theKeyValue = globalJudgementIndex(myJudgementIndex).ToString(numberString2)
                    Case 45  'string.watched
                        theKeyValue = Me.Watch.ToString
                    Case 46
                        theKeyValue = Me.Product
                    Case 47
                        Dim myBookingdate As Date = Me.BookingDate(globalLabels.BookDateIndex, BookingDateType.Day)
                        theKeyValue = Format(myBookingdate, "s")
                    Case 48
                        theKeyValue = Format(Me.QuantityValue, numberString2)
                    Case 49 'float.rate
                        theKeyValue = Format(Me.DiscountValue, numberString)
                    Case 50 'numeric.Price
                        theKeyValue = Format(Me.PriceValue, numberString)
                    Case 51
                        theKeyValue = Me.Data(globalLabels.StageIndex)

                    Case 52 'percentage
                        theKeyValue = Format(Me.ProbabilityValue, numberString)
                    Case 53 'string.territory
                        theKeyValue = Me.Data(globalLabels.TerritoryIndex)
                    Case 54
                        theKeyValue = Me.Data(globalLabels.TypeIndex)
                    Case 55 'logical.cycle state
                        Dim intState As Integer = 0
                        ' Ranks open states before closed ones: Unknown 1, Engaged 2, Contract 3,
                        ' Postponed 4, Won 5, Lost 6.
                        Select Case State
                            Case OpportunityState.Unknown
                                intState = 1
                            Case OpportunityState.Engaged
                                intState = 2
                            Case OpportunityState.Contract
                                intState = 3
                            Case OpportunityState.Postponed
                                intState = 4
                            Case OpportunityState.Won
                                intState = 5
                            Case OpportunityState.Lost
                                intState = 6
                        End Select
                        theKeyValue = Format(intState, numberString2)
                    Case 56 'string.Company
                        theKeyValue = Me.Data(globalLabels.CompanyIndex)
                    Case 57 'string.Contact
                        theKeyValue = Me.Data(globalLabels.ContactIndex)
                    Case 58 'string.email
                        theKeyValue = Me.Data(globalLabels.EmailIndex)
                    Case 59
                        theKeyValue = Me.Data(globalLabels.PhoneIndex)
                    Case 60 'string.address
                        theKeyValue = Me.Data(globalLabels.AddressIndex)
                    Case 61
                        theKeyValue = Left(Me.Journal, 50)
                    Case 62
                        theKeyValue = Me.Data(globalLabels.TitleRoleIndex)
                    Case 63
                        theKeyValue = Format(Me.ClosedDateTime, "s")
                    Case 64
                        ' Slots 64 to 71 return directly instead of falling through to the shared
                        ' return below.
                        Return Format(Me.SalesCycleDays, numberString2)
                    Case 65
                        Return Me.ActiveString
                    Case 66 'FY.BookingDays
                        Dim myValue As Long
                        ' Packs year and day into one number, for example year 2024 day 45 gives
                        ' 2024045; active or undated records give 0, which sorts first.
                        myValue = (Me.FY_BookingYear * 1000) + Me.FY_BookingDay
                        Return Format(myValue, numberString2)
                    Case 67 'FY.BookingMonth
                        ' Year × 100 + month, for example 202403, and year × 10 + quarter below,
                        ' for example 20243, keep one sortable number per period.
                        Dim myMonth As Long = (Me.FY_BookingYear * 100) + Me.FY_BookingMonth
                        Return Format(myMonth, numberString2)
                    Case 68 'FY.BookingQuarter
                        Dim myQuarter As Long = (Me.FY_BookingYear * 10) + Me.FY_BookingQuarter
                        Return Format(myQuarter, numberString2)
                    Case 69 'FY.ClosedDays
                        Dim myValue As Long
                        myValue = (Me.FY_ClosedYear * 1000) + Me.FY_ClosedDay
                        Return Format(myValue, numberString2)
                    Case 70 'FY.ClosedMonths
                        Dim myMonth As Long = (Me.FY_ClosedYear * 100) + Me.FY_ClosedMonth
                        Return Format(myMonth, numberString2)
                    Case 71 'FY.ClosedQuarters
                        Dim myQuarter As Long = (Me.FY_ClosedYear * 10) + Me.FY_ClosedQuarter
                        Return Format(myQuarter, numberString2)
                    Case 72
                        theKeyValue = globalAddress.FirstName(Me.Data(globalLabels.ContactIndex))
                    Case 73
                        theKeyValue = globalAddress.LastName(Me.Data(globalLabels.ContactIndex))
                    Case 74
                        globalAddress.LoadAddress(Me.Data(globalLabels.AddressIndex))
                        theKeyValue = globalAddress.Address(0)
                    Case 75
                        globalAddress.LoadAddress(Me.Data(globalLabels.AddressIndex))
                        theKeyValue = globalAddress.Address(1)
                    Case 76
                        globalAddress.LoadAddress(Me.Data(globalLabels.AddressIndex))
                        theKeyValue = globalAddress.Address(2)
                    Case 77
                        globalAddress.LoadAddress(Me.Data(globalLabels.AddressIndex))
                        theKeyValue = globalAddress.Address(3)
                    Case 78
                        globalAddress.LoadAddress(Me.Data(globalLabels.AddressIndex))
                        theKeyValue = globalAddress.Address(4)
                    Case 79
                        globalAddress.LoadAddress(Me.Data(globalLabels.AddressIndex))
                        theKeyValue = globalAddress.Address(5)
                    Case 80
                        theKeyValue = Me.IndexLetter
                End Select
            End If

            Return theKeyValue
        End Get
    End Property
    Public Property DateCreated() As Date
        Get
            Return myDate
        End Get
        Set(ByVal Value As Date)
            myDate = Value
        End Set
    End Property
    Public Property SalesOwner() As String
        Get
            Return mySalesOwner
        End Get
        Set(ByVal Value As String)
            mySalesOwner = Value
        End Set
    End Property

    ''' <summary>
    ''' Adds a journal line at the top, optionally prefixed by a date/time stamp built from the
    ''' settings formats, and marks the record as modified.
    ''' </summary>
    Friend Sub Journal_Add_Entry(ByVal Message As String, ByVal Add_TimeStamp As Boolean)

        Dim myStamp As String = ""
        '--- Add the values in
        If Add_TimeStamp Then
            myStamp = myJournalizer.DateTimeStamp( _
            globalSettings.DateTimeStampName, _
            globalSettings.DateStampFormat, _
            globalSettings.TimeStampFormat)
        End If
        ' Prepending keeps the newest entry first; the CRLF separates it from older entries.
        Me.Journal = myStamp & Message & vbCrLf & Journal

        ' Updating the last-modified time here is what resets IsNoActivity after any journal
        ' entry.
        TimeStamp()
    End Sub

    ''' <summary>
    ''' Copies visibility, journal texts, watch flag, state, closed date, analysis items 0 to 14,
    ''' stored slots 1 to 20 and their field types. The clone keeps its own creation date and new
    ''' record number from New, and its sales owner, archive flag and keywords are not copied.
    ''' </summary>
    Friend Function Clone() As Opportunity
        Dim myClone As New Opportunity
        With myClone
            .IsVisibleInList = Me.IsVisibleInList
            .Journal = Me.Journal
            .Journal1 = Me.Journal1
            .Journal2 = Me.Journal2
            .Watch = Me.Watch
            .State = Me.State
            .CloseDateTime_Stamp = Me.ClosedDateTime
            .IsVisibleInList = Me.myVisible

            Dim theIndex As Integer
            ' Only slots 0 to 14 are copied, matching the range Analysis2String writes.
            For theIndex = 0 To 14
                .AnalysisItem(theIndex) = Me.AnalysisItem(theIndex)
                .AnalysisCompetitiveItem(theIndex) = Me.AnalysisCompetitiveItem(theIndex)
            Next
            ' Writes go through the Data setter, which accepts exactly these stored slots 1 to 20.
            For theIndex = 1 To 20
                .Data(theIndex) = Me.Data(theIndex)
                .FieldType(theIndex) = Me.FieldType(theIndex)
            Next
        End With
        Return myClone

    End Function
    ''' <summary>
    ''' Fills every slot except the last with 50; for the 16-slot analysis arrays that covers 0 to
    ''' 14, the range the rest of the class uses.
    ''' </summary>
    Friend Function SetAnalysisNeutral(ByVal theArray As System.Array)
        Dim i As Integer
        For i = 0 To theArray.GetUpperBound(0) - 1
            theArray(i) = 50
        Next

    End Function
    ''' <summary>
    ''' Rewrites every slot from 1 to 19 styled as a date picker into globalDateFormat, replacing
    ''' empty or unparseable text with the current date and time; returns the number of date-styled
    ''' slots visited, not the number changed.
    ''' </summary>
    Public Function RepairDates() As Integer
        Dim myCount As Integer = 0
        Dim myVal As Date
        Dim i As Integer
        For i = 1 To 19
            If globalLabels.Style(i) = multiField.ControlStyle.DatePickControl Then
                myCount += 1
                Try
                    myVal = CType(Me.myFields(i), Date)
                    Me.myFields(i) = Format(myVal, globalDateFormat)
                Catch ex As Exception
                    ' An empty slot also lands here because converting an empty string to Date
                    ' throws, so blank dates become now.
                    myVal = CType(Date.Now, Date)
                    Me.myFields(i) = Format(myVal, globalDateFormat)
                End Try
            End If

        Next
        Return myCount
    End Function
    ''' <summary>
    ''' Lists "label: value" lines for non-empty slots 1 to FieldCount, skipping the indexed core
    ''' fields so only the remaining fields appear.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim myOutput As String = ""
        Dim myField As String
        Dim myValue As String
        Dim i As Integer
        For i = 1 To globalLabels.FieldCount
            If Me.Data(i).Length > 0 And Me.IsDataFieldIndexed(i) = False Then
                myField = globalLabels.Label(i)
                ' Data is read afresh here, so computed slots are included when FieldCount exceeds
                ' 20; the "^" separator inside stored values is shown as a comma list.
                myOutput &= (myField & ": " & Replace(Me.Data(i), "^", ", "))
                myOutput &= vbCrLf
            End If
        Next
        Return myOutput
    End Function
    Friend Sub TimeStamp()
        myLastModifiedDate = Date.Now
    End Sub
    ''' <summary>
    ''' Empties fields 0 to FieldCount, issues a new GUID, blanks the owner, restarts creation at
    ''' now, marks the record unclosed, clears Watch and sets State to Unknown. Journal, analysis
    ''' arrays, archive flag and last-modified time keep their values.
    ''' </summary>
    Friend Sub Clear()
        Dim i As Integer
        For i = 0 To globalLabels.FieldCount
            myFields(i) = ""
        Next
        myRecordNumber = System.Guid.NewGuid.ToString
        mySalesOwner = ""
        myDate = Now
        ClosedDateTime_Reset()
        Watch = False
        State = OpportunityState.Unknown
    End Sub
    ''' <summary>
    ''' Must run before any other member: it fills fields 0 to FieldCount so length checks on them
    ''' do not fail, sets created, modified and closed to the same moment, issues a GUID and sets
    ''' both analysis arrays to neutral 50.
    ''' </summary>
    Public Sub New()
        Dim i As Integer
        For i = 0 To globalLabels.FieldCount
            myFields(i) = ""
        Next
        myDate = Now
        myLastModifiedDate = Now
        ' Equal closed and created times are the "not closed" marker that IsClosedDateSet reads.
        myClosedDate = myDate
        Me.NewRecordNumber()
        Me.SetAnalysisNeutral(Me.AnalysisItem)
        Me.SetAnalysisNeutral(Me.AnalysisCompetitiveItem)
    End Sub
    Friend Sub NewRecordNumber()
        myRecordNumber = System.Guid.NewGuid.ToString
    End Sub

    ''' <summary>
    ''' Joins analysis slots 0 to 14 into a comma list, for example fifteen neutral slots give
    ''' "50,50,…,50"; AnalysisFromString reads this format back.
    ''' </summary>
    Friend Function Analysis2String(ByVal theAnalysisItemArray As System.Array)
        Dim myOutput As String = ""
        Dim myNumber As Integer
        Dim i As Integer
        For i = 0 To 14
            myNumber = theAnalysisItemArray(i)
            myOutput &= myNumber.ToString & ","
        Next
        ' Drops the final trailing comma added by the loop.
        Return Left(myOutput, (myOutput.Length - 1))
    End Function
    ''' <summary>
    ''' Parses a comma list into the given array in order; an empty string or an array with fewer
    ''' than two slots leaves it unchanged, and non-numeric parts keep the existing value.
    ''' </summary>
    Friend Sub AnalysisFromString(ByVal thestring As String, ByVal theArray As System.Array)
        If thestring.Length < 1 Then Exit Sub
        Dim i As Integer
        Dim myArray() As String
        Dim myForloopCounter As Integer
        Dim myMax As Integer
        myMax = theArray.GetUpperBound(0)
        If myMax < 1 Then Exit Sub
        myArray = Split(thestring, ",")
        myForloopCounter = myArray.GetUpperBound(0)
        ' Fills slots only up to the shorter of the array and the parsed list, so a 15-value list
        ' leaves slot 15 of a 16-slot array untouched.
        For i = 0 To myMax
            If i <= myForloopCounter Then
                If IsNumeric(myArray(i)) Then
                    theArray(i) = CInt(myArray(i))
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Copies label texts into myKeyWords for the first min(globalLabels.FieldCount,
    ''' theLabels.FieldCount) slots, so the two label sets never overrun each other.
    ''' </summary>
    Friend Sub SetLabels(ByVal theLabels As clsfieldLabels)
        Dim myForLoopCounter As Integer

        myForLoopCounter = globalLabels.FieldCount
        If theLabels.FieldCount < globalLabels.FieldCount Then
            myForLoopCounter = theLabels.FieldCount
        End If
        Dim i As Integer
        For i = 1 To myForLoopCounter
            Me.myKeyWords(i) = theLabels.Label(i)
        Next
    End Sub
    ''' <summary>
    ''' Keeps only digits, commas and periods, for example "-$1,250.00" gives "1,250.00"; minus
    ''' signs and all other characters are removed, and text with no digits gives an empty string.
    ''' </summary>
    Private Function ToNumber(ByVal value As String) As String
        Dim myOutput As String = ""
        Dim myString As String
        Dim theChar As String
        Dim i As Integer
        For i = 0 To value.Length - 1
            myString = value.Substring(i, 1)
            Select Case myString
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", ",", "."
                    myOutput &= myString
            End Select
        Next
        Return myOutput
    End Function

End Class
