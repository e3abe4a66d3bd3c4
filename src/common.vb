' Holds the application-wide shared state and helper routines: global instances for settings,
' labels, the current opportunity form and the Outlook connection, plus constants, colours and
' fonts used across forms. The routines validate multiField text by its declared type and report
' errors through an ErrorProvider and tooltips. They also compute period boundaries for booking
' dates, colour and fill list and navigator controls, convert watched, status and state strings,
' build delimited export strings, and create Outlook tasks, appointments and emails. The Outlook
' routines all share globalOutlook and log on only when it is not connected; most wrap new items
' in Redemption safe-item objects, and those that add sales details read them from
' globalOpportunity. globalDate_EndOfPeriod builds on globalDate_StartOfPeriod, and the navigator
' routines read layout from globalSettings and captions from globalLabels.
Imports System.IO
Imports Redemption
Imports Microsoft.Win32

#Region " Module common "
Module common
    ''' <summary>
    ''' globalPipeline and globalClipboard are two separate Pipeline instances, created when the
    ''' module is first used and shared project-wide.
    ''' </summary>
    Friend globalPipeline As New Pipeline
    Friend globalClipboard As New Pipeline
    ''' <summary>
    ''' Help file path is fixed to the program's own folder; globalShowHelp checks that the file
    ''' exists before opening it and shows this full path when it does not.
    ''' </summary>
    Friend globalHelpFile As String = Application.StartupPath() & "\DesktopSalesManager.chm"
    ''' <summary>
    ''' Starts as the user's Documents folder (SpecialFolder.Personal).
    ''' </summary>
    Friend globalPipelinePath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    Friend globalTemplatePath As String = Application.StartupPath

#Region " Constants "

#Region " Commbox "
    Friend Const globalDatafields As Integer = 20
    Friend Const globalSpecialFields As Integer = 60
    ''' <summary>
    ''' The field that names an opportunity in lists and navigator nodes.
    ''' </summary>
    Friend Const NameField As Integer = 1

#End Region

#Region " Watched value True/False strings "
    ''' <summary>
    ''' These two captions are what global_Is_Watched_String_Valid accepts, compared
    ''' case-insensitively; globalWatchedString2Boolean compares against the literal "watched",
    ''' which equals the lowercased true string.
    ''' </summary>
    Friend Const globalWatchedTrueString As String = "Watched"
    Friend Const globalWatchedFalseString As String = "Not Watched"
#End Region

#Region " Warning for no internet "
    Friend Const InternetWarning As String = "Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access."
#End Region

#End Region

#Region " Globals "

#Region " Global class instances "
    ''' <summary>
    ''' Declared without an instance, so it stays Nothing until some code assigns a comparer.
    ''' </summary>
    Friend JudgementComparer As IComparer
    ''' <summary>
    ''' These instances are created when the module is first used and shared project-wide; the
    ''' navigator routines read globalSettings and globalLabels, and the Bcc mail helpers read the
    ''' user's own address from globalSettings.
    ''' </summary>
    Friend globalSettings As New RegistrySettings
    Friend GlobalAddress As New clsAddress
    Friend globalLabels As New clsfieldLabels
    Friend globalStatus As New Status
    ''' <summary>
    ''' The Outlook task and appointment helpers take their subject and body text from this form's
    ''' Opportunity.
    ''' </summary>
    Friend globalOpportunity As New formOpportunity
    Friend globalEntertainment As New clsAlert_ReportProgress
#End Region

#Region " Global strings "

    ''' <summary>
    ''' Zero-padded, year-first format, so formatted strings sort in date order; in .NET custom
    ''' formats the slash is replaced by the current culture's date separator unless an invariant
    ''' culture is supplied.
    ''' </summary>
    Friend globalDateFormat As String = "yyyy/MM/dd"
    Friend delim As String = "^"
    Friend recorddelim As String = "|"

#End Region

#Region " globalOutlook "
    ''' <summary>
    ''' One Outlook connection shared by every Outlook helper here; each checks Connected and calls
    ''' Logon only when not yet connected, so the first helper used does the logon.
    ''' </summary>
    Friend globalOutlook As New cls_Outlook
#End Region

#Region " Calendars "
    Friend globalDesktop As New cls_Desktop_Storage
    Friend globalGoogle As New cls_Google
    Friend global_Appointments As New Collection
    Friend global_Appointments_Load_Was_Attempted As Boolean
#End Region

#Region " Colors "

    Friend globalListForeColor As System.Drawing.Color = Color.FromArgb(RGB(255, 255, 255))
    Friend globalListBackColor As System.Drawing.Color = Color.FromArgb(RGB(220, 220, 220))

#End Region

#Region "Fonts"

    ''' <summary>
    ''' Both fonts are regular weight; globalFontBold differs from globalFontNormal only by being 9
    ''' point instead of 8.
    ''' </summary>
    Friend globalFontBold As New System.Drawing.Font("Verdana", 9, FontStyle.Regular)
    Friend globalFontNormal As New System.Drawing.Font("Verdana", 8, FontStyle.Regular)

    Friend globalFontBoldColor As Color = Color.Navy
    Friend globalFontNormalColor As Color = Color.DarkSlateGray

#End Region

#Region "Fonts"
    Friend globalCanUsePocketPC As Boolean = False
#End Region

#End Region

