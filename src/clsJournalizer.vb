''' <summary>
''' Writes journal timestamps wrapped in a delimiter and pulls dates back out of journal text. Both
''' methods share Delimiter, so a stamp from DateTimeStamp becomes plain text again when Get_Dates
''' strips the delimiter before it looks for a date. Get_Dates reads text line by line, keeps
''' whatever stands before each line's first colon, trims it around the current, previous or next
''' calendar year, and collects the pieces that parse as dates.
''' </summary>
Public Class clsJournalizer
    Private mydelimiter As String = "::"
    Public Property Delimiter() As String
        Get
            Return mydelimiter
        End Get
        Set(ByVal value As String)
            mydelimiter = value
        End Set
    End Property
    ''' <summary>
    ''' A format name other than the listed ones leaves the date in Date.Now.ToString form, and the
    ''' time is then left out. Medium with Short and a user name gives the delimiter, a space, text
    ''' such as "Mar 05, &lt;year&gt;", a space, the short time, a space, the name in square
    ''' brackets, a space, then the delimiter.
    ''' </summary>
    Friend Function DateTimeStamp(ByVal UseName As Boolean, ByVal theDateFormat As String, ByVal theTimeFormat As String) As String
        Dim theDate As String = Date.Now.ToString, theUserName As String, theTime As String
        Select Case theDateFormat
            Case "Long"
                theDate = FormatDateTime(Date.Now, DateFormat.LongDate)
            Case "Medium"
                theDate = Format(Date.Now, "MMM dd, yyyy")
            Case "Short"
                theDate = FormatDateTime(Date.Now, DateFormat.ShortDate)
        End Select
        theTime = ""
        Select Case theTimeFormat
            Case "Long"
                theTime = " " & FormatDateTime(Date.Now, DateFormat.LongTime) & " "
            Case "Short"
                theTime = " " & FormatDateTime(Date.Now, DateFormat.ShortTime) & " "
        End Select
        theUserName = ""
        If UseName = True Then
            theUserName = globalSettings.UserInfo.Name
            ' The brackets are added only when a name is present.
            If theUserName.Length > 0 Then theUserName = " [" & theUserName & "]"
        End If
        Return Delimiter & " " & theDate & theTime & theUserName & " " & Delimiter
    End Function
    Friend Function Get_Dates(ByVal TheJournal As String) As Collection
        Dim Dates As New Collection
        Dim theDate As String
        Dim theStartPosition As Integer
        Dim theEndPosition As Integer
        Dim theJournalTail As String
        Dim theJournalHead As String
        ' LastYear holds the current year, with PrevYear and NextYear one year either side; only
        ' these three years trigger the trimming below.
        Dim LastYear As String = (Today.Year).ToString
        Dim PrevYear As String = (DateAdd(DateInterval.Year, -1, Today).Year).ToString
        Dim NextYear As String = (DateAdd(DateInterval.Year, 1, Today).Year).ToString
        Dim InPrev As Integer
        Dim InNext As Integer
        Dim InLast As Integer
        If TheJournal Is Nothing Then Return Dates
        If TheJournal.Length = 0 Then Return Dates
        theJournalTail = TheJournal
        ' Only lines that end in CRLF are scanned, so text after the last CRLF is never read.
        theEndPosition = InStr(theJournalTail, vbCrLf)
        Do While theEndPosition > 0
            theJournalHead = Microsoft.VisualBasic.Left(theJournalTail, theEndPosition)
            ' The head keeps the CR, and the tail drops both the CR and the LF.
            theJournalTail = Microsoft.VisualBasic.Right(theJournalTail, theJournalTail.Length - (theEndPosition + 1))
            ' A stamp's delimiter is dropped first, so a stamped line's date lies before its first colon.
            theJournalHead = theJournalHead.Replace(Delimiter, "")
            theStartPosition = InStr(theJournalHead, ":")
            If theStartPosition > 0 Then
                ' Only text before the line's first colon is tried. A time such as "10:30" is cut
                ' to "10", which the year trimming below drops.
                theDate = Microsoft.VisualBasic.Left(theJournalHead, theStartPosition - 1)
                InPrev = InStr(theDate, PrevYear)
                InLast = InStr(theDate, LastYear)
                InNext = InStr(theDate, NextYear)
                If InPrev > 0 Or InLast > 0 Or InNext > 0 Then
                    ' Text that starts with one of these years is read as year-first, and the text
                    ' is cut at the first space, if any.
                    If InPrev = 1 Or InLast = 1 Or InNext = 1 Then
                        theStartPosition = InStr(theDate, " ")
                        If theStartPosition > 0 Then theDate = Microsoft.VisualBasic.Left(theDate, theStartPosition).Trim
                    Else
                        ' Later checks overwrite earlier ones, so when several years appear,
                        ' NextYear's position wins, then LastYear's.
                        If InPrev > 0 Then theStartPosition = InPrev
                        If InLast > 0 Then theStartPosition = InLast
                        If InNext > 0 Then theStartPosition = InNext
                        ' The cut keeps the year plus one character after it, which Trim removes
                        ' when that character is a space; "Tuesday, March 5, <year> 10" becomes
                        ' "Tuesday, March 5, <year>".
                        theDate = Microsoft.VisualBasic.Left(theDate, theStartPosition + LastYear.Length)
                    End If
                End If
                theDate = theDate.Trim
                ' Text that fails IsDate is skipped, and a CDate failure is swallowed, so a bad
                ' line adds nothing and the loop goes on.
                If IsDate(theDate) = True Then
                    Try
                        Dates.Add(CDate(theDate))
                    Catch ex As Exception

                    End Try
                End If
            End If
            theEndPosition = InStr(theJournalTail, vbCrLf)
        Loop

        Return Dates
    End Function
End Class
