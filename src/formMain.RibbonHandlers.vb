' Handles the main window's ribbon and menu clicks, and most handlers follow one of two patterns.
' In the first, a handler changes a shared setting in globalSettings (navigation groups, column
' layout, which date to filter on) or a filter control (status checkboxes, begin and end date
' pickers, search box), then calls Refresh_All_Child_Windows so every open MDI child redraws. In
' the second, a handler only passes a command string to OpportunityAction or ShowReport. All
' date-range buttons compute a start and an end and go through _SetDateControls. That method
' raises IgnoreDateClicks so the pickers' ValueChanged handler does not refresh while both values
' change, then updates the range label and refreshes once. IgnoreStatusChecks does the same job
' for the status checkboxes, and Filter_Ignore on each formMDIMaster child is cleared by the
' filter Refresh button.
Option Explicit On

Imports Desktop_Sales_Manager.Opportunity
Imports DevComponents.DotNetBar

'--------------------------
'	Pipeline Menu Actions
'--------------------------

Partial Public Class formMain
    Inherits System.Windows.Forms.Form


#Region " Tools Tab Menu Actions "

  ''' <summary>
  ''' The two navigation flags and the selected group are set to their defaults first, then
  ''' NavigationSettingsReset is called. Every child then redraws so the restored category views
  ''' show at once.
  ''' </summary>
  Private Sub rbtn_Tools_Cat_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Tools_Cat_Reset.Click

    ' -------------------------------------------------------
    '		Reset all the category views to all being shown.
    ' -------------------------------------------------------

    globalSettings.NavigationPipeline = True
    globalSettings.NavigationDashboard = True
    globalSettings.NavigationSelectedGroup = "Dashboard"
    globalSettings.NavigationSettingsReset()

    Refresh_All_Child_Windows()

  End Sub

  Private Sub rbtn_Tools_Config_ShowDashboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Tools_Config_ShowDashboard.Click

    ' The bar is looked up by the name "dockDashboard", so that name must match a bar in barMgr.
    ' Visibility is inverted on each click.
    barMgr.Bars("dockDashboard").Visible = Not (barMgr.Bars("dockDashboard").Visible)
    ' DashboardRefresh runs only when the bar has just become visible, so a hidden dashboard is
    ' not recomputed and is brought up to date when it is shown again.
    If barMgr.Bars("dockDashboard").Visible Then
      DashboardRefresh()
    End If

  End Sub


  ''' <summary>
  ''' Each hide/show pair here calls the same globalSettings method with False or True for one
  ''' column group, then refreshes all children so the grids redraw with the new column set.
  ''' </summary>
  Private Sub rdbtn_Tools_Col_Data_Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rdbtn_Tools_Col_Data_Hide.Click

    globalSettings.Column_Visible_Data(False)
    Refresh_All_Child_Windows()

  End Sub


  Private Sub rdbtn_Tools_Col_Data_Show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rdbtn_Tools_Col_Data_Show.Click

    globalSettings.Column_Visible_Data(True)
    Refresh_All_Child_Windows()

  End Sub


  ''' <summary>
  ''' Same pattern as the data column pair above, applied to the properties column group.
  ''' </summary>
  Private Sub rdbtn_Tools_Col_Prop_Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rdbtn_Tools_Col_Prop_Hide.Click

    globalSettings.Column_Visible_Properties(False)
    Refresh_All_Child_Windows()

  End Sub


  Private Sub rdbtn_Tools_Col_Prop_Show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rdbtn_Tools_Col_Prop_Show.Click

    globalSettings.Column_Visible_Properties(True)
    Refresh_All_Child_Windows()

  End Sub


  Private Sub rdbtn_Tools_Col_ShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rdbtn_Tools_Col_ShowAll.Click

    ' ColumnReset puts the column settings back in one call instead of toggling each group, and
    ' the single refresh follows.
    globalSettings.ColumnReset()

    Refresh_All_Child_Windows()

  End Sub
  ''' <summary>
  ''' One handler serves both the Tools tab button and the matching Opp tab button, so both ribbons
  ''' give the same layout. The numbers are column indices passed unchanged to Column_Move_To_Start.
  ''' </summary>
  Private Sub rbtn_Tools_Col_Sales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles rbtn_Tools_Col_Sales.Click,
  rbtn_Opp_Col_Sales.Click

    globalSettings.Column_Move_To_Start(36)
    Refresh_All_Child_Windows()

  End Sub

  Private Sub rbtn_Tools_Col_Sales_Revenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles rbtn_Tools_Col_Sales_Revenue.Click,
  rbtn_Opp_Col_Sales_Rev.Click

    ' The calls run in reverse of the wanted left-to-right order. With each column moved to the
    ' start in turn, the one moved last ends up leftmost: this sequence leaves 36 first and 21
    ' second.
    globalSettings.Column_Move_To_Start(21)
    globalSettings.Column_Move_To_Start(36)
    Refresh_All_Child_Windows()

  End Sub

  Private Sub rbtn_Tools_Col_Sales_Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles rbtn_Tools_Col_Sales_Status.Click,
  rbtn_Opp_Col_Sales_Status.Click

    ' Same reverse-order rule: 55 is moved first, so it ends up right after 36.
    globalSettings.Column_Move_To_Start(55)
    globalSettings.Column_Move_To_Start(36)
    Refresh_All_Child_Windows()

  End Sub
  Private Sub rbtn_Tools_Col_Month_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles rbtn_Tools_Col_Month.Click,
  rbtn_Opp_Col_Month.Click

    globalSettings.Column_Move_To_Start(24)
    Refresh_All_Child_Windows()

  End Sub

  Private Sub rbtn_Tools_Col_Month_Rev_Probability_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles rbtn_Tools_Col_Month_Rev_Probability.Click,
  rbtn_Opp_Col_Month_Rev_Prob.Click

    ' Traced through: after 52 the front is 52; after 21 it is 21, 52; after 24 it is 24, 21, 52.
    globalSettings.Column_Move_To_Start(52)
    globalSettings.Column_Move_To_Start(21)
    globalSettings.Column_Move_To_Start(24)
    Refresh_All_Child_Windows()

  End Sub

  Private Sub rbtn_Tools_Col_Month_BookDate_Rev_Probability_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles rbtn_Tools_Col_Month_BookDate_Rev_Probability.Click,
  rbtn_Opp_Col_Month_Book_Rev_Prob.Click

    ' Four moves give the front order 24, 47, 21, 52. Inserting a column means placing its call at
    ' the matching point in this reverse sequence.
    globalSettings.Column_Move_To_Start(52)
    globalSettings.Column_Move_To_Start(21)
    globalSettings.Column_Move_To_Start(47)
    globalSettings.Column_Move_To_Start(24)
    Refresh_All_Child_Windows()

  End Sub

  Private Sub rbtn_Tools_Col_Probability_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles rbtn_Tools_Col_Probability.Click,
   rbtn_Opp_Col_Probability.Click

    globalSettings.Column_Move_To_Start(52)
    Refresh_All_Child_Windows()

  End Sub

