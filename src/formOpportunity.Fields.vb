' Drives the field area of the opportunity form. SetFields configures nineteen multiField
' controls, a checked list and the ribbon labels from globalLabels, and Clear reuses it to start a
' new record. SetProperties rebuilds the properties panel, the status bar, the closing calendar
' and the formula fields from the form-level state (myDate, myClosedDate, myOppStatus,
' Opportunity). It runs again whenever a field gains focus or the calendar date changes. A right
' click stores the clicked box in myhotBox, which the cut, copy, paste and editor menu handlers
' then act on. IgnoreClick is raised around programmatic updates of controls.
Option Strict Off
Option Explicit On

Imports System.Web.Mail
Imports DevComponents.DotNetBar

Partial Public Class formOpportunity
	Inherits formMDIMaster
	
	''' <summary>
	''' Copies each field's current splitter position into globalSettings.FieldWidth, indices 1 to
	''' 19. SetFld reads these back, so widths surveyed here are the ones restored on the next
	''' SetFields.
	''' </summary>
	Friend Sub FieldWidth_Survey()
		'survey the width of the multi fields
		
		common.globalSettings.FieldWidth(1) = MultiField1.SplitterPosition
		common.globalSettings.FieldWidth(2) = MultiField2.SplitterPosition
		common.globalSettings.FieldWidth(3) = MultiField3.SplitterPosition
		common.globalSettings.FieldWidth(4) = MultiField4.SplitterPosition
		common.globalSettings.FieldWidth(5) = MultiField5.SplitterPosition
		common.globalSettings.FieldWidth(6) = MultiField6.SplitterPosition
		common.globalSettings.FieldWidth(7) = MultiField7.SplitterPosition
		common.globalSettings.FieldWidth(8) = MultiField8.SplitterPosition
		common.globalSettings.FieldWidth(9) = MultiField9.SplitterPosition
		common.globalSettings.FieldWidth(10) = MultiField10.SplitterPosition
		common.globalSettings.FieldWidth(11) = MultiField11.SplitterPosition
		common.globalSettings.FieldWidth(12) = MultiField12.SplitterPosition
		common.globalSettings.FieldWidth(13) = MultiField13.SplitterPosition
		common.globalSettings.FieldWidth(14) = MultiField14.SplitterPosition
		common.globalSettings.FieldWidth(15) = MultiField15.SplitterPosition
		common.globalSettings.FieldWidth(16) = MultiField16.SplitterPosition
		common.globalSettings.FieldWidth(17) = MultiField17.SplitterPosition
		common.globalSettings.FieldWidth(18) = MultiField18.SplitterPosition
		common.globalSettings.FieldWidth(19) = MultiField19.SplitterPosition
	End Sub
	
	
	''' <summary>
	''' IgnoreClick stays True while labels, controls and meters are rebuilt and is cleared only at
	''' the very end.
	''' </summary>
	Friend Sub SetFields()
		
		Dim db As Integer
		Dim strItem As String
		
		IgnoreClick = True
		
		' A group header is replaced only when its configured name is non-empty; otherwise the
		' existing header text is kept.
		If globalLabels.GroupName1.Length > 0 Then
			ribBox1.TopPanel.Text = globalLabels.GroupName1
		End If
		
		If globalLabels.GroupName2.Length > 0 Then
			ribBox12.TopPanel.Text = globalLabels.GroupName2
		End If
		
		If globalLabels.GroupName3.Length > 0 Then
			ribBox3.TopPanel.Text = globalLabels.GroupName3
		End If
		
		If globalLabels.GroupName4.Length > 0 Then
			ribBox13.TopPanel.Text = globalLabels.GroupName4
		End If
		
		' Both dates start at the current time, so until a record is loaded the opportunity counts
		' as created and closed at the same instant.
		myDate = Date.Now
		myClosedDate = myDate
		
		mySalesOwner = globalSettings.UserInfo(1)
		
		
		'set the format and labels of the multi fields
		SetFld(MultiField1, 1)
		SetFld(MultiField2, 2)
		SetFld(MultiField3, 3)
		SetFld(MultiField4, 4)
		SetFld(MultiField5, 5)
		SetFld(MultiField6, 6)
		SetFld(MultiField7, 7)
		SetFld(MultiField8, 8)
		SetFld(MultiField9, 9)
		SetFld(MultiField10, 10)
		SetFld(MultiField11, 11)
		SetFld(MultiField12, 12)
		SetFld(MultiField13, 13)
		SetFld(MultiField14, 14)
		SetFld(MultiField15, 15)
		SetFld(MultiField16, 16)
		SetFld(MultiField17, 17)
		SetFld(MultiField18, 18)
		SetFld(MultiField19, 19)
		
		
		' Any exception while building the checked list is caught below, which empties the list
		' and disables ribBox13 instead of failing the whole setup.
		Try
			
			'setup the check list box
			strItem = globalLabels.Record(20)
			' An empty Record(20) means no checklist is configured, so the list and its ribbon box
			' are hidden entirely rather than only disabled.
			If strItem = "" Then
				CheckedListBox20.Items.Clear()
				CheckedListBox20.Enabled = False
				CheckedListBox20.Visible = False
				ribBox13.Visible = False
			Else
				CheckedListBox20.Enabled = True
				CheckedListBox20.Visible = True
				CheckedListBox20.Enabled = True
				CheckedListBox20.Items.Clear()
				
				' The loop reads ValueCount(20)+1 entries starting at 1. For example, a count of 3
				' reads Value(1) through Value(4). Entries that are blank after trimming are
				' skipped.
				For db = 1 To globalLabels.ValueCount(20) + 1
					strItem = Trim(globalLabels.Value(db))
					If strItem.Length > 0 Then
						CheckedListBox20.Items.Add(strItem, False)
					End If
				Next 
				
				' When every value was blank the box stays visible but is disabled.
				If CheckedListBox20.Items.Count < 1 Then
					ribBox13.Enabled = False
				End If
				
			End If
			
		Catch 
			CheckedListBox20.Items.Clear()
			ribBox13.Enabled = False
		End Try
		
		
		'null check all used boxes
		If MultiField1.mLabel = "" And MultiField2.mLabel = "" And MultiField3.mLabel = "" And MultiField4.mLabel = "" And MultiField5.mLabel = "" And MultiField6.mLabel = "" And MultiField7.mLabel = "" Then
			' Each ribbon group is disabled only when every field it holds has no label: fields
			' 1–7, 8–11 and 12–19.
			ribBox1.Enabled = False
		End If
		
		If MultiField8.mLabel = "" And MultiField9.mLabel = "" And MultiField10.mLabel = "" And MultiField11.mLabel = "" Then
			ribBox12.Enabled = False
		End If
		
		If MultiField12.mLabel = "" And MultiField13.mLabel = "" And MultiField14.mLabel = "" And MultiField15.mLabel = "" And MultiField16.mLabel = "" And MultiField17.mLabel = "" And MultiField18.mLabel = "" And MultiField19.mLabel = "" Then
			ribBox3.Enabled = False
		End If
		
		' The two competitive meters are flagged before all five are set to a neutral judgement.
		meterCompetiveSolution.IsCompetitive(True)
		meterCompetitiveSales.IsCompetitive(True)
		
		meterRating.Judgement_Neutral()
		meterOurSales.Judgement_Neutral()
		meterOurSolution.Judgement_Neutral()
		meterCompetitiveSales.Judgement_Neutral()
		meterCompetiveSolution.Judgement_Neutral()
		
		'Set the Journal tabs
		rib_Journal1.Text = globalLabels.Journal1Name
		rib_Journal2.Text = globalLabels.Journal2Name
		rib_Opp.RaiseClick()
		
		tab_Journal1.Text = globalLabels.Journal1Name
		' Journal text is stored with bare line feeds, which a TextBox does not show as breaks, so
		' each LF is widened to CRLF before display.
		txtJournal1.Text = Replace(globalLabels.Journal1, Chr(10), vbCrLf)
		tab_Journal2.Text = globalLabels.Journal2Name
		txtJournal2.Text = Replace(globalLabels.Journal2, Chr(10), vbCrLf)
		
		ribSalesAnalysis.TopPanel.Text = "Properties"
		rib_FY.TopPanel.Text = "FY Booking.."
		rib_Sales_Cycle.TopPanel.Text = "Sales Cycle"
		
		meterRating.TopPanel.Text = "Rating"
		meterCompetitiveSales.TopPanel.Text = "Sales"
		meterOurSales.TopPanel.Text = "Sales"
		meterCompetiveSolution.TopPanel.Text = "Solution"
		meterOurSolution.TopPanel.Text = "Solution"
		
		' Selection moves to the first field once the rest of the setup is complete.
		MultiField1.SelectMe()
		
		IgnoreClick = False
		
	End Sub
	
	''' <summary>
	''' Applies the configured style, label, value list, default and validation for one field index.
	''' It also clears any validator error left by the previous record and restores the surveyed
	''' splitter width.
	''' </summary>
	Private Sub SetFld(ByVal myField As multiField, ByVal index As Integer)
		myField.Style = globalLabels.Style(index)
		myField.mLabel = globalLabels.Label(index)
		myField.Values = CStr(globalLabels.Record(index))
		myField.DefaultValue = globalLabels.DefaultValue(index)
		myField.Validation = globalLabels.Validation(index)
		myField.Index = index
		Me.Validator.SetError(myField, "")
		myField.SplitterPosition = common.globalSettings.FieldWidth(index)
	End Sub
	
	''' <summary>
	''' Resets the form to a blank new record. Labels and controls are rebuilt first, then a fresh
	''' identity, current dates, Unknown status and neutral analysis values are applied, and
	''' SetProperties refreshes the display.
	''' </summary>
	Friend Sub Clear()
		myIsNew = True
		IgnoreClick = True
		Me.SetFields()
		
		' A new GUID string gives each new record its own record number.
		myRecordNumber = System.Guid.NewGuid.ToString
		myDate = Now
		myClosedDate = myDate
		myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Unknown
		' The original state is set equal to the current one, so a fresh record starts with no
		' status change recorded.
		MyOriginalState = myOppStatus
		
		Opportunity.SetAnalysisNeutral(myAnalysisItem)
		Opportunity.SetAnalysisNeutral(myAnalysisCompetitiveItem)
		
		txtJournal.Text = ""
		rib_Opp.RaiseClick()
		
		' The rating and both "our" meters load myAnalysisItem, while the two competitive meters
		' load myAnalysisCompetitiveItem.
		meterRating.Meter_Load(myAnalysisItem)
		meterCompetitiveSales.Meter_Load(myAnalysisCompetitiveItem)
		meterCompetiveSolution.Meter_Load(myAnalysisCompetitiveItem)
		meterOurSales.Meter_Load(myAnalysisItem)
		meterOurSolution.Meter_Load(myAnalysisItem)
		
		cboStatus.SelectedIndex = 0
		Watched = False
		SetProperties()
		
		myIsNew = True
		IgnoreClick = False
	End Sub
	
	''' <summary>
	''' Returns the date typed into field Index (2 to 19). For index 1 or any other value no case
	''' matches and myText stays Nothing, so IsDate fails and today's date is returned. Unparseable
	''' text such as "abc" also yields today.
	''' </summary>
	Private Function GetBookDate(ByVal Index As Integer) As Date
		Dim myText As String
		Select Case Index
			Case 2 : myText = MultiField2.Text
			Case 3 : myText = MultiField3.Text
			Case 4 : myText = MultiField4.Text
			Case 5 : myText = MultiField5.Text
			Case 6 : myText = MultiField6.Text
			Case 7 : myText = MultiField7.Text
			Case 8 : myText = MultiField8.Text
			Case 9 : myText = MultiField9.Text
			Case 10 : myText = MultiField10.Text
			Case 11 : myText = MultiField11.Text
			Case 12 : myText = MultiField12.Text
			Case 13 : myText = MultiField13.Text
			Case 14 : myText = MultiField14.Text
			Case 15 : myText = MultiField15.Text
			Case 16 : myText = MultiField16.Text
			Case 17 : myText = MultiField17.Text
			Case 18 : myText = MultiField18.Text
			Case 19 : myText = MultiField19.Text
		End Select
		' IsDate and CDate parse using the current culture's date formats.
		If IsDate(myText) = True Then Return CDate(myText)
		Return System.DateTime.Today
	End Function
	
	
	
	Private Sub oppForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
		'restore MDI layout when required
		If myParentMDIRestore Then
			Me.MdiParent.LayoutMdi(myStatus.MDILayout)
		End If
	End Sub
	
	
	''' <summary>
	''' Recomputes every read-only display from the current record state. It is called after
	''' loading, on field entry and after calendar changes, so it must tolerate being run
	''' repeatedly.
	''' </summary>
	Private Sub SetProperties()
		Dim myRevenue As Decimal
		lblBOD.Text = myDate.ToShortDateString
		lblLastModified.Text = myModifiedDate.ToShortDateString
		
		' The window title shows the data of field 1, the same field SaveAndExit requires to be
		' non-empty.
		Me.Text = "E d i t  O p p o r t u n i t y [" & Opportunity.Data(1) & "]"
		'update the booking day and month
		lblFYDay.Text = Opportunity.FY_BookingDay.ToString
		lblFYMonth.Text = Opportunity.FY_BookingMonth.ToString
		lblFYQuarter.Text = Opportunity.FY_BookingQuarter
		' The status bar panels are written only when the "barStatus" bar exists in dnbManager.
		If Not dnbManager.Bars("barStatus") Is Nothing Then
			dnbManager.Bars("barStatus").Items("panAge").Text = Opportunity.AgeString
		End If
		
		' Revenue is derived from the configured amount, quantity and discount field indices, and
		' falls back to zero when there is no Opportunity.
		If Not IsNothing(Opportunity) Then
			myRevenue = Opportunity.Revenue(common.globalLabels.AmountIndex, _
			common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex)
		Else
			myRevenue = 0
		End If
		' A ProbabilityIndex of 0 means no probability field is configured, so both weighted
		' revenue and probability read "Not Available".
		If common.globalLabels.ProbabilityIndex > 0 Then
			lblWeightedRevenue.Text = FormatCurrency(Opportunity.RevenueWeighted)
		Else
			lblWeightedRevenue.Text = "Not Available"
		End If
		If common.globalLabels.ProbabilityIndex > 0 Then
			lblProbability.Text = Opportunity.Data(common.globalLabels.ProbabilityIndex)
		Else
			lblProbability.Text = "Not Available"
		End If
		
		If Not dnbManager.Bars("barStatus") Is Nothing Then
			dnbManager.Bars("barStatus").Items("panRevenue").Text = FormatCurrency(myRevenue)
		End If
		
		
		' Contract, Engaged and Unknown count as open. The calendar spans from creation to now and
		' the days panel shows the time until closing. Every other state counts as closed, and the
		' span ends at myClosedDate.
		If myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Contract Or _
		myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Engaged Or _
		myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Unknown Then
			rib_Sales_Cycle.TopPanel.Text = CalendarActive
			' SetSelectionRange throws when a date lies outside the calendar's allowed range. The
			' error is swallowed and the previous selection stays.
			Try : monthClosing.SetSelectionRange(myDate, System.DateTime.Now)
			Catch ex As Exception
			End Try
			lblClosedDate.Text = "Not Closed"
			lblSalesCycle.Text = "Not Closed"
			
			If Not dnbManager.Bars("barStatus") Is Nothing Then
				dnbManager.Bars("barStatus").Items("panDays").Text = Opportunity.DaysUntilClosingString
			End If
		Else
			rib_Sales_Cycle.TopPanel.Text = CalendarClosed
			Try : monthClosing.SetSelectionRange(myDate, myClosedDate)
			Catch ex As Exception
			End Try
			lblClosedDate.Text = myClosedDate.ToShortDateString
			lblSalesCycle.Text = SalesCycleDaysString
			If Not dnbManager.Bars("barStatus") Is Nothing Then
				dnbManager.Bars("barStatus").Items("panDays").Text = "Sales cycle was " & SalesCycleDaysString
			End If
		End If
		
		' With no book-date field, or with status Lost, Postponed or Won, the method exits here,
		' so formula fields are not re-evaluated in those cases.
		If globalLabels.BookDateIndex = 0 Or myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Lost Or _
		myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Postponed Or myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Won Then
			lblExpectedDate.Text = "Not used"
			Exit Sub
		Else
			' Under Option Strict Off the Date is implicitly converted to text for the label.
			lblExpectedDate.Text = GetBookDate(globalLabels.BookDateIndex)
			
			Dim bDate As Date
			bDate = GetBookDate(globalLabels.BookDateIndex)
			' Only the expected booking date is shown bolded on the calendar; earlier bold dates
			' are removed.
			monthClosing.RemoveAllBoldedDates()
			monthClosing.AddBoldedDate(bDate)
			ToolTip1.SetToolTip(monthClosing, "Expected booking date is " & bDate.ToLongDateString)
		End If
		
		'set the value of all formula fields
		tmpOpp = Opportunity
		Set_Formula_Value(MultiField1, tmpOpp)
		Set_Formula_Value(MultiField2, tmpOpp)
		Set_Formula_Value(MultiField3, tmpOpp)
		Set_Formula_Value(MultiField4, tmpOpp)
		Set_Formula_Value(MultiField5, tmpOpp)
		Set_Formula_Value(MultiField6, tmpOpp)
		Set_Formula_Value(MultiField7, tmpOpp)
		Set_Formula_Value(MultiField8, tmpOpp)
		Set_Formula_Value(MultiField9, tmpOpp)
		Set_Formula_Value(MultiField10, tmpOpp)
		Set_Formula_Value(MultiField11, tmpOpp)
		Set_Formula_Value(MultiField12, tmpOpp)
		Set_Formula_Value(MultiField13, tmpOpp)
		Set_Formula_Value(MultiField14, tmpOpp)
		Set_Formula_Value(MultiField15, tmpOpp)
		Set_Formula_Value(MultiField16, tmpOpp)
		Set_Formula_Value(MultiField17, tmpOpp)
		Set_Formula_Value(MultiField18, tmpOpp)
		Set_Formula_Value(MultiField19, tmpOpp)
	End Sub
	
	''' <summary>
	''' For formula fields the expression is held in the field's DefaultValue slot. It is evaluated
	''' against the opportunity and the result replaces the field text.
	''' </summary>
	Private Sub Set_Formula_Value(ByVal myField As multiField, ByRef theOpp As Opportunity)
		
		'check if this field is a formula
		If myField.Validation = multiField.ValidationType.FormulaType Then
			myField.Text = globalLabels.Calculation.EvaluateExpression(globalLabels.DefaultValue(myField.Index), theOpp)
		End If
		
	End Sub
	
	''' <summary>
	''' Focus entering any of the nineteen fields refreshes the properties, so formula values are
	''' recomputed as the user moves between fields.
	''' </summary>
	Private Sub multifieldEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiField1.Enter, MultiField2.Enter, MultiField3.Enter, MultiField4.Enter, MultiField5.Enter, MultiField6.Enter, MultiField7.Enter, MultiField12.Enter, MultiField13.Enter, MultiField14.Enter, MultiField15.Enter, MultiField16.Enter, MultiField17.Enter, MultiField18.Enter, MultiField19.Enter, MultiField11.Enter, MultiField10.Enter, MultiField9.Enter, MultiField8.Enter
		SetProperties()
	End Sub
	
	''' <summary>
	''' The only rule enforced is a non-empty field 1. Leaving DialogResult at None keeps a modal
	''' form open while the validator error is shown.
	''' </summary>
	Private Sub SaveAndExit()
		Dim bOK As Boolean
		bOK = True
		
		If Len(MultiField1.Text) < 1 Then
			Validator.SetError(MultiField1, "You must enter a description in this field.")
			bOK = False
		End If
		
		
		
		If bOK Then
			DialogResult = System.Windows.Forms.DialogResult.OK
			
		Else
			DialogResult = System.Windows.Forms.DialogResult.None
			
		End If
		
	End Sub
	
	
	''' <summary>
	''' The editing items are shown only when the sender's type is exactly TextBox, since a subclass
	''' fails the Is comparison. The box is remembered in myhotBox for the menu handlers.
	''' </summary>
	Private Sub rightClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MultiField1.rightClick, MultiField2.rightClick, MultiField3.rightClick, MultiField4.rightClick, MultiField5.rightClick, MultiField6.rightClick, MultiField7.rightClick, MultiField12.rightClick, MultiField13.rightClick, MultiField14.rightClick, MultiField15.rightClick, MultiField16.rightClick, MultiField17.rightClick, MultiField18.rightClick, MultiField19.rightClick, MultiField11.rightClick, MultiField10.rightClick, MultiField9.rightClick, MultiField8.rightClick
		Dim iData As System.Windows.Forms.IDataObject
		If sender.GetType Is GetType(System.Windows.Forms.TextBox) Then
			cmnuEditor.Visible = True
			cmnuPaste.Visible = True
			cmnuCut.Visible = True
			cmnuCopy.Visible = True
			
			'If clipboard is empty, disable the paste command
			iData = System.Windows.Forms.Clipboard.GetDataObject()
			' Paste is enabled only when the clipboard holds text, so cmnuPaste_Click is reached
			' only in that case.
			If iData.GetDataPresent(DataFormats.Text) Then
				cmnuPaste.Enabled = True
			Else
				cmnuPaste.Enabled = False
			End If
			myhotBox = sender
		Else
			cmnuEditor.Visible = False
			cmnuPaste.Visible = False
			cmnuCut.Visible = False
			cmnuCopy.Visible = False
		End If
		' The popup opens at offset (10, 20) relative to the sender control.
		cmnuPopUp.Show(sender, New System.Drawing.Point(10, 20))
	End Sub
	
	''' <summary>
	''' Expects the sender to be a TextBox inside a Panel inside a multiField. Walking Parent twice
	''' reaches the field, so TextCheck can re-check the text written back after OK.
	''' </summary>
	Private Sub FullScreenEditor(ByVal sender As Object)
		Dim myField As multiField
		Dim myTextBox As TextBox
		Dim myPanel As System.Windows.Forms.Panel
		
		Dim myEditor As formTextEditor
		Dim myResult As System.Windows.Forms.DialogResult
		
		myTextBox = sender
		myPanel = myTextBox.Parent
		myField = myPanel.Parent
		
		myEditor = New formTextEditor
		myEditor.TextBox1.Text = myTextBox.Text
		myResult = myEditor.ShowDialog(Me)
		
		If myResult = System.Windows.Forms.DialogResult.OK Then
			myTextBox.Text = myEditor.TextBox1.Text
			myField.TextCheck()
		End If
		myTextBox = Nothing
		myPanel = Nothing
		myField = Nothing
		myEditor.Dispose()
	End Sub
	
	Private Sub formOpportunity_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		
	End Sub
	
	Private Sub cmnuResize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuResize.Click
		' Writes 0 to every splitter. These values reach globalSettings only when
		' FieldWidth_Survey next copies them.
		MultiField1.SplitterPosition = 0
		MultiField2.SplitterPosition = 0
		MultiField3.SplitterPosition = 0
		MultiField4.SplitterPosition = 0
		MultiField5.SplitterPosition = 0
		MultiField6.SplitterPosition = 0
		MultiField7.SplitterPosition = 0
		MultiField8.SplitterPosition = 0
		MultiField9.SplitterPosition = 0
		MultiField10.SplitterPosition = 0
		MultiField11.SplitterPosition = 0
		MultiField12.SplitterPosition = 0
		MultiField13.SplitterPosition = 0
		MultiField14.SplitterPosition = 0
		MultiField15.SplitterPosition = 0
		MultiField16.SplitterPosition = 0
		MultiField17.SplitterPosition = 0
		MultiField18.SplitterPosition = 0
		MultiField19.SplitterPosition = 0
	End Sub
	
	Private Sub cmnuEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuEditor.Click
		
		' After the editor closes, focus returns to the remembered box with the caret at the end
		' of its text.
		FullScreenEditor(myhotBox)
		myhotBox.Focus()
		myhotBox.SelectionStart = myhotBox.Text.Length
		myhotBox.SelectionLength = 0
	End Sub
	
	Private Sub btnDateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DateTimeStamp.Click, btn_DateTimeStamp_J1.Click, btn_DateTimeStamp_J2.Click
		Dim myTextBox As TextBox
		Dim myDT As String
		' The stamp plus CRLF is prepended to the journal box chosen by the button's name. Unknown
		' names exit before any text changes.
		myDT = myJournalizer.DateTimeStamp(globalSettings.DateTimeStampName, globalSettings.DateStampFormat, globalSettings.TimeStampFormat) & vbCrLf
		
		myTextBox = New TextBox
		Select Case sender.name
			Case "btn_DateTimeStamp" : myTextBox = txtJournal
			Case "btn_DateTimeStamp_J1" : myTextBox = txtJournal1
			Case "btn_DateTimeStamp_J2" : myTextBox = txtJournal2
			Case Else : Exit Sub
		End Select
		
		myTextBox.Text = myDT & myTextBox.Text
		Me.ActiveControl = myTextBox
		' The caret lands at the end of the stamp, just before the added CRLF. For example, a
		' 10-character stamp makes myDT 12 long and sets SelectionStart to 10.
		myTextBox.SelectionStart = myDT.Length - 2
		myTextBox.SelectionLength = 0
	End Sub
	
	Private Sub btnExpandedEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Expanded_Editor.Click, btn_Expanded_Editor_J1.Click, btn_Expanded_Editor_J2.Click
		Dim myOldText As TextBox
		
		Dim myForm As formTextEditor
		myForm = New formTextEditor
		myOldText = New TextBox
		' The temporary TextBox is replaced by one of the three journal boxes before it is ever
		' used.
		Select Case sender.name
			Case "btn_Expanded_Editor" : myOldText = txtJournal
			Case "btn_Expanded_Editor_J1" : myOldText = txtJournal1
			Case "btn_Expanded_Editor_J2" : myOldText = txtJournal2
			Case Else : Exit Sub
		End Select
		myForm.TextBox1.Text = myOldText.Text
		' Text and selection are copied into the editor, but only the text is copied back, and
		' only when the editor returns OK.
		myForm.TextBox1.SelectionStart = myOldText.SelectionStart
		myForm.TextBox1.SelectionLength = myOldText.SelectionLength
		
		If myForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
			myOldText.Text = myForm.TextBox1.Text
		End If
		
		myForm.Dispose()
	End Sub
	
	Private Sub MultiField5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiField2.Leave, MultiField3.Leave, MultiField4.Leave, MultiField5.Leave, MultiField6.Leave, MultiField7.Leave, MultiField12.Leave, MultiField13.Leave, MultiField14.Leave, MultiField15.Leave, MultiField16.Leave, MultiField17.Leave, MultiField18.Leave, MultiField19.Leave, MultiField11.Leave, MultiField10.Leave, MultiField9.Leave, MultiField8.Leave
		' Fields 2–19 run CheckFormat on leave; field 1 is not in the list and is checked only in
		' SaveAndExit.
		CheckFormat(sender, Validator, ToolTip1)
	End Sub
	
	Private Sub cmnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCut.Click
		' Cut does nothing without a selection. Otherwise the selected text goes to the clipboard,
		' is removed, and the caret moves to the end.
		If myhotBox.SelectedText.Length > 0 Then
			System.Windows.Forms.Clipboard.SetDataObject(myhotBox.SelectedText)
			
			myhotBox.SelectedText = ""
			myhotBox.SelectionStart = myhotBox.Text.Length
		End If
	End Sub
	
	Private Sub cmnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCopy.Click
		If myhotBox.SelectedText.Length > 0 Then
			System.Windows.Forms.Clipboard.SetDataObject(myhotBox.SelectedText)
		End If
	End Sub
	
	Private Sub cmnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuPaste.Click
		Dim iData As System.Windows.Forms.IDataObject
		iData = System.Windows.Forms.Clipboard.GetDataObject()
		' GetData is called with conversion allowed, and the clipboard text replaces the current
		' selection in the remembered box.
		myhotBox.SelectedText = CStr(iData.GetData(DataFormats.Text, True))
	End Sub
	
	Private Sub txtJournal_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtJournal.MouseMove, txtJournal1.MouseMove, txtJournal2.MouseMove
		'change curser
		Dim tmpBox As TextBox
		Dim myData As DataObject
		Dim eff As DragDropEffects
		
		' A drag starts only when a button is held, text is selected, and the pointer has moved
		' outside the box's client bounds.
		If e.Button = Windows.Forms.MouseButtons.None Then Exit Sub 'no mouse button is down
		
		'determine it the mouse button is depressed, if so
		'start the drag and drop process...
		tmpBox = sender
		
		If tmpBox.SelectionLength = 0 Then Exit Sub 'no text is selected.
		
		If e.X >= 0 And e.X < tmpBox.Width And e.Y >= 0 And _
			e.Y < tmpBox.Height Then Exit Sub 'the mouse pointer is still whithin the bounds of the text box
		
		'start drag and drop
		myData = New DataObject
		If tmpBox.SelectionLength > 0 Then
			myData.SetData(DataFormats.Text, tmpBox.SelectedText)
		Else
			myData.SetData(DataFormats.Text, tmpBox.Text)
		End If
		' Copy or Move is offered, but these journal boxes grant only Copy in DragEnter. A Move
		' result, which deletes the dragged selection, therefore comes only from other drop
		' targets.
		eff = DragDropEffects.Copy Or DragDropEffects.Move
		eff = tmpBox.DoDragDrop(myData, eff)
		
		If eff = DragDropEffects.Move Then
			If tmpBox.SelectionLength > 0 Then
				tmpBox.SelectedText = ""
			Else
				tmpBox.Text = ""
			End If
		End If
		
	End Sub
	
	Private Sub txtJournal_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtJournal.DragDrop, txtJournal1.DragDrop, txtJournal2.DragDrop
		Dim tmpBox As TextBox
		
		' A drop without text data is ignored; otherwise the text replaces the target box's
		' current selection.
		If Not e.Data.GetDataPresent(DataFormats.Text, True) Then Exit Sub
		
		tmpBox = sender
		tmpBox.SelectedText = CStr(e.Data.GetData(DataFormats.Text))
		
	End Sub
	
	Private Sub txtJournal_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtJournal.DragEnter, txtJournal1.DragEnter, txtJournal2.DragEnter
		' Journal boxes accept text drops as Copy only and refuse all other data.
		If e.Data.GetDataPresent(DataFormats.Text) Then
			e.Effect = DragDropEffects.Copy
		Else
			e.Effect = DragDropEffects.None
		End If
	End Sub
	
	Private Sub monthClosing_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles monthClosing.DateSelected
		Dim myDialog As formOpportunityClose
		
		' myDate carries a time of day while SelectionStart is at midnight. Picking the creation
		' day itself therefore counts as not later, and only a refresh happens, which restores the
		' calendar range.
		If monthClosing.SelectionStart <= myDate Then
			SetProperties()
			Exit Sub
		End If
		
		'close the opportunity
		myDialog = New formOpportunityClose
		myDialog.dateClosing.Value = monthClosing.SelectionStart
		myDialog.SetCreationDate(myDate)
		
		' The dialog is pre-set to Lost or Postponed when the record already has that status; any
		' other status leaves the dialog's default choice.
		Select Case myOppStatus
			Case Desktop_Sales_Manager.Opportunity.OpportunityState.Lost : myDialog.rdoLost.Checked = True
			Case Desktop_Sales_Manager.Opportunity.OpportunityState.Postponed : myDialog.rdoPostponed.Checked = True
			Case Else
		End Select
		
		
		If myDialog.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
			myDialog.Dispose()
			SetProperties()
			Exit Sub
		End If
		
		myClosedDate = myDialog.dateClosing.Value
		' The status defaults to Won. Postponed overrides it, and Lost is checked last, so Lost
		' wins if both options report checked.
		myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Won
		If myDialog.rdoPostponed.Checked = True Then
			myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Postponed
		End If
		If myDialog.rdoLost.Checked Then
			myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Lost
		End If
		
		' The status list is updated with IgnoreClick raised, then SetProperties redraws the
		' calendar range and labels for the new closed state.
		IgnoreClick = True
		SetStatusListFromStatus(myOppStatus)
		IgnoreClick = False
		
		myDialog.Dispose()
		SetProperties()
		
	End Sub
End Class
