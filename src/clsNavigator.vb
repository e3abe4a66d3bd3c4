' Builds a PureComponents Navigator tree of sales opportunities from the shared Pipeline and fills
' a three-label summary panel for the selected group. Each builder packs the opportunities it
' picks into strings of the form "name^^key^^watch^^pastdue". It sorts them by name, then splits
' them back into child nodes: image 1 marks a watched deal, image 0 any other, and past-due deals
' are underlined. A node click raises Changed and then refreshes the panel, for one opportunity
' when the node has no children and for the children's totals otherwise. Every panel writer
' expects NavGroupPanelStyle to have added the labels first, at Controls indices 0, 1 and 2, and
' every loop reuses the shared myLocalOpp field as its For Each variable.
Imports PureComponents.Navigator
Imports System.Windows.Forms
Imports System.ComponentModel
Public Class clsNavigator
    ''' <summary>
    ''' Raised at the start of every non-empty node click, before the panel is refreshed, and again
    ''' at the end of NavReset.
    ''' </summary>
    Public Event Changed()
    Public Event OpportunityClick(ByVal Name As String, ByVal ID As String)
    Public Event GroupClick(ByVal GroupName As String)
    Public Event CategoryClick(ByVal CategoryName As String)

    Friend MdiParent
    ''' <summary>
    ''' Source of all opportunities, node names and revenue totals read by every builder and panel
    ''' method here.
    ''' </summary>
    Friend Pipeline As Pipeline
    ' Helper variables
    Private myLocalOpp As Opportunity