#Region " Enumerations "

    ''' <summary>
    ''' Values 0 to 6 are the same indexes globalJudgementIndex returns, in the order of the bands
    ''' in globalJudgementDescription.
    ''' </summary>
    Enum JudgementDescription
        WorstPossible = 0
        VeryNegative = 1
        Negative = 2
        Neutral = 3
        Positive = 4
        VeryPositive = 5
        BestPossible = 6

    End Enum

    ''' <summary>
    ''' Where an appointment is kept.
    ''' </summary>
    Enum Calendars_Supported
        Unknown
        Desktop
        Google
        Outlook
    End Enum

#End Region

#Region " Function CheckFormat "

    ''' <summary>
    ''' Returns True when the field's text fits its Validation type and False otherwise, and, unless
    ''' the field is disabled or hidden, updates the ErrorProvider and the tooltips of the field's
    ''' textbox and combo box. Each failing rule sets the result to False and overwrites ErrMsg, so
    ''' when several characters fail, the message from the last one is shown. Validator and Tooltip
    ''' must be non-null for the reporting at the end.
    ''' </summary>
    Friend Function CheckFormat(ByVal myField As multiField, ByVal Validator As ErrorProvider, ByVal Tooltip As ToolTip) As Boolean
        Dim i As Integer
        Dim TempString As String

        Dim ErrMsg As String = ""
        Dim StringUnderTest As String = myField.Text
        Dim MyType As multiField.ValidationType = myField.Validation
        Dim Length As Integer
        Dim ATpos As Integer
        Dim ErrDesc As String
        Dim DotPos As Integer
        Dim At As Integer
        Dim Dot As Integer
        Dim NoOfPercentageCharacters As Integer
        Dim NoOfPercentageDecimalPoints As Integer
        Dim PercentageValue As Double
        Dim TestString As String

        CheckFormat = True

        ' A disabled or hidden field passes at once and returns before the reporting block, so an
        ' error icon or tooltip left from an earlier failing check stays in place.
        If Not myField.Enabled Or Not myField.Visible Then
            Return True
        End If

        ErrMsg = ""
        CheckFormat = True
        ' Empty text is valid for every type; control goes straight to the reporting block, which
        ' clears any previous error.
        If StringUnderTest = "" Then
            CheckFormat = True
        Else
            Length = Len(StringUnderTest)
            Select Case MyType
                ' Text and date fields get no format check here; they only reach the reporting
                ' block, which clears earlier errors.
                Case multiField.ValidationType.TextType, multiField.ValidationType.DateType

                Case multiField.ValidationType.EMailType

                    '
                    ' Now we need to check the format for an email address string:
                    ' Rule 1: Must contain one '@' symbol
                    ' Rule 2: Must contain at least one '.' symbol
                    '
                    ATpos = 0
                    DotPos = 0

                    AT = 0
                    Dot = 0

                    ' Counts each '@' and '.' and keeps the position of the last one of each; the
                    ' later checks use the last period only.
                    For i = 1 To Length
                        TestString = Mid(StringUnderTest, i, 1)
                        If TestString = "@" Then
                            ATpos = i
                            AT = AT + 1
                        End If
                        If TestString = "." Then
                            DotPos = i
                            Dot = Dot + 1
                        End If
                    Next i

                    If AT = 0 Then
                        CheckFormat = False
                        ErrMsg = "Email Type string does not contain a '@' symbol"
                    Else
                        If AT > 1 Then
                            CheckFormat = False
                            ErrMsg = "Email Type string contains too many '@' symbols"
                        Else
                            If Dot = 0 Then
                                CheckFormat = False
                                ErrMsg = "Email Type string must contain at least one period (.) symbol"
                            End If
                        End If
                    End If

                    If CheckFormat Then
                        If DotPos <= (ATpos + 1) Then
                            CheckFormat = False
                            ErrMsg = "Email Type string - invalid format"
                        Else
                            If Microsoft.VisualBasic.Right(StringUnderTest, 1) = "." Then
                                CheckFormat = False
                                ErrMsg = "Email Type string - invalid format"
                            End If
                        End If
                    End If

                Case multiField.ValidationType.PhoneNumberType, multiField.ValidationType.IntlPhoneNumberType

                    ' Each character is tested on its own, so the letters E, X and T in either
                    ' case are accepted anywhere and in any order; "(555) 123-4567 ext 89" passes,
                    ' while "+" or "/" fails.
                    For i = 1 To Length
                        TestString = Mid(StringUnderTest, i, 1)
                        If TestString <> " " And TestString <> "-" And TestString <> "(" And TestString <> ")" And TestString <> "E" And TestString <> "X" And TestString <> "T" And TestString <> "e" And TestString <> "x" And TestString <> "t" And TestString <> "," And TestString <> "." And (TestString < "0" Or TestString > "9") Then
                            CheckFormat = False
                            ErrMsg = "Phone Number Type string contains invalid character - only 0 through 9, space, comma, period, ( or ) allowed or EXT (for Extension)"
                        End If
                    Next i

                ' Logical types have no check here and only reach the reporting block.
                Case multiField.ValidationType.LogicalType

                Case multiField.ValidationType.LogicalYesNoType

                Case multiField.ValidationType.CurrencyType

                    ' CDec parses with the current culture, so any text it accepts, including
                    ' group separators and a leading sign, counts as valid; the caught exception
                    ' turns any rejection into the currency error.
                    Dim TestCurrency As Decimal
                    Try
                        TestCurrency = CDec(myField.Text)
                    Catch ex As Exception
                        CheckFormat = False
                        ErrMsg = "Not a valid currency amount"
                    End Try

                ' Checks characters and the period count only; signs and commas may appear
                ' anywhere. "-1,234.5" passes, "12a" fails on the character and "1.2.3" fails on
                ' the period count.
                Case multiField.ValidationType.NumericType, multiField.ValidationType.CurrencyType

                    DotPos = 0
                    If MyType = multiField.ValidationType.NumericType Then
                        ErrDesc = "Numeric Type "
                    Else
                        ErrDesc = "Currency Type "
                    End If
                    ' In this loop DotPos counts periods instead of holding a position.
                    For i = 1 To Length
                        TestString = Mid(StringUnderTest, i, 1)
                        If TestString <> "-" And TestString <> "." And TestString <> "," And (TestString < "0" Or TestString > "9") Then
                            CheckFormat = False
                            ErrMsg = ErrDesc & "string contains invalid character - only 0 through 9, -, comma or period allowed"
                        Else
                            If TestString = "." Then
                                DotPos = DotPos + 1
                            End If
                        End If
                    Next i

                    If CheckFormat Then
                        If DotPos > 1 Then
                            CheckFormat = False
                            ErrMsg = ErrDesc & "string contains more than one period"
                        End If
                    End If

                Case multiField.ValidationType.PercentageType

                    ' Counts '%' characters and periods while checking that every character is a
                    ' digit, '.' or '%'. A minus sign is rejected here, so negative values fail at
                    ' this stage and the range test below only needs the upper bound.
                    NoOfPercentageCharacters = 0
                    NoOfPercentageDecimalPoints = 0
                    TempString = ""
                    Dim PercentagePosition As Integer = 0
                    For i = 1 To Length
                        TestString = Mid(StringUnderTest, i, 1)
                        If TestString <> "%" And TestString <> "." And (TestString < "0" Or TestString > "9") Then
                            CheckFormat = False
                            ErrMsg = "Percentage Type string contains invalid character - only 0 through 9, period or % allowed"
                        Else
                            If TestString = "%" Then
                                NoOfPercentageCharacters = NoOfPercentageCharacters + 1
                            End If
                            If TestString = "." Then
                                NoOfPercentageDecimalPoints = NoOfPercentageDecimalPoints + 1
                                PercentagePosition = i
                            End If
                        End If
                    Next i
                    If CheckFormat Then
                        If NoOfPercentageCharacters > 1 Then
                            CheckFormat = False
                            ErrMsg = "Percentage Type string contains more than one % character"
                        ElseIf NoOfPercentageDecimalPoints > 1 Then
                            CheckFormat = False
                            ErrMsg = "Percanteg Type string contains more than one period"
                        End If
                    End If
                    ' With one '%', it must be the last character and Val reads the text before
                    ' it; without one, Val reads the whole text. "50.5%" gives 50.5 and passes,
                    ' "5%0" fails on the position rule and "101" fails the range test; a lone "%"
                    ' gives Val("") = 0 and passes.
                    If CheckFormat Then
                        If NoOfPercentageCharacters = 1 Then
                            If (Microsoft.VisualBasic.Right(StringUnderTest, 1)) <> "%" Then
                                CheckFormat = False
                                ErrMsg = "Percentage Type string must have the % character at the end of the string"
                            Else
                                PercentageValue = Val(Microsoft.VisualBasic.Left(StringUnderTest, Length - 1))
                            End If
                        Else
                            PercentageValue = Val(StringUnderTest)
                        End If
                        If CheckFormat Then
                            If PercentageValue > 100 Then
                                CheckFormat = False
                                ErrMsg = "Percentage Type string must be >= 0% and <= 100%"
                            End If
                        End If
                    End If
                Case Else
            End Select
        End If
        ' Only the tips set for this field are cleared; other fields on this ToolTip component keep
        ' theirs.
        If CheckFormat Then
            Validator.SetError(myField, "")
            Tooltip.SetToolTip(myField.myTextbox, "")
            Tooltip.SetToolTip(myField.myComboBox, "")
        Else
            ' On failure the same message goes to the ErrorProvider icon and to the tooltips of
            ' both inner controls.
            Validator.SetError(myField, ErrMsg)

            Tooltip.SetToolTip(myField.myTextbox, ErrMsg)
            Tooltip.SetToolTip(myField.myComboBox, ErrMsg)
        End If

    End Function

