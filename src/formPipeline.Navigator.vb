' Drives the pipeline window's list view and its Navigator side bar: column-click sorting, saving
' and resetting column widths, and filling Navigator groups with parent nodes and child
' opportunity nodes. Matching opportunities from Pipeline.Opportunities are packed into
' "^^"-joined records (Data(1), Key, Watch, PastDue), sorted as strings, then split back into
' child nodes. Each group panel must first receive the three labels that NavGroupPanelStyle adds,
' because the panel-filling methods cast Controls.Item(0), (1) and (2) to Label. The shared field
' myLocalOpp is reused as the loop or lookup variable by most methods here. Revenue shares divide
' by the Pipeline(...) total, and a failed division is caught and shown as zero.
#Region " Imports "
Imports PureComponents.Navigator
Imports OpenNETCF.Desktop.Communication
Imports System.Management
Imports System.ComponentModel
Imports System.Data.SqlClient
#End Region


Partial Public Class formPipeline
    Inherits formMDIMaster

#Region " Windows Form Designer generated code "

#End Region

#Region "List Handlers"
    ''' <summary>
    ''' Marks every row in ListView1 as selected; it handles the select-all context menu item.
    ''' </summary>
    Private Sub mnuEditSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuSelectAll.Click
        Dim item As ListViewItem

        ListView1.Focus()
        For Each item In ListView1.Items
            item.Selected = True
        Next
        item = Nothing

    End Sub

    ''' <summary>
    ''' Toggles direction from the stored state alone: after an ascending sort any column click
    ''' sorts descending, and any other state sorts ascending. The clicked column is not compared
    ''' with myStatus.SortColumn, so clicking a new column right after an ascending sort sorts it
    ''' descending.
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        'Check to see if column already sorted
        If myStatus.ColumnSort = Status.ColumnSorting.Ascending Then
            SortManager(e.Column, Status.ColumnSorting.Descending)
        Else
            SortManager(e.Column, Status.ColumnSorting.Ascending)
        End If

        ' Rows are recoloured after the sort because sorting changes their order.
        common.ListColorize(ListView1, Pipeline.Is_Archive)


    End Sub

    Private Sub SortManager(ByVal theColumn As Integer, ByVal sort As Status.ColumnSorting)
        ' The comparers read opportunity fields by field index, so the header text is mapped back
        ' through Name2Index instead of using the display column position.
        Dim fieldindex As Integer = common.globalLabels.Name2Index(ListView1.Columns.Item(theColumn).Text)
        If sort = Status.ColumnSorting.Descending Then
            ' Both comparer types get the list column in their constructor and the Opportunities
            ' collection plus field index as properties; assigning ListViewItemSorter makes the
            ' ListView sort at once with that comparer.
            Dim CurrentDescend As New Descend(theColumn)
            With CurrentDescend
                .Opportunities = Pipeline.Opportunities
                .FieldIndex = fieldindex
                ListView1.ListViewItemSorter = CType(CurrentDescend, IComparer)
                ' The direction and column are stored so the next ColumnClick can decide which way
                ' to toggle.
                myStatus.ColumnSort = Status.ColumnSorting.Descending
                myStatus.SortColumn = theColumn
            End With
        Else
            Dim CurrentAscend As New Ascend(theColumn)
            With CurrentAscend
                .Opportunities = Pipeline.Opportunities
                .FieldIndex = fieldindex
                ListView1.ListViewItemSorter = CType(CurrentAscend, IComparer)
                myStatus.ColumnSort = Status.ColumnSorting.Ascending
                myStatus.SortColumn = theColumn
            End With
        End If

    End Sub

