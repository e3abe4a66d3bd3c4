' Shows pipeline opportunities as rows of the Listview control on a panel, with filtering, sorting
' and row shading. ListClear builds the columns from globalSettings and globalLabels, and List
' then adds one row per matching opportunity through AddOppToListView and totals their revenue
' into Summary. After filling, List reapplies the sort column and direction kept in globalStatus
' through SortManager, and ListColorize shades alternate rows. List does not remove existing rows,
' so callers clear first; with no columns, no rows are added at all. A column click flips the
' stored direction and sorts on the clicked column.
Option Strict On

Public Class DealList
    Inherits System.Windows.Forms.Panel

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Listview.Font = globalFontNormal
    End Sub

    ''' <summary>
    ''' Orders rows from high to low by comparing the chosen column's subitem text with the two
    ''' arguments swapped. The comparison is on text, not numbers, so "900" sorts above "1000"
    ''' because '9' follows '1'.
    ''' </summary>
    Private Class Descend
        Implements System.Collections.IComparer

        Private Column As Integer
        Public Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim x1, y1 As ListViewItem

            ' The swap reverses String.CompareTo's sign, which is what makes this the descending
            ' sorter.
            x1 = CType(y, ListViewItem)
            y1 = CType(x, ListViewItem)

            Return (x1.SubItems(Column).Text.CompareTo(y1.SubItems(Column).Text))
        End Function
    End Class

    ''' <summary>
    ''' Orders rows from low to high by the chosen column's subitem text. Like Descend, numbers and
    ''' dates are compared as strings.
    ''' </summary>
    Private Class Ascend
        Implements System.Collections.IComparer

        Private Column As Integer
        Public Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim x1, y1 As ListViewItem

            x1 = CType(x, ListViewItem)
            y1 = CType(y, ListViewItem)

            Return (x1.SubItems(Column).Text.CompareTo(y1.SubItems(Column).Text))
        End Function
    End Class

    ''' <summary>
    ''' Installs the matching comparer and stores the column and direction in globalStatus. List and
    ''' the column-click handler both read those values back, so the chosen sort survives a refill.
    ''' </summary>
    Private Sub SortManager( _
            ByVal theColumn As Integer, _
            ByVal sort As status.ColumnSorting)


        ' Any value other than Descending, including one meaning no sort, ends up recorded as
        ' Ascending.
        If sort = status.ColumnSorting.Descending Then
            Dim descender As Descend
            descender = New Descend(theColumn)
            Me.Listview.ListViewItemSorter = descender
            globalStatus.ColumnSort = status.ColumnSorting.Descending
            globalStatus.SortColumn = theColumn
            descender = Nothing
        Else
            Dim ascender As Ascend
            ascender = New Ascend(theColumn)
            Me.Listview.ListViewItemSorter = ascender
            globalStatus.ColumnSort = status.ColumnSorting.Ascending
            globalStatus.SortColumn = theColumn
            ascender = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Holds the text built by the last List call that found opportunities. It stays empty until
    ''' then.
    ''' </summary>
    Private mySummary As String = ""

    ' Returns a summary of the items displayed
    Public ReadOnly Property Summary() As String
        Get
            Return (mySummary)
        End Get
    End Property

    Public Enum dealListFillMethod As Integer
        All
        DashWatched
        DashOverAmount
        DashThisMonth
        DashAdvantage
        DashWon
        DashLost
        DashOverDue
        DashDisadvantage
        DashNoActivity
    End Enum

    ''' <summary>
    ''' Rows are appended after any already in the list, so ListClear normally runs first. The count
    ''' in the summary uses only rows this call added.
    ''' </summary>
    Friend Sub List(ByVal theMethod As dealListFillMethod)
        ' Displays the table based on the given criteria

        Dim totalRevenue As Decimal = 0
        Dim summary1, summary2 As String
        ' Taken before filling so that rows left from an earlier call are not counted.
        Dim startCount As Integer = Listview.Items.Count

        ' Returns here when the pipeline is empty, which leaves the rows and Summary unchanged.
        ' Past this point the pipeline has at least 1 opportunity, though a filter may show none.
        If globalPipeline.Opportunities.Count = 0 Then
            Exit Sub
        End If

        ' Clear the sort column and direction
        Listview.ListViewItemSorter = Nothing
        ' Removing the sorter keeps rows in pipeline order while they are added. The stored sort
        ' is applied again once filling is done.
        Listview.Sorting = SortOrder.None

        ' Fill the ListView object
        Dim theOpp As Opportunity
        For Each theOpp In globalPipeline.Opportunities

            ' Each filter adds the opportunity and its Revenue under the same test, so the total
            ' always matches the rows shown. A value outside the enum matches no case, adds
            ' nothing and yields a zero summary.
            Select Case theMethod

                Case dealListFillMethod.All
                    AddOppToListView(theOpp)
                    totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                  globalLabels.QuantityIndex, _
                                                  globalLabels.DiscountIndex)


                Case dealListFillMethod.DashAdvantage
                    If theOpp.IsAdvantage Then
                        AddOppToListView(theOpp)
                        totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                      globalLabels.QuantityIndex, _
                                                      globalLabels.DiscountIndex)
                    End If

                Case dealListFillMethod.DashDisadvantage
                    If theOpp.IsDisadvantage Then
                        AddOppToListView(theOpp)
                        totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                      globalLabels.QuantityIndex, _
                                                      globalLabels.DiscountIndex)
                    End If

                Case dealListFillMethod.DashNoActivity
                    If theOpp.IsNoActivity Then
                        AddOppToListView(theOpp)
                        totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                      globalLabels.QuantityIndex, _
                                                      globalLabels.DiscountIndex)
                    End If

                Case dealListFillMethod.DashLost
                    If theOpp.State = Opportunity.OpportunityState.Lost Then
                        AddOppToListView(theOpp)
                        totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                      globalLabels.QuantityIndex, _
                                                      globalLabels.DiscountIndex)
                    End If

                Case dealListFillMethod.DashWon
                    If theOpp.State = Opportunity.OpportunityState.Won Then
                        AddOppToListView(theOpp)
                        totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                      globalLabels.QuantityIndex, _
                                                      globalLabels.DiscountIndex)
                    End If

                Case dealListFillMethod.DashOverAmount
                    If theOpp.IsOverAmount Then
                        AddOppToListView(theOpp)
                        totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                      globalLabels.QuantityIndex, _
                                                      globalLabels.DiscountIndex)
                    End If

                Case dealListFillMethod.DashOverDue
                    If theOpp.IsOverdue Then
                        AddOppToListView(theOpp)
                        totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                      globalLabels.QuantityIndex, _
                                                      globalLabels.DiscountIndex)
                    End If

                Case dealListFillMethod.DashThisMonth
                    If theOpp.IsThisMonth Then
                        AddOppToListView(theOpp)
                        totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                      globalLabels.QuantityIndex, _
                                                      globalLabels.DiscountIndex)
                    End If

                Case dealListFillMethod.DashWatched
                    If theOpp.IsWatched Then
                        AddOppToListView(theOpp)
                        totalRevenue += theOpp.Revenue(globalLabels.AmountIndex, _
                                                      globalLabels.QuantityIndex, _
                                                      globalLabels.DiscountIndex)
                    End If

            End Select

        Next

        Dim oppCount As Integer
        ' Counts the opportunities this call added to the list. For example, a total of 3000 over 2
        ' opportunities gives the formatted 3000, then ", 2 opportunities", then ", average
        ' revenue is" followed by the formatted 1500.
        oppCount = Listview.Items.Count - startCount
        If oppCount = 1 Then
            summary1 = ", 1 opportunity"
        Else
            summary1 = ", " & oppCount.ToString & " opportunities"
        End If

        ' With no rows added, the average is shown as zero instead of dividing a Decimal by zero,
        ' which would throw.
        summary2 = ", average revenue is" & _
                   FormatCurrency(If(oppCount = 0, 0D, totalRevenue / oppCount))

        mySummary = FormatCurrency(totalRevenue) & _
            summary1 & _
            summary2

        ' Sort if needed
        SortManager(globalStatus.SortColumn, globalStatus.ColumnSort)

        ' Colorize the list alternate rows
        ListColorize()

    End Sub

    ''' <summary>
    ''' Column header text comes from globalLabels.Column. AddOppToListView maps each header back to
    ''' a field with Name2Index, so headers must be names that Name2Index knows.
    ''' </summary>
    Friend Sub ListClear()
        ' Clears the ListView object, and re-creates the columns


        Dim cnt, index As Integer

        ' Rows go first because they no longer match once the columns are rebuilt.
        Me.Listview.Items.Clear()
        Listview.Columns.Clear()
        Listview.Columns.Clear()
        ' The upper bound is inclusive. Visibility is indexed by position in globalLabels.Column,
        ' but width is indexed by the field index the column shows.
        For cnt = 0 To globalLabels.FieldCount
            ' Hidden columns are skipped entirely, so the ListView holds only visible columns, in
            ' the order of globalLabels.Column.
            If globalSettings.ColumnVisible(cnt) Then
                index = globalSettings.ColumnOrder(cnt)
                Listview.Columns.Add(globalLabels.Column(cnt), globalSettings.ColumnWidth(index), HorizontalAlignment.Left)
            End If
        Next
    End Sub

    ' Colorizes the list so that alternate rows are different colors
    Private Sub ListColorize()

        ' Sorting first makes the shading follow the order on screen. The first row gets
        ' globalListBackColor, the second white, and so on.
        Listview.Sort()
        Dim theitem As ListViewItem
        Dim Count As Boolean = True

        For Each theitem In Me.Listview.Items
            If Count Then
                theitem.BackColor = globalListBackColor
            Else
                theitem.BackColor = Color.White
            End If
            Count = Not (Count)
        Next
        theitem = Nothing

    End Sub

    ''' <summary>
    ''' Fills each cell from the opportunity field whose name matches that column's header. That
    ''' lets the row layout follow whatever columns ListClear created.
    ''' </summary>
    Private Sub AddOppToListView(ByVal theOpp As Opportunity)
        ' Adds one opportunity to the ListView

        Dim column As Integer
        Dim cnt As Integer
        Dim newItem As ListViewItem


        ' Without columns there is nothing to map, so no row is added and List reports zero
        ' opportunities.
        If Listview.Columns.Count = 0 Then
            Exit Sub
        End If

        ' The first column supplies the item's own text. Each further column becomes a subitem, in
        ' header order.
        column = globalLabels.Name2Index(Listview.Columns(0).Text)
        newItem = Listview.Items.Add(theOpp.Data(column))
        newItem.ForeColor = globalFontNormalColor

        ' Save the unique index in the tag field
        newItem.Tag = theOpp.Key

        ' A past-due book date overrides the normal text color, turning the whole row red.
        If theOpp.PastDue(globalLabels.BookDateIndex) Then
            newItem.ForeColor = Color.Red
        End If

        For cnt = 1 To Listview.Columns.Count - 1
            column = globalLabels.Name2Index(Listview.Columns(cnt).Text)
            ' Subitem values show "^" as a separator, so "A^B" is shown as "A, B".
            newItem.SubItems.Add(Replace(theOpp.Data(column), "^", ", "))
        Next

        newItem = Nothing

    End Sub


    ''' <summary>
    ''' The new direction comes from the stored direction, not from which column was clicked. For
    ''' example, if column 2 is ascending, clicking column 4 sorts column 4 descending.
    ''' </summary>
    Private Sub Listview_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Listview.ColumnClick
        ' Handles the change of column head focus

        If globalStatus.ColumnSort = status.ColumnSorting.Ascending Then
            SortManager(e.Column, status.ColumnSorting.Descending)
        Else
            SortManager(e.Column, status.ColumnSorting.Ascending)
        End If
        ' Re-sorts and re-shades so the alternate colors match the new row order.
        ListColorize()

    End Sub

End Class