#End Region

#Region " globalDate_StartOfPeriod() and globalDate_EndOfPeriod() "

    ''' <summary>
    ''' Returns the first moment of the period that contains OriginalDate: each case steps back a
    ''' number of days or adds quarters to the year start, then the time of day is removed. Periods
    ''' are calendar-based: weeks start on Sunday and quarters on the first day of months 1, 4, 7
    ''' and 10.
    ''' </summary>
    Friend Function globalDate_StartOfPeriod(ByVal OriginalDate As DateTime, ByVal period As Opportunity.BookingDateType) As DateTime
        Dim WeekDelta As Integer
        Select Case period
            Case Opportunity.BookingDateType.Day
                globalDate_StartOfPeriod = OriginalDate
            Case Opportunity.BookingDateType.Month
                ' Steps back Day - 1 days; day 17 of a month moves back 16 days to day 1.
                globalDate_StartOfPeriod = DateAdd(DateInterval.Day, -OriginalDate.Day + 1, OriginalDate)
            Case Opportunity.BookingDateType.Quarter
                ' WeekDelta holds the number of whole quarters to add to the start of the year.
                WeekDelta = 0
                Select Case OriginalDate.Month
                    Case 1, 2, 3
                        WeekDelta = 0
                    Case 4, 5, 6
                        WeekDelta = 1
                    Case 7, 8, 9
                        WeekDelta = 2
                    Case 10, 11, 12
                        WeekDelta = 3
                End Select
                ' d1 is the first day of OriginalDate's year; month 8 gives WeekDelta 2, so the
                ' result is d1 plus two quarters, the first day of month 7.
                Dim d1 As Date = DateAdd(DateInterval.Day, -OriginalDate.DayOfYear + 1, OriginalDate)
                globalDate_StartOfPeriod = DateAdd(DateInterval.Quarter, WeekDelta, d1)
            Case Opportunity.BookingDateType.Week
                ' DayOfWeek is 0 for Sunday, so a Wednesday (3) moves back three days to Sunday
                ' and a Sunday stays where it is.
                globalDate_StartOfPeriod = DateAdd(DateInterval.Day, -OriginalDate.DayOfWeek, OriginalDate)
            Case Opportunity.BookingDateType.Year
                globalDate_StartOfPeriod = DateAdd(DateInterval.Day, -OriginalDate.DayOfYear + 1, OriginalDate)
        End Select
        ' Every case keeps OriginalDate's time of day, so subtracting TimeOfDay sets the result to
        ' midnight.
        globalDate_StartOfPeriod = globalDate_StartOfPeriod.Subtract(globalDate_StartOfPeriod.TimeOfDay)
    End Function

    ''' <summary>
    ''' Returns the last minute of the period containing startDate: the period start plus one
    ''' period, less one minute. For a date in month 8 the start is day 1 of month 8, adding one
    ''' month gives midnight on day 1 of month 9, and the result is 23:59 on day 31 of month 8.
    ''' </summary>
    Public Function globalDate_EndOfPeriod(ByVal startDate As DateTime, ByVal Period As Opportunity.BookingDateType) As DateTime
        Dim SooDate As DateTime = globalDate_StartOfPeriod(startDate, Period)
        Select Case Period
            Case Opportunity.BookingDateType.Day : globalDate_EndOfPeriod = DateAdd(DateInterval.Day, 1, SooDate)
            Case Opportunity.BookingDateType.Week : globalDate_EndOfPeriod = DateAdd(DateInterval.Day, 7, SooDate)
            Case Opportunity.BookingDateType.Month : globalDate_EndOfPeriod = DateAdd(DateInterval.Month, 1, SooDate)
            Case Opportunity.BookingDateType.Quarter : globalDate_EndOfPeriod = DateAdd(DateInterval.Quarter, 1, SooDate)
            Case Opportunity.BookingDateType.Year : globalDate_EndOfPeriod = DateAdd(DateInterval.Year, 1, SooDate)
        End Select
        ' Subtracting one minute turns the start of the next period into 23:59:00 of this period's
        ' last day; a time after 23:59:00 on that day is later than the returned value.
        globalDate_EndOfPeriod = DateAdd(DateInterval.Minute, -1, globalDate_EndOfPeriod)
    End Function

#End Region

#Region " ListColorize() "
    ''' <summary>
    ''' Paints alternate rows: the first, third and every further odd row get the list back colour
    ''' (Cornsilk for archives) and the others white. Colours are set on the items themselves, so
    ''' after items are added, removed or re-sorted the alternation holds only if this is called
    ''' again.
    ''' </summary>
    Friend Sub ListColorize(ByVal ListControl As System.Windows.Forms.ListView, ByVal IsArchive As Boolean)
        Dim isC1 As Boolean = True
        Dim thisColor As Color = globalListBackColor
        Dim SI As System.Windows.Forms.ListViewItem

        If IsArchive Then thisColor = Color.Cornsilk

        For Each SI In ListControl.Items
            If isC1 Then
                SI.BackColor = thisColor
            Else
                SI.BackColor = Color.White
            End If
            isC1 = Not isC1
        Next
        SI = Nothing

    End Sub
#End Region

#Region " globalShowHelp() "

    ''' <summary>
    ''' Opens the compiled help file with the given navigator; when the file is missing the user
    ''' gets a message naming its path and nothing else happens.
    ''' </summary>
    Friend Sub globalShowHelp(ByVal Parent As Control, ByVal openAs As HelpNavigator, ByVal theKeyword As String)

        Dim theHelpFile As String = globalHelpFile

        If Not File.Exists(theHelpFile) Then
            MessageBox.Show("Could not find the help file " & theHelpFile, "Help...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' theKeyword is used only for KeywordIndex and Topic; Find gets an empty search string,
        ' and any other HelpNavigator value opens nothing.
        Select Case openAs
            Case HelpNavigator.Index
                Help.ShowHelp(Parent, theHelpFile, HelpNavigator.Index)
            Case HelpNavigator.TableOfContents
                Help.ShowHelp(Parent, theHelpFile, HelpNavigator.TableOfContents)
            Case HelpNavigator.KeywordIndex
                Help.ShowHelp(Parent, theHelpFile, HelpNavigator.KeywordIndex, theKeyword)
            Case HelpNavigator.Find
                Help.ShowHelp(Parent, theHelpFile, HelpNavigator.Find, "")
            Case HelpNavigator.Topic
                Help.ShowHelp(Parent, theHelpFile, HelpNavigator.Topic, theKeyword)
        End Select

    End Sub

#End Region

#Region "globalSafeDelete() "
    ''' <summary>
    ''' Deletes the file and ignores any exception, so callers get no indication of whether the file
    ''' was removed.
    ''' </summary>
    Friend Sub globalSafeDelete(ByVal FileName As String)
        Try
            File.Delete(FileName)
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "globalWebsite() "

    ''' <summary>
    ''' Process.Start hands the URL to the shell, which opens it with the default handler; any
    ''' failure is shown to the user together with the URL and not rethrown.
    ''' </summary>
    Friend Sub globalWebsite(ByVal theFullURL As String)
        Try
            System.Diagnostics.Process.Start(theFullURL)

        Catch ex As Exception
            MessageBox.Show(ex.Message & ". URL: " & theFullURL, "Open URL....", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

    End Sub

#End Region

#Region " global_IsPocketPCSafe() "
    ''' <summary>
    ''' Returns True when the registry key under HKEY_LOCAL_MACHINE exists; when it is absent
    ''' OpenSubKey returns Nothing and the result stays False.
    ''' </summary>
    Friend Function global_IsPocketPCSafe() As Boolean
        '
        ' look if Microsoft ActiveSync or Windows Mobile Device Center has been installed. 
        '
        global_IsPocketPCSafe = False
        ' Only the existence of the key decides the result; none of its values are read. The key
        ' is opened read-only.
        Dim theKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows CE Services", False)
        If Not theKey Is Nothing Then
            global_IsPocketPCSafe = True
        End If

    End Function

#End Region

#Region " globalWatchedString2Boolean() "
    ''' <summary>
    ''' Case-insensitive: "WATCHED" gives True, while "Not Watched" and any other text give False.
    ''' The argument must not be Nothing, since ToLower is called on it.
    ''' </summary>
    Friend Function globalWatchedString2Boolean(ByVal theWatchStriing As String) As Boolean
        '
        ' Takes a WatchedString and converts it into it's boolean version
        '
        globalWatchedString2Boolean = False
        If theWatchStriing.ToLower = "watched" Then
            globalWatchedString2Boolean = True
        End If

    End Function

#End Region

#Region " global_Is_Watched_String_Valid() "
    ''' <summary>
    ''' Both sides are lowercased, so "not watched" and "NOT WATCHED" are valid, while surrounding
    ''' spaces make a value invalid.
    ''' </summary>
    Friend Function global_Is_Watched_String_Valid(ByVal TheValue As String) As Boolean
        '
        ' Returns true if the TheValue string conforms to one of either "watched" or "Not watched"
        '
        Dim tString As String = TheValue.ToLower
        global_Is_Watched_String_Valid = False
        If tString = globalWatchedTrueString.ToLower Or tString = globalWatchedFalseString.ToLower Then
            global_Is_Watched_String_Valid = True
        End If

    End Function

#End Region

#Region " global_Is_Status_String_Valid() "
    ''' <summary>
    ''' Case-insensitive check against the state words globalStateFromString maps, plus "unknown";
    ''' any text that fails here would map to Unknown there.
    ''' </summary>
    Friend Function global_Is_Status_String_Valid(ByVal TheString As String) As Boolean
        '
        ' Returns true if the Value string conforms to one of either "unknown", "Engaged", "contract", "won", "lost" or "postponed"
        '
        global_Is_Status_String_Valid = False
        Select Case TheString.ToLower
            Case "unknown", "engaged", "contract", "won", "lost", "postponed"
                global_Is_Status_String_Valid = True
        End Select

    End Function
#End Region

#Region " globalReportName2Question() "
    ''' <summary>
    ''' Turns a report file path into a display title: the file name without extension, with '?'
    ''' added when it contains a question word, and with the folder group in parentheses when
    ''' AddGroup is True. For "Who Won.rpt" in folder Reports\Sales under the program folder, the
    ''' result is "Who Won? (Reports Sales)".
    ''' </summary>
    Function globalReportName2Question(ByVal theReportFileNameAndPath As String, ByVal AddGroup As Boolean) As String
        Dim theString As String
        theString = System.IO.Path.GetFileNameWithoutExtension(theReportFileNameAndPath)
        ' HasGot matches substrings, ignoring case, so a question word only has to appear inside
        ' the name, not stand alone as a word.
        If HasGot(theString, "who") Or HasGot(theString, "what") Or HasGot(theString, "why") Or HasGot(theString, "how") Or HasGot(theString, "when") Or HasGot(theString, "where") Or HasGot(theString, "which") Then
            theString = theString & "?"
        End If
        If AddGroup Then
            theString = theString & " (" & globalReportName2Group(theReportFileNameAndPath) & ")"
        End If
        Return theString

    End Function
    ''' <summary>
    ''' InStr returns a 1-based position or 0, so any value above 0 means found; both strings are
    ''' lowercased first.
    ''' </summary>
    Private Function HasGot(ByVal theSourceStr As String, ByVal theFindStr As String) As Boolean
        HasGot = False
        If InStr(theSourceStr.ToLower, theFindStr.ToLower) > 0 Then
            HasGot = True
        End If
    End Function
    ''' <summary>
    ''' Builds the group text from the report's folder: the program's folder is removed from the
    ''' path, directory separators become spaces and leading spaces are trimmed. Nothing or empty
    ''' input gives an empty string.
    ''' </summary>
    Private Function globalReportName2Group(ByVal theName As String) As String
        Dim theString As String = ""

        If Not theName Is Nothing AndAlso theName.Length > 0 Then
            theString = System.IO.Path.GetDirectoryName(theName)
            Dim theAppPath As String = Application.ExecutablePath
            theAppPath = System.IO.Path.GetDirectoryName(theAppPath)
            ' Replace removes the program folder wherever it occurs, and the match is
            ' case-sensitive; a report outside that folder keeps its whole path, with separators
            ' turned into spaces.
            theString = theString.Replace(theAppPath, "")
            Dim theSeparator As String = System.IO.Path.DirectorySeparatorChar
            theString = theString.Replace(theSeparator, " ")
            theString = theString.TrimStart(" "c)
            theString.TrimEnd(" "c)
        End If

        Return theString
    End Function