#End Region '********************** END List Handlers


    Private Sub PipelineWindow_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' The size grip is hidden while maximised, when the window cannot be resized by dragging.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.SizeGripStyle = Windows.Forms.SizeGripStyle.Hide
        Else
            Me.SizeGripStyle = Windows.Forms.SizeGripStyle.Show
        End If
    End Sub

    ''' <summary>
    ''' Saves the current widths into settings keyed by each column's Tag, not by display position.
    ''' For example, a column at position 0 with Tag 5 and width 120 stores ColumnWidth(5) = 120.
    ''' </summary>
    Private Sub mnuColumnSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuColumnSize.Click
        Dim intCounter As Integer
        Dim columnIndex As Integer
        For intCounter = 0 To ListView1.Columns.Count - 1
            columnIndex = ListView1.Columns.Item(intCounter).Tag
            common.globalSettings.ColumnWidth(columnIndex) = ListView1.Columns(intCounter).Width
        Next

    End Sub

    Private Sub mnuColumnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuColumnReset.Click
        Dim intCounter As Integer

        ' ColumnReset runs first, then widths 1 through 80 are overwritten with 150; index 0 is
        ' not touched by the loop.
        common.globalSettings.ColumnReset()
        For intCounter = 1 To 80
            common.globalSettings.ColumnWidth(intCounter) = 150
        Next

        ' The list is rebuilt afterwards with FillList(True).
        FillList(True)

    End Sub

    Private Sub mnuNavOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuNavOptions.Click
        ' The cast assumes the MDI parent is a formMain; the options dialog itself lives there.
        With CType(Me.MdiParent, formMain)
            .OptionsNavigation()
        End With
    End Sub


#Region "Dashboard Related"