#End Region

  ''' <summary>
  ''' Every Deals report button shares this handler. The sender is cast to a DotNetBar BaseItem so
  ''' ShowReport knows which item was clicked, and "Deals" names the report group. Each item in the
  ''' Handles list must be a BaseItem, and a new report button must be added to this list to be
  ''' reachable.
  ''' </summary>
  Private Sub rbtn_Reports_Deals_Active_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_Reports_Deals_PastDue.Click, rbtn_Reports_Deals_Overview.Click, rbtn_Reports_Deals_BigDeals.Click, rbtn_Reports_Deals_Active.Click, rbtn_Reports_Deals_Close.Click, rbtn_Reports_Deals_DealSheets.Click, rbtn_Reports_Deals_Contacts.Click, rbtn_Reports_Deals_Journal.Click

    ShowReport(CType(sender, BaseItem), "Deals")

  End Sub

  ''' <summary>
  ''' Same dispatch as the Deals handler, with group "Forecast".
  ''' </summary>
  Private Sub rbtn_Reports_Forecast_Bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Reports_Forecast_Revenue.Click, rbtn_Reports_Forecast_Month.Click, rbtn_Reports_Forecast_Timing.Click, rbtn_Reports_Forecast_Bar.Click, rbtn_Reports_Forecast_Pie.Click, rbtn_Reports_Forecast_Radar.Click

    ShowReport(CType(sender, BaseItem), "Forecast")

  End Sub

  ''' <summary>
  ''' Same dispatch, with group "Analysis".
  ''' </summary>
  Private Sub rbtn_Reports_Analysis_SummaryAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Reports_Analysis_SummaryAnalysis.Click, rbtn_Reports_Analysis_SalesCycle.Click, rbtn_Reports_Analysis_Winning.Click, rbtn_Reports_Analysis_Advantage.Click, rbtn_Reports_Analysis_Selling.Click, rbtn_Reports_Analysis_Selling_Competitors.Click, rbtn_Reports_Analysis_Offering.Click, rbtn_Reports_Analysis_OfferingCompetitors.Click

    ShowReport(CType(sender, BaseItem), "Analysis")

  End Sub

  ''' <summary>
  ''' Same dispatch, with group "Executive".
  ''' </summary>
  Private Sub rbtn_Reports_Executive_Active_Age_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Reports_Executive_Revenue.Click, rbtn_Reports_Executive_Revenue_Month.Click, rbtn_Reports_Executive_BigDeals.Click, rbtn_Reports_Executive_WinLoss_MTD.Click, rbtn_Reports_Executive_WinLoss_QTD.Click, rbtn_Reports_Executive_WinLoss_LastMonth.Click, rbtn_Reports_Executive_WinLoss_LastQtr.Click, rbtn_Reports_Executive_PastDue.Click, rbtn_Reports_Executive_Close.Click, rbtn_Reports_Executive_SalesCycle.Click, rbtn_Reports_Executive_Active_Age.Click, rbtn_Reports_Executive_Close_Days.Click, rbtn_Reports_Executive_Advantage.Click

    ShowReport(CType(sender, BaseItem), "Executive")

  End Sub

  ''' <summary>
  ''' Same dispatch, with group "Revenue".
  ''' </summary>
  Private Sub rbtn_Reports_Revenue_Bar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Reports_Revenue_Projection.Click, rbtn_Reports_Revenue_Project_Month.Click, rbtn_Reports_Revenue_Bar.Click, rbtn_Reports_Revenue_Pie.Click, rbtn_Reports_Revenue_Radar.Click, rbtn_Reports_Revenue_WinLoss_MTD.Click, rbtn_Reports_Revenue_WinLoss_QTD.Click, rbtn_Reports_Revenue_WinLoss_Last_QTR.Click, rbtn_Reports_Revenue_WinLoss_Last_Month.Click

    ShowReport(CType(sender, BaseItem), "Revenue")

  End Sub

  Private Sub rbtn_Opp_Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Paste.Click, rbtn_Opp_Cut.Click, rbtn_Opp_Copy.Click, rbtn_Opp_Cut_1.Click, rbtn_Opp_Copy_1.Click

    ' The clicked item's caption is used as the action name, so renaming a Cut, Copy or Paste
    ' button's Text changes the command OpportunityAction receives.
    OpportunityAction(CType(sender, BaseItem).Text, "")

  End Sub

  Private Sub rbtn_Opp_Status_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Status_SelectAll.Click

    ' Six flags go to SetStatusCheckboxes. Select All passes True for all six, while Select Active
    ' below passes True only for the first three. Each button then refreshes once itself.
    SetStatusCheckboxes(True, True, True, True, True, True)
    Refresh_All_Child_Windows()

  End Sub

  Private Sub rbtn_Opp_Status_Select_Active_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Status_Select_Active.Click

    SetStatusCheckboxes(True, True, True, False, False, False)
    Refresh_All_Child_Windows()

  End Sub

  Private Sub chkStatusContract_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatusPostponed.CheckedChanged, chkStatusLost.CheckedChanged, chkStatusWon.CheckedChanged, chkStatusContract.CheckedChanged, chkStatusEngaged.CheckedChanged, chkStatusUnknown.CheckedChanged

    ' When IgnoreStatusChecks is set, checkbox changes are skipped here. This lets code change
    ' several boxes in a batch and follow it with one explicit refresh instead of one per box.
    If IgnoreStatusChecks Then
      Return
    End If

    Refresh_All_Child_Windows()

  End Sub

  Private Sub rib_Opp_Dates_LaunchDialog(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles rib_Filter_Dates.LaunchDialog

    Dim dateSelect As clsBookingDateSelector
    Dim myBarCenter As Integer
    Dim myBarRight As Integer
    Dim myFormOffset As Point

    ' The dialog is created on each launch and preloaded with the current Filter_Which_Date before
    ' it is shown.
    dateSelect = New clsBookingDateSelector

    ' Left and Top are the main form's position; the ribbon bar's Left, Width and Top are added to
    ' them to get a point at the bar's right edge and its top.
    myBarRight = Left + rib_Filter_Dates.Left + rib_Filter_Dates.Width
    myBarCenter = (Top + rib_Filter_Dates.Top)

    myFormOffset = New Point(myBarRight, myBarCenter)
    ' The point moves left by the dialog's width plus 12, so the dialog's right edge sits just
    ' inside the bar. It moves down a quarter of the dialog's height plus 8; that Double is
    ' converted implicitly to Integer with rounding.
    myFormOffset.Offset(-dateSelect.Width - 12, dateSelect.Height / 4 + 8)
    dateSelect.Location = myFormOffset
    dateSelect.Startup = False
    dateSelect.Set_UseDate_Type(globalSettings.Filter_Which_Date)
    ' Only OK stores the new choice. Cancel leaves Filter_Which_Date and the label unchanged and
    ' does not refresh.
    If dateSelect.ShowDialog(rib_Filter_Dates) = DialogResult.OK Then

      globalSettings.Filter_Which_Date = dateSelect.UseDate
      ' The label text is rebuilt from the stored setting, so it always shows what the children
      ' filter on.
      rib_Filter_Dates.Text = "Filter By Date: " & globalSettings.Filter_Which_Date

      dateSelect.Dispose()
      dateSelect = Nothing
      GC.Collect()

      Refresh_All_Child_Windows()

    End If

  End Sub

  Private Sub rbtn_Opp_Dates_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_All.Click

    Try
      ' The range is five years either side of today. Each assignment can raise
      ' dateBegin_ValueChanged, which refreshes unless IgnoreDateClicks is set.
      dateBegin.Value = DateAdd(DateInterval.Year, -5, Today)
      dateEnd.Value = DateAdd(DateInterval.Year, 5, Today)
    Catch ex As Exception
      ' If a value cannot be set, a warning is shown and the method returns without the final
      ' refresh.
      MessageBox.Show("Unable to set begin and end dates: ", "Filter by dates...",
                      MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Return
    End Try

    Refresh_All_Child_Windows()

  End Sub

  Private Sub dateBegin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateBegin.ValueChanged, dateEnd.ValueChanged

    ' IgnoreDateClicks is raised by _SetDateControls while it writes both pickers, so a half-set
    ' range never triggers a refresh.
    If IgnoreDateClicks Then
      Return
    End If

    SetDateIntervalLabel()
    Refresh_All_Child_Windows()

  End Sub


  Private Sub rbtn_Opp_Dates_This_Week_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_This_Week.Click

    Dim myStart As DateTime
    Dim myEnd As DateTime

    ' globalDate_StartOfPeriod and globalDate_EndOfPeriod share the Week type, so both ends come
    ' from the same week that contains today.
    myStart = globalDate_StartOfPeriod(Today, BookingDateType.Week)
    myEnd = globalDate_EndOfPeriod(Today, BookingDateType.Week)

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_This_Month_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_This_Month.Click

    Dim myStart As Date
    Dim myEnd As Date

    myStart = globalDate_StartOfPeriod(Today, BookingDateType.Month)
    myEnd = globalDate_EndOfPeriod(Today, BookingDateType.Month)

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_This_Quarter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_This_Quarter.Click

    Dim myStart As Date
    Dim myEnd As Date

    myStart = globalDate_StartOfPeriod(Today, BookingDateType.Quarter)
    myEnd = globalDate_EndOfPeriod(Today, BookingDateType.Quarter)

    _SetDateControls(myStart, myEnd)

    End Sub

  ''' <summary>
  ''' Every preset range button funnels through here, so the picker update, the label and the
  ''' refresh happen in one place.
  ''' </summary>
  Private Sub _SetDateControls(ByVal startDate As Date, ByVal enddate As Date)

    ' Without this flag, setting dateBegin would refresh every child with the old end date, and
    ' setting dateEnd would refresh a second time.
    IgnoreDateClicks = True

    Try
      dateBegin.Value = startDate
      dateEnd.Value = enddate
      ' The flag is cleared only after both values are in place.
      IgnoreDateClicks = False

    Catch ex As Exception
      MessageBox.Show("Unable to set begin and end dates: ", "Filter by dates...",
                      MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Return
    End Try

    ' The label and the refresh run once, after both dates are set.
    SetDateIntervalLabel()
    Refresh_All_Child_Windows()

  End Sub

  Private Sub SetDateIntervalLabel()

    Dim myDateRange As TimeSpan
    Dim intDaysCount As Integer

    ' Five minutes are added to the end before subtracting, because preset ends sit one minute
    ' before midnight. For example, begin at 00:00 and end six days later at 23:59 gives 7 days
    ' and 4 minutes, which is 7.003 days and becomes 7.
    myDateRange = DateAdd(DateInterval.Minute, 5, dateEnd.Value).Subtract(dateBegin.Value)
    ' CInt rounds to the nearest whole number (ties to even), so the small five-minute excess
    ' never adds a day.
    intDaysCount = CInt(myDateRange.TotalDays)
    ' A single day from 00:00 to 23:59 measures 1.003 days, rounds to 1 and takes this branch.
    If intDaysCount = 1 Then
      lblDateRange.Text = "Range is just one day, man..."
    Else
      lblDateRange.Text = "Range is " & intDaysCount.ToString() & " days"
    End If

    ' Repainting the form here shows the new label before the callers start the slower
    ' child-window refresh.
    Me.Refresh()

  End Sub

  Private Sub rbtn_Opp_Dates_Last_Week_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_Last_Week.Click

    Dim myStart As Date
    Dim myEnd As Date

    ' Stepping back seven days from today lands inside the previous week. Its week start is taken,
    ' and the end is derived from that start so both belong to the same week.
    myStart = globalDate_StartOfPeriod(DateAdd(DateInterval.Day, -7, Today), BookingDateType.Week)
    myEnd = globalDate_EndOfPeriod(myStart, BookingDateType.Week)

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_Last_Month_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_Last_Month.Click

    Dim myStart As Date
    Dim myEnd As Date

    ' One month back from today, then the calendar month containing that date. The end comes from
    ' myStart, not from today.
    myStart = globalDate_StartOfPeriod(DateAdd(DateInterval.Month, -1, Today), BookingDateType.Month)
    myEnd = globalDate_EndOfPeriod(myStart, BookingDateType.Month)

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_Last_Quarter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_Last_Quarter.Click

    Dim myStart As Date
    Dim myEnd As Date

    ' The same approach one quarter back, so a click early in a quarter still yields the whole
    ' previous quarter.
    myStart = globalDate_StartOfPeriod(DateAdd(DateInterval.Quarter, -1, Today), BookingDateType.Quarter)
    myEnd = globalDate_EndOfPeriod(myStart, BookingDateType.Quarter)

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_Next_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_Next_7.Click

    Dim myStart As Date
    Dim myEnd As Date

    myStart = Today
    ' Ends one minute before midnight seven days on. Starting today at 00:00 gives the sixth day
    ' after today at 23:59: seven full days including today.
    myEnd = DateAdd(DateInterval.Day, 7, DateAdd(DateInterval.Minute, -1, myStart))

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_Next_30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_Next_30.Click

    Dim myStart As Date
    Dim myEnd As Date

    myStart = Today
    myEnd = DateAdd(DateInterval.Day, 30, DateAdd(DateInterval.Minute, -1, myStart))

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_Last_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_Last_7.Click

    Dim myStart As Date
    Dim myEnd As Date

    myStart = DateAdd(DateInterval.Day, -7, Today)
    ' Starting seven days ago at 00:00, the end lands yesterday at 23:59, so today is excluded and
    ' the span is seven whole days.
    myEnd = DateAdd(DateInterval.Day, 7, DateAdd(DateInterval.Minute, -1, myStart))

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_Last_30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_Last_30.Click

    Dim myStart As Date
    Dim myEnd As Date

    myStart = DateAdd(DateInterval.Day, -30, Today)
    ' Same form over 30 days: 30 days ago at 00:00 through yesterday at 23:59.
    myEnd = DateAdd(DateInterval.Day, 30, DateAdd(DateInterval.Minute, -1, myStart))

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_FY_Month_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_This_FY_Month.Click

    Dim myStart As Date
    Dim myEnd As Date

    ' The fiscal month start comes from FY_Year. One month later minus one minute gives the last
    ' minute of that fiscal month.
    myStart = globalSettings.FY_Year.Start_Of_The_Month(Today)
    myEnd = DateAdd(DateInterval.Minute, -1, DateAdd(DateInterval.Month, 1, myStart))

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_This_FY_Quarter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_This_FY_Quarter.Click

    Dim myStart As Date
    Dim myEnd As Date

    ' Same derivation with a quarter: fiscal quarter start plus one quarter minus one minute.
    myStart = globalSettings.FY_Year.Start_Of_The_Quarter(Today)
    myEnd = DateAdd(DateInterval.Minute, -1, DateAdd(DateInterval.Quarter, 1, myStart))

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_Last_FY_Month_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_Last_FY_Month.Click

    Dim myStart As Date
    Dim myEnd As Date

    ' The previous fiscal month starts one month before the current fiscal month start; the end
    ' uses the same plus-one-month-minus-one-minute rule.
    myStart = DateAdd(DateInterval.Month, -1, globalSettings.FY_Year.Start_Of_The_Month(Today))
    myEnd = DateAdd(DateInterval.Minute, -1, DateAdd(DateInterval.Month, 1, myStart))

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Opp_Dates_Last_FY_Quarter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Dates_Last_FY_Quarter.Click

    Dim myStart As Date
    Dim myEnd As Date

    ' One quarter before the current fiscal quarter start, with the end one minute before the
    ' following quarter begins.
    myStart = DateAdd(DateInterval.Quarter, -1, globalSettings.FY_Year.Start_Of_The_Quarter(Today))
    myEnd = DateAdd(DateInterval.Minute, -1, DateAdd(DateInterval.Quarter, 1, myStart))

    _SetDateControls(myStart, myEnd)

  End Sub

  Private Sub rbtn_Help_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Help_About.Click

    Help_About()

  End Sub

  Private Sub rbtn_Help_Contents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Help_Contents.Click

    globalShowHelp(Me, HelpNavigator.TableOfContents, "")

  End Sub

  Private Sub rbtn_Help_Index_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Help_Index.Click

    globalShowHelp(Me, HelpNavigator.Index, "")

  End Sub

  Private Sub rbtn_Help_License_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Help_License.Click

    Help_License()

  End Sub

  Private Sub rbtn_Help_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Help_Search.Click

    ' The search box text is passed as the keyword, and an empty box passes an empty keyword.
    globalShowHelp(Me, HelpNavigator.KeywordIndex, txt_Help_Search.TextBox.Text)

  End Sub

  Private Sub btn_Email_Journal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Communicate_Email_Journal.Click

    ' These communicate buttons only pass a fixed command string to OpportunityAction. Each string
    ' must match a name OpportunityAction handles, including spaces and underscores.
    OpportunityAction("GroupEmail_Journal", "")

  End Sub

  Private Sub btn_EmailBcc_Journal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Communicate_Email_Bcc.Click

    OpportunityAction("GroupEmailBcc_Journal", "")

  End Sub

  Private Sub btn_Email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Communicate_Outlook.Click

    OpportunityAction("Email", "")

  End Sub

  Private Sub btn_Email_Bcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Communicate_Outlook_Bcc.Click

    OpportunityAction("Email Bcc", "")

  End Sub

  Private Sub btn_File_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_File_Import.Click

    Pipeline_Import()

  End Sub

  Private Sub rbtn_Opp_Communicate_MailMerge_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Communicate_Mailmerge_Copy.Click, rbtn_Opp_Clipboard_Mailmerge.Click

    OpportunityAction("MailMerge", "")

  End Sub

  Private Sub rbtn_Opp_Communicate_MailMerge_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Communicate_MailMerge_Save.Click

    OpportunityAction("MailMerge_Save", "")

  End Sub

  Private Sub rbtn_Filter_Search_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Filter_Edit.Click

    Dim mySearchFields As New cls_Search_Selector
    Dim myBounds As New Point

    ' Setting the Point structure to Nothing resets it to 0,0 before X and Y are filled from the
    ' form and ribbon positions.
    myBounds = Nothing
    myBounds.X = Me.Left + rib_Filter_Fields.Left
    myBounds.Y = Me.Top + RibbonBar1.Height
    ' The dialog is shifted 95 pixels left and down by half the filter bar's height minus 15, then
    ' shown modally. Nothing is refreshed afterwards; the Search button applies the fields later.
    myBounds.Offset(-95, rib_Filter_Fields.Height / 2 - 15)
    mySearchFields.Location = myBounds

    mySearchFields.ShowDialog()
    mySearchFields.Dispose()
    mySearchFields = Nothing

  End Sub


  Private Sub rbtn_Filter_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Filter_Search.Click

    ' The wait cursor covers both the child refresh and panelUpdate, and the default cursor is
    ' restored after both finish.
    Cursor = Cursors.WaitCursor

    Refresh_All_Child_Windows()
    panelUpdate()

    Cursor = Cursors.Default

  End Sub

  Private Sub rbtn_Filter_No_Filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Filter_No_Filter.Click

    ' Acts only when there is search text, so clicking with an empty box does no refresh. The text
    ' is cleared before the refresh so the children redraw unfiltered.
    If Search.TextBox.TextLength > 0 Then
      Search.TextBox.Text = ""

      Cursor = Cursors.WaitCursor

      Refresh_All_Child_Windows()

      panelUpdate()
      Cursor = Cursors.Default

    End If

  End Sub

  Private Sub rbtn_Outlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Outlook.Click

    ' Show returns False on failure, and its ErrorMessage is appended to the warning.
    If globalOutlook.Show() = False Then
      MessageBox.Show("Unable to start Outlook: " & globalOutlook.ErrorMessage,
                      "Start Outlook...",
                      MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End If

  End Sub

  Private Sub btn_File_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_File_Export.Click

    PipelineSave(True, "", False)

  End Sub

  Private Sub barMgr_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barMgr.ItemClick

    Dim BarItem As BaseItem

    BarItem = CType(sender, BaseItem)

    ' Only the dashboard context-menu items named here are passed to DashPanelCustomize; every
    ' other bar item click is ignored by this handler.
    Select Case BarItem.Name
      Case "cmnuOverAmt", "cmnuWatched", "cmnuThisMonth", "cmnuAdvantage", "cmnuOverdue", "cmnuDisadvantage", "cmnuNoActivity", "cmnuWon", "cmnuLost"
        DashPanelCustomize(BarItem)
    End Select

    BarItem = Nothing

  End Sub

  Private Sub rbtn_Filter_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Filter_Refresh.Click

    Dim myChild As formMDIMaster

    ' The loop variable is typed formMDIMaster, so every MDI child must derive from that class or
    ' the implicit cast throws. Clearing Filter_Ignore undoes formMDIMaster.Show_All, so the next
    ' redraw applies the filter again.
    For Each myChild In MdiChildren
      myChild.Filter_Ignore = False
    Next myChild

    Refresh_All_Child_Windows()

  End Sub

  Private Sub rbtn_Opp_Filter_Show_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Filter_Show_All.Click

    ' Show_All, Show_Selected and Hide_Selected are passed as command strings to OpportunityAction
    ' with no parameter.
    OpportunityAction("Show_All", "")

  End Sub

  Private Sub rbtn_Opp_Filter_Show_Selected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Filter_Show_Selected.Click

    OpportunityAction("Show_Selected", "")

  End Sub

  Private Sub rbtn_Opp_Filter_Hide_Selected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Opp_Filter_Hide_Selected.Click

    OpportunityAction("Hide_Selected", "")

  End Sub

  Private Sub rbtn_Action_Updated_Selected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Updated_Selected.Click

    ' SelectedIndex is -1 when nothing is chosen, so there is nothing to update.
    If cbo_Action_Field_List.SelectedIndex = -1 Then Return

    ' When the first item is the PickMe placeholder, it is removed before the index is read, so
    ' list positions match the ranges tested below.
    If cbo_Action_Field_List.Items(0) = PickMe Then
      cbo_Action_Field_List.Items.RemoveAt(0)
      cbo_Action_Field_List.Refresh()
    End If

    ' Index mapping: 0 to 18 are plain field updates; 19 features; 21 status; 22 watch; 23 sales
    ' owner. Index 20 and anything above 23 do nothing. The value box text goes to
    ' OpportunityAction as the parameter.
    If cbo_Action_Field_List.SelectedIndex < 19 Then
      OpportunityAction("Field_Update", txt_Action_Update_Value.TextBox.Text)
    ElseIf cbo_Action_Field_List.SelectedIndex = 19 Then
      OpportunityAction("Feature_Update", txt_Action_Update_Value.TextBox.Text)
    ElseIf cbo_Action_Field_List.SelectedIndex = 20 Then
      Return
    ElseIf cbo_Action_Field_List.SelectedIndex = 21 Then
      OpportunityAction("Status_Update", txt_Action_Update_Value.TextBox.Text)
    ElseIf cbo_Action_Field_List.SelectedIndex = 22 Then
      OpportunityAction("Watch_Update", txt_Action_Update_Value.TextBox.Text)
    ElseIf cbo_Action_Field_List.SelectedIndex = 23 Then
      OpportunityAction("Sales Owner", txt_Action_Update_Value.TextBox.Text)
    Else
      Return
    End If

  End Sub

  Private Sub rbtn_Action_Edit_Value_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Edit_Value.Click

    Dim dateSelect As clsAlert_Field_Value
    Dim myFormOffset As Point

    ' Same empty-selection and placeholder handling as the Update button, so both buttons see the
    ' same indices.
    If cbo_Action_Field_List.SelectedIndex = -1 Then Return

    If cbo_Action_Field_List.Items(0) = PickMe Then
      cbo_Action_Field_List.Items.RemoveAt(0)
      cbo_Action_Field_List.Refresh()
    End If

    dateSelect = New clsAlert_Field_Value

    myFormOffset = New Point(Me.Left + rib_Action_Update.Left, Me.Top + rib_Action_Update.Height)
    myFormOffset.Offset(-15, 55)
    dateSelect.Location = myFormOffset
    If cbo_Action_Field_List.SelectedIndex < 19 Then
      ' Field numbers passed to Set_Field are one-based, so list index 0 selects field 1 and index
      ' 18 selects field 19.
      dateSelect.Set_Field(1 + cbo_Action_Field_List.SelectedIndex)
    ElseIf cbo_Action_Field_List.SelectedIndex = 19 Then
      dateSelect.Set_Features()
    ElseIf cbo_Action_Field_List.SelectedIndex = 20 Then
      Return
    ElseIf cbo_Action_Field_List.SelectedIndex = 21 Then
      dateSelect.Set_Status()
    ElseIf cbo_Action_Field_List.SelectedIndex = 22 Then
      dateSelect.Set_Watch()
    ElseIf cbo_Action_Field_List.SelectedIndex = 23 Then
      dateSelect.Set_Sales_Owner()
    Else
      Return
    End If

    ' Only OK copies MultiField1's text into the value box. The update itself happens when the
    ' user then clicks Update Selected.
    If dateSelect.ShowDialog() = DialogResult.OK Then
      txt_Action_Update_Value.TextBox.Text = dateSelect.MultiField1.Text
    End If

    dateSelect.Dispose()
    dateSelect = Nothing

  End Sub

  Private Sub rbtn_Action_Update_Journal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Update_Journal.Click

    ' All three journal buttons send Update_Journal and differ only in the parameter string: "0",
    ' "1" or "2".
    OpportunityAction("Update_Journal", "0")

  End Sub

  Private Sub rbtn_Action_Update_Journal1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Update_Journal1.Click

    OpportunityAction("Update_Journal", "1")

  End Sub

  Private Sub rbtn_Action_Update_Journal2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Update_Journal2.Click

    OpportunityAction("Update_Journal", "2")

  End Sub

  Private Sub rbtn_Action_Timeline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Timeline.Click

    OpportunityAction("Timeline", "")

  End Sub

End Class