#End Region

#Region " globalStateFromString() "
    ''' <summary>
    ''' Converts a string represenatiotion of an opportunity 
    ''' state into an <em>Opportunity.OpportunityState</em>; e.g.
    ''' "won" becomes <em>Opportunity.OpportunityState.Won</em>, etc
    ''' </summary>
    ''' <param name="theString">State as a string</param>
    ''' <returns>State as an <em>Opportunity.OpportunityState</em></returns>
    ''' <remarks></remarks>
    Friend Function globalStateFromString(ByVal theString As String) As Opportunity.OpportunityState

        ' Case-insensitive mapping; unrecognised text, including "unknown", yields Unknown. The
        ' argument must not be Nothing, since ToLower is called on it.
        globalStateFromString = Opportunity.OpportunityState.Unknown
        Select Case theString.ToLower
            Case "won"
                globalStateFromString = Opportunity.OpportunityState.Won
            Case "lost"
                globalStateFromString = Opportunity.OpportunityState.Lost
            Case "engaged"
                globalStateFromString = Opportunity.OpportunityState.Engaged
            Case "postponed"
                globalStateFromString = Opportunity.OpportunityState.Postponed
            Case "contract"
                globalStateFromString = Opportunity.OpportunityState.Contract
            Case Else
                globalStateFromString = Opportunity.OpportunityState.Unknown
        End Select

    End Function