#Region "Navigator Related"


    ''' <summary>
    ''' SetNode picks the grouping from the group's text, and NodeNames and NodeKey are then read as
    ''' 1-based collections. Array.Sort with two arrays reorders the names by their keys, so nodes
    ''' appear in key order, not name order: names {"B","A"} with keys {"1","2"} stay B, A.
    ''' </summary>
    Private Sub NavigatorShowParentNodes(ByRef theGroup As Group)
        'This puts child nodes under parent group window.
        Dim CtrIndex As Integer

        Cursor = Cursors.WaitCursor
        Pipeline.SetNode(theGroup.Text)

        Dim StringArraySort() As String
        Dim StringArrayTeam() As String
        ' With zero node names this ReDim gives empty arrays, and both loops below do nothing.
        ReDim StringArraySort(Pipeline.NodeNames.Count - 1)
        ReDim StringArrayTeam(Pipeline.NodeNames.Count - 1)
        For CtrIndex = 1 To Pipeline.NodeNames.Count
            StringArraySort(CtrIndex - 1) = CType(Pipeline.NodeNames(CtrIndex), String)
            StringArrayTeam(CtrIndex - 1) = CType(Pipeline.NodeKey(CtrIndex), String)
        Next
        Array.Sort(StringArrayTeam, StringArraySort)
        For CtrIndex = 1 To Pipeline.NodeNames.Count
            theGroup.Nodes.Add(StringArraySort(CtrIndex - 1))
        Next

        'Formatting the Nodes
        For CtrIndex = 0 To theGroup.Nodes.Count - 1
            theGroup.Nodes(CtrIndex).NodeStyleSource = NodeStyleSource.NodeStyle
            theGroup.Nodes(CtrIndex).NodeStyle.ForeColor = common.globalFontBoldColor
            theGroup.Nodes(CtrIndex).NodeStyle.Font = common.globalFontBold
            ' Every parent node is collapsed once the group has more than TooManyChildren parents.
            If theGroup.Nodes.Count > TooManyChildren Then theGroup.Nodes(CtrIndex).Collapse()
        Next

    End Sub

    ''' <summary>
    ''' For each parent node, collects visible opportunities whose grouping field equals the node
    ''' text and adds them as child nodes. The record strings start with Data(1), so sorting them
    ''' orders children by that text and then by key.
    ''' </summary>
    Private Sub NavigatorShowOpportunities(ByVal theGroup As Group)
        ' Put opportunity info into the children nodes for each node (fills Navigator)
        Dim ndNode As Node
        Dim intFieldIndex As Integer
        Dim program() As String
        Dim tmpNewNode As Node
        Dim MyExp As Exception
        Dim ctr As Integer
        Dim TmpArray() As String

        Cursor = Cursors.WaitCursor
        theGroup.NodeImageList = Me.imgNavNodes
        intFieldIndex = common.globalLabels.Name2Index(theGroup.Text)
        ' Slot 0 starts as Nothing and stays empty; the default string sort puts Nothing first,
        ' which is why the add loop starts at index 1.
        ReDim program(0)

        For Each ndNode In theGroup.Nodes 'CollectionNodes
            For Each myLocalOpp In Pipeline.Opportunities
                ' Empty field values are excluded, so opportunities with no value for this field
                ' get no child node.
                If myLocalOpp.Data(intFieldIndex).Length > 0 And ndNode.Text = myLocalOpp.Data(intFieldIndex) And myLocalOpp.IsVisibleInList Then
                    ' The array grows by one slot for each match, keeping the empty slot 0.
                    ReDim Preserve program(program.Length)
                    program(program.Length - 1) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & _
                        myLocalOpp.PastDue(common.globalLabels.BookDateIndex).ToString
                End If
            Next
            System.Array.Sort(program)
            Try
                For ctr = 1 To program.Length - 1
                    If IsNothing(program(ctr)) = False Then
                        TmpArray = Split(program(ctr), "^^")
                        ' The record's first part becomes the node text and the second its key;
                        ' NavCleanKey later trims that key back to the collection key.
                        tmpNewNode = ndNode.Nodes.Add(CType(TmpArray(0), String), CType(TmpArray(1), String))

                        tmpNewNode.NodeStyleSource = NodeStyleSource.NodeStyle
                        tmpNewNode.NodeStyle.ForeColor = common.globalFontNormalColor
                        tmpNewNode.NodeStyle.Font = common.globalFontNormal
                        tmpNewNode.ImageIndex = 0
                        ' Image 1 marks watched opportunities, and underline marks past-due ones;
                        ' the comparison works because Boolean.ToString yields Boolean.TrueString.
                        If TmpArray(2) = Boolean.TrueString Then
                            tmpNewNode.ImageIndex = 1
                        End If
                        If TmpArray(3) = Boolean.TrueString Then
                            tmpNewNode.Underline = True
                        End If
                    End If
                Next
            Catch MyExp
            End Try
            ' The buffer is reset to its single empty slot before the next parent node.
            ReDim program(0)
            ' Parents with more than 10 children are collapsed and smaller ones expanded.
            If ndNode.Nodes.Count > 10 Then
                ndNode.Collapse()
            Else
                ndNode.Expand()
            End If
        Next ndNode
        ndNode = Nothing
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The list is filled by the top-level node: the clicked node itself when it has no parent,
    ''' otherwise its parent. A node without children gets the single-opportunity panel, so an empty
    ''' parent node also goes there, where the Key Is Nothing check covers a node that has no key.
    ''' </summary>
    Private Sub Navigator_NodeMouseClick(ByVal e As System.EventArgs, ByVal oNode As Node) Handles Navigator.NodeMouseClick

        'This is used to display the list and the children nodes
        If IsNothing(oNode) Then Exit Sub

        If IsNothing(oNode.Parent) Then
            FillList(Navigator.SelectedGroup, oNode)
        Else
            FillList(Navigator.SelectedGroup, oNode.Parent)
        End If

        If oNode.Nodes.Count = 0 Then
            NavGroupPanelFillOpportunity(oNode)
        Else
            NavGroupPanelFillParent(oNode)
        End If

    End Sub

    ''' <summary>
    ''' Sums the revenue of the node's children, each looked up by its trimmed key, and shows the
    ''' total, the item count and the share of the Pipeline(...) total. Example: children of 300 and
    ''' 200 against a total of 2000 give 500 (2 items, 25%) and an average of 250. A zero total
    ''' makes the Decimal division throw, and the share falls back to 0.
    ''' </summary>
    Private Sub NavGroupPanelFillParent(ByVal theNode As Node)

        Dim CtrIndex As Integer = 0
        Dim tmpNode As Node
        Dim tmpAmount As Decimal
        Dim doubletemp As Decimal = 0
        Dim doubleOppTemp As Decimal = 0
        Dim displayMessage As String

        CType(Navigator.SelectedGroup.Panel.Controls.Item(0), Label).Text = theNode.Text & " "
        For Each tmpNode In theNode.Nodes
            myLocalOpp = Pipeline.Opportunities.Item(NavCleanKey(tmpNode.Key))
            doubleOppTemp += myLocalOpp.Revenue(common.globalLabels.AmountIndex, common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex)
            CtrIndex += 1
        Next
        doubletemp = 0
        Try
            doubletemp = doubleOppTemp / Pipeline(common.globalLabels.AmountIndex, common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex)
        Catch ex As System.Exception
            doubletemp = 0
        End Try

        displayMessage = ""
        'long version
        displayMessage = CStr(FormatCurrency(doubleOppTemp)) & " (" & CtrIndex.ToString & " item"
        ' Only a count of exactly one keeps "item" singular.
        If CtrIndex = 1 Then
            displayMessage &= ", " & CStr(FormatPercent(doubletemp)) & ")"
        Else
            displayMessage &= "s, " & CStr(FormatPercent(doubletemp)) & ")"
        End If

        CType(Navigator.SelectedGroup.Panel.Controls.Item(1), Label).Text = displayMessage

        tmpAmount = 0
        Try
            ' With no children the division throws and tmpAmount stays 0, which blanks the average
            ' label below; a zero or negative average is blanked the same way.
            tmpAmount = doubleOppTemp / theNode.Nodes.Count
        Catch ex As System.Exception
            tmpAmount = 0
        End Try
        If tmpAmount > 0 Then
            CType(Navigator.SelectedGroup.Panel.Controls.Item(2), Label).Text = "Average revenue is " & CStr(FormatCurrency(tmpAmount))
        Else
            CType(Navigator.SelectedGroup.Panel.Controls.Item(2), Label).Text = ""
        End If


    End Sub

    ''' <summary>
    ''' Returns the key from its first "Key=" onward, so "abcKey=42" becomes "Key=42" and
    ''' Opportunities is indexed by keys of that form. A key without "Key=" gives InStr 0, and Mid
    ''' with a start of 0 throws ArgumentException.
    ''' </summary>
    Private Function NavCleanKey(ByVal theKey As String) As String
        Dim count As Integer
        count = InStr(theKey, "Key=")
        Return Mid(theKey, count)
    End Function

    ''' <summary>
    ''' Shows one opportunity: its revenue, its share of the pipeline total, its age and its
    ''' last-modified date. Example: revenue 250 against a total of 1000 shows 250 (1 item, 25%).
    ''' </summary>
    Private Sub NavGroupPanelFillOpportunity(ByVal theNode As Node)

        Dim displayMessage As String
        Dim tmpamount As Decimal
        Dim tmpRevenue As Decimal
        Dim ctr As Integer

        CType(Navigator.SelectedGroup.Panel.Controls.Item(0), Label).Text = theNode.Text & " "
        ' A node without a key, such as a childless parent, gets a zero summary and no opportunity
        ' lookup.
        If theNode.Key Is Nothing Then
            CType(Navigator.SelectedGroup.Panel.Controls.Item(1), Label).Text = "(0 items, 0%)"
            Exit Sub
        End If

        Dim strKey As String = NavCleanKey(theNode.Key)
        myLocalOpp = CType(Pipeline.Opportunities.Item(strKey), Opportunity)
        tmpamount = myLocalOpp.Revenue(common.globalLabels.AmountIndex, common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex)
        ' The count is fixed at 1, so the singular branch below is always the one taken.
        ctr = 1
        tmpRevenue = 0
        Try
            tmpRevenue = tmpamount / Pipeline(common.globalLabels.AmountIndex, common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex)
        Catch ex As System.Exception
            tmpRevenue = 0
        End Try

        displayMessage = ""
        displayMessage = CStr(FormatCurrency(tmpamount)) & " (" & ctr.ToString & " item"
        If ctr = 1 Then
            displayMessage &= ", " & CStr(FormatPercent(tmpRevenue)) & ")"
        Else
            displayMessage &= "s, " & CStr(FormatPercent(tmpRevenue)) & ")"
        End If
        CType(Navigator.SelectedGroup.Panel.Controls.Item(1), Label).Text = displayMessage

        displayMessage = "Age: " & myLocalOpp.AgeInDays.ToString & " day"
        ' Only an age of exactly one day stays singular; 0 days reads "0 days".
        If myLocalOpp.AgeInDays <> 1 Then displayMessage &= "s"
        displayMessage &= ", Last Modified: " & myLocalOpp.TimeStampSet.ToShortDateString
        CType(Navigator.SelectedGroup.Panel.Controls.Item(2), Label).Text = displayMessage

    End Sub

    ''' <summary>
    ''' Builds a group's 48-pixel panel once, leaving an existing panel alone, and adds three labels
    ''' in a fixed order: a bold title at y 2, then normal-font lines at y 18 and y 32. The fill
    ''' methods rely on that order for Controls.Item(0), (1) and (2).
    ''' </summary>
    Private Sub NavGroupPanelStyle(ByRef theGroup As Group)
        'This creates the group panel style
        Dim grpLabel As Label

        ' The early exit comes before the wait cursor is set, so a repeat call leaves the cursor
        ' unchanged.
        If IsNothing(theGroup.Panel) = False Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim newPanel As New GroupPanel
        newPanel.Height = 48

        theGroup.Panel = newPanel
        Dim grpStyle As GroupStyle = theGroup.GetGroupStyle

        ' The panel takes the group's selected colours and the Navigator's fill style.
        theGroup.Panel.ForeColor = grpStyle.SelectedForeColor
        theGroup.Panel.BackFadeColor = grpStyle.SelectedBackFadeColor
        theGroup.Panel.BackColor = grpStyle.SelectedBackColor
        theGroup.Panel.FillStyle = Navigator.Style.FillStyle

        grpLabel = New Label
        With grpLabel
            .Location = New System.Drawing.Point(18, 2)
            .AutoSize = True
            .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            .BackColor = System.Drawing.Color.Transparent
            .Font = common.globalFontBold
            .ForeColor = common.globalFontBoldColor
        End With

        Dim grpLabel2 As Label = New Label
        With grpLabel2
            .Location = New System.Drawing.Point(18, 18)
            .AutoSize = True
            .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            .BackColor = System.Drawing.Color.Transparent
            .Font = common.globalFontNormal
            .ForeColor = common.globalFontNormalColor
        End With

        Dim grpLabel3 As Label = New Label
        With grpLabel3
            .Location = New System.Drawing.Point(18, 32)
            .AutoSize = True
            .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            .BackColor = System.Drawing.Color.Transparent
            .Font = common.globalFontNormal
            .ForeColor = common.globalFontNormalColor
        End With

        theGroup.Panel.Controls.Add(grpLabel)
        theGroup.Panel.Controls.Add(grpLabel2)
        theGroup.Panel.Controls.Add(grpLabel3)

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Totals revenue over every child of every parent node in the group, giving the whole group's
    ''' value, its item count, its share of the pipeline total and its average per item.
    ''' </summary>
    Private Sub NavGroupSummary(ByRef theGroup As Group)

        Dim tmpNode As Node
        Dim count As Integer = 0
        Dim tmpParent As Node
        Dim tmpAmount As Decimal = 0
        Dim tmpRevenueAvg As Decimal

        Cursor = Cursors.WaitCursor
        CType(theGroup.Panel.Controls.Item(0), Label).Text = theGroup.Text

        For Each tmpParent In theGroup.Nodes
            For Each tmpNode In tmpParent.Nodes
                count += 1
                ' Child keys are trimmed to match the collection keys, as in the other panels.
                myLocalOpp = Pipeline.Opportunities.Item(NavCleanKey(tmpNode.Key))
                tmpAmount += myLocalOpp.Revenue(common.globalLabels.AmountIndex, common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex)
            Next
        Next
        tmpParent = Nothing
        tmpNode = Nothing

        Dim doubletemp As Decimal = 0
        Try
            ' A zero pipeline total leaves the share at 0 through the empty Catch.
            doubletemp = tmpAmount / Pipeline(common.globalLabels.AmountIndex, common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex)
        Catch
        End Try

        Dim displayMessage As String = ""
        'long version
        displayMessage = CStr(FormatCurrency(tmpAmount)) & " (" & count.ToString & " item"
        If count = 1 Then
            displayMessage &= ", " & CStr(FormatPercent(doubletemp)) & ")"
        Else
            displayMessage &= "s, " & CStr(FormatPercent(doubletemp)) & ")"
        End If

        CType(theGroup.Panel.Controls.Item(1), Label).Text = displayMessage


        ' With no children, count is 0 and the division throws, so label 2 is cleared.
        Try
            tmpRevenueAvg = tmpAmount / count
            CType(theGroup.Panel.Controls.Item(2), Label).Text = "Average Revenue: " & CStr(FormatCurrency(tmpRevenueAvg))
        Catch ex As Exception
            CType(theGroup.Panel.Controls.Item(2), Label).Text = ""
        End Try

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Keeps the selected group's text across a settings reload. It is written into
    ''' NavigationSelectedGroup after GetSettings so the reload cannot replace it, and before
    ''' globalSetUpNavigation rebuilds the Navigator.
    ''' </summary>
    Friend Sub NavReset()
        Dim tmpGroup As String = Me.Navigator.SelectedGroup.Text

        common.globalSettings.GetSettings()
        common.globalSettings.NavigationSelectedGroup = tmpGroup

        common.globalSetUpNavigation(Me.Navigator)

        ' Display then redraws the window from the rebuilt navigation.
        Me.Display()

    End Sub

