Option Strict Off
Option Explicit On
Imports DevComponents.DotNetBar
Partial Public Class clsOutlookSelector
    Inherits System.Windows.Forms.UserControl
    Public Delegate Sub GotContactEventHandler(ByVal sender As clsOutlookSelector)
    ' to sort by headers in list view

    Friend Sub LoadFolderTreeTop()
        ' handles the initial loading of folder names and subfolders
        ' don't build the list if there is not an Outlook object
        If globalOutlook.Connected = False Then
            If globalOutlook.Logon = False Then
                Exit Sub
            End If
        End If
        ' reset the mouse cursor and collection of folders
        Me.Cursor = Cursors.WaitCursor
        Do While myfolders.Count > 0
            myfolders.Remove(1)
        Loop
        TreeView1.Nodes.Clear()
        Dim pntThis As TreeNode
        ' Walk through collection of folders to build the top folder names
        Dim CountOfFolders As Integer = globalOutlook.oNS.Folders.Count
        For loopFolder As Integer = 1 To CountOfFolders
            Try
                objSubFolder = globalOutlook.oNS.Folders.Item(loopFolder)
                AddNode(pntThis, objSubFolder, True)
            Catch ex As Exception
            End Try
        Next
        Me.Cursor = Cursors.Default
        grpFolder.Text = "Outlook Contacts (Select A Contact Folder In 'Select Contact')"
        grpFolder.Enabled = False
        Me.tabContactNew.Visible = False
    End Sub

    Friend Sub AddTreeSubNodes(ByVal ParentNode As TreeNode, ByVal TheFolderID As String)
        ' this is called when the user wants to see contact storage folders - determines if a selected folder has any
        '     subfolders and adds if needed
        If globalOutlook.Connected = False Then
            If globalOutlook.Logon = False Then
                Exit Sub
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        objSubFolder = globalOutlook.GetFolder(TreeView1.SelectedNode.Tag)
        Dim CountOfSubFolders As Integer = objSubFolder.Folders.Count
        For loopSubFolder As Integer = 1 To CountOfSubFolders
            Dim LoopFolder As Object = objSubFolder.Folders.Item(loopSubFolder)
            AddNode(ParentNode, LoopFolder, False)
        Next
        grpFolder.Text = "Outlook Contacts (Select A Contact Folder In 'Select Contact')"
        grpFolder.Enabled = False
        Me.tabContactNew.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub listContacts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles listContacts.Click
        ' this gets an Outlook contact
        If listContacts.SelectedItems.Count = 0 Then
            lblWhoGotSelected.Text = "Select the contact to insert in your sales opportunity"
            Me.lblWhatsBeenDone.Text = ""
            Me.RefreshTemplateFields(True)
            Exit Sub
        End If
        Dim Contact As ListViewItem = listContacts.SelectedItems(0)
        CurrentContact = globalOutlook.ContactGet(Contact.Tag)
        Me.RefreshTemplateFields(True)
        FillOutContact(CurrentContact)
        Try
            lblWhoGotSelected.Text = CurrentContact.FullName & " is selected"
            RaiseEvent GotContact(Me)
            Me.lblWhatsBeenDone.Text = "The selected information for " & CurrentContact.FullName & " has been inserted into the sales opportunity"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOutlookClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContactClear.Click
        ' this button is used to clear the contact information
        Dim loopKounter As Integer
        ' clear the stored values
        For loopKounter = 0 To 20
            CurrentContactMappedFields(loopKounter) = ""
        Next
        ' clear the list box next to the field names
        For Each myListItem In lstContactInformation.Items
            myListItem.SubItems(1).Text = ""
        Next
        RaiseEvent GotContact(Me)
        Me.lblWhatsBeenDone.Text = "The information has been cleared from the sales opportunity"
    End Sub

    Private Sub btnOutlookUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutlookUpdate.Click
        ' this will update the Outlook contact and refresh the data based on the fields selected by the user
        If CurrentContact Is Nothing Then
            If listContacts.Items.Count = 0 Then
                MessageBox.Show("There are no Outlook contacts that could be updated", "Update Outlook Contact...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("There is not an Outlook Contact currently selected", "Update Outlook Contact...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Exit Sub
        End If
        If globalOutlook.oApp Is Nothing Then
            If globalOutlook.Logon = False Then
                MessageBox.Show("Cannot update the Contact. Could not logon to Outlook", "Outlook Logon...Update Contact", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        CurrentContact = FieldsIntoCurrentContact()
        Try
            CurrentContact.Save()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Update Contact...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        If Me.chkRefreshAfterOutlookChange.Checked = True Then
            ' bring back all of the contact from the identified folder to see if the the name was changed
            OutlookContactRefresh(False)
            ' refresh the form and use data from the updated contact if selected
            RefreshTemplateFields(True)
            Me.lblWhatsBeenDone.Text = "Updated information has been inserted into the sales opportunity"
        End If
        RefreshTemplateFields(True)
        lblWhatsBeenDone.Text = "Updated information has been inserted into the sales opportunity"
        RaiseEvent GotContact(Me)
        MessageBox.Show("The Outlook Contact has been updated", "Update Outlook Contact...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnOutlookAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutlookAdd.Click
        ' check for the Outlook session
        If globalOutlook.oApp Is Nothing Then
            If globalOutlook.Logon = False Then
                MessageBox.Show("Cannot add a Contact. Could not logon to Outlook", "Outlook Logon...Add Contact", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        ' contact storage folders
        Dim NewFolder As Object
        If TreeView1.SelectedNode Is Nothing Then
            NewFolder = globalOutlook.oNS.PickFolder
            If NewFolder Is Nothing Then
                Exit Sub
            End If
        Else
            NewFolder = globalOutlook.GetFolder(TreeView1.SelectedNode.Tag)
        End If
        If NewFolder.DefaultItemType <> OlItemType.olContactItem Then
            If MessageBox.Show("Are you sure you want to store a Contact in a folder in " & NewFolder.Name & "? It doesn't normally hold Outlook Contact Items...", "Add Outlook Contact...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        ' new STEP 2 - creates a new Outlook Contact object for later saving
        CurrentContact = globalOutlook.oApp.CreateItem(OlItemType.olContactItem)
        FieldsIntoCurrentContact()
        ' with these modifications we are now putting a new contact in the selected outlook folder
        Dim myNewContactID As String
        Try
            CurrentContact.Save()
            CurrentContact = CurrentContact.Move(NewFolder)
            myNewContactID = CurrentContact.EntryID
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save Contact...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        If Me.chkRefreshAfterOutlookChange.Checked = True Then
            ' bring back all of the contact from the identified folder to see if the the name was changed
            OutlookContactRefresh(False)
            ' refresh the form and use data from the updated contact if selected
            RefreshTemplateFields(True)
            Me.lblWhatsBeenDone.Text = "New contact  information has been added to the sales opportunity"
            SelectByEntryID(myNewContactID)
        End If
        RefreshTemplateFields(True)
        lblWhatsBeenDone.Text = "New contact information has been added to your the opportunity"
        RaiseEvent GotContact(Me)
        MessageBox.Show("The Outlook Contact has been added and also inserted into the sales opportunity", "Add Outlook Contact...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnOutlookDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutlookDelete.Click
        If CurrentContact Is Nothing Then
            MessageBox.Show("There is not an Outlook Contact currently selected", "Delete Outlook Contact...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If String.IsNullOrEmpty(CurrentContact.EntryID) Then
            MessageBox.Show("There is not an Outlook Contact currently selected", "Delete Outlook Contact...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' this is going to remove an existing contact
        Dim myContactName As String = CurrentContact.FullNameAndCompany
        If myContactName Is Nothing Then
            myContactName = " this opportunity"
        End If
        If MessageBox.Show("Delete " & myContactName & "?", "Delete Outlook Contact...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                CurrentContact.Delete()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Delete Contact...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Me.FormFieldsClear()
            ' this calls the global mail profile and sets a new empty contact return item
            CurrentContact = globalOutlook.oApp.CreateItem(OlItemType.olContactItem)
            If Me.chkRefreshAfterOutlookChange.Checked = True Then
                OutlookContactRefresh(True)
            End If
            RefreshTemplateFields(True)
            lblWhatsBeenDone.Text = "Contact information has been cleared from the sales opportunity"
            RaiseEvent GotContact(Me)
            MessageBox.Show("The Outlook Contact has been deleted from Outlook and also cleared from the sales opportunity", "Delete Outlook Contact...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub btnClearFields_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearFields.Click
        Me.FormFieldsClear()
    End Sub

    Private Sub lstContactInformation_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstContactInformation.MouseUp
        RefreshTemplateFields(True)
    End Sub

    Private Sub btnFindIt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFindIt.Click
        'bring back all of the contact from the identified folder
        OutlookContactRefresh(True)
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        'determines if the user has selected a folder to use to store Contacts
        If TreeView1.SelectedNode Is Nothing Then
            Exit Sub
        End If
        If Me.TabSentMe = True Then
            Me.TabSentMe = False
            Exit Sub
        End If
        grpFolder.Text = "Outlook Contacts (" & TreeView1.SelectedNode.Text & ")"
        grpFolder.Enabled = True
        Me.tabContactNew.Visible = True
        If TreeView1.SelectedNode.GetNodeCount(False) = 0 Then
            Dim thisFolder As clsFolderProfile = myfolders.Item(TreeView1.SelectedNode.Tag)
            If thisFolder.HasChildFolders = True Then
                AddTreeSubNodes(TreeView1.SelectedNode, TreeView1.SelectedNode.Tag)
            End If
        End If
        OutlookContactRefresh(True)
    End Sub

    Private Sub TabStrip1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabStrip1.Click
        OutlookContactRefresh(True)
    End Sub

    Private Sub listContacts_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles listContacts.ColumnClick

        ' Create an instance of the ListView column sorter with the clicked column's index and
        ' set it as the ListView column sorter.
        Dim _ItemComparer As New ListViewItemComparer(e.Column)
        listContacts.ListViewItemSorter = _ItemComparer
        ' Determine whether clicked column is already the column that is being sorted.
        If e.Column <> sortColumn Then
            ' Set the sort column to the new column.
            _ItemComparer.Ascending = True
            sortAscending = True

            sortColumn = e.column
        Else
            ' Reverse the current sort direction for this column.
            If (sortAscending) Then
                sortAscending = False
                _ItemComparer.Ascending = False
            Else
                sortAscending = True
                _ItemComparer.Ascending = True
            End If

        End If
        ' Perform the sort with these new sort options.
        listContacts.Sort()
    End Sub

    Private Sub TreeView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseDown
        'in all other parts of this application - a click elsewhere 'sends' the tree control to an acff control or tab - not here
        TabSentMe = False
    End Sub
End Class

Friend Class ListViewItemComparer
    Implements IComparer
    Private col As Integer
    Friend Ascending As Boolean = True

    Public Sub New()
        ' Initialize the column to '0'.
        col = 0
        Ascending = True
    End Sub 'New

    Public Sub New(ByVal column As Integer)
        ' Initialize the column to a specific value.
        col = column
    End Sub 'New

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim myResults As Integer
        Try
            Dim returnVal As Integer

            If Ascending = True Then
                returnVal = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
                myResults = CInt(returnVal)
            Else
                returnVal = [String].Compare(CType(y, ListViewItem).SubItems(col).Text, CType(x, ListViewItem).SubItems(col).Text)
                myResults = CInt(returnVal)
            End If

        Catch ex As Exception
        End Try
        Return myResults
    End Function 'Compare
End Class
