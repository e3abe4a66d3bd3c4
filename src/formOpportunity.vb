' Keeps one opportunity record on an MDI editor form and converts it to and from an Opportunity
' object. Assigning Opportunity copies the record's dates, owner, state, nineteen text fields,
' checked decision-process items, analysis arrays and three journals into the controls, reloads
' the meters and then raises the ribbon tab's click. Reading Opportunity builds a new object from
' the controls each time. IgnoreClick is set for the whole load so the getter returns Nothing
' meanwhile. MyOriginalState, captured at load, lets the getter prepend a state-change line to the
' journal, and SalesCycleDays measures the span between myDate and myClosedDate.
Imports Microsoft
Imports System.Diagnostics.EventLog
Imports DevComponents.DotNetBar.Rendering

Partial Public Class formOpportunity
    Inherits formMDIMaster

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents barLeftDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents barRightDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents barTopDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents barBottomDockSite As DevComponents.DotNetBar.DockSite
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Validator As System.Windows.Forms.ErrorProvider
    Friend WithEvents MultiField1 As Desktop_Sales_Manager.multiField
    Friend WithEvents RibbonPanel8 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ribSalesAnalysis As clsRibbonBox
    Friend WithEvents lblProbability As System.Windows.Forms.Label
    Friend WithEvents ribBox3 As clsRibbonBox
    Friend WithEvents cmnuPopUp As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnuResize As System.Windows.Forms.MenuItem
    Friend WithEvents ribBox1 As clsRibbonBox
    Friend WithEvents ribBox12 As clsRibbonBox
    Friend WithEvents ribBox13 As clsRibbonBox
    Friend WithEvents pan8_thru_11 As System.Windows.Forms.Panel
    Friend WithEvents rib_Opp As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    ''' <summary>
    ''' Its checked item texts are joined with "^" into Data(20) by the Opportunity getter and
    ''' matched back by trimmed text in the setter.
    ''' </summary>
    Friend WithEvents CheckedListBox20 As System.Windows.Forms.CheckedListBox
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents MultiField2 As Desktop_Sales_Manager.multiField
    Friend WithEvents NotWatched As DevComponents.Editors.ComboItem
    Friend WithEvents Lost As DevComponents.Editors.ComboItem
    Friend WithEvents Won As DevComponents.Editors.ComboItem
    Friend WithEvents Postponed As DevComponents.Editors.ComboItem
    Friend WithEvents Contract As DevComponents.Editors.ComboItem
    Friend WithEvents Engaged As DevComponents.Editors.ComboItem
    Friend WithEvents Unknown As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' The getter reads the selected entry as a ComboItem and maps its Text to a state with
    ''' globalStateFromString.
    ''' </summary>
    Friend WithEvents cboStatus As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents MultiField3 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField4 As Desktop_Sales_Manager.multiField
    Friend WithEvents RibbonPanel9 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents MultiField5 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField6 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField7 As Desktop_Sales_Manager.multiField
    Friend WithEvents RibbonTabItem8 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents MultiField12 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField13 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField14 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField15 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField16 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField17 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField18 As Desktop_Sales_Manager.multiField
    Friend WithEvents tab_Journal1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents MultiField19 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField11 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField10 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField9 As Desktop_Sales_Manager.multiField
    Friend WithEvents MultiField8 As Desktop_Sales_Manager.multiField
    Friend WithEvents cmnuEditor As System.Windows.Forms.MenuItem
    Friend WithEvents tab_Opportunity As DevComponents.DotNetBar.TabItem
    Friend WithEvents tab_Information As DevComponents.DotNetBar.TabItem
    Friend WithEvents tab_Rating As DevComponents.DotNetBar.TabItem
    Friend WithEvents tab_Journal2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tab_Journal As DevComponents.DotNetBar.TabItem
    Friend WithEvents tab_Solution As DevComponents.DotNetBar.TabItem
    Friend WithEvents tab_Sales As DevComponents.DotNetBar.TabItem
    Friend WithEvents tab_Select As DevComponents.DotNetBar.TabItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dnbManager As DevComponents.DotNetBar.DotNetBarManager
    Friend WithEvents imgBarManager As System.Windows.Forms.ImageList
    Friend WithEvents ClsOutlookSelector1 As clsOutlookSelector
    ''' <summary>
    ''' txtJournal, txtJournal1 and txtJournal2 map one-to-one to Journal, Journal1 and Journal2 in
    ''' both directions.
    ''' </summary>
    Friend WithEvents txtJournal As System.Windows.Forms.TextBox
    Friend WithEvents txtJournal2 As System.Windows.Forms.TextBox
    Friend WithEvents cmnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents txtJournal1 As System.Windows.Forms.TextBox
    Friend WithEvents cmnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents monthClosing As System.Windows.Forms.MonthCalendar