#End Region

    ''' <summary>
    ''' Builds the dashboard group: the panel must be styled first, because the three label writes
    ''' at the end index its labels. Each Dash method adds its own category from
    ''' Pipeline.Opportunities, called in this fixed order.
    ''' </summary>
    Private Sub NavDashboard(ByRef theGroup As Group)

        Cursor = Cursors.WaitCursor
        NavGroupPanelStyle(theGroup)
        theGroup.NodeImageList = Me.imgNavNodes
        DashWatch(theGroup)
        DashKeyDeals(theGroup)
        DashThisWeek(theGroup)
        DashThisMonth(theGroup)
        DashAdvantage(theGroup)
        DashWon(theGroup)
        DashLost(theGroup)
        DashBookingDate(theGroup)
        DashDisadvantage(theGroup)
        DashOrphans(theGroup)
        DashSeniors(theGroup)

        CType(theGroup.Panel.Controls.Item(0), Label).Text = Pipeline.WindowName
        ' The whole pipeline total is shown as 100%, the base that the other panels divide by.
        CType(theGroup.Panel.Controls.Item(1), Label).Text = CStr(FormatCurrency(Pipeline(common.globalLabels.AmountIndex, common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex))) & _
            " (" & Pipeline.Opportunities.Count.ToString & " items, 100%)"
        CType(theGroup.Panel.Controls.Item(2), Label).Text = "Total Average Revenue" & CStr(FormatCurrency(Pipeline.RevenueAverage(common.globalLabels.AmountIndex, common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex)))

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs only when a booking-date field is configured, meaning BookDateIndex is above 0, and
    ''' collects visible past-due opportunities. Unlike the week and month sections, "Overdue" is
    ''' added only when there is a match: program.Length above 1, since slot 0 is always empty.
    ''' </summary>
    Private Sub DashBookingDate(ByVal thegroup As PureComponents.Navigator.Group)

        Dim program() As String

        If common.globalLabels.BookDateIndex > 0 Then
            ReDim program(0)
            For Each myLocalOpp In Pipeline.Opportunities
                If myLocalOpp.PastDue(common.globalLabels.BookDateIndex) And myLocalOpp.IsVisibleInList Then
                    ReDim Preserve program(program.Length)
                    program(program.Length - 1) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & _
                        myLocalOpp.PastDue(common.globalLabels.BookDateIndex).ToString
                End If
            Next
            If program.Length > 1 Then DashShowOpportunities(thegroup, "Overdue", program, False)
        End If

    End Sub

    ''' <summary>
    ''' Collects visible, active opportunities whose booking date falls in the current week-of-year
    ''' and calendar year. Week and year are taken from two separate BookingDate calls, one with the
    ''' Day type and one with the Year type. DatePart's default week numbering starts weeks on
    ''' Sunday, with week 1 the week that holds January 1.
    ''' </summary>
    Private Sub DashThisWeek(ByVal thegroup As PureComponents.Navigator.Group)

        Dim intBookDay As Integer
        Dim intBookYear As Integer
        Dim intThisWeek As Integer
        Dim intThisYear As Integer
        Dim program() As String

        If common.globalLabels.BookDateIndex > 0 Then
            intThisWeek = DatePart(DateInterval.WeekOfYear, Date.Now)
            intThisYear = DatePart(DateInterval.Year, Date.Now)
            ReDim program(0)
            For Each myLocalOpp In Pipeline.Opportunities
                intBookDay = DatePart(DateInterval.WeekOfYear, myLocalOpp.BookingDate(common.globalLabels.BookDateIndex, Opportunity.BookingDateType.Day))
                intBookYear = DatePart(DateInterval.Year, myLocalOpp.BookingDate(common.globalLabels.BookDateIndex, Opportunity.BookingDateType.Year))
                If intThisWeek = intBookDay And intThisYear = intBookYear And _
                    myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                    ReDim Preserve program(program.Length)
                    program(program.Length - 1) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & _
                        myLocalOpp.PastDue(common.globalLabels.BookDateIndex).ToString
                End If
            Next
            ' This section is added even when nothing matched; program then holds only its empty
            ' slot 0.
            DashShowOpportunities(thegroup, "Deals Expected This Week", program, True)
        End If

    End Sub

    ''' <summary>
    ''' Same as DashThisWeek but matches the current month and year; intBookDay holds the booking
    ''' month number despite its name.
    ''' </summary>
    Private Sub DashThisMonth(ByVal thegroup As PureComponents.Navigator.Group)

        Dim intBookDay As Integer
        Dim intBookYear As Integer
        Dim intThisMonth As Integer
        Dim intThisYear As Integer
        Dim program() As String

        If common.globalLabels.BookDateIndex > 0 Then
            intThisMonth = DatePart(DateInterval.Month, Date.Now)
            intThisYear = DatePart(DateInterval.Year, Date.Now)
            ReDim program(0)
            For Each myLocalOpp In Pipeline.Opportunities
                intBookDay = DatePart(DateInterval.Month, myLocalOpp.BookingDate(common.globalLabels.BookDateIndex, Opportunity.BookingDateType.Day))
                intBookYear = DatePart(DateInterval.Year, myLocalOpp.BookingDate(common.globalLabels.BookDateIndex, Opportunity.BookingDateType.Year))
                If intThisMonth = intBookDay And intThisYear = intBookYear And _
                    myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                    ReDim Preserve program(program.Length)
                    program(program.Length - 1) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & _
                        myLocalOpp.PastDue(common.globalLabels.BookDateIndex).ToString
                End If
            Next
            ' As with the week section, this is called even when no opportunity matched.
            DashShowOpportunities(thegroup, "Deals Expected This Month", program, True)
        End If

    End Sub

#End Region

End Class
