' Builds the navigator's dashboard groups and handles the pane's context menus, list comparers and
' the overdue-alert timer. Each Dash method scans Pipeline.Opportunities and collects one
' "name^^key^^watch^^pastdue" string per match, after a placeholder at index 0. It then passes the
' array to DashShowOpportunities, which sorts it, adds a bold heading node and one child per
' entry. NavPipeline uses the same path to build the "All" list and fills the group's summary
' labels. The hide handler depends on NavMouseOverGroup having been set by the GroupMouseEnter
' handler.
Option Strict Off
Option Explicit On 

Imports PureComponents.Navigator

Partial Public Class formPipeline
	Inherits formMDIMaster

    ''' <summary>
    ''' Signature for handlers that receive a Status value.
    ''' </summary>
    Public Delegate Sub sendStatusEventHandler(ByVal thestatus As Status)

#Region " Navigator "

#Region " Dashboards "
    ''' <summary>
    ''' Lists active, visible deals whose TimeStampSet is more than NavigationOrphaned whole days
    ''' before now. For example, a stamp 10 days old with a setting of 7 gives diffdate 10, which is
    ''' over 7, so the deal is listed.
    ''' </summary>
    Private Sub DashOrphans(ByVal thegroup As Group)
        ' Slot 0 stays Nothing as a placeholder, so a Length of 1 means nothing matched.
        Dim myarray(0) As String, diffdate As Integer
        Dim i As Integer
        Dim theDate As Date
        For Each myLocalOpp In Pipeline.Opportunities
            theDate = myLocalOpp.TimeStampSet
            diffdate = DateDiff(DateInterval.Day, theDate, Now)
            If diffdate > globalSettings.NavigationOrphaned And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ' Grows the array by one slot at a time and writes the new entry into the last
                ' slot.
                ReDim Preserve myarray(myarray.Length)
                ' The four fields are read back by position in DashShowOpportunities, so their
                ' order must match what it expects.
                myarray(myarray.Length - 1) = myLocalOpp.Data(common.NameField) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(globalLabels.BookDateIndex).ToString
            End If
        Next
        ' Adds the heading only when at least one deal was found.
        If myarray.Length > 1 Then
            ' When the setting is exactly 1, the title uses the singular "Day".
            If globalSettings.NavigationOrphaned <> 1 Then
                DashShowOpportunities(thegroup, "Deals With No Activity for " & globalSettings.NavigationOrphaned.ToString & " Days Or More", myarray, False)
            Else
                DashShowOpportunities(thegroup, "Deals With No Activity for " & globalSettings.NavigationOrphaned.ToString & " Day Or More", myarray, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as DashOrphans, but measures age from DateCreated against NavigationSenior.
    ''' </summary>
    Private Sub DashSeniors(ByVal thegroup As Group)
        Dim myarray(0) As String, diffdate As Integer
        Dim i As Integer
        Dim theDate As Date
        For Each myLocalOpp In pipeline.Opportunities
            theDate = myLocalOpp.DateCreated
            diffdate = DateDiff(DateInterval.Day, theDate, Now)
            If diffdate > globalSettings.NavigationSenior And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myarray(myarray.Length)
                myarray(myarray.Length - 1) = myLocalOpp.Data(common.NameField) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(globalLabels.BookDateIndex).ToString
            End If
        Next
        If myarray.Length > 1 Then
            If globalSettings.NavigationSenior <> 1 Then
                DashShowOpportunities(thegroup, "Deals Over " & globalSettings.NavigationSenior.ToString & " Days Old", myarray, False)
            Else
                DashShowOpportunities(thegroup, "Deals Over " & globalSettings.NavigationSenior.ToString & " Day Old", myarray, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' An AdvantageIndex above 3 counts as an advantage and gets the "good" heading icon. A deal
    ''' with exactly 3 appears in neither this list nor the disadvantage list.
    ''' </summary>
    Private Sub DashAdvantage(ByVal theGroup As Group)
        Dim myarray(0) As String
        For Each myLocalOpp In Pipeline.Opportunities
            If myLocalOpp.AdvantageIndex > 3 And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myarray(myarray.Length)
                myarray(myarray.Length - 1) = myLocalOpp.Data(NameField) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(globalLabels.BookDateIndex).ToString
            End If
        Next
        If myarray.Length > 1 Then
            DashShowOpportunities(theGroup, "Deals At Advantage", myarray, True)
        End If
    End Sub
    ''' <summary>
    ''' Uses the strict test below 3, so it never overlaps with DashAdvantage.
    ''' </summary>
    Private Sub DashDisadvantage(ByVal theGroup As Group)
        Dim myarray(0) As String
        For Each myLocalOpp In pipeline.Opportunities
            If myLocalOpp.AdvantageIndex < 3 And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myarray(myarray.Length)
                myarray(myarray.Length - 1) = myLocalOpp.Data(NameField) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(globalLabels.BookDateIndex).ToString
            End If
        Next
        If myarray.Length > 1 Then
            DashShowOpportunities(theGroup, "Deals At Disadvantage", myarray, False)
        End If
    End Sub
    ''' <summary>
    ''' Compares Revenue, computed from the amount, quantity and discount label indexes, with
    ''' NavigationKeyDeal.
    ''' </summary>
    Private Sub DashKeyDeals(ByVal thegroup As Group)
        Dim myarray(0) As String
        For Each myLocalOpp In pipeline.Opportunities
            If myLocalOpp.Revenue(globalLabels.AmountIndex, globalLabels.QuantityIndex, globalLabels.DiscountIndex) > globalSettings.NavigationKeyDeal And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myarray(myarray.Length)
                myarray(myarray.Length - 1) = myLocalOpp.Data(NameField) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(globalLabels.BookDateIndex).ToString
            End If
        Next
        ' Has no length check here because DashShowOpportunities returns on its own when only the
        ' placeholder is left. The title shows the threshold as currency with no decimals.
        DashShowOpportunities(thegroup, "Deals Over " & FormatCurrency(globalSettings.NavigationKeyDeal, 0), myarray, True)
    End Sub
    ''' <summary>
    ''' The placeholder is set to an empty string here, so after sorting it stays first and the loop
    ''' that starts at index 1 still skips it.
    ''' </summary>
    Private Sub DashWatch(ByVal thegroup As Group)
        Dim myarray(0) As String
        myarray(0) = ""
        For Each myLocalOpp In pipeline.Opportunities
            If myLocalOpp.Watch And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myarray(myarray.Length)
                myarray(myarray.Length - 1) = myLocalOpp.Data(NameField) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(globalLabels.BookDateIndex).ToString
            End If
        Next
        DashShowOpportunities(thegroup, "Deals To Watch", myarray, True)
    End Sub
    ''' <summary>
    ''' Won and lost deals are filtered on State and visibility only, without the IsActive test the
    ''' other dashboards use.
    ''' </summary>
    Private Sub DashWon(ByVal thegroup As Group)
        Dim myarray(0) As String
        myarray(0) = ""
        For Each myLocalOpp In pipeline.Opportunities
            If myLocalOpp.State = Opportunity.OpportunityState.Won And myLocalOpp.IsVisibleInList Then
                ReDim Preserve myarray(myarray.Length)
                myarray(myarray.Length - 1) = myLocalOpp.Data(NameField) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(globalLabels.BookDateIndex).ToString
            End If
        Next
        DashShowOpportunities(thegroup, "Won", myarray, True)
    End Sub
    Private Sub DashLost(ByVal thegroup As Group)
        Dim myarray(0) As String
        myarray(0) = ""
        For Each myLocalOpp In Pipeline.Opportunities
            If myLocalOpp.State = Opportunity.OpportunityState.Lost And myLocalOpp.IsVisibleInList Then
                ReDim Preserve myarray(myarray.Length)
                myarray(myarray.Length - 1) = myLocalOpp.Data(NameField) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(globalLabels.BookDateIndex).ToString
            End If
        Next
        DashShowOpportunities(thegroup, "Lost", myarray, False)
    End Sub
    ''' <summary>
    ''' Shared renderer for every dashboard list. Index 0 of theNodeArray is always a placeholder,
    ''' so a Length of 1 means there is nothing to show and no heading is added.
    ''' </summary>
    Private Sub DashShowOpportunities(ByVal theGroup As Group, ByVal theParentName As String, ByVal theNodeArray As System.Array, ByVal IsGood As Boolean)
        If theNodeArray.Length = 1 Then
            Exit Sub
        End If
        Dim mynode As Node
        Dim i As Integer
        Dim thesplit() As String
        Dim xnode As Node
        ' The heading is added to the group even if filling its children fails later.
        mynode = theGroup.Nodes.Add(theParentName)
        mynode.NodeStyleSource = PureComponents.Navigator.NodeStyleSource.Node 'allows us to modify the style of an individual node
        mynode.NodeStyle.Font = globalFontBold
        mynode.NodeStyle.ForeColor = globalFontBoldColor
        ' Image 2 marks a favourable list and image 3 an unfavourable one.
        mynode.ImageIndex = 2
        If IsGood = False Then
            mynode.ImageIndex = 3
        End If
        ' Sorts whole entry strings, so children are ordered by deal name first. Nothing and empty
        ' strings sort ahead of any text, which keeps the placeholder at index 0.
        Array.Sort(theNodeArray)
        Try
            For i = 1 To theNodeArray.Length - 1
                If Not IsNothing(theNodeArray(i)) Then
                    thesplit = Split(theNodeArray(i), "^^")
                    ' The second argument joins the heading text with the opportunity key, so a
                    ' deal listed under several headings gets a different value under each one.
                    xnode = mynode.Nodes.Add(thesplit(0), theParentName & thesplit(1))
                    xnode.ImageIndex = 0
                    ' Field 3 holds the past-due flag, which underlines the child.
                    If thesplit(3) = True.ToString Then
                        xnode.Underline = True
                    End If
                    ' Field 2 holds the watch flag, which swaps in image 1.
                    If thesplit(2) = True.ToString Then
                        xnode.ImageIndex = 1
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        ' Collapses long lists so the group stays readable.
        If mynode.Nodes.Count > TooManyChildren Then mynode.Collapse()
    End Sub
    ''' <summary>
    ''' Builds the Pipeline group: an "All" list of every visible deal, plus three summary labels.
    ''' The wait cursor stays until the end.
    ''' </summary>
    Private Sub NavPipeline(ByVal theGroup As Group)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        NavGroupPanelStyle(theGroup) 'method to create custom look for groups
        theGroup.NodeImageList = imgNavNodes
        Dim i As Integer
        Dim thearray() As String
        ' Placeholder slot 0, as in the Dash methods.
        thearray = New String(0) {}
        For Each myLocalOpp In pipeline.Opportunities
            If myLocalOpp.IsVisibleInList Then
                ReDim Preserve thearray(thearray.Length)
                thearray(thearray.Length - 1) = myLocalOpp.Data(common.NameField) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(globalLabels.BookDateIndex).ToString
            End If
        Next

        DashShowOpportunities(theGroup, "All", thearray, True)
        ''Pipeline Nav Image Summary
        CType(theGroup.Panel.Controls(0), System.Windows.Forms.Label).Text = pipeline.WindowName
        ' The item count covers all opportunities, not just the visible ones. A digit count of -1
        ' makes FormatCurrency use the regional default for decimals.
        CType(theGroup.Panel.Controls(1), System.Windows.Forms.Label).Text = FormatCurrency(pipeline.Revenue(globalLabels.AmountIndex, globalLabels.QuantityIndex, globalLabels.DiscountIndex), -1) & " (" & pipeline.Opportunities.Count.ToString & " items, 100%)"
        CType(theGroup.Panel.Controls(2), System.Windows.Forms.Label).Text = "Total Average Revenue" & FormatCurrency(pipeline.RevenueAverage(globalLabels.AmountIndex, globalLabels.QuantityIndex, globalLabels.DiscountIndex), -1)
        theGroup.ExpandAll()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
#End Region
#Region " Dashboard Context "
    ''' <summary>
    ''' Acts on the group that was last hovered, not necessarily the one clicked.
    ''' </summary>
    Private Sub cmnuNavHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNavHide.Click
        'hide the selected group
        Dim theGroupName As String
        Dim theIndex As Integer
        theGroupName = NavMouseOverGroup
        ' An empty name means no group has been hovered yet.
        If theGroupName.Length = 0 Then Exit Sub
        ' Dashboard and Pipeline also carry their own flags, which are cleared in addition to the
        ' visibility entry.
        If theGroupName = "Dashboard" Then common.globalSettings.NavigationDashboard = False
        If theGroupName = "Pipeline" Then common.globalSettings.NavigationPipeline = False
        theIndex = common.globalNavigationIndex(theGroupName)
        common.globalSettings.NavigationVisible(theIndex) = False
        ' Settings are saved before the navigator is rebuilt, so the rebuild reads the hidden
        ' state.
        common.globalSettings.SaveSettings()
        common.globalSetUpNavigation(Navigator)
    End Sub
    ''' <summary>
    ''' Records the hovered group for cmnuNavHide_Click and labels the menu item with that group's
    ''' name.
    ''' </summary>
    Private Sub Navigator_GroupMouse_Enter(ByVal oGroup As PureComponents.Navigator.Group) Handles Navigator.GroupMouseEnter
        NavMouseOverGroup = oGroup.Text
        cmnuNavHide.Text = "Hide " & oGroup.Text
    End Sub
    Friend Sub mnuEditArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuArchive.Click, cmnuArchivelst.Click
        OpportunityArchive()
    End Sub
    ''' <summary>
    ''' Fills a group's contents when the mouse is pressed on it.
    ''' </summary>
    Private Sub Navigator_GroupMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs, ByVal oGroup As PureComponents.Navigator.Group) Handles Navigator.GroupMouseDown
        NavFillGroup(oGroup)
    End Sub
    Private Sub mnuColumnOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuColumnOrder.Click
        ' Throws if the MDI parent is not a formMain.
        Dim f As formMain = CType(MdiParent, formMain)
        f.OptionsColumns()
        f = Nothing
    End Sub