#Region " Set Up  "

    ''' <summary>
    ''' Adds one bold, expanded node per value of the column named by the group's text. SetNode is
    ''' called first so that NodeNames and NodeKey describe that column; both are read 1-based.
    ''' </summary>
    Private Sub NavigatorShowParentNodes(ByRef theGroup As Group)
        ' Display Each Column Value As A Node
        Me.Cursor = Cursors.WaitCursor
        Dim mystr As String
        Pipeline.SetNode(theGroup.Text)
        ' Fill The Filter List Box And Sort Index On The Words
        Dim i As Integer
        ' Both arrays are sized to the name count, so NodeKey must hold at least as many entries
        ' as NodeNames.
        Dim mystrArrayNodes(Pipeline.NodeNames.Count - 1) As String
        Dim mystrArrayKeys(Pipeline.NodeNames.Count - 1) As String
        For i = 1 To Pipeline.NodeNames.Count
            mystrArrayNodes(i - 1) = Pipeline.NodeNames(i)
            mystrArrayKeys(i - 1) = Pipeline.NodeKey(i)
        Next
        ' Sorts the keys and carries each name along with its key, so nodes appear in key order,
        ' not name order.
        Array.Sort(mystrArrayKeys, mystrArrayNodes)
        For i = 1 To Pipeline.NodeNames.Count
            theGroup.Nodes.Add(mystrArrayNodes(i - 1))
        Next
        ' Expand
        For i = 0 To theGroup.Nodes.Count - 1
            theGroup.Nodes(i).NodeStyleSource = NodeStyleSource.Override
            theGroup.Nodes(i).NodeStyle.ForeColor = Desktop_Sales_Manager.common.globalFontBoldColor
            theGroup.Nodes(i).NodeStyle.Font = Desktop_Sales_Manager.common.globalFontBold
            theGroup.Nodes(i).Expand()
        Next
    End Sub
    ''' <summary>
    ''' For every value node already in the group, scans the whole pipeline and adds as children the
    ''' visible opportunities whose column value equals the node text. The cost is nodes times
    ''' opportunities.
    ''' </summary>
    Private Sub NavigatorShowOpportunities(ByVal theGroup As Group)
        ' Fill With Opportunities
        Me.Cursor = Cursors.WaitCursor
        theGroup.NodeImageList = imgNavNodes
        Dim myNode As Node
        ' Maps the group caption back to the data column index whose values the parent nodes were
        ' built from.
        Dim ColumnIndex As Integer = Desktop_Sales_Manager.common.globalLabels.Name2Index(theGroup.Text)
        ' Slot 0 is left as Nothing and never filled; real entries start at index 1, so
        ' UBound(myOpps) equals the number of matches.
        Dim myOpps(0) As String
        Dim i As Integer
        For Each myNode In theGroup.Nodes
            For Each myLocalOpp In Pipeline.Opportunities
                ' An empty column value is never matched, even by a node whose text is empty.
                If myLocalOpp.Data(ColumnIndex).Length > 0 And myNode.Text = myLocalOpp.Data(ColumnIndex) And myLocalOpp.IsVisibleInList Then
                    ReDim Preserve myOpps(UBound(myOpps) + 1)
                    ' Fields are positional after Split, so the name is field 0 only while it
                    ' holds no "^^"; sorting the whole string orders by name first and by key on
                    ' ties.
                    myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
                End If
            Next
            ' Array.Sort puts the Nothing placeholder first, which keeps it at index 0 where the
            ' loop below skips it.
            Array.Sort(myOpps)
            ' Any exception while adding nodes ends the loop for this value node only; nodes added
            ' before it stay, and the outer loop continues.
            Try
                For i = 1 To UBound(myOpps)
                    Dim strResults() As String
                    If Not IsNothing(myOpps(i)) Then
                        strResults = Split(myOpps(i), "^^")
                        ' Here the node key is the opportunity key itself, with no prefix, which
                        ' is what NavGroupSummary later looks up directly.
                        Dim myNewNode As Node = myNode.Nodes.Add(strResults(0), strResults(1))
                        myNewNode.NodeStyleSource = NodeStyleSource.Override
                        myNewNode.NodeStyle.ForeColor = Desktop_Sales_Manager.common.globalFontNormalColor
                        myNewNode.NodeStyle.Font = Desktop_Sales_Manager.common.globalFontNormal
                        myNewNode.ImageIndex = 0
                        If strResults(2) = "True" Then
                            myNewNode.ImageIndex = 1
                        End If
                        If strResults(3) = "True" Then
                            myNewNode.Underline = True
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
            ' Resets the buffer to just the empty placeholder, so matches from one value node
            ' never spill into the next.
            ReDim myOpps(0)
        Next
        myNode = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A node with no children, whether an opportunity or a value node with no matches, goes to the
    ''' single-opportunity panel. A node with children goes to the totals panel.
    ''' </summary>
    Private Sub Navigator_NodeMouseClick(ByVal e As System.EventArgs, ByVal oNode As PureComponents.Navigator.Node) Handles Navigator.NodeMouseClick
        If IsNothing(oNode) Then
            Return
        End If
        RaiseEvent Changed()
        If oNode.Nodes.Count = 0 Then
            NavGroupPanelFillOpportunity(oNode)
        Else
            NavGroupPanelFillParent(oNode)
        End If
    End Sub

    ''' <summary>
    ''' Shows, for a parent node, the sum of its children's revenue, their count and that sum as a
    ''' share of total pipeline revenue. It also shows the average revenue per child. Each child key
    ''' is passed through NavCleanKey before lookup.
    ''' </summary>
    Private Sub NavGroupPanelFillParent(ByVal theNode As Node)
        ' Refreshes Values In The Parent Panel
        ' Update The Names
        Me.Navigator.SelectedGroup.Panel.Controls(0).Text = theNode.Text & " "
        ' Data
        Dim i As Integer
        Dim myNode As Node
        Dim total As Decimal
        Dim myPercent As Decimal
        i = 0
        For Each myNode In theNode.Nodes
            myLocalOpp = Pipeline.Opportunities(NavCleanKey(myNode.Key))
            total += myLocalOpp.Revenue(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex)
            i += 1
        Next
        myPercent = 0
        Try
            ' Dividing a Decimal by a zero pipeline revenue throws, and the catch turns that into
            ' 0%. For example, 2,500 of 10,000 gives 0.25, shown as 25.00%.
            myPercent = total / Pipeline.Revenue(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex)
        Catch ex As Exception
            myPercent = 0
        End Try
        Dim myStr As String = ""
        myStr = FormatCurrency(total, , , , ) & " (" & i.ToString & " item"
        ' Picks "item" for exactly one child and "items" for every other count, zero included.
        If i = 1 Then
            myStr &= ", " & FormatPercent(myPercent, , , , ) & ")"
        Else
            myStr &= "s, " & FormatPercent(myPercent, , , , ) & ")"
        End If
        Me.Navigator.SelectedGroup.Panel.Controls(1).Text = myStr
        ' Averages
        Dim myAverage As Decimal = 0
        Try
            ' Only reached when the node has children, so the divisor is at least 1. The line
            ' stays blank when the average is zero or negative.
            myAverage = total / theNode.Nodes.Count
        Catch ex As Exception
            myAverage = 0
        End Try
        If myAverage > 0 Then
            Me.Navigator.SelectedGroup.Panel.Controls(2).Text = "Average revenue is " & FormatCurrency(myAverage, , , , )
        Else
            Me.Navigator.SelectedGroup.Panel.Controls(2).Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Returns the key from the first "Key=" onward, dropping any text in front of it. For a key
    ''' such as "WonKey=17", InStr gives 4 and Mid returns "Key=17". This lets dashboard nodes,
    ''' whose keys are prefixed with their heading, be looked up by the opportunity's own key.
    ''' </summary>
    Private Function NavCleanKey(ByVal theKey As String) As String
        ' remove junk from the Keys
        Dim i As Integer
        i = InStr(theKey, "Key=")
        NavCleanKey = Mid(theKey, i)
    End Function

    ''' <summary>
    ''' Shows one opportunity's revenue, its share of the pipeline, its age and its last-modified
    ''' date. A node without a key shows a fixed zero line and leaves label 2 as it was.
    ''' </summary>
    Private Sub NavGroupPanelFillOpportunity(ByVal theNode As Node)
        ' Refreshes Values In The Parent Panel
        ' Update The Names
        Me.Navigator.SelectedGroup.Panel.Controls(0).Text = theNode.Text & " "
        If theNode.Key Is Nothing Then
            Me.Navigator.SelectedGroup.Panel.Controls(1).Text = "(0 items, 0%)"
            Return
        End If

        ' Data
        Dim myIndex As Integer
        Dim myKey As String
        ' The lookup key comes from the navigator's selected node, cleaned of any heading prefix.
        myKey = NavCleanKey(Me.Navigator.SelectedNode.Key)
        myLocalOpp = Pipeline.Opportunities(myKey)
        Dim total As Decimal = myLocalOpp.Revenue(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex)
        ' A single opportunity is always reported as "1 item", so only the singular branch below
        ' runs.
        myIndex = 1
        Dim myPercent As Decimal = 0
        Try
            myPercent = total / Pipeline.Revenue(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex)
        Catch ex As Exception
            myPercent = 0
        End Try
        Dim myStr As String = ""
        myStr = FormatCurrency(total, , , , ) & " (" & myIndex.ToString & " item"
        If myIndex = 1 Then
            myStr &= ", " & FormatPercent(myPercent, , , , ) & ")"
        Else
            myStr &= "s, " & FormatPercent(myPercent, , , , ) & ")"
        End If
        Me.Navigator.SelectedGroup.Panel.Controls(1).Text = myStr

        ' Age
        myStr = "Age: " & myLocalOpp.AgeInDays.ToString & " day"
        ' The age label reads "day" only for exactly 1; 0 and every other value get "days".
        If myLocalOpp.AgeInDays <> 1 Then
            myStr &= "s"
        End If
        myStr &= ", Last Modified: " & myLocalOpp.TimeStampSet.ToShortDateString
        Me.Navigator.SelectedGroup.Panel.Controls(2).Text = myStr
    End Sub

    ''' <summary>
    ''' Creates the group's panel and its three labels only once; if a panel already exists it
    ''' returns at once. The Add order fixes the indices: 0 holds the bold title, 1 holds the amount
    ''' and percent line, and 2 holds the average line.
    ''' </summary>
    Private Sub NavGroupPanelStyle(ByRef theGroup As Group)
        ' Add Controls If Not Already Done

        Dim lblValueAmount As Label
        Dim lblValuepercent As Label
        Dim lblAverage As Label
        If Not theGroup.Panel Is Nothing Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Setup Panel
        Dim myGroupPanel As GroupPanel
        myGroupPanel = New GroupPanel
        ' The 48-pixel height fits the three labels placed at y = 2, 18 and 32.
        myGroupPanel.Height = 48
        theGroup.Panel() = myGroupPanel
        ' The panel takes its colors from the group's selected style and its fill from the
        ' navigator's style.
        Dim myGroupStyle As PureComponents.Navigator.GroupStyle = theGroup.GetGroupStyle
        theGroup.Panel.ForeColor = myGroupStyle.SelectedForeColor
        theGroup.Panel.BackFadeColor = myGroupStyle.SelectedBackFadeColor
        theGroup.Panel.BackColor = myGroupStyle.SelectedBackColor
        theGroup.Panel.FillStyle = Me.Navigator.Style.FillStyle


        lblValueAmount = New System.Windows.Forms.Label
        lblValueAmount.Location = New System.Drawing.Point(18, 2)
        lblValueAmount.AutoSize = True
        lblValueAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblValueAmount.BackColor = System.Drawing.Color.Transparent
        lblValueAmount.Font = Desktop_Sales_Manager.common.globalFontBold
        lblValueAmount.ForeColor = Desktop_Sales_Manager.common.globalFontBoldColor
        lblValuepercent = New System.Windows.Forms.Label
        lblValuepercent.Location = New System.Drawing.Point(18, 18)
        lblValuepercent.AutoSize = True
        lblValuepercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblValuepercent.BackColor = System.Drawing.Color.Transparent
        lblValuepercent.Font = Desktop_Sales_Manager.common.globalFontNormal
        lblValuepercent.ForeColor = Desktop_Sales_Manager.common.globalFontNormalColor
        lblAverage = New System.Windows.Forms.Label
        lblAverage.Location = New System.Drawing.Point(18, 32)
        lblAverage.AutoSize = True
        lblAverage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblAverage.BackColor = System.Drawing.Color.Transparent
        lblAverage.Font = Desktop_Sales_Manager.common.globalFontNormal
        lblAverage.ForeColor = Desktop_Sales_Manager.common.globalFontNormalColor

        theGroup.Panel.Controls.Add(lblValueAmount)
        theGroup.Panel.Controls.Add(lblValuepercent)
        theGroup.Panel.Controls.Add(lblAverage)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Totals the revenue of every grandchild node, meaning opportunities under each value node. It
    ''' fills the panel with the total, the count, the share of pipeline revenue and the average. It
    ''' expects NavGroupPanelStyle to have run, since it writes to Controls(0) to (2).
    ''' </summary>
    Private Sub NavGroupSummary(ByRef theGroup As Group)
        Me.Cursor = Cursors.WaitCursor
        ' Update The Names
        theGroup.Panel.Controls(0).Text = theGroup.Text

        ' Data
        Dim myNode As Node
        Dim i As Integer = 0
        Dim myParent As Node
        Dim total As Decimal = 0
        For Each myParent In theGroup.Nodes
            For Each myNode In myParent.Nodes
                i += 1
                ' Keys here are used uncleaned, matching the unprefixed keys that
                ' NavigatorShowOpportunities gives its nodes.
                myLocalOpp = Pipeline.Opportunities(myNode.Key)
                total += myLocalOpp.Revenue(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex)
            Next
        Next
        myParent = Nothing
        myNode = Nothing
        Dim myPercent As Decimal = 0
        ' If pipeline revenue is zero the division throws and the percent stays at its starting 0.
        Try
            myPercent = total / Pipeline.Revenue(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex)
        Catch ex As Exception
        End Try
        Dim myStr As String = ""
        myStr = FormatCurrency(total, , , , ) & " (" & i.ToString & " item"
        If i = 1 Then
            myStr &= ", " & FormatPercent(myPercent, , , , ) & ")"
        Else
            myStr &= "s, " & FormatPercent(myPercent, , , , ) & ")"
        End If
        theGroup.Panel.Controls(1).Text = myStr
        ' With no grandchildren, i is 0 and the Decimal division throws. The catch then leaves
        ' label 2 showing its previous text.
        Try
            Dim myAverage As Decimal = total / i
            theGroup.Panel.Controls(2).Text = "Average Revenue: " & FormatCurrency(myAverage, , , , )
        Catch ex As Exception
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the whole navigator while keeping the current group selected. The selected caption
    ''' is read before anything changes, then stored in the settings after they are reloaded, so
    ''' that the setup routine receives it.
    ''' </summary>
    Friend Sub NavReset()
        Dim strText As String = Navigator.SelectedGroup.Text
        Desktop_Sales_Manager.common.globalSettings.GetSettings()
        Desktop_Sales_Manager.common.globalSettings.NavigationSelectedGroup = strText
        Desktop_Sales_Manager.common.globalSetUpNavigation(Me.Navigator)
        RaiseEvent Changed()
    End Sub
    ''' <summary>
    ''' Builds the dashboard group. Each Dash method adds at most one heading node, so the call
    ''' order here is the order headings appear. The panel then shows pipeline-wide figures.
    ''' </summary>
    Private Sub NavDashboard(ByRef theGroup As Group)

        Me.Cursor = Cursors.WaitCursor
        NavGroupPanelStyle(theGroup)
        theGroup.NodeImageList = imgNavNodes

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
        theGroup.Panel.Controls(0).Text = Pipeline.WindowName
        ' The count is every opportunity in the pipeline, hidden ones included, and the share is
        ' fixed at 100% because the total is the whole pipeline.
        theGroup.Panel.Controls(1).Text = FormatCurrency(Pipeline.Revenue(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex), , , , ) & " (" & Pipeline.Opportunities.Count.ToString & " items, 100%)"
        theGroup.Panel.Controls(2).Text = "Total Average Revenue: " & FormatCurrency(Pipeline.RevenueAverage(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex), , , , )
        ' Expands every heading so its deals are visible without further clicks.
        theGroup.ExpandAll()
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Lists visible opportunities that are past due on the booking-date column, whether active or
    ''' not. A BookDateIndex of 0 or less skips the heading entirely.
    ''' </summary>
    Private Sub DashBookingDate(ByVal thegroup As Group)
        'BookDateIndex
        If Desktop_Sales_Manager.common.globalLabels.BookDateIndex > 0 Then
            Dim myOpps(0) As String
            For Each myLocalOpp In Pipeline.Opportunities
                If myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex) And myLocalOpp.IsVisibleInList Then
                    ReDim Preserve myOpps(UBound(myOpps) + 1)
                    myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
                End If
            Next
            ' The heading is added only when at least one deal matched; UBound counts matches
            ' because slot 0 is the placeholder.
            If UBound(myOpps) > 0 Then
                DashShowOpportunities(thegroup, "Overdue", myOpps, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Matches active, visible deals whose booking date falls in the current week-of-year and the
    ''' current year. DatePart uses its default week rules, so a date's week number depends on where
    ''' Sunday and January 1 fall.
    ''' </summary>
    Private Sub DashThisWeek(ByVal thegroup As Group)
        'BookDateIndex
        Dim myIndexWeek As Integer = DatePart(DateInterval.WeekOfYear, System.DateTime.Now)
        ' Despite its name, this variable holds the current year; together with the week number,
        ' it keeps week 5 of another year from matching.
        Dim myIndexSelectedMonth As Integer = DatePart(DateInterval.Year, System.DateTime.Now)
        If Desktop_Sales_Manager.common.globalLabels.BookDateIndex > 0 Then
            Dim myOpps(0) As String
            Dim myIndexOppWeek As Integer
            Dim myIndexOppMonth As Integer
            For Each myLocalOpp In Pipeline.Opportunities
                myIndexOppWeek = DatePart(DateInterval.WeekOfYear, myLocalOpp.BookingDate(Desktop_Sales_Manager.common.globalLabels.BookDateIndex, Opportunity.BookingDateType.Day))
                myIndexOppMonth = DatePart(DateInterval.Year, myLocalOpp.BookingDate(Desktop_Sales_Manager.common.globalLabels.BookDateIndex, Opportunity.BookingDateType.Year))
                If myIndexWeek = myIndexOppWeek And myIndexSelectedMonth = myIndexOppMonth And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                    ReDim Preserve myOpps(UBound(myOpps) + 1)
                    myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
                End If
            Next
            ' Called without a count check; DashShowOpportunities itself skips the heading when
            ' only the placeholder is present.
            DashShowOpportunities(thegroup, "Deals Expected This Week", myOpps, True)
        End If
    End Sub
    ''' <summary>
    ''' Same test as the weekly list, but on calendar month and year. For example, a booking date of
    ''' 10 March matches on any day in March of the same year.
    ''' </summary>
    Private Sub DashThisMonth(ByVal thegroup As Group)
        ' BookDateIndex
        If Desktop_Sales_Manager.common.globalLabels.BookDateIndex > 0 Then
            Dim myIndexMonth As Integer = DatePart(DateInterval.Month, System.DateTime.Now)
            Dim myIndexSelectedMonth As Integer = DatePart(DateInterval.Year, System.DateTime.Now)
            Dim myOpps(0) As String
            Dim MyIndexOppMonth As Integer
            Dim myIndexOppSelectedMonth As Integer
            For Each myLocalOpp In Pipeline.Opportunities
                MyIndexOppMonth = DatePart(DateInterval.Month, myLocalOpp.BookingDate(Desktop_Sales_Manager.common.globalLabels.BookDateIndex, Opportunity.BookingDateType.Day))
                myIndexOppSelectedMonth = DatePart(DateInterval.Year, myLocalOpp.BookingDate(Desktop_Sales_Manager.common.globalLabels.BookDateIndex, Opportunity.BookingDateType.Year))
                If myIndexMonth = MyIndexOppMonth And myIndexSelectedMonth = myIndexOppSelectedMonth And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                    ReDim Preserve myOpps(UBound(myOpps) + 1)
                    myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
                End If
            Next
            DashShowOpportunities(thegroup, "Deals Expected This Month", myOpps, True)
        End If
    End Sub


    ''' <summary>
    ''' Lists active, visible deals whose last-modified time is strictly more whole days ago than
    ''' the NavigationOrphaned setting. With a setting of 30, a deal last touched 31 days ago is
    ''' listed.
    ''' </summary>
    Private Sub DashOrphans(ByVal thegroup As Group)

        Dim myPrepDate As Date
        Dim myDifference As Integer
        Dim myOpps(0) As String
        For Each myLocalOpp In Pipeline.Opportunities
            myPrepDate = myLocalOpp.TimeStampSet
            myDifference = DateDiff(DateInterval.Day, myPrepDate, Now)
            If myDifference > Desktop_Sales_Manager.common.globalSettings.NavigationOrphaned And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myOpps(UBound(myOpps) + 1)
                myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
            End If
        Next
        If UBound(myOpps) > 0 Then
            ' Uses "Day" in the heading only when the setting is exactly 1.
            If Desktop_Sales_Manager.common.globalSettings.NavigationOrphaned <> 1 Then
                DashShowOpportunities(thegroup, "Deals With No Activity for " & Desktop_Sales_Manager.common.globalSettings.NavigationOrphaned.ToString & " Days Or More", myOpps, False)
            Else
                DashShowOpportunities(thegroup, "Deals With No Activity for " & Desktop_Sales_Manager.common.globalSettings.NavigationOrphaned.ToString & " Day Or More", myOpps, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the orphan list, but measured from the creation date against the
    ''' NavigationSenior setting, again with a strict greater-than.
    ''' </summary>
    Private Sub DashSeniors(ByVal thegroup As Group)

        Dim myPrepDate As Date
        Dim myDifference As Integer
        Dim myOpps(0) As String
        For Each myLocalOpp In Pipeline.Opportunities
            myPrepDate = myLocalOpp.DateCreated
            myDifference = DateDiff(DateInterval.Day, myPrepDate, Now)
            If myDifference > Desktop_Sales_Manager.common.globalSettings.NavigationSenior And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myOpps(UBound(myOpps) + 1)
                myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
            End If
        Next
        If UBound(myOpps) > 0 Then
            If Desktop_Sales_Manager.common.globalSettings.NavigationSenior <> 1 Then
                DashShowOpportunities(thegroup, "Deals Over " & Desktop_Sales_Manager.common.globalSettings.NavigationSenior.ToString & " Days Old", myOpps, False)
            Else
                DashShowOpportunities(thegroup, "Deals Over " & Desktop_Sales_Manager.common.globalSettings.NavigationSenior.ToString & " Day Old", myOpps, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lists active, visible deals whose AdvantageIndex is above 3; a value of exactly 3 appears in
    ''' neither this list nor the disadvantage list.
    ''' </summary>
    Private Sub DashAdvantage(ByVal theGroup As Group)
        Dim myOpps(0) As String
        For Each myLocalOpp In Pipeline.Opportunities
            If myLocalOpp.AdvantageIndex > 3 And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myOpps(UBound(myOpps) + 1)
                myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
            End If
        Next
        If UBound(myOpps) > 0 Then
            DashShowOpportunities(theGroup, "Deals At Advantage", myOpps, True)
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the advantage list for AdvantageIndex below 3, shown with the "bad" heading icon.
    ''' </summary>
    Private Sub DashDisadvantage(ByVal theGroup As Group)
        Dim myOpps(0) As String
        For Each myLocalOpp In Pipeline.Opportunities
            If myLocalOpp.AdvantageIndex < 3 And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myOpps(UBound(myOpps) + 1)
                myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
            End If
        Next
        If UBound(myOpps) > 0 Then
            DashShowOpportunities(theGroup, "Deals At Disadvantage", myOpps, False)
        End If
    End Sub
    ''' <summary>
    ''' Lists active, visible deals whose revenue is strictly above the NavigationKeyDeal setting.
    ''' The heading shows that threshold as currency with no decimal places.
    ''' </summary>
    Private Sub DashKeyDeals(ByVal thegroup As Group)
        Dim myOpps(0) As String
        For Each myLocalOpp In Pipeline.Opportunities
            If myLocalOpp.Revenue(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex) > Desktop_Sales_Manager.common.globalSettings.NavigationKeyDeal And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myOpps(UBound(myOpps) + 1)
                myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
            End If
        Next
        DashShowOpportunities(thegroup, "Deals Over " & FormatCurrency(Desktop_Sales_Manager.common.globalSettings.NavigationKeyDeal, 0), myOpps, True)
    End Sub
    ''' <summary>
    ''' Slot 0 is set to an empty string rather than left as Nothing; either way it sorts first and
    ''' is skipped as the placeholder.
    ''' </summary>
    Private Sub DashWatch(ByVal thegroup As Group)
        Dim myOpps(0) As String
        myOpps(0) = ""
        For Each myLocalOpp In Pipeline.Opportunities
            If myLocalOpp.Watch And myLocalOpp.IsVisibleInList And myLocalOpp.IsActive Then
                ReDim Preserve myOpps(UBound(myOpps) + 1)
                myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
            End If
        Next
        DashShowOpportunities(thegroup, "Deals To Watch", myOpps, True)
    End Sub
    ''' <summary>
    ''' Won and lost deals are selected on State alone, without the IsActive test the other lists
    ''' apply.
    ''' </summary>
    Private Sub DashWon(ByVal thegroup As Group)
        Dim myOpps(0) As String
        myOpps(0) = ""
        For Each myLocalOpp In Pipeline.Opportunities
            If myLocalOpp.State = Opportunity.OpportunityState.Won And myLocalOpp.IsVisibleInList Then
                ReDim Preserve myOpps(UBound(myOpps) + 1)
                myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
            End If
        Next
        DashShowOpportunities(thegroup, "Won", myOpps, True)
    End Sub
    Private Sub DashLost(ByVal thegroup As Group)
        Dim myOpps(0) As String
        myOpps(0) = ""
        For Each myLocalOpp In Pipeline.Opportunities
            If myLocalOpp.State = Opportunity.OpportunityState.Lost And myLocalOpp.IsVisibleInList Then
                ReDim Preserve myOpps(UBound(myOpps) + 1)
                myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
            End If
        Next
        DashShowOpportunities(thegroup, "Lost", myOpps, False)
    End Sub

    ''' <summary>
    ''' Adds one heading node with an icon: 2 when IsGood is set, 3 otherwise. Under it go one child
    ''' per packed opportunity string. An array holding only the placeholder adds nothing at all.
    ''' The array passed in is sorted in place.
    ''' </summary>
    Private Sub DashShowOpportunities(ByVal theGroup As Group, ByVal theParentName As String, ByVal theNodeArray As System.Array, ByVal IsGood As Boolean)
        If theNodeArray.Length = 1 Then
            Return
        End If
        Dim myParentNode As Node = theGroup.Nodes.Add(theParentName)
        myParentNode.NodeStyleSource = NodeStyleSource.Override
        myParentNode.NodeStyle.Font = Desktop_Sales_Manager.common.globalFontBold
        myParentNode.NodeStyle.ForeColor = Desktop_Sales_Manager.common.globalFontBoldColor
        myParentNode.ImageIndex = 2
        If Not IsGood Then
            myParentNode.ImageIndex = 3
        End If
        Array.Sort(theNodeArray)
        Dim i As Integer
        Try
            For i = 1 To theNodeArray.Length - 1
                If Not IsNothing(theNodeArray(i)) Then
                    Dim myArray() As String
                    myArray = Split(theNodeArray(i), "^^")
                    ' Each child key is the heading text followed by the opportunity key, so the
                    ' same deal listed under several headings gets a distinct key each time.
                    ' NavCleanKey removes the prefix again on click.
                    Dim myNewNode As Node = myParentNode.Nodes.Add(myArray(0), theParentName & myArray(1))
                    myNewNode.ImageIndex = 0
                    ' Past-due deals are underlined and watched deals get image 1. These two
                    ' checks are independent, so a deal can show both.
                    If myArray(3) = "True" Then
                        myNewNode.Underline = True
                    End If
                    If myArray(2) = "True" Then
                        myNewNode.ImageIndex = 1
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a single "All" heading holding every visible opportunity, sorted by name. The panel
    ''' shows the same pipeline-wide figures as the dashboard.
    ''' </summary>
    Private Sub NavPipeline(ByVal theGroup As Group)
        Me.Cursor = Cursors.WaitCursor
        NavGroupPanelStyle(theGroup)
        theGroup.NodeImageList = imgNavNodes
        Dim myOpps(0) As String
        For Each myLocalOpp In Pipeline.Opportunities
            If myLocalOpp.IsVisibleInList Then
                ReDim Preserve myOpps(UBound(myOpps) + 1)
                myOpps(UBound(myOpps)) = myLocalOpp.Data(1) & "^^" & myLocalOpp.Key & "^^" & myLocalOpp.Watch.ToString & "^^" & myLocalOpp.PastDue(Desktop_Sales_Manager.common.globalLabels.BookDateIndex).ToString
            End If
        Next
        DashShowOpportunities(theGroup, "All", myOpps, True)
        theGroup.Panel.Controls(0).Text = Pipeline.WindowName
        theGroup.Panel.Controls(1).Text = FormatCurrency(Pipeline.Revenue(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex), , , , ) & " (" & Pipeline.Opportunities.Count.ToString & " items, 100%)"
        theGroup.Panel.Controls(2).Text = "Total Average Revenue: " & FormatCurrency(Pipeline.RevenueAverage(Desktop_Sales_Manager.common.globalLabels.AmountIndex, Desktop_Sales_Manager.common.globalLabels.QuantityIndex, Desktop_Sales_Manager.common.globalLabels.DiscountIndex), , , , )
        theGroup.ExpandAll()
        Me.Cursor = Cursors.Default
    End Sub
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, since the navigator, the image list and the other
    ''' designer controls used above are created there.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