#End Region

#Region " globalSetup_Navigator() "

    ''' <summary>
    ''' Rebuilds the navigator groups from the settings: the fixed Dashboard and Pipeline groups
    ''' first when enabled, then the field groups in the saved order, selecting the group whose
    ''' caption equals NavigationSelectedGroup.
    ''' </summary>
    Friend Sub globalSetUpNavigation(ByVal theNavigator As PureComponents.Navigator.Navigator)
        '
        ' Set up the explorer bar
        '
        Dim NavGroup As PureComponents.Navigator.Group
        ' Every existing group has its panel removed, then the group list is emptied, so each call
        ' starts from no groups.
        For Each NavGroup In theNavigator.Groups
            NavGroup.RemovePanel()
        Next
        theNavigator.Groups.Clear()
        Dim Index As Integer
        Dim GroupName As String
        Dim GroupVisible As Boolean
        Dim GroupLabelIndex As Integer

        If globalSettings.NavigationDashboard Then
            NavGroup = theNavigator.Groups.Add("Dashboard")
        End If
        If globalSettings.NavigationPipeline Then
            NavGroup = theNavigator.Groups.Add("Pipeline")
        End If

        ' Walks 80 order positions; NavigationOrder maps each position to a field label index, and
        ' that index selects both the caption and the visibility flag. Hidden fields add no group,
        ' so the visible ones appear in saved order with no gaps.
        For Index = 1 To 80
            GroupLabelIndex = globalSettings.NavigationOrder(Index)
            GroupName = globalLabels.Label(GroupLabelIndex)
            GroupVisible = globalSettings.NavigationVisible(GroupLabelIndex)
            If GroupVisible Then
                NavGroup = theNavigator.Groups.Add(GroupName)
                If GroupName = globalSettings.NavigationSelectedGroup Then
                    NavGroup.IsSelected = True
                End If
            End If
        Next Index

    End Sub

    ''' <summary>
    ''' Fields can share a caption (Stage is 12 and 51): the group shown is the visible one. 0 when
    ''' no visible field has the caption.
    ''' </summary>
    Friend Function globalNavigationIndex(ByVal theGroupName As String) As Integer
        ' Scans from the highest field index down and exits at the first visible field with that
        ' caption, so the highest-numbered match wins: with Stage visible at both 12 and 51, the
        ' result is 51. When nothing matches, the For loop ends with theIndex one below its lower
        ' bound, which is 0.
        Dim theIndex As Integer
        For theIndex = globalLabels.FieldCount To 1 Step -1
            If globalSettings.NavigationVisible(theIndex) AndAlso globalLabels.Label(theIndex) = theGroupName Then Exit For
        Next
        Return theIndex
    End Function

    ''' <summary>
    ''' Chooses the group icon: 0 and -1 map to images 0 and 1, and a field index n maps to image n
    ''' + 1, so field 1 uses image 2. An index above the image count leaves ImageIndex unchanged.
    ''' </summary>
    Private Sub NavGroupIcon(ByVal theIndex As Integer, ByRef theGroup As PureComponents.Navigator.Group, ByVal theImgList As System.Windows.Forms.ImageList)
        If theIndex = 0 Then
            theGroup.ImageIndex = 0
        ElseIf theIndex = -1 Then
            theGroup.ImageIndex = 1
        Else
            If theIndex <= theImgList.Images.Count Then
                theGroup.ImageIndex = theIndex + 1
            End If
        End If
    End Sub

#End Region

#Region " global_JudgementDescription() "
    ''' <summary>
    ''' Returns a description based on a judgement value from 0 (Worst Possible) to 100 (Best Possible).
    ''' </summary>
    ''' <param name="theJudgementValue">Judgemenet value from 0 to 100</param>
    ''' <returns>Judgement description as a string</returns>
    ''' <remarks></remarks>
    Friend Function globalJudgementDescription(ByVal theJudgementValue As Integer) As String
        '
        ' Returns a description based on a judgement value from 0 (Worst Possible) to 100 (Best Possible).
        '
        Dim myJudgementDescription As String = ""
        ' Buckets the 0 to 100 score into seven bands; 55 falls in 41 To 60 and gives "Neutral".
        Select Case theJudgementValue
            Case 0 To 10 : Return "Worst Possible"
            Case 11 To 25 : Return "Very Negative"
            Case 26 To 40 : Return "Negative"
            Case 41 To 60 : Return "Neutral"
            Case 61 To 75 : Return "Positive"
            Case 76 To 90 : Return "Very Positive"
            Case 91 To 100 : Return "Best Possible"
            Case Else
        End Select
        ' Reached only for values outside 0 to 100, which get an empty string.
        Return myJudgementDescription

    End Function
    ''' <summary>
    ''' Returns the index for the richjudgment XML Judgment values based on a judgement value from 0 (Worst Possible) to 100 (Best Possible).
    ''' </summary>
    ''' <param name="theJudgementValue">Judgemenet value from 0 to 100</param>
    ''' <returns>Judgement index as an integer (0-6)</returns>
    ''' <remarks></remarks>
    Friend Function globalJudgementIndex(ByVal theJudgementValue As Integer) As Integer
        ' The 0 to 6 result follows the JudgementDescription enum order; values outside 0 to 100
        ' match no case and return this initial 0, the same as Worst Possible.
        globalJudgementIndex = 0
        Select Case theJudgementValue
            Case 0 To 10 : Return 0 '"Worst Possible"
            Case 11 To 25 : Return 1 '"Very Negative"
            Case 26 To 40 : Return 2 '"Negative"
            Case 41 To 60 : Return 3 '"Neutral"
            Case 61 To 75 : Return 4 '"Positive"
            ' Select Case uses the first matching clause, so 75 is caught by 61 To 75 above and
            ' gives 4.
            Case 75 To 90 : Return 5 '"Very Positive"
            Case 91 To 100 : Return 6 '"Best Possible"
            Case Else
        End Select
    End Function
#End Region

#Region " BuildCSVString() "
    ''' <summary>
    ''' Appends one field to an existing delimited string and returns the result; the source is not
    ''' checked, so an empty source gives a string that starts with the delimiter, e.g. ("", ",",
    ''' "x") gives ",x".
    ''' </summary>
    Public Function BuildDelimitedString(ByVal theSourceString As String, ByVal theDelimiter As String, ByVal theStringToAdd As String) As String
        '
        ' Add a csv right field to a csv string
        '
        Dim TheRecord As String = theStringToAdd
        ' Quoting applies only with a comma delimiter and only when the field contains a comma:
        ' inner quotes are doubled and the whole field is wrapped, so a, "b" becomes "a, ""b""".
        ' With any other delimiter the field is never escaped.
        If theDelimiter = "," And InStr(TheRecord, ",", CompareMethod.Text) > 0 Then
            TheRecord = """" & TheRecord.Replace("""", """""") & """"
        End If
        ' Line breaks become spaces after quoting and the field is then trimmed, so each field
        ' stays on one line; the CRLF pair is replaced first so it yields one space, not two.
        TheRecord = TheRecord.Replace(vbCrLf, " ")
        TheRecord = TheRecord.Replace(vbCr, " ")
        TheRecord = TheRecord.Replace(vbLf, " ")
        TheRecord = TheRecord.Trim
        BuildDelimitedString = theSourceString & theDelimiter & TheRecord

    End Function
    ''' <summary>
    ''' Same as the overload above, except that AllowCRLF True keeps line breaks inside the field;
    ''' trimming still strips leading and trailing whitespace, line breaks included, from an
    ''' unquoted field.
    ''' </summary>
    Public Function BuildDelimitedString(ByVal theSourceString As String, ByVal theDelimiter As String, ByVal theStringToAdd As String, ByVal AllowCRLF As Boolean) As String
        '
        ' Add a csv right field to a csv string
        '
        Dim TheRecord As String = theStringToAdd
        If theDelimiter = "," And InStr(TheRecord, ",", CompareMethod.Text) > 0 Then
            TheRecord = """" & TheRecord.Replace("""", """""") & """"
        End If
        If Not AllowCRLF Then
            TheRecord = TheRecord.Replace(vbCrLf, " ")
            TheRecord = TheRecord.Replace(vbCr, " ")
            TheRecord = TheRecord.Replace(vbLf, " ")
        End If
        TheRecord = TheRecord.Trim
        BuildDelimitedString = theSourceString & theDelimiter & TheRecord


    End Function

#End Region

#Region " Outlook "

#Region " CreateOutLookTask() "
    ''' <summary>
    ''' Opens a new, unsaved Outlook task for the current opportunity for the user to finish: the
    ''' body is the opportunity text and the subject its name field. Returns True once the task
    ''' window is shown, False when logon or item creation fails.
    ''' </summary>
    Friend Function CreateOutLookTask() As Boolean

        Dim isValid As Boolean
        Dim FullNotes As String
        Cursor.Current = Cursors.WaitCursor
        Dim mySafeTaskItem As Redemption.SafeTaskItem
        Dim myTaskItem As Object
        CreateOutLookTask = False

        ' Logs on only when not already connected; on failure the logon error is shown and the
        ' function returns the False set above.
        If Not globalOutlook.Connected Then
            isValid = globalOutlook.Logon()
            If Not isValid Then
                MessageBox.Show(globalOutlook.ErrorMessage, "Outlook Logon...Task", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If
        End If

        Try
            ' The raw task item is wrapped in a Redemption SafeTaskItem, and the body, subject and
            ' display go through that wrapper.
            myTaskItem = globalOutlook.oApp.CreateItem(OlItemType.olTaskItem)
            mySafeTaskItem = New Redemption.SafeTaskItem
            mySafeTaskItem.Item = myTaskItem
            FullNotes = globalOpportunity.Opportunity.ToString & vbCrLf & vbCrLf

            mySafeTaskItem.body = FullNotes
            ' Data(1) is the field NameField points to, the one that names the opportunity.
            mySafeTaskItem.Subject = globalOpportunity.Opportunity.Data(1)
            mySafeTaskItem.Display()
            myTaskItem = Nothing
            CreateOutLookTask = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create Outlook Task...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CreateOutLookTask = False
        End Try

        Cursor.Current = Cursors.Default

    End Function
#End Region

#Region " CreateOutlookTask(....) "
    ''' <summary>
    ''' Builds a task with the given times, subject and text, appending the opportunity details when
    ''' Include_Sales_Details is True; Save True stores it without showing it, False opens it for
    ''' the user.
    ''' </summary>
    Friend Function CreateOutLookTask(ByVal StartTime As Date, _
        ByVal EndTime As Date, _
            ByVal ReminderMinutes As Integer, ByVal Subject As String, _
            ByVal Message As String, _
            ByVal Include_Sales_Details As Boolean, ByVal Save As Boolean) As Boolean

        Dim isValid As Boolean
        Dim FullNotes As String
        Cursor.Current = Cursors.WaitCursor
        Dim mySafeTaskItem As Redemption.SafeTaskItem
        Dim myTaskItem As Object
        CreateOutLookTask = False

        If Not globalOutlook.Connected Then
            isValid = globalOutlook.Logon()
            If Not isValid Then
                MessageBox.Show(globalOutlook.ErrorMessage, "Outlook Logon...Task", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If
        End If

        Try
            myTaskItem = globalOutlook.oApp.CreateItem(OlItemType.olTaskItem)
            mySafeTaskItem = New Redemption.SafeTaskItem
            mySafeTaskItem.Item = myTaskItem
            FullNotes = Message & vbCrLf
            If Include_Sales_Details Then
                FullNotes = FullNotes & globalOpportunity.Opportunity.ToString & vbCrLf
            End If
            mySafeTaskItem.body = FullNotes
            mySafeTaskItem.Subject = Subject

            mySafeTaskItem.startdate = StartTime
            mySafeTaskItem.duedate = EndTime

            ' The reminder fires ReminderMinutes before StartTime: a 10:00 start with 15 minutes
            ' gives 9:45. Zero or negative minutes leave the reminder unset.
            If ReminderMinutes > 0 Then
                mySafeTaskItem.ReminderSet = True
                mySafeTaskItem.ReminderTime = DateAdd(DateInterval.Minute, -ReminderMinutes, StartTime)

            End If

            If Save Then
                mySafeTaskItem.save()
            Else
                mySafeTaskItem.Display()
            End If
            mySafeTaskItem = Nothing
            CreateOutLookTask = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create Outlook Task...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CreateOutLookTask = False
        End Try

        Cursor.Current = Cursors.Default

    End Function
#End Region

#Region " CreateOutlookAppointment() "
    ''' <summary>
    ''' Opens a new, unsaved appointment filled with the current opportunity, using the Outlook item
    ''' directly through late binding rather than a Redemption wrapper.
    ''' </summary>
    Friend Function CreateOutlookAppointment() As Boolean
        Dim isValid As Boolean

        If Not globalOutlook.Connected Then
            isValid = globalOutlook.Logon()
            If Not isValid Then
                MessageBox.Show(globalOutlook.ErrorMessage, "Outlook Logon...Appointment", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Exit Function before any assignment returns False, the default for Boolean.
                Exit Function
            End If
        End If

        Cursor.Current = Cursors.Default

        Dim MySappt As Object, Sappt As Object, str As String

        CreateOutlookAppointment = False
        Try
            MySappt = globalOutlook.oNS.GetDefaultFolder(OlDefaultFolders.olFolderCalendar)
            Sappt = globalOutlook.oApp.CreateItem(OlItemType.olAppointmentItem)
            str = ""
            str = globalOpportunity.Opportunity.ToString & vbCrLf & vbCrLf
            ' Sappt is typed Object, so these members are resolved at run time; a wrong member
            ' name fails only when the line runs and is then caught below.
            Sappt.Body = str
            Sappt.subject = globalOpportunity.Opportunity.Data(1)
            Sappt.Display()
            MySappt = Nothing
            Sappt = Nothing
            CreateOutlookAppointment = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create Outlook Appointment...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CreateOutlookAppointment = False
        End Try

        Cursor.Current = Cursors.Default
    End Function
#End Region

#Region "CreateOutlookAppointment(ByVal theStartTime As Date) "
    ''' <summary>
    ''' Creates an appointment through a Redemption SafeAppointmentItem with explicit start, end,
    ''' location and text, appending the opportunity details when Include_Sales_Details is True.
    ''' Save True stores it silently, False opens it for the user.
    ''' </summary>
    Friend Function CreateOutlookAppointment(ByVal StartTime As Date, ByVal EndTime As Date, ByVal ReminderMinutes As Integer, ByVal Subject As String, ByVal Location As String, ByVal Message As String, ByVal Include_Sales_Details As Boolean, ByVal Save As Boolean) As Boolean
        Dim isValid As Boolean
        '
        ' Create an Outlook appointment
        '
        If Not globalOutlook.Connected Then
            isValid = globalOutlook.Logon()
            If Not isValid Then
                MessageBox.Show(globalOutlook.ErrorMessage, "Outlook Logon...Appointment", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If
        End If

        Cursor.Current = Cursors.Default

        Dim MySappt As Object, Sappt As Object, str As String

        CreateOutlookAppointment = False
        Try
            MySappt = globalOutlook.oNS.GetDefaultFolder(OlDefaultFolders.olFolderCalendar)
            Sappt = globalOutlook.oApp.CreateItem(OlItemType.olAppointmentItem)
            Dim SafeAppointment As New Redemption.SafeAppointmentItem
            SafeAppointment.Item = Sappt
            str = Message & vbCrLf
            If Include_Sales_Details Then
                str = str & globalOpportunity.Opportunity.ToString & vbCrLf & vbCrLf
            End If
            SafeAppointment.body = str
            SafeAppointment.Subject = Subject
            SafeAppointment.location = Location
            SafeAppointment.Start = StartTime
            SafeAppointment.End = EndTime
            ' ReminderMinutesBeforeStart takes the offset directly, unlike the task overload,
            ' which computes a reminder time; zero or less leaves no reminder.
            If ReminderMinutes > 0 Then
                SafeAppointment.ReminderSet = True
                SafeAppointment.ReminderMinutesBeforeStart = ReminderMinutes
            End If
            If Save Then
                SafeAppointment.Save()
            Else
                SafeAppointment.Display()
            End If

            MySappt = Nothing
            Sappt = Nothing
            CreateOutlookAppointment = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create Outlook Appointment...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CreateOutlookAppointment = False

        End Try

        Cursor.Current = Cursors.Default


    End Function
#End Region

#Region " CreateEmail() "
    ''' <summary>
    ''' Opens a new mail addressed to theAddress, using the Outlook item directly. With
    ''' useBccAddress the To line holds the user's own address from settings and theAddress goes to
    ''' Bcc, so recipients do not see one another; an empty address leaves both lines blank.
    ''' </summary>
    Friend Function CreateEmail(ByVal theAddress As String, ByVal useBccAddress As Boolean) As Boolean

        Dim isValid As Boolean
        If Not globalOutlook.Connected Then
            isValid = globalOutlook.Logon()
            If Not isValid Then
                MessageBox.Show(globalOutlook.ErrorMessage, "Outlook Logon...Email", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If
        End If

        Cursor.Current = Cursors.Default

        Dim myOLFolder As Object, myOLItem As Object
        CreateEmail = False
        Try
            myOLFolder = globalOutlook.oNS.GetDefaultFolder(OlDefaultFolders.olFolderOutbox)
            myOLItem = globalOutlook.oApp.CreateItem(OlItemType.olMailItem)
            If theAddress.Length > 0 Then
                If useBccAddress Then
                    myOLItem.to = globalSettings.UserInfo.Email
                    myOLItem.bcc = theAddress
                Else
                    myOLItem.To = theAddress
                End If

            End If
            ' Display shows the message for the user to write and send; nothing is sent here.
            myOLItem.Display()

            myOLFolder = Nothing
            myOLItem = Nothing
            CreateEmail = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create Outlook Email...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CreateEmail = False
        End Try

        Cursor.Current = Cursors.Default

    End Function
#End Region

#Region " CreateEmail(...) it has a text body  "
    ''' <summary>
    ''' Same addressing as the overload above, but through a late-bound Redemption SafeMailItem
    ''' created by its COM ProgID, with subject and plain-text body set; Send True sends at once,
    ''' False opens the message.
    ''' </summary>
    Friend Function CreateEmail(ByVal theAddress As String, ByVal Subject As String, ByVal Body As String, ByVal useBccAddress As Boolean, ByVal Send As Boolean) As Boolean

        Dim isValid As Boolean
        If Not globalOutlook.Connected Then
            isValid = globalOutlook.Logon()
            If Not isValid Then
                MessageBox.Show(globalOutlook.ErrorMessage, "Outlook Logon...Email", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If
        End If

        Cursor.Current = Cursors.Default

        Dim myOLFolder As Object, myOLItem As Object
        CreateEmail = False

        Try
            myOLFolder = globalOutlook.oNS.GetDefaultFolder(OlDefaultFolders.olFolderOutbox)
            myOLItem = globalOutlook.oApp.CreateItem(OlItemType.olMailItem)

            Dim SAFEMailItem As Object = CreateObject("Redemption.SafeMailItem")
            SAFEMailItem.Item = myOLItem

            If theAddress.Length > 0 Then
                If useBccAddress Then
                    SAFEMailItem.to = globalSettings.UserInfo.Email
                    SAFEMailItem.bcc = theAddress
                Else
                    SAFEMailItem.To = theAddress
                End If
            End If

            ' Recipients are resolved against the address book after addressing and before the
            ' message is sent or shown.
            SAFEMailItem.Recipients.ResolveAll()

            SAFEMailItem.Subject = Subject
            SAFEMailItem.Body = Body

            ' body not formatted
            If Send Then
                SAFEMailItem.send()
            Else
                SAFEMailItem.Display()
            End If

            myOLFolder = Nothing
            myOLItem = Nothing
            CreateEmail = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create Email...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CreateEmail = False

        End Try

        Cursor.Current = Cursors.Default

    End Function
#End Region

#Region " Create(Email(string, CC, Bcc, Subject, TextBody, HTMLBody "
    ''' <summary>
    ''' To, CC and Bcc are set exactly as given, with no substitution of the user's address; the
    ''' plain-text body is always set and the HTML body only when it is non-empty.
    ''' </summary>
    Friend Function CreateEmail(ByVal theAddress As String, ByVal CC As String, ByVal Bcc As String, ByVal Subject As String, ByVal TextBody As String, ByVal HTMLBody As String, ByVal Send As Boolean) As Boolean

        Dim isValid As Boolean
        If Not globalOutlook.Connected Then
            isValid = globalOutlook.Logon()
            If Not isValid Then
                MessageBox.Show(globalOutlook.ErrorMessage, "Outlook Logon...Email", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If
        End If

        Cursor.Current = Cursors.Default

        Dim myOLFolder As Object, myOLItem As Object
        CreateEmail = False

        Try
            myOLFolder = globalOutlook.oNS.GetDefaultFolder(OlDefaultFolders.olFolderOutbox)
            myOLItem = globalOutlook.oApp.CreateItem(OlItemType.olMailItem)

            Dim SAFEMailItem As Object = CreateObject("Redemption.SafeMailItem")
            SAFEMailItem.Item = myOLItem

            SAFEMailItem.to = theAddress
            SAFEMailItem.cc = CC
            SAFEMailItem.bcc = Bcc


            SAFEMailItem.Recipients.ResolveAll()

            SAFEMailItem.Subject = Subject
            SAFEMailItem.Body = TextBody
            ' HTMLBody is assigned after Body, so a non-empty HTML body replaces the plain text as
            ' the message format.
            If Not String.IsNullOrEmpty(HTMLBody) Then
                SAFEMailItem.HTMLBody = HTMLBody
            End If
            If Send Then
                SAFEMailItem.send()
            Else
                SAFEMailItem.Display()
            End If

            myOLFolder = Nothing
            myOLItem = Nothing
            CreateEmail = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create Email...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CreateEmail = False

        End Try

        Cursor.Current = Cursors.Default

    End Function
#End Region

#End Region

End Module

#End Region
