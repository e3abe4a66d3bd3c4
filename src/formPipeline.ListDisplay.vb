Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports PureComponents.Navigator


Partial Public Class formPipeline
	Inherits Desktop_Sales_Manager.formMDIMaster

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
        ' Columns must exist before any opportunity is added, because Opp_Add_To_ListView adds
        ' nothing to a list without columns.
        SetUpColumns()
		globalSetUpNavigation(Navigator)
		myStatus.OppSelected = 0
		myStatus.WindowOpen = True
	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub


#End Region


    Dim myParentMDIRestore As MdiLayout = MdiLayout.Cascade
    Private NavMouseOverGroup As String = ""
    Dim IsArchivePipeline As Boolean = False
    Dim TooManyChildren As Integer = 25
    Dim myJournalizer As clsJournalizer = New clsJournalizer

#Region "*** Cut/Copy/Paste Code ***"
    Friend Sub OpportunityCopy()
        Dim OppIndex As Integer

        Cursor.Current = Cursors.WaitCursor
        Dim Selected As String() = Nothing
        Selected = CType(SelectedOppList(SelectFrom.Active), String())
        ' No active control or selection gives Nothing, and an empty list view selection gives a
        ' zero-length array, so both cases are caught here.
        If Selected Is Nothing Then
            MessageBox.Show("No opportunities were selected to copy", "Copy Opportunities...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf Selected.Length = 0 Then
            MessageBox.Show("No opportunities were selected to copy", "Copy Opportunities...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        For OppIndex = 0 To Selected.GetUpperBound(0)
            Dim theNewOpp As New Opportunity
            myLocalOpp = CType(Me.Pipeline.Opportunities(Selected(OppIndex)), Opportunity)
            ' The clipboard gets the Clone result, not the pipeline's own object, keyed by the
            ' clone's Key.
            theNewOpp = myLocalOpp.Clone
            globalClipboard.Opportunities.Add(theNewOpp, theNewOpp.Key)
        Next
        Cursor.Current = Cursors.Default

    End Sub

    Friend Sub OpportunityPaste()
        Dim CountPasted As Integer
        CountPasted = Me.Pipeline.Paste
        ' The clipboard is emptied after every paste, even when nothing was pasted, so a second
        ' paste finds nothing.
        globalClipboard.RemoveAllOpportunities()

        If CountPasted = 0 Then
            MessageBox.Show("No opportunities were pasted into your pipeline", "Paste Opportunities...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Dirty is set only when at least one opportunity was pasted.
            Me.Pipeline.Dirty = True
            Display()
        End If
    End Sub

#End Region

#Region " *** Navigator Form Functions *** "

    Private Sub NavFillGroup(ByVal oGroup As Group)
        ' Stored before refilling so Display reselects this group next time.
        globalSettings.NavigationSelectedGroup = oGroup.Text

        'Delete contents of Group
        oGroup.Nodes.Clear()
        Navigator.ClearNodeKeys()

        ' Dashboard and Pipeline have their own fill routines and skip the list refill and cursor
        ' reset below.
        If oGroup.Text = "Dashboard" Then
            NavDashboard(oGroup)
            Exit Sub
        ElseIf oGroup.Text = "Pipeline" Then
            NavPipeline(oGroup)
            Exit Sub
        End If

        'Set up Group Style
        NavGroupPanelStyle(oGroup)
        NavigatorShowParentNodes(oGroup)
        NavigatorShowOpportunities(oGroup)
        NavGroupSummary(oGroup)
        FillList(False)     'deal with the case where they have the list set wrong to begin with
        Me.Cursor = Cursors.Default
    End Sub


#End Region

#Region " Pipeline Functions "

    Private Function Add2History(ByVal theKeys As System.Array) As Boolean

        'Copies these selected to the history file
        If Not globalSettings.HistoryKept Then Return True

        Dim hisPipeline As Pipeline
        Dim hisOpp As Opportunity
        Dim myStatus As Boolean
        Dim i As Integer

        hisPipeline = New Pipeline
        myStatus = hisPipeline.Load(globalSettings.HistoryFileName)

        For i = 0 To theKeys.Length - 1
            hisOpp = CType(Me.Pipeline.Opportunities.Item(theKeys(i)), Opportunity)
            ' An opportunity the history pipeline will not take is skipped so the rest are still
            ' copied and saved.
            Try
                hisPipeline.Opportunities.Add(hisOpp, hisOpp.Key)
            Catch ex As Exception
            End Try
        Next i
        'save a pipeline with all the opportunities selected
        hisPipeline.Save(globalSettings.HistoryFileName)
        'call it finished
        hisPipeline = Nothing

        ' The result reflects loading the history file, not saving it.
        Return myStatus
    End Function

    Private Sub RemoveItems(ByVal theKeys() As String)

        'Usage: removes the items in the for theKeys( ) from the list view
        'Inputs: theKeys() contains the keys of the items
        'Outputs: the listview items have been removed
        'Assumptions: none

        Dim i As Integer
        Dim aListItem As ListViewItem
        ListView1.BeginUpdate()

        For i = 1 To theKeys.GetUpperBound(0)
            For Each aListItem In ListView1.Items
                If aListItem.Tag = theKeys(i) Then
                    aListItem.Remove()
                End If
            Next aListItem
        Next i

        ListView1.EndUpdate()

        ListView1.Refresh()

        'colorize the listview.
        ListColorize(ListView1, Me.Pipeline.Is_Archive)

    End Sub

    Private Function SelectedOppList(ByVal whichSelection As SelectFrom) As System.Array

        'Usage: builds a list of opportunities keys which are selected depending on where the
        'focus (active control by user last) of the window context
        '
        'Inputs: the document
        'Outputs: add the words List View Focus to the lists
        'Assumptions: our method of determining what list view the user is using
        '(which gets us the selected rows) is by looking at the parent of the selected
        'row in the TreeView
        'Dependencies: uses the Navigator collection of selected rows in the treeview
        '

        Dim SelectedLVrows As String()

        ' A selection source not listed here returns Nothing.
        Select Case whichSelection
            Case SelectFrom.Active
                SelectedLVrows = KeyList4Active()
            Case SelectFrom.List
                SelectedLVrows = KeyList4ListView()
            Case SelectFrom.ListAll
                SelectedLVrows = KeyList4All()
            Case SelectFrom.Navigator
                SelectedLVrows = KeyList4Navigator()
        End Select
        Return SelectedLVrows

    End Function

    Private Function KeyList4Active() As System.Array

        'creates an array of selected key based on the focus of the last control active for deletion,
        'etc uses the last active control to determine which control has the focus and calls the
        'appropriate function

        'Cut selection from Navigator
        Dim SelectedLVrows As String()
        ' When neither the navigator nor the list has focus, Nothing is returned.
        If Me.ActiveControl Is Navigator Then
            SelectedLVrows = KeyList4Navigator()
        End If

        If Me.ActiveControl Is ListView1 Then
            SelectedLVrows = KeyList4ListView()
        End If
        Return SelectedLVrows
    End Function

    Private Function KeyList4All() As System.Array
        Dim aString() As String
        Dim i As Integer
        'create a list of all the keys
        ReDim aString(Me.Pipeline.Opportunities.Count - 1)
        i = 0
        For Each myLocalOpp In Me.Pipeline.Opportunities
            aString(i) = myLocalOpp.Key
            i = i + 1
        Next
        Return aString
    End Function

    Private Function KeyList4Navigator() As System.Array
        Dim aKey As String()
        Dim j As Integer

        'Cut selection from Navigator
        If Not (Navigator.SelectedNode Is Nothing) Then
            ' A leaf node yields its own key; a parent node yields the keys of its direct children
            ' only.
            If Navigator.SelectedNode.GetNodeCount() = 0 Then
                ReDim Preserve aKey(0)
                aKey(0) = NavCleanKey(Navigator.SelectedNode.Key)
            Else
                ReDim aKey(Navigator.SelectedNode.GetNodeCount - 1)
                For j = 0 To Navigator.SelectedNode.GetNodeCount - 1
                    aKey(j) = NavCleanKey(Navigator.SelectedNode.Nodes(j).Key)
                Next
            End If
        End If
        ' Nothing is returned when no node is selected.
        Return aKey
    End Function

    Private Function KeyList4ListView() As System.Array
        Dim i As Object
        Dim aKey() As String
        Dim aItem As ListViewItem

        If Not ListView1.SelectedItems Is Nothing Then
            ' With no selected items this makes a zero-length array.
            ReDim aKey(ListView1.SelectedItems.Count - 1)
            i = 0
            For Each aItem In ListView1.SelectedItems
                aKey(i) = NavCleanKey(CType(aItem.Tag, String))
                i = i + 1
            Next aItem
            aItem = Nothing
        End If
        Return aKey
    End Function

    Private Sub FillList(ByVal Forced As Boolean)
        'Usage: Fills in the list view with Opportunities
        If (ListView1.Tag = "All") And Not Forced Then Exit Sub

        ListView1.Items.Clear()
        ListView1.Columns.Clear()

        ListView1.SuspendLayout()

        SetUpColumns()
        ' Items are added unsorted and SortManager then applies the user's saved sort column and
        ' order once.
        ListView1.ListViewItemSorter = Nothing
        ListView1.Sorting = SortOrder.None
        For Each myLocalOpp In Me.Pipeline.Opportunities
            If myLocalOpp.IsVisibleInList Then
                Opp_Add_To_ListView(myLocalOpp)
            End If
        Next

        SortManager(myStatus.SortColumn, myStatus.ColumnSort)

        ''set the background color of each row to the alternative color if that how they want it
        ListColorize(ListView1, Me.Pipeline.Is_Archive)

        ListView1.ResumeLayout()
        ListView1.Tag = "All"
    End Sub

    Private Sub FillList(ByVal ParentGroup As Group, ByVal ParentNode As Node)
        Dim anode As Node
        Dim sKey As String
        Dim InPipeline As Boolean

        ' Need to ignore Axes for Dashboard group and for Pipeline group
        ' since the key of opportunity in it includes the pipeline name
        ' from which it is created. This is because all opportunties
        ' are only really in one pipeline file that contains virtual pipelines.

        If ParentNode.Text = ListView1.Tag Then Exit Sub

        ListView1.Items.Clear()
        ListView1.Columns.Clear()
        ListView1.SuspendLayout()

        InPipeline = False
        If (ParentGroup.Text = "Dashboard") Or (Navigator.SelectedGroup.Text = "Pipeline") Then
            InPipeline = True
        End If

        ' Reset every flag first so opportunities marked by the previously shown node do not stay
        ' visible.
        For Each myLocalOpp In Me.Pipeline.Opportunities
            myLocalOpp.IsVisible_In_Category = False
        Next

        For Each anode In ParentNode.Nodes
            'construct the key
            sKey = anode.Key

            ' Node keys in these groups carry the pipeline name in front, so only the last 40
            ' characters are kept as the opportunity key. A 52-character node key keeps characters
            ' 13 to 52.
            If InPipeline Then
                ' Remove the PipelineName from the key
                sKey = VB.Strings.Right(sKey, 40)
            End If
            Try
                myLocalOpp = CType(Me.Pipeline.Opportunities.Item(sKey), Opportunity)
                myLocalOpp.IsVisible_In_Category = True
            Catch ex As Exception
                'this opp wasn't selected! so it shouldn't be in the table!
            End Try

        Next

        SetUpColumns()
        ListView1.ListViewItemSorter = Nothing
        ListView1.Sorting = SortOrder.None
        For Each myLocalOpp In Me.Pipeline.Opportunities
            If myLocalOpp.IsVisibleInList And myLocalOpp.IsVisible_In_Category Then
                Opp_Add_To_ListView(myLocalOpp)
            End If
        Next

        SortManager(myStatus.SortColumn, myStatus.ColumnSort)
        'colorize the listview.
        ListColorize(ListView1, Me.Pipeline.Is_Archive)

        ListView1.ResumeLayout()
        ListView1.Tag = ParentNode.Text

    End Sub

    Private Sub Opp_Add_To_ListView(ByVal theOpp As Opportunity)
        'Usage: Adds the opportunity information to the Listview
        'Precondition: Assume: Opportunity data has been read in

        'Consider that I can't add any items if I don't have any columns
        If ListView1.Columns.Count = 0 Then Exit Sub

        Dim liItem As System.Windows.Forms.ListViewItem
        Dim i As Integer
        Dim j As Integer

        'Find the index of the first column
        j = globalLabels.Name2Index(ListView1.Columns(0).Text)
        ' Index 0 means the first column's title did not match a field, and the opportunity is
        ' left out of the list.
        If j = 0 Then Exit Sub

        liItem = ListView1.Items.Add(theOpp.Data(j))
        liItem.ForeColor = globalFontNormalColor
        liItem.ImageIndex = theOpp.Rating_Level
        liItem.Tag = theOpp.Key

        ' if the close date is past then set the date to red

        If (theOpp.PastDue(globalLabels.BookDateIndex) And Not IsArchivePipeline) Then
            liItem.ForeColor = Color.Red
        End If

        Dim sHoldingString As String

        For i = 1 To ListView1.Columns.Count - 1
            j = globalLabels.Name2Index(ListView1.Columns(i).Text)
            ' Multi-value and multi-line fields are flattened to one row, so "A^B" shows as "A,
            ' B".
            sHoldingString = Replace(theOpp.Data(j), "^", ", ")
            sHoldingString = Replace(sHoldingString, vbCrLf, " ")
            liItem.SubItems.Add(sHoldingString)
        Next i

        liItem = Nothing
    End Sub

    Private Sub SetUpColumns()

        'Usage: Fills in the listview Columns
        'Assumptions: 1) The columns will be in the order specified from vFirstColumn to
        'vLastColumn.  VB doesn't really allow for the order of subitems to be changed,
        'therefore, we need to develop the array already in sequence.
        'Dependencies: Uses globalSettings.ColumnVisible and globalSettings.ColumnWidth to
        'specify which fields to allow and how wide.

        Dim i As Integer, nIndex As Integer
        ListView1.Columns.Clear()
        ' The upper bound is inclusive, so FieldCount + 1 labels are checked, in label order.
        For i = 0 To globalLabels.FieldCount 'index into the type-safe collection of column titles
            If (globalSettings.ColumnVisible(i)) Then
                ' Widths are stored by field index, which can differ from the column position i.
                nIndex = globalSettings.ColumnOrder(i)
                ListView1.Columns.Add(globalLabels.Column(i), globalSettings.ColumnWidth(nIndex), HorizontalAlignment.Left).Tag = nIndex
            End If
        Next
    End Sub

    Protected Overrides Sub Display()
        Dim iNode As Integer
        Dim oGroup As Group
        Dim Selected_Key As String
        Dim oSelectedNode As Node

        ' Remember the selection before NavFillGroup clears the nodes, so it can be restored by
        ' key afterwards.
        If Not IsNothing(Navigator.SelectedNode) Then _
            Selected_Key = Navigator.SelectedNode.Key

        For iNode = 0 To Navigator.Groups.Count - 1
            oGroup = Navigator.Groups.Item(iNode)
            If oGroup.Text = globalSettings.NavigationSelectedGroup Then
                oGroup.IsSelected = True
                NavFillGroup(oGroup)
                Exit For
            End If
        Next iNode

        If Not IsNothing(Selected_Key) Then
            ' The previously selected node may no longer exist after the refill, so a failed
            ' lookup leaves nothing selected.
            Try
                oSelectedNode = Navigator.GetNodeByKey(Selected_Key)
                oSelectedNode.Select()
                oSelectedNode.Visible = True
            Catch ex As Exception
            End Try
        End If
        oSelectedNode = Nothing

        ' Forced, because NavFillGroup may have left ListView1.Tag at "All" while the data
        ' changed.
        FillList(True)

        'Update Opportunity List Panel
        ListPanelUpdate()

        RaiseEvent sendStatus(myStatus)

    End Sub

    Private Sub ListPanelUpdate()

        Dim sCount As String
        sCount = " (" & Me.Pipeline.VisibleCount.ToString & " of " & Me.Pipeline.Opportunities.Count.ToString & " opportunities)"
        ' A single opportunity replaces the "visible of total" text, e.g. " (3 of 10
        ' opportunities)", with a singular form.
        If Me.Pipeline.Opportunities.Count = 1 Then
            sCount = " ( 1 opportunity)"
        End If

        ' The total is built from the amount, quantity and discount fields.
        panOpportunityList.Text = Me.Pipeline.WindowName & " - " & FormatCurrency(Me.Pipeline.RevenueVisible(globalLabels.AmountIndex, globalLabels.QuantityIndex, globalLabels.DiscountIndex)) & sCount

    End Sub

    Private Function SelectedGroupAllKeys() As String()
        Dim aNode As Node
        Dim aNodeA As Node
        Dim aKey As String
        Dim aString(0) As String
        ' On any error the keys gathered so far are returned.
        Try
            For Each aNodeA In Navigator.SelectedGroup.Nodes
                For Each aNode In aNodeA.Nodes
                    aKey = NavCleanKey(aNode.Key)
                    ' The same opportunity can sit under several parent nodes, so each key is
                    ' added once.
                    If Not KeyInList(aKey, aString) Then
                        ReDim Preserve aString(aString.Length)
                        aString(aString.Length - 1) = aKey
                    End If
                Next
            Next
        Catch ex As Exception

        End Try

        Return aString

    End Function

    Private Function KeyInList(ByVal theKey As String, ByVal theList As System.Array) As Boolean
        Dim i As String
        KeyInList = False
        For Each i In theList
            If i = theKey Then
                KeyInList = True
                Exit Function
            End If
        Next
    End Function
#End Region


End Class
