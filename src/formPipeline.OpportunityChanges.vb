' Bulk and single-opportunity changes for the pipeline form. The group updates work on the rows
' selected in ListView1: field 20 values, sales owner, status, the watch flag and journal entries.
' Edit, delete, archive and cut work on the keys returned by SelectedOppList. Each group update
' maps a row's Tag to a key in Pipeline.Opportunities, changes only the opportunities that differ,
' timestamps them, counts updated against ignored rows, marks the pipeline dirty, redraws, and
' then reports both counts in one message. Edit and delete keep the list view and the navigator
' tree in step with the pipeline through the private helpers below. The form-level field
' myLocalOpp serves as a working variable in most of these methods, so its value after any call is
' just the last opportunity that was touched.
Imports DevComponents.DotNetBar

Partial Public Class formPipeline
    Inherits formMDIMaster

#Region " Windows Form Designer Variables provided by tool "

#End Region

    ''' <summary>
    ''' Adds TheValue as one more "^"-separated entry in Data(20) of every selected opportunity that
    ''' does not already hold it. Nothing changes when the list has no selection or the value is not
    ''' in the configured list for label 20.
    ''' </summary>
    Friend Sub Group_Update_Field20(ByVal TheValue As String)
        Dim TheTitle As String = "Update Items..."
        ' Each group update starts with this guard, so an empty selection ends with only an
        ' information box and no change to the pipeline.
        If Me.ListView1.SelectedItems.Count < 1 Then
            MessageBox.Show("No items are selected in the list area and actions are performed on the items selected in the list area.  Use Shift, Ctrl, and Select All to select items.", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Record(20) holds the permitted entries for field 20 as a single string, and the value is
        ' checked against it before any item is touched.
        Dim TheFieldName As String = CType(globalLabels.Record(20), String)
        ' InStr returns 0 only when TheValue appears nowhere in the permitted text, so this check
        ' is a substring test, not a test for a whole entry.
        If InStr(TheFieldName, TheValue) = 0 Then
            MessageBox.Show(TheValue & " is not one of the items in the list of " & globalLabels.Label(20) & ". No updates are  possible.", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim myImportingItem As ListViewItem
        Dim IgnoreItems As Integer = 0
        Dim UpdatedItems As Integer = 0
        Dim exc As Exception
        Dim TheCurrentValue As String
        ' Any exception while looking up, casting or changing an opportunity is caught below, and
        ' that row counts as ignored. The loop always goes on to the next row.
        For Each myImportingItem In Me.ListView1.SelectedItems
            Try
                myLocalOpp = CType(Pipeline.Opportunities.Item(myImportingItem.Tag), Opportunity)
                TheCurrentValue = myLocalOpp.Data(20)
                ' A match against the whole "^"-separated entries decides whether the value is
                ' already present. Items that already contain it are counted as ignored rather than updated.
                If Array.IndexOf(Split(TheCurrentValue, "^"), TheValue) < 0 Then
                    ' Example: Data(20) = "A^B" and TheValue = "C" gives "A^B^C". An empty field
                    ' gives just "C", so it never starts with a stray "^". An empty field splits
                    ' to {""}, so the presence test above finds no match and lands here.
                    If Len(myLocalOpp.Data(20)) > 0 Then
                        myLocalOpp.Data(20) = myLocalOpp.Data(20) & "^" & TheValue
                    Else
                        myLocalOpp.Data(20) = TheValue
                    End If
                    ' The timestamp is refreshed only when something actually changed, so rows
                    ' that are already set keep their old modification time.
                    myLocalOpp.TimeStamp()
                    UpdatedItems = UpdatedItems + 1
                Else
                    IgnoreItems = IgnoreItems + 1
                End If
            Catch exc
                IgnoreItems = IgnoreItems + 1
            End Try
        Next
        ' The pipeline is marked dirty and the list redrawn only when at least one opportunity
        ' changed, so a run that is only ignored rows leaves the save state alone.
        If UpdatedItems > 0 Then
            Pipeline.Dirty = True
            Display()
        End If
        Dim theMessageTop As String = ""
        ' The message is built in two parts. The first part counts updated rows and the second,
        ' added only when some rows were ignored, counts rows already holding the value or rows
        ' that failed. Example: 2 updated and 1 ignored gives "2 items were updated. One item was
        ' already checked or could not be upated."
        Select Case UpdatedItems
            Case 0
                theMessageTop = "No items were updated."
            Case 1
                theMessageTop = "One item was updated."
            Case Else
                theMessageTop = UpdatedItems.ToString & " items were updated."
        End Select
        Dim theMessageBottom As String
        If IgnoreItems = 0 Then
            theMessageBottom = ""
        ElseIf IgnoreItems = 1 Then
            theMessageBottom = "One item was already checked or could not be upated."
        Else
            theMessageBottom = " " & IgnoreItems.ToString & " items were already checked or could not be updated."
        End If
        If theMessageBottom.Length > 0 Then
            theMessageTop = theMessageTop & " " & theMessageBottom
        End If
        MessageBox.Show(theMessageTop, TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Sets SalesOwner on every selected opportunity to TheValue. It does no validation of the name
    ''' and counts rows that already have that owner as ignored.
    ''' </summary>
    Friend Sub Group_Update_Sales_Owner(ByVal TheValue As String)
        Dim TheTitle As String = "Update Items..."
        If Me.ListView1.SelectedItems.Count < 1 Then
            MessageBox.Show("No items are selected in the list area and actions are performed on the items selected in the list area.  Use Shift, Ctrl, and Select All to select items.", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim myImportingItem As ListViewItem
        Dim IgnoreItems As Integer = 0
        Dim UpdatedItems As Integer = 0
        Dim exc As Exception
        For Each myImportingItem In Me.ListView1.SelectedItems
            Try
                myLocalOpp = CType(Pipeline.Opportunities.Item(myImportingItem.Tag), Opportunity)
                ' This is a plain string comparison, so an owner that differs only in spelling or
                ' case counts as a change.
                If myLocalOpp.SalesOwner <> TheValue Then
                    myLocalOpp.SalesOwner = TheValue
                    myLocalOpp.TimeStamp()
                    UpdatedItems = UpdatedItems + 1
                Else
                    IgnoreItems = IgnoreItems + 1
                End If
            Catch exc
                IgnoreItems = IgnoreItems + 1
            End Try
        Next
        If UpdatedItems > 0 Then
            Pipeline.Dirty = True
            Display()
        End If
        Dim theMessageTop As String = ""
        ' The first part has no full stop of its own. The Select on IgnoreItems below always adds
        ' one, either a bare "." or ". " followed by the ignored count.
        Select Case UpdatedItems
            Case 0
                theMessageTop = "No items were set to the sales owner " & TheValue
            Case 1
                theMessageTop = "One item was set to have the sales owner " & TheValue
            Case Else
                theMessageTop = UpdatedItems.ToString & " items were set to have the sales owner " & TheValue
        End Select
        Dim theMessageBottom As String
        Select Case IgnoreItems
            Case 0
                theMessageBottom = "."
            Case 1
                theMessageBottom = ". One item was already set to the sales owner " & TheValue & " or could not be upated."
            Case Else
                theMessageBottom = ". " & IgnoreItems.ToString & " items were already set to the sales owner " & TheValue & " or could not be updated."
        End Select
        theMessageTop = theMessageTop & theMessageBottom
        MessageBox.Show(theMessageTop, TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Sets the State of every selected opportunity to the status named by TheValue. The name is
    ''' validated before anything is changed.
    ''' </summary>
    Friend Sub Group_Update_Status(ByVal TheValue As String)
        Dim TheTitle As String = "Update Items..."
        If Me.ListView1.SelectedItems.Count < 1 Then
            MessageBox.Show("No items are selected in the list area and actions are performed on the items selected in the list area.  Use Shift, Ctrl, and Select All to select items.", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Validation comes first so that globalStateFromString is only ever given a name it
        ' accepts. An unknown name ends here with a warning and nothing changed.
        If Not global_Is_Status_String_Valid(TheValue) Then
            MessageBox.Show("The Status property can only be set to Unknown, Engaged, Contract, Won, Lost, or Postponed. " & TheValue & " does not match any of those choices.", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim myImportingItem As ListViewItem
        Dim StatusToUpdate As Opportunity.OpportunityState
        StatusToUpdate = Nothing
        ' Converts the validated name once, outside the loop, so every row is compared with the
        ' same OpportunityState value.
        StatusToUpdate = globalStateFromString(TheValue)
        Dim IgnoreItems As Integer = 0
        Dim UpdatedItems As Integer = 0
        Dim exc As Exception
        For Each myImportingItem In Me.ListView1.SelectedItems
            Try
                myLocalOpp = CType(Pipeline.Opportunities.Item(myImportingItem.Tag), Opportunity)
                ' Rows already in the target state are counted as ignored, not updated, and their
                ' timestamp is not refreshed.
                If Not myLocalOpp.State = StatusToUpdate Then
                    myLocalOpp.State = StatusToUpdate
                    myLocalOpp.TimeStamp()
                    UpdatedItems = UpdatedItems + 1
                Else
                    IgnoreItems = IgnoreItems + 1
                End If
            Catch exc
                IgnoreItems = IgnoreItems + 1
            End Try
        Next
        If UpdatedItems > 0 Then
            Pipeline.Dirty = True
            Display()
        End If
        Dim theMessageTop As String = ""
        Select Case UpdatedItems
            Case 0
                theMessageTop = "No items were set to " & TheValue
            Case 1
                theMessageTop = "One item was set to " & TheValue
            Case Else
                theMessageTop = UpdatedItems.ToString & " items were set to " & TheValue
        End Select
        Dim theMessageBottom As String
        Select Case IgnoreItems
            Case 0
                theMessageBottom = "."
            Case 1
                theMessageBottom = ". One item was already set to " & TheValue & " or could not be upated."
            Case Else
                theMessageBottom = ". " & IgnoreItems.ToString & " items were already set to " & TheValue & " or could not be updated."
        End Select
        theMessageTop = theMessageTop & theMessageBottom
        MessageBox.Show(theMessageTop, TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Sets the Watch flag of every selected opportunity from a "Watched" or "Not Watched" string.
    ''' Input is normalised before it is used in the comparison and in the message.
    ''' </summary>
    Friend Sub Group_Update_Watch(ByVal TheValue As String)
        Dim TheTitle As String = "Update Items..."
        If Me.ListView1.SelectedItems.Count < 1 Then
            MessageBox.Show("No items are selected in the list area and actions are performed on the items selected in the list area.  Use Shift, Ctrl, and Select All to select items.", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim myImportingItem As ListViewItem
        Dim IgnoreItems As Integer
        Dim UpdatedItems As Integer
        Dim exc As Exception
        ' Defaults to "Watched" and changes only when the input matches "Not Watched" ignoring
        ' case. So the messages and the boolean conversion always see one of two canonical
        ' spellings, whatever case the caller used.
        Dim TheWatchedString As String = "Watched"
        If global_Is_Watched_String_Valid(TheValue) Then
            If TheValue.ToLower = "Not Watched".ToLower Then
                TheWatchedString = "Not Watched"
            End If
        Else
            MessageBox.Show("The Watched property can only be set to Watched or Not Watched", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        UpdatedItems = 0
        IgnoreItems = 0
        For Each myImportingItem In Me.ListView1.SelectedItems
            Try
                myLocalOpp = CType(Pipeline.Opportunities.Item(myImportingItem.Tag), Opportunity)
                ' The canonical string becomes a boolean through globalWatchedString2Boolean. An
                ' opportunity whose flag already matches is ignored.
                If Not myLocalOpp.Watch = globalWatchedString2Boolean(TheWatchedString) Then
                    myLocalOpp.Watch = globalWatchedString2Boolean(TheWatchedString)
                    myLocalOpp.TimeStamp()
                    UpdatedItems = UpdatedItems + 1
                Else
                    IgnoreItems = IgnoreItems + 1
                End If
            Catch exc
                IgnoreItems = IgnoreItems + 1
            End Try
        Next
        If UpdatedItems > 0 Then
            Pipeline.Dirty = True
            Display()
        End If
        Dim theMessageTop As String = ""
        Select Case UpdatedItems
            Case 0
                theMessageTop = "No items were set to " & TheWatchedString
            Case 1
                theMessageTop = "One item was set to " & TheWatchedString
            Case Else
                theMessageTop = UpdatedItems.ToString & " items were set to " & TheWatchedString
        End Select
        Dim theMessageBottom As String
        Select Case IgnoreItems
            Case 0
                theMessageBottom = "."
            Case 1
                theMessageBottom = ". One item was already set to " & TheWatchedString & " or could not be upated."
            Case Else
                theMessageBottom = ". " & IgnoreItems.ToString & " items were already set to " & TheWatchedString & " or could not be updated."
        End Select
        theMessageTop = theMessageTop & theMessageBottom
        MessageBox.Show(theMessageTop, TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Asks for one journal entry in formJournalEntry and puts it at the front of the chosen
    ''' journal of every selected opportunity. TheJournalString picks the journal: "0" for Journal,
    ''' "1" for Journal1 and "2" for Journal2.
    ''' </summary>
    Friend Sub Group_Update_Journal(ByVal TheJournalString As String)
        Dim TheTitle As String = "Update Items..."
        If Me.ListView1.SelectedItems.Count < 1 Then
            MessageBox.Show("No items are selected in the list area and actions are performed on the items selected in the list area.  Use Shift, Ctrl, and Select All to select items.", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The display name stays "Journal" unless "1" or "2" selects one of the configured names
        ' from globalLabels. It is used only in captions and messages.
        Dim myJournalName As String = "Journal"
        Select Case TheJournalString
            Case "1"
                myJournalName = globalLabels.Journal1Name
            Case "2"
                myJournalName = globalLabels.Journal2Name
        End Select
        ' The dialog caption uses the number of selected items, worded for one item or for many,
        ' so the user sees how many opportunities the entry will go into.
        Dim myCount As Integer = ListView1.SelectedItems.Count
        Dim myDialog As formJournalEntry = New formJournalEntry()
        If myCount = 1 Then
            myDialog.Text = "Update one item with a new entry in " & myJournalName
        Else
            myDialog.Text = "Update " & myCount.ToString & " items with a new entry in " & myJournalName
        End If
        ' Cancelling disposes the dialog and leaves the pipeline unchanged. No items have been
        ' touched at this point.
        If myDialog.ShowDialog = DialogResult.Cancel Then
            myDialog.Dispose()
            Exit Sub
        End If
        Dim TheText As String
        ' The entry is read as the document text of the dialog's html control. An empty result
        ' stops the update with a message.
        TheText = myDialog.html.DocumentText
        If TheText.Length = 0 Then
            MessageBox.Show("There is no message to add to " & myJournalName & " in the selected items. Nothing has been updated.", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            myDialog.Dispose()
            Exit Sub
        End If
        ' When the dialog's checkbox is ticked, a date-time stamp built from globalSettings goes
        ' in front of the entry text, separated by a space.
        If myDialog.CheckBox1.Checked Then
            Dim TheStamp As String = myJournalizer.DateTimeStamp(globalSettings.DateTimeStampName, globalSettings.DateStampFormat, globalSettings.TimeStampFormat)
            TheText = TheStamp & " " & TheText
        End If
        ' Two line breaks separate the new entry from the older journal text that follows it.
        ' Example: "Called" with a stamp S becomes "S Called" + CRLF + CRLF + the old journal.
        TheText = TheText & vbCrLf & vbCrLf
        Dim TheCaption As String
        ' The dialog is disposed only after its text and checkbox have been read. The loop below
        ' uses just the local TheText.
        myDialog.Dispose()
        myDialog = Nothing
        Dim myImportingItem As ListViewItem
        Dim IgnoreItems As Integer = 0
        Dim UpdatedItems As Integer = 0
        Dim exc As Exception
        For Each myImportingItem In Me.ListView1.SelectedItems
            Try
                myLocalOpp = CType(Pipeline.Opportunities.Item(myImportingItem.Tag), Opportunity)
                ' Adding TheText in front of the existing text keeps the newest entry at the top
                ' of each journal.
                Select Case TheJournalString
                    Case "0"
                        myLocalOpp.Journal = TheText & myLocalOpp.Journal
                    Case "1"
                        myLocalOpp.Journal1 = TheText & myLocalOpp.Journal1
                    Case "2"
                        myLocalOpp.Journal2 = TheText & myLocalOpp.Journal2
                End Select
                ' Every row that gets this far without an exception counts as updated. No row is
                ' skipped as already holding the entry.
                UpdatedItems = UpdatedItems + 1
            Catch exc
                IgnoreItems = IgnoreItems + 1
            End Try
        Next
        ' Unlike the other group updates, this one marks the pipeline dirty without calling
        ' Display.
        If UpdatedItems > 0 Then
            Pipeline.Dirty = True
        End If
        TheCaption = ""
        Select Case UpdatedItems
            Case 0
                TheCaption = "No items had anything added to " & myJournalName
            Case 1
                TheCaption = "One item was updated with your journal entry in " & myJournalName
            Case Else
                TheCaption = UpdatedItems.ToString & " items were updated with your journal entry in " & myJournalName
        End Select
        Dim theMessageTopBottom As String
        Select Case IgnoreItems
            Case 0
                theMessageTopBottom = "."
            Case 1
                theMessageTopBottom = ". One item could not be upated."
            Case Else
                theMessageTopBottom = ". " & IgnoreItems.ToString & " items could not be updated."
        End Select
        TheCaption = TheCaption & theMessageTopBottom
        MessageBox.Show(TheCaption, TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region " Change Opportunities "

    ''' <summary>
    ''' Opens the shared globalOpportunity dialog on the single selected opportunity and, on OK,
    ''' writes the result back to the pipeline, the list row and the navigator node.
    ''' </summary>
    Friend Sub OpportunityEdit()
        ' SelectedOppList returns the keys of the current selection. The checks below need exactly
        ' one key, and give separate messages for no list, an empty list and more than one key.
        Dim theKey() As String = CType(SelectedOppList(SelectFrom.Active), String())
        If theKey Is Nothing Then
            MessageBox.Show("No item was selected to be edited.", "Edit Item...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If theKey.Length = 0 Then
            MessageBox.Show("No opportunity was selected to be edited.", "Edit Opportunity...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If theKey.Length > 1 Then
            MessageBox.Show("A single opportunity must be selected to edit", "Edit Opportunty...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim exc As Exception
        Try
            ' Loads the opportunity into the shared dialog. A failed lookup or cast shows the
            ' exception message and stops before the dialog opens.
            globalOpportunity.Opportunity = CType(Pipeline.Opportunities.Item(theKey(0)), Opportunity)
        Catch exc
            MessageBox.Show(exc.Message, "Edit Opportunity...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        Dim myDialogResult As DialogResult = globalOpportunity.ShowDialog(Me)
        Dim myKey As String
        If myDialogResult = DialogResult.OK Then
            myLocalOpp = globalOpportunity.Opportunity
            ' On OK the sales owner is always overwritten with globalSettings.UserInfo(1),
            ' whatever the dialog held, before Pipeline.Update runs.
            myLocalOpp.SalesOwner = globalSettings.UserInfo(1)
            ' Pipeline.Update reports success as a boolean. Only success marks the pipeline dirty,
            ' and a failure shows Pipeline.ErrorMessage.
            Dim myResult As Boolean = Pipeline.Update(myLocalOpp)
            If myResult Then
                Pipeline.Dirty = True
            Else
                MessageBox.Show(Pipeline.ErrorMessage, "Edit Opportunity...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            ' The list row and navigator node are refreshed whether or not Update succeeded.
            ' Data(1) becomes the node title.
            _Opportunity_Refresh_In_ListArea(myLocalOpp)
            myKey = myLocalOpp.Key
            _Opportunity_Refresh_In_Nav_Area(myKey, myLocalOpp.Data(1))
            RaiseEvent sendStatus(myStatus)
        End If
    End Sub

    ''' <summary>
    ''' Removes from ListView1 the rows whose Tag equals one of the given keys, then calls
    ''' ListPanelUpdate once at the end.
    ''' </summary>
    Private Sub _Opportunity_Delete_In_ListArea(ByVal theKey As System.Array)
        Dim myItem As ListViewItem
        Dim exc As Exception
        Dim currentKey As Integer
        ' The outer loop goes over the keys and the inner loop over the rows, so the cost grows
        ' with keys times rows.
        For currentKey = 0 To theKey.Length - 1
            ' Removing a row changes ListView1.Items. Exit For leaves the inner loop right after
            ' the removal, and also after a failed removal, so enumeration never goes on over the
            ' changed collection.
            For Each myItem In ListView1.Items
                If (theKey(currentKey) = myItem.Tag) Then
                    Try
                        myItem.Remove()
                        Exit For
                    Catch exc
                        Exit For
                    End Try
                End If
            Next
        Next
        ListPanelUpdate()
    End Sub

    ''' <summary>
    ''' Rewrites the icon, colour and every column text of the row whose Tag equals theOpp.Key from
    ''' the current data of the opportunity.
    ''' </summary>
    Private Sub _Opportunity_Refresh_In_ListArea(ByVal theOpp As Opportunity)
        Dim myItem As ListViewItem
        'Step 1: Locate the item to be replaced
        Dim theKey As String = theOpp.Key
        ' When a match is found, Exit For leaves myItem on the matching row. The updates below act
        ' on whatever myItem holds when the loop ends.
        For Each myItem In ListView1.Items
            If theKey = myItem.Tag Then
                Exit For
            End If
        Next
        ' Name2Index maps a column header to an index into the opportunity data. If the first
        ' column maps to index 0, the method returns without touching the row or calling
        ' ListPanelUpdate.
        Dim SortIndex As Integer = globalLabels.Name2Index(ListView1.Columns(0).Text)
        If SortIndex = 0 Then
            Exit Sub
        End If
        ' The row icon is taken straight from the opportunity's rating level, so image indices in
        ' the list's image list follow rating levels.
        myItem.ImageIndex = theOpp.Rating_Level
        ' A row turns red only when the opportunity is past due on the book date and this form is
        ' not an archive pipeline. Nothing here sets the colour back.
        If theOpp.PastDue(globalLabels.BookDateIndex) And Not IsArchivePipeline Then
            myItem.ForeColor = System.Drawing.Color.Red
        End If
        Dim currentItem As Integer
        Dim TheData As String
        ' Each column reads its header again to find the data index, so the column order on screen
        ' can differ from the data order.
        For currentItem = 0 To ListView1.Columns.Count - 1
            SortIndex = globalLabels.Name2Index(ListView1.Columns(currentItem).Text)
            ' Multi-valued fields are stored with "^" between entries and shown with ", ", and
            ' line breaks become spaces. Example: "A^B" is shown as "A, B".
            TheData = Replace(theOpp.Data(SortIndex), "^", ", ")
            TheData = Replace(TheData, vbCrLf, " ")
            myItem.SubItems(currentItem).Text = TheData
        Next
        ListPanelUpdate()
    End Sub


    ''' <summary>
    ''' Removes the navigator nodes for the given keys from the selected group. How a node key is
    ''' built depends on the group.
    ''' </summary>
    Private Sub _Opportunity_Delete_In_Nav_Area(ByVal thekey As System.Array)
        Dim currentKey As Integer
        Dim myKey As String
        Dim myNode As PureComponents.Navigator.Node
        Dim exc As Exception
        For currentKey = 0 To thekey.Length - 1
            Dim myNodes As PureComponents.Navigator.NodeEnumerator
            ' The enumerator is rebuilt for each key, so every node of the selected group is
            ' visited once per key.
            myNodes = Navigator.SelectedGroup.Nodes.GetEnumerator
            While myNodes.MoveNext
                myNode = CType(myNodes.Current, PureComponents.Navigator.Node)
                ' Node keys follow a pattern per group. In "Dashboard" the key is the node text
                ' followed by the opportunity key, so under nodes "Hot" and "Cold" the key "17" is
                ' tried as "Hot17" and "Cold17". "Pipeline" uses "All" + key, and any other group
                ' uses the bare key.
                If Navigator.SelectedGroup.Text = "Dashboard" Then
                    myKey = myNode.Text & thekey(currentKey)
                ElseIf Navigator.SelectedGroup.Text = "Pipeline" Then
                    myKey = "All" & thekey(currentKey)
                Else
                    myKey = thekey(currentKey)
                End If
                ' A missing node or a failed removal is ignored. In groups other than Dashboard
                ' the same key is tried once per node, so every attempt after the first removal
                ' fails quietly.
                Try
                    Navigator.GetNodeByKey(myKey).Remove()
                Catch exc
                End Try
            End While
        Next
    End Sub

    ''' <summary>
    ''' Sets the text of the navigator node or nodes for one opportunity to theTitle. It builds node
    ''' keys the same way as the delete helper above and ignores nodes it cannot find.
    ''' </summary>
    Private Sub _Opportunity_Refresh_In_Nav_Area(ByVal theKey As String, ByVal theTitle As String)
        Dim myNodes As PureComponents.Navigator.NodeEnumerator = Navigator.SelectedGroup.Nodes.GetEnumerator
        Dim myKey As String
        Dim myNode As PureComponents.Navigator.Node
        Dim exc As Exception
        While myNodes.MoveNext
            myNode = CType(myNodes.Current, PureComponents.Navigator.Node)
            If Navigator.SelectedGroup.Text = "Dashboard" Then
                myKey = myNode.Text & theKey
            ElseIf Navigator.SelectedGroup.Text = "Pipeline" Then
                myKey = "All" & theKey
            Else
                myKey = theKey
            End If
            Try
                Navigator.GetNodeByKey(myKey).Text = theTitle
            Catch exc
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Deletes the selected opportunities after a Yes/No confirmation, then removes their list rows
    ''' and navigator nodes and reports the status from the pipeline.
    ''' </summary>
    Friend Sub OpportunityDelete()
        Dim theKey() As String = CType(SelectedOppList(SelectFrom.Active), String())
        Dim TheTitle As String = "Delete Opportunities..."
        Dim myDialogResult As DialogResult
        Dim desc2 As String
        If theKey Is Nothing Then
            MessageBox.Show("No opportunities were selected for deletion", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If theKey.Length = 0 Then
            MessageBox.Show("No opportunities were selected for deletion", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' One key puts the opportunity's Data(1) in the prompt. Several keys put only the count
        ' there, e.g. "Delete 3 opportunities?".
        If theKey.Length = 1 Then
            myLocalOpp = CType(Pipeline.Opportunities.Item(theKey(0)), Opportunity)
            desc2 = "Delete " & myLocalOpp.Data(1) & "?"
        Else
            desc2 = "Delete " & theKey.Length.ToString & " opportunities?"
        End If
        myDialogResult = MessageBox.Show(desc2, TheTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If myDialogResult = DialogResult.No Then Exit Sub
        ' Pipeline.Delete returns the status text shown to the user. Errors are read afterwards
        ' from ErrorStatus and ErrorMessage.
        Dim myStatusString As String = Pipeline.Delete(theKey)
        ' List and navigator cleanup runs before the error check, so the display drops these keys
        ' even when the pipeline reports an error.
        _Opportunity_Delete_In_ListArea(theKey)
        _Opportunity_Delete_In_Nav_Area(theKey)
        RaiseEvent sendStatus(myStatus)
        ' Only a delete without errors marks the pipeline dirty. With an error, the status text
        ' and the error message are shown together as a warning.
        If Pipeline.ErrorStatus = True Then
            MessageBox.Show(myStatusString & Pipeline.ErrorMessage, TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show(myStatusString, TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Pipeline.Dirty = True
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected opportunities into the history file and then saves the pipeline. This is
    ''' allowed only when history keeping is turned on in the settings.
    ''' </summary>
    Friend Sub OpportunityArchive()
        If Not globalSettings.HistoryKept Then
            MessageBox.Show("Archiving is not enabled. You can use Tools -> Configure to set up your archive", "Archive Sales Opportunities...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim theKey() As String = CType(SelectedOppList(SelectFrom.Active), String())
        Dim TheTitle As String = "Archive Opportunities..."
        Dim myPipelineName As String
        If theKey Is Nothing Then
            MessageBox.Show("No opportunities were selected for archival", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If theKey.Length = 0 Then
            MessageBox.Show("No opportunities were selected for archival", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Message2 As String
        If theKey.Length = 1 Then
            Message2 = " opportunity"
        Else
            Message2 = " opportunities"
        End If
        ' The confirmation names the archive by its file name without folder or extension.
        myPipelineName = System.IO.Path.GetFileNameWithoutExtension(globalSettings.HistoryFileName)
        Dim desc2 As String = "Archive " & theKey.Length & Message2 & " in " & myPipelineName & "?"
        Dim myResult As DialogResult = MessageBox.Show(desc2, TheTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If myResult = DialogResult.No Then Exit Sub
        ' Add2History runs before Pipeline.Delete, so the records are copied to the history while
        ' they still exist in the pipeline.
        Add2History(theKey)
        Dim TopMessage As String = Pipeline.Delete(theKey)
        Display()
        ' The status text from Delete is reused for the report, with the word "deleted" replaced
        ' by "archived".
        TopMessage = TopMessage.Replace("deleted", "archived")
        If Pipeline.ErrorStatus = True Then
            MessageBox.Show(TopMessage & Pipeline.ErrorMessage, TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' After an archive with no errors the pipeline is saved straight to its own location,
            ' not only marked dirty. If the save fails, only the save error is shown.
            If Pipeline.Save(Pipeline.Location) Then
                MessageBox.Show(TopMessage & Pipeline.ErrorMessage & ", and the changes to " & Pipeline.WindowName & " have been saved", TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(Pipeline.ErrorMessage, TheTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
    End Sub

#Region " Cut/Copy/Paste "

    ''' <summary>
    ''' Moves the selected opportunities from the pipeline into globalClipboard.Opportunities under
    ''' their own keys, then removes their rows and redraws.
    ''' </summary>
    Friend Sub OpportunityCut()
        Dim theKey() As String = CType(SelectedOppList(SelectFrom.Active), String())
        Dim i As Integer
        If theKey Is Nothing Then
            MessageBox.Show("No opportunities were selected to cut", "Cut Opportunities...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If theKey.Length = 0 Then
            MessageBox.Show("No opportunities were selected to cut", "Cut Opportunities...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim myOpportunity As New Opportunity()
        ' Each opportunity is added to the clipboard before it is removed from the pipeline, so
        ' the object stays held by one collection or the other all the time.
        For i = 0 To theKey.GetUpperBound(0)
            myOpportunity = CType(Pipeline.Opportunities.Item(theKey(i)), Opportunity)
            ' The four-argument Add takes the item, its key and two Nothing placement arguments.
            ' Clipboard entries are keyed by the opportunity key, the same key the pipeline used.
            globalClipboard.Opportunities.Add(myOpportunity, myOpportunity.Key, Nothing, Nothing)
            Pipeline.Opportunities.Remove(myOpportunity.Key)
        Next
        ' The rows are removed with RemoveItems, and then the pipeline is marked dirty and the
        ' whole display is redrawn.
        RemoveItems(theKey)
        pipeline.Dirty = True
        Display()
    End Sub

#End Region

#End Region

End Class