#End Region
#End Region
#Region "List sorting"
    ''' <summary>
    ''' Identifies which source a selection is taken from.
    ''' </summary>
    Private Enum SelectFrom
        Navigator = 0
        List = 1
        Active = 2
        ListAll = 3
    End Enum
#End Region
#Region "Item Click"
    ''' <summary>
    ''' Compares list items by an opportunity field in descending order. Opportunities and
    ''' FieldIndex must be set before sorting, and each item's Tag must be a key in that collection.
    ''' </summary>
    Private Class Descend
        Implements IComparer
        Private Column As Integer
        Friend FieldIndex As Integer
        Dim xOpp As Opportunity
        Dim yOpp As Opportunity
        Friend Opportunities As Microsoft.VisualBasic.Collection

        Public Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' x and y are deliberately swapped when they are cast, so the comparison result is
            ' reversed.
            Dim myLVI As System.Windows.Forms.ListViewItem = CType(y, System.Windows.Forms.ListViewItem)
            Dim myLVI2 As System.Windows.Forms.ListViewItem = CType(x, System.Windows.Forms.ListViewItem)
            xOpp = Opportunities.Item(myLVI.Tag)
            yOpp = Opportunities.Item(myLVI2.Tag)
            Return xOpp.DataKey(FieldIndex).CompareTo(yOpp.DataKey(FieldIndex))
        End Function
    End Class
#End Region
#Region "Item Click"
    ''' <summary>
    ''' Ascending counterpart of Descend, with the same setup rules: Opportunities and FieldIndex
    ''' set, and Tags used as collection keys.
    ''' </summary>
    Private Class Ascend
        Implements IComparer

        Private Column As Integer
        Friend FieldIndex As Integer
        Dim xOpp As Opportunity
        Dim yOpp As Opportunity
        Friend Opportunities As Microsoft.VisualBasic.Collection
        Public Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim myLVI As System.Windows.Forms.ListViewItem = CType(x, System.Windows.Forms.ListViewItem)
            Dim myLVI2 As System.Windows.Forms.ListViewItem = CType(y, System.Windows.Forms.ListViewItem)
            xOpp = Opportunities.Item(myLVI.Tag)
            yOpp = Opportunities.Item(myLVI2.Tag)
            ' Uses the field type's own CompareTo on the DataKey values.
            Return xOpp.DataKey(FieldIndex).CompareTo(yOpp.DataKey(FieldIndex))
        End Function
    End Class
#End Region
#Region "Token Click"
    ''' <summary>
    ''' False and True select the non-Bcc and Bcc variants of the group email.
    ''' </summary>
    Private Sub cmnuEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuEmail.Click
        Opportunity_EmailGroup(False)
    End Sub
    Private Sub cmnuEmailGroupBcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuEmailGroupBcc.Click
        Opportunity_EmailGroup(True)
    End Sub
    Private Sub dateFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub dateTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#End Region
#Region "Overdue delayed display timer"
    ''' <summary>
    ''' Stops and disables itself so the alert check runs only once per start.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        timer1.Stop()
        timer1.Enabled = False
        ' Shows the alert only when something is overdue and alerts are turned on in settings.
        If Pipeline.OverDueCount > 0 And globalSettings.Show_Alerts Then
            _ShowOverDueAlert()
        End If
    End Sub
#End Region

#Region "item context menu"

    Private Sub cmnu_Show_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnu_Show_All.Click
        Show_All()
    End Sub

    ''' <summary>
    ''' Show_Selected(False) hides the selection, while True in the next handler shows only the
    ''' selection.
    ''' </summary>
    Private Sub cmnu_Show_Hide_Selected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnu_Show_Hide_Selected.Click
        Show_Selected(False)
    End Sub

    Private Sub cmnu_Show_Selected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnu_Show_Selected.Click
        Show_Selected(True)
    End Sub

#End Region

End Class