#End Region


    Private myRecordNumber As String                'Record Number
    Private mySalesOwner As String                  'Sales Person name
    ''' <summary>
    ''' Start of the sales cycle measured by SalesCycleDays.
    ''' </summary>
    Private myDate As Date                          'Date Created
    ''' <summary>
    ''' End of the sales cycle; also written back as CloseDateTime_Stamp when the record is read.
    ''' </summary>
    Private myClosedDate As Date
    Private objSubFolder As Redemption.MAPIFolder
    Private myhotBox As TextBox
    Private tmpOpp As Opportunity
    Private Const CalendarActive As String = "Elapsed Age (Click On Any Date To Set Set Win/Loss Date)"
    Private Const CalendarClosed As String = "Sales Cycle (Click On Any Date To Change Closing Date)"
    ''' <summary>
    ''' State the record had when it was last assigned; the getter compares myOppStatus against it
    ''' to decide whether to add a state-change journal line.
    ''' </summary>
    Private MyOriginalState As Opportunity.OpportunityState



    ''' <summary>
    ''' Backed directly by btnWatched.Checked, while the Opportunity getter derives Watch from
    ''' btnWatched.Text, so the two can disagree if Checked and Text are not kept in step.
    ''' </summary>
    Public Property Watched() As Boolean
        Get
            Return btnWatched.Checked
        End Get
        Set(ByVal value As Boolean)
            btnWatched.Checked = value
        End Set

    End Property

    ''' <summary>
    ''' Uses the singular only for exactly 1, so 0 gives "0 days" and 3 gives "3 days".
    ''' </summary>
    Public ReadOnly Property SalesCycleDaysString() As String
        Get
            Dim SalesCycleDays As Integer = Me.SalesCycleDays
            If SalesCycleDays = 1 Then
                Return "1 day"
            Else
                Return SalesCycleDays.ToString & " days"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Counts whole minutes from myDate to myClosedDate and integer-divides by 1440 minutes per
    ''' day, so partial days are dropped: 2,000 minutes gives 1 day, 2,880 gives 2.
    ''' </summary>
    Public ReadOnly Property SalesCycleDays() As Integer
        Get
            Dim val As Integer = 0
            Dim mins As Int64
            Try
                mins = DateDiff(DateInterval.Minute, myDate, myClosedDate)
            Catch ex As ArgumentException
                mins = 0
            End Try
            val = CInt(mins \ 1440)

            ' A closing date earlier than the creation date yields 0 instead of a negative count.
            If val < 0 Then
                val = 0
            End If

            Return val
        End Get

    End Property


    Public WriteOnly Property SalesOwner() As String
        Set(ByVal Value As String)
            mySalesOwner = Value
        End Set
    End Property


    ''' <summary>
    ''' Assigning a record number also marks the form as not new.
    ''' </summary>
    Public WriteOnly Property RecordNumber() As String
        Set(ByVal Value As String)
            myRecordNumber = Value
            myIsNew = False
        End Set
    End Property

    Public WriteOnly Property CreatedDate() As Date
        Set(ByVal Value As Date)
            If IsDate(Value) Then
                myDate = Value
            Else
                myDate = System.DateTime.Today
            End If
        End Set
    End Property

    Public WriteOnly Property ModifiedDate()
        Set(ByVal Value)
            myModifiedDate = Value
        End Set
    End Property


    ''' <summary>
    ''' Stores the layout in myStatus and sets myParentMDIRestore so the parent layout is flagged
    ''' for restoring.
    ''' </summary>
    Public WriteOnly Property MDILayoutState() As MdiLayout
        Set(ByVal Value As MdiLayout)
            myStatus.MDILayout = Value
            myParentMDIRestore = True
        End Set
    End Property


    Public Property Opportunity() As Opportunity
        Get

            ' While the setter is filling controls IgnoreClick is True, so any read during a load
            ' gets Nothing instead of a half-filled record.
            If Not IgnoreClick Then
                Dim strOpp As New Opportunity
                strOpp.RecordNumber = myRecordNumber
                strOpp.DateCreated = myDate
                strOpp.TimeStamp()
                strOpp.SalesOwner = mySalesOwner
                strOpp.CloseDateTime_Stamp = myClosedDate
                ' State starts from myOppStatus and is then replaced by the status combo's
                ' selection; if nothing is selected cmbItem is Nothing, the Text access throws,
                ' and the empty Catch keeps myOppStatus.
                strOpp.State = myOppStatus
                ' This Watch value is overwritten below from the same button text, so the later
                ' assignment is the one that counts.
                strOpp.Watch = globalWatchedString2Boolean(btnWatched.Text)

                Try
                    Dim cmbItem As DevComponents.Editors.ComboItem = cboStatus.SelectedItem
                    strOpp.State = globalStateFromString(cmbItem.Text)
                Catch
                End Try


                ' Data slots 1 to 19 map to MultiField1 to MultiField19, and slot 20 holds the
                ' decision process; the setter uses the same mapping.
                strOpp.Data(1) = MultiField1.Text
                strOpp.Data(2) = MultiField2.Text
                strOpp.Data(3) = MultiField3.Text
                strOpp.Data(4) = MultiField4.Text
                strOpp.Data(5) = MultiField5.Text
                strOpp.Data(6) = MultiField6.Text
                strOpp.Data(7) = MultiField7.Text
                strOpp.Data(8) = MultiField8.Text
                strOpp.Data(9) = MultiField9.Text
                strOpp.Data(10) = MultiField10.Text
                strOpp.Data(11) = MultiField11.Text
                strOpp.Data(12) = MultiField12.Text
                strOpp.Data(13) = MultiField13.Text
                strOpp.Data(14) = MultiField14.Text
                strOpp.Data(15) = MultiField15.Text
                strOpp.Data(16) = MultiField16.Text
                strOpp.Data(17) = MultiField17.Text
                strOpp.Data(18) = MultiField18.Text
                strOpp.Data(19) = MultiField19.Text


                ' Checked "Budget" and "Timeline" build "Budget^Timeline^", and the trailing caret
                ' is cut to give "Budget^Timeline"; with nothing checked Data(20) is "".
                Dim i As Integer
                Dim AllDecisionProcess As String = ""
                For i = 0 To CheckedListBox20.CheckedItems.Count - 1
                    AllDecisionProcess = AllDecisionProcess & CheckedListBox20.CheckedItems(i) & "^"
                Next
                If AllDecisionProcess.Length > 0 Then
                    strOpp.Data(20) = AllDecisionProcess.Substring(0, AllDecisionProcess.Length - 1)
                Else
                    strOpp.Data(20) = AllDecisionProcess
                End If

                ' Analysis arrays have sixteen slots, 0 to 15, copied element by element into the
                ' new object.
                For i = 0 To 15
                    strOpp.AnalysisItem(i) = Me.myAnalysisItem(i)
                    strOpp.AnalysisCompetitiveItem(i) = Me.myAnalysisCompetitiveItem(i)
                Next

                strOpp.Journal = Me.txtJournal.Text
                strOpp.Journal1 = Me.txtJournal1.Text
                strOpp.Journal2 = Me.txtJournal2.Text

                ' The prefix is added to the returned Journal only, not to txtJournal, so every
                ' read while the state differs from the loaded one produces the same prefixed
                ' text.
                If myOppStatus <> MyOriginalState Then
                    strOpp.Journal = JournalStringStateChanged(MyOriginalState, myOppStatus) & Me.txtJournal.Text
                End If

                ' Watch is recomputed from the button caption: only the exact text "Watched" makes
                ' it True.
                strOpp.Watch = False
                If btnWatched.Text = "Watched" Then strOpp.Watch = True
                Return strOpp
            Else
                Return Nothing
            End If
        End Get

        Set(ByVal Value As Opportunity)
            Dim i As Integer
            ' IgnoreClick stays True until every control is filled, then is cleared just before
            ' the tab click is raised.
            IgnoreClick = True
            myDate = Value.DateCreated
            myModifiedDate = Value.TimeStampSet
            myClosedDate = Value.ClosedDateTime
            myRecordNumber = Value.RecordNumber
            mySalesOwner = Value.SalesOwner
            myIsNew = False
            myOppStatus = Value.State
            ' Baseline for the state-change check in the getter; myOppStatus starts equal to it,
            ' so no journal line is added until the state changes.
            MyOriginalState = Value.State

            Me.SetStatusListFromStatus(Value.State)

            Watched = Value.Watch

            Me.txtJournal.Text = Value.Journal
            Me.txtJournal1.Text = Value.Journal1
            Me.txtJournal2.Text = Value.Journal2
            Me.MultiField1.Text = Value.Data(1)
            Me.MultiField2.Text = Value.Data(2)
            Me.MultiField3.Text = Value.Data(3)
            Me.MultiField4.Text = Value.Data(4)
            Me.MultiField5.Text = Value.Data(5)
            Me.MultiField6.Text = Value.Data(6)
            Me.MultiField7.Text = Value.Data(7)
            Me.MultiField8.Text = Value.Data(8)
            Me.MultiField9.Text = Value.Data(9)
            Me.MultiField10.Text = Value.Data(10)
            Me.MultiField11.Text = Value.Data(11)
            Me.MultiField12.Text = Value.Data(12)
            Me.MultiField13.Text = Value.Data(13)
            Me.MultiField14.Text = Value.Data(14)
            Me.MultiField15.Text = Value.Data(15)
            Me.MultiField16.Text = Value.Data(16)
            Me.MultiField17.Text = Value.Data(17)
            Me.MultiField18.Text = Value.Data(18)
            Me.MultiField19.Text = Value.Data(19)

            ' All checks are cleared first so that items checked for a previously loaded record do
            ' not carry over.
            For i = 0 To Me.CheckedListBox20.Items.Count - 1

                Me.CheckedListBox20.SetItemChecked(i, False)
            Next

            Dim asp As String = Value.Data(20)

            ' An empty Data(20) splits into one empty element, which the length test below treats
            ' as no items checked.
            Dim decisionprocess As String() = Split(Value.Data(20), "^", , CompareMethod.Text)

            If decisionprocess(0).Length > 0 Then
                For y As Integer = 0 To decisionprocess.GetUpperBound(0)

                    For p As Integer = 0 To Me.CheckedListBox20.Items.Count - 1
                        ' Entries and list items are compared after trimming, so "Budget ^
                        ' Timeline" checks "Budget" and "Timeline"; entries with no matching list
                        ' item are ignored and duplicates just check the same item again.
                        If Trim(decisionprocess(y)) = Trim(CheckedListBox20.Items(p)) Then
                            Me.CheckedListBox20.SetItemChecked(p, True)
                        End If
                    Next
                Next

            End If

            For i = 0 To 15
                Me.myAnalysisItem(i) = Value.AnalysisItem(i)
                Me.myAnalysisCompetitiveItem(i) = Value.AnalysisCompetitiveItem(i)
            Next

            ' The three meters for our side are loaded from myAnalysisItem and the two competitive
            ' meters from myAnalysisCompetitiveItem, after both arrays are filled.
            Me.meterRating.Meter_Load(Me.myAnalysisItem)
            Me.meterOurSolution.Meter_Load(Me.myAnalysisItem)
            Me.meterOurSales.Meter_Load(Me.myAnalysisItem)

            Me.meterCompetiveSolution.Meter_Load(Me.myAnalysisCompetitiveItem)
            Me.meterCompetitiveSales.Meter_Load(Me.myAnalysisCompetitiveItem)

            ' Runs once all fields, journals and meters are loaded; the click is raised afterwards
            ' with IgnoreClick already False, so its handlers see the complete record.
            Me.SetProperties()
            IgnoreClick = False
            Me.rib_Opp.RaiseClick()

        End Set
    End Property

End Class
