' Works out fiscal-year positions (year, quarter, month, day) and period starts for a calendar
' date, measured from one stored fiscal-year start date. SetFYStart sets that date, and every
' other member reads it, so results follow whatever start was last set. Until SetFYStart is
' called, the stored start is the day the object was built, so the year begins on that month and
' day. Start_Of_Year anchors the other calculations: Month_Is counts months from it, Quarter_Is
' groups those months, and Start_Of_The_Quarter steps whole quarters forward from it.
Option Strict On
Option Explicit On
Public Class clsFY_Year
    Private myFYStartOfYear As Date = Today
    Sub New()
    End Sub
    Public ReadOnly Property Start_Day_Of_The_Month() As Integer
        Get
            ' The day is capped at 28 so that every month, February included, has a matching day.
            Dim theDay As Integer = myFYStartOfYear.Day()
            If theDay > 28 Then theDay = 28
            Return theDay
        End Get
    End Property
    Friend Function Start_Of_Year(ByVal CalendarDate As Date) As Date
        Dim theStartOfTheYear As New Date(CalendarDate.Year, myFYStartOfYear.Month, myFYStartOfYear.Day)
        Start_Of_Year = theStartOfTheYear
        ' A start that falls after the date belongs to the next fiscal year, so the previous
        ' year's start is used.
        If Start_Of_Year > CalendarDate Then
            Start_Of_Year = DateAdd(DateInterval.Year, -1, Start_Of_Year)
        End If
    End Function
    Friend Function Start_Of_The_Month(ByVal CalendarDate As Date) As Date
        Dim theDay As Integer = CalendarDate.Day
        Dim theStartDay As Integer = Start_Day_Of_The_Month
        Dim theAnswer As New Date(CalendarDate.Year, CalendarDate.Month, theStartDay)
        ' Days before the start day belong to the period that began last month; with a start day
        ' of 15, the 10th of a month gives the 15th of the month before.
        If theDay < theStartDay Then
            theAnswer = DateAdd(DateInterval.Month, -1, theAnswer)
        End If
        Return theAnswer
    End Function
    Friend Function Start_Of_The_Quarter(ByVal CalendarDate As Date) As Date
        Dim theMonth As Integer = Quarter_Is(CalendarDate)
        Dim theAnswer As Date
        Dim StartDate As Date = Start_Of_Year(CalendarDate)
        theAnswer = DateAdd(DateInterval.Quarter, theMonth - 1, StartDate)
        Return theAnswer
    End Function
    Friend Function Day_Is(ByVal CalendarDate As Date) As Integer
        Dim jdeValue As Integer = 0
        Dim theFYDate As Date = Start_Of_Year(CalendarDate)
        ' The count is zero-based, so the start day itself gives 0; a date two days after the
        ' start gives 2.
        jdeValue = CInt(DateDiff(DateInterval.Day, theFYDate, CalendarDate, _
            FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
        Day_Is = jdeValue
    End Function
    Friend Function Year_Is(ByVal CalendarDate As Date) As Integer
        Dim jdeYear As Integer = 0
        jdeYear = Start_Of_Year(CalendarDate).Year
        Return jdeYear
    End Function
    Friend Function Month_Is(ByVal CalendarDate As Date) As Integer
        Dim theMonth As Object = Start_Of_Year(CalendarDate)
        Dim i As Integer
        Dim Start As Date = CType(theMonth, Date)
        Month_Is = 0
        ' Steps one month at a time from the year start until it passes the date. With an April 1
        ' start and June 15: May 1 and June 1 do not pass it, July 1 does, so the month is 3.
        For i = 1 To 12
            Start = DateAdd(DateInterval.Month, CDbl(1), Start)
            If Start > CalendarDate Then
                Month_Is = i
                Exit For
            End If
        Next
    End Function
    Friend Function Quarter_Is(ByVal CalendarDate As Date) As Integer
        Dim theQtr As Integer = 0
        Dim theMonth As Integer = Month_Is(CalendarDate)
        Select Case theMonth
            Case 1, 2, 3
                theQtr = 1
            Case 4, 5, 6
                theQtr = 2
            Case 7, 8, 9
                theQtr = 3
            Case 10, 11, 12
                theQtr = 4
        End Select
        Quarter_Is = theQtr
    End Function
    Friend Function SetFYStart(ByVal Month As Integer, ByVal DayOfMonth As Integer) As Date
        Dim namedDate As Date
        Dim theDayOfMonth As Integer = DayOfMonth
        ' Day 31 becomes 28, so month 7, day 31 set while today is in March gives 28 July of the
        ' previous year.
        If theDayOfMonth > 28 Then theDayOfMonth = 28
        Try
            namedDate = New Date(Today.Year, Month, theDayOfMonth)
            SetFYStart = namedDate
            If SetFYStart > Today Then
                SetFYStart = DateAdd(DateInterval.Year, -1, SetFYStart)
            End If
        Catch ex As Exception
            ' A month outside 1 to 12 makes the Date constructor throw, and the start falls back
            ' to January 1 of this year.
            SetFYStart = New Date(Today.Year, 1, 1)
        End Try
        myFYStartOfYear = SetFYStart
    End Function
End Class
