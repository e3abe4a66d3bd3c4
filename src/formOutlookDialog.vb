' A dialog that lets the user pick Outlook mail carrying XML attachments and saves those
' attachments to temporary files for the caller. When the form loads it builds two folder trees
' (the default Inbox, and every store's folders) and records a clsFolderProfile per mail folder in
' myFolders, keyed by EntryID. Selecting a node looks up that profile and fills listOutlookItems
' with messages that have at least one .xml attachment. Open saves the checked messages' XML
' attachments into three parallel arrays exposed by FileNames, SavedFileNames and Source. Closing
' with Cancel deletes those saved files; closing with OK leaves them for the caller.
Imports Redemption
Imports System.Runtime.InteropServices.Marshal
Imports System.IO
Imports DevComponents.DotNetBar

Public Class formOutlookDialog

    Dim splashcount1 As Integer = 296
    Dim splashincrement1 As Integer = 4
    Dim splashcount2 As Integer = 416
    Dim splashincrement2 As Integer = -4
    Dim splashpositive As Integer = 4
    Dim splashnegative As Integer = -4
    ''' <summary>
    ''' Parallel arrays that share one index per saved attachment: the attachment's own file name,
    ''' the temp path it was saved to, and a label naming the source email.
    ''' </summary>
    Friend myFileNames() As String
    Friend mySavedAsNames() As String
    Friend mySource() As String
    ''' <summary>
    ''' Folder profiles keyed by folder EntryID, which is also stored in each tree node's Tag so
    ''' AfterSelect can find the profile.
    ''' </summary>
    Private myFolders As New Collection
    Private WithEvents treeInbox As New System.Windows.Forms.TreeView
    Private WithEvents treeOtherFolders As New System.Windows.Forms.TreeView
    ''' <summary>
    ''' Shared scratch reference overwritten at every level of AddNode's recursion; each call reads
    ''' it only to pass it on as its own parameter.
    ''' </summary>
    Private objSubFolder As Object

    ''' <summary>
    ''' Open stays disabled until at least one message is checked, so BuildOutlookAttachementFiles
    ''' never runs with an empty selection from the button.
    ''' </summary>
    Private Sub ShowSelectedItemsCount()
        TXTFileBoxName.Text = listOutlookItems.CheckedItems.Count.ToString & " items selected"
        If listOutlookItems.CheckedItems.Count > 0 Then
            btnOpen.Enabled = True
        Else
            btnOpen.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Returns the array, or Nothing if no attachments have been built yet, because myReturn is
    ''' never assigned in that case.
    ''' </summary>
    Public ReadOnly Property FileNames() As Array
        Get
            Dim myReturn() As String
            If Not myFileNames Is Nothing Then
                myReturn = myFileNames
            End If
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property SavedFileNames() As Array
        Get
            Dim myReturn() As String
            If Not mySavedAsNames Is Nothing Then
                myReturn = mySavedAsNames
            End If
            Return myReturn
        End Get
    End Property
    Public ReadOnly Property Source() As Array
        Get
            Dim myReturn() As String

            If Not mySource Is Nothing Then
                myReturn = mySource
            End If

            Return myReturn
        End Get
    End Property
    ''' <summary>
    ''' Logs on first if needed and gives up quietly when logon fails, leaving both trees empty.
    ''' </summary>
    Private Sub LoadOutlookFolders()
        If Not globalOutlook.Connected Then
            If Not globalOutlook.Logon() Then
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim theFolderProfile As clsFolderProfile
        For Each theFolderProfile In myFolders
            myFolders.Remove(myFolders.Count())
        Next

        FillExplorerInbox()

        FillExplorerOtherFolders()

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub FillExplorerInbox()
        Me.Cursor = Cursors.WaitCursor

        treeInbox.Nodes.Clear()

        ' Only the default Inbox and its subfolders go in this tree; AllowInbox True lets the
        ' Inbox itself through the name check in AddNode.
        objSubFolder = globalOutlook.oNS.GetDefaultFolder(OlDefaultFolders.olFolderInbox)

        AddNode(treeInbox, Nothing, objSubFolder, True)
    End Sub
    Private Sub FillExplorerOtherFolders()
        Me.Cursor = Cursors.WaitCursor
        Dim theFolder As Integer
        Dim theNode As TreeNode

        treeOtherFolders.Nodes.Clear()

        ' Outlook collections are 1-based. theNode is never assigned, so each top-level store
        ' becomes a root node; a store that throws is skipped and the loop goes on.
        For theFolder = 1 To globalOutlook.oNS.Folders.Count
            Try
                objSubFolder = globalOutlook.oNS.Folders.Item(theFolder)
                AddNode(treeOtherFolders, theNode, objSubFolder, False)
            Catch
            End Try
        Next

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Recursively adds theFolder and its subfolders under parentNode, or at the tree root when
    ''' parentNode is Nothing. With AllowInbox False any folder named Inbox is skipped together with
    ''' its whole subtree. A node and a profile are made only when DefaultItemType is 0, so the
    ''' Select Case below always takes its 0 branch and sets image 5. If no node was made,
    ''' theNewNode stays Nothing and that folder's children are added at the tree root instead.
    ''' </summary>
    Private Function AddNode(ByVal theTreeView As System.Windows.Forms.TreeView, ByVal parentNode As System.Windows.Forms.TreeNode, ByVal theFolder As Object, ByVal AllowInbox As Boolean)
        Dim theNewNode As System.Windows.Forms.TreeNode

        ' Wokkaround for Inbox issue.  Skip adding Inbox folder for second tree list
        If AllowInbox = False And theFolder.Name = "Inbox" Then
        Else
            Try
                If theFolder.DefaultItemType = 0 Then
                    If parentNode Is Nothing Then
                        theNewNode = theTreeView.Nodes.Add(theFolder.Name)
                    Else
                        theNewNode = parentNode.Nodes.Add(theFolder.Name)
                    End If

                    ' Set image to use in TreeView control
                    Select Case theFolder.DefaultItemType
                        Case 1
                            theNewNode.ImageIndex = 3
                        Case 2
                            theNewNode.ImageIndex = 2
                        Case 4
                            theNewNode.ImageIndex = 0
                        Case 0
                            theNewNode.ImageIndex = 5
                        Case 5
                            theNewNode.ImageIndex = 0
                        Case 6
                            theNewNode.ImageIndex = 0
                        Case 3
                            theNewNode.ImageIndex = 4
                        Case Else
                            theNewNode.ImageIndex = 0
                    End Select
                    theNewNode.Tag = theFolder.EntryID
                    Dim theProfile As New clsFolderProfile
                    theProfile.OutlookFolder = theFolder.Name
                    theProfile.StoreID = theFolder.StoreID
                    theProfile.EntryID = theFolder.EntryID
                    theProfile.ImageIndex = theNewNode.ImageIndex
                    ' Keyed by EntryID; a duplicate key makes Collection.Add throw, which the
                    ' Catch swallows, leaving the node in the tree without a new profile.
                    myFolders.Add(theProfile, theFolder.EntryID)
                    theProfile = Nothing
                End If
            Catch
            End Try
            Try
                Dim intSubFolder As Integer
                For intSubFolder = 1 To theFolder.Folders.Count
                    objSubFolder = theFolder.Folders.Item(intSubFolder)
                    AddNode(theTreeView, theNewNode, objSubFolder, AllowInbox)
                Next
            Catch
            End Try
        End If
    End Function

    ''' <summary>
    ''' Fills the list with messages in the given folder that have an XML attachment, driving a
    ''' progress bar while it scans. If logon fails or the folder cannot be opened, it returns
    ''' early; in the second case the list is cleared first.
    ''' </summary>
    Private Sub OutlookEmailRefresh(ByVal theFolderProfile As clsFolderProfile)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        Dim olFolder As Object
        Dim intCounter As Integer = 0

        If Not globalOutlook.Connected Then
            If globalOutlook.Logon() = False Then
                ProgressBar1.Visible = False
                Exit Sub
            End If
        End If

        Dim olItems As Object
        Try
            olFolder = globalOutlook.GetFolder(theFolderProfile.EntryID)
            olItems = olFolder.Items
        Catch
            listOutlookItems.Items.Clear()
            ShowSelectedItemsCount()
            ProgressBar1.Visible = False
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End Try

        listOutlookItems.Items.Clear()
        ShowSelectedItemsCount()
        ' The extra 1 keeps Maximum above zero for an empty folder. The guard below keeps Value
        ' from passing Maximum if the item count changes during the scan.
        ProgressBar1.Maximum = olItems.Count + 1
        Dim olItem As Object
        Dim theMailItem As Redemption.SafeMailItem
        Dim newItem As System.Windows.Forms.ListViewItem

        For Each olItem In olItems
            ' Each item is wrapped in a Redemption SafeMailItem and read through it. Any item
            ' whose properties throw, such as a non-mail item, is skipped by the Catch.
            theMailItem = CreateObject("Redemption.SafeMailItem")
            theMailItem.Item = olItem

            If ProgressBar1.Value < ProgressBar1.Maximum Then
                ProgressBar1.Value += 1
            End If

            Try
                If HasPipelineAttached(theMailItem) Then
                    newItem = listOutlookItems.Items.Add(theMailItem.SenderName)
                    ' The EntryID in the Tag is what BuildOutlookAttachementFiles later uses to
                    ' fetch the message again.
                    newItem.Tag = theMailItem.EntryID
                    newItem.SubItems.Add(theMailItem.SentOn.ToString())
                    newItem.SubItems.Add(theMailItem.Attachments.Count.ToString())
                    newItem.SubItems.Add(theMailItem.Subject)

                    If theMailItem.UnRead Then
                        newItem.ImageIndex = 4
                    Else
                        newItem.ImageIndex = 5
                    End If
                End If
            Catch
            End Try
        Next

        Dim msg As String
        msg = "Outlook folder [" & theFolderProfile.OutlookFolder & "] - " & listOutlookItems.Items.Count.ToString & " items with sales pipeline attachments"
        ' Singular wording when exactly one message matched; for example 3 matches gives "3 items
        ' with sales pipeline attachments".
        If listOutlookItems.Items.Count = 1 Then msg = "Outlook folder [" & theFolderProfile.OutlookFolder & "] - 1 item with a sales pipeline attachment"
        Me.Text = msg

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' True when any attachment's extension is .xml, compared case-insensitively so "Plan.XML"
    ''' counts. The loop does not stop at the first match, but the result is the same.
    ''' </summary>
    Private Function HasPipelineAttached(ByVal theMailItem As Object) As Boolean
        Dim attached As Object
        HasPipelineAttached = False
        If theMailItem.Attachments.Count > 0 Then
            For Each attached In theMailItem.Attachments()
                If System.IO.Path.GetExtension(attached.FileName).ToLower() = ".xml" Then
                    HasPipelineAttached = True
                End If
            Next
        End If
    End Function
    ''' <summary>
    ''' Walks a folder tree and adds a ButtonItem to the explorer group for each mail folder
    ''' (DefaultItemType 0). Folders named Inbox or Sent Items are skipped by name, together with
    ''' their subfolders. A profile goes into myFolders only when the folder holds items, but the
    ''' button is added either way.
    ''' </summary>
    Private Sub CheckAndAddFolders(ByVal theExplorerGroup As DevComponents.DotNetBar.ExplorerBarGroupItem, ByVal theOutlookFolder As Redemption.MAPIFolder, ByVal AllowInbox As Boolean, ByVal AllowSentItems As Boolean)
        Dim nextFolder As Redemption.MAPIFolder
        If theOutlookFolder.Name = "Inbox" Then
            Exit Sub
        ElseIf theOutlookFolder.Name = "Sent Items" Then
            Exit Sub
        End If
        If theOutlookFolder.DefaultItemType = 0 Then
            Dim theProfile As New clsFolderProfile

            theProfile.EntryID = theOutlookFolder.EntryID
            theProfile.Name = theOutlookFolder.Name
            theProfile.StoreID = theOutlookFolder.StoreID
            theProfile.Count = theOutlookFolder.Items.Count
            If theProfile.Count > 0 Then
                myFolders.Add(theProfile, theProfile.EntryID)
            End If
            Dim newButton As New ButtonItem(theOutlookFolder.Name, theOutlookFolder.Name)
            newButton.HotFontUnderline = True
            newButton.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
            newButton.ImageIndex = 1
            newButton.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
            newButton.Cursor = Cursors.Hand
            theExplorerGroup.SubItems.Add(newButton)
        End If

        For Each nextFolder In theOutlookFolder.Folders
            CheckAndAddFolders(theExplorerGroup, nextFolder, AllowInbox, AllowSentItems)
        Next
    End Sub
    ''' <summary>
    ''' Deletes any files saved by an earlier run, then saves every .xml attachment of each checked
    ''' message to a temp path and appends one entry to each of the three parallel arrays.
    ''' </summary>
    Private Sub BuildOutlookAttachementFiles()
        Me.Cursor = Cursors.WaitCursor

        Dim intFor As Integer
        Dim olAttach As Object
        Dim olMail As Object
        Dim theEntryID As String
        Dim newindex As Integer
        Dim theTempFilename As String
        Dim theTempFiles As New Collection
        If Not mySavedAsNames Is Nothing Then
            If mySavedAsNames.Length > 0 Then
                For intFor = 0 To mySavedAsNames.Length - 1
                    If File.Exists(mySavedAsNames(intFor)) Then
                        globalSafeDelete(mySavedAsNames(intFor))
                    End If
                Next
            End If
        End If

        ' ReDim to -1 gives zero-length arrays, not Nothing, so the Length-based growth below
        ' starts at index 0.
        ReDim myFileNames(-1)
        ReDim mySavedAsNames(-1)
        ReDim mySource(-1)

        For intFor = 0 To listOutlookItems.CheckedItems.Count - 1
            theEntryID = listOutlookItems.CheckedItems(intFor).Tag
            olMail = globalOutlook.oNS.GetItemFromID(theEntryID)
            For Each olAttach In olMail.Attachments()
                If System.IO.Path.GetExtension(olAttach.FileName).ToLower() = ".xml" Then
                    ' GetTempFileName creates an empty .tmp file to reserve a unique name. It is
                    ' remembered so it can be deleted at the end, while the attachment itself is
                    ' saved under the same name with .xml.
                    theTempFilename = IO.Path.GetTempFileName
                    theTempFiles.Add(theTempFilename)
                    theTempFilename = theTempFilename.Replace(".tmp", ".xml")
                    Try
                        olAttach.SaveAsFile(theTempFilename)
                    Catch ex As Exception
                        If File.Exists(theTempFilename) Then
                            globalSafeDelete(theTempFilename)
                        End If
                        ' Skips only this attachment; the loop goes on to the message's next
                        ' attachment, and no array entry is added for the failed save.
                        Continue For
                    End Try

                    ' ReDim Preserve x(x.Length) grows each array by one, e.g. length 2 becomes 3,
                    ' so newindex is 2 and all three arrays stay aligned.
                    ReDim Preserve myFileNames(myFileNames.Length)
                    ReDim Preserve mySavedAsNames(mySavedAsNames.Length)
                    ReDim Preserve mySource(mySource.Length)

                    newindex = myFileNames.Length - 1
                    myFileNames(newindex) = olAttach.FileName
                    mySource(newindex) = "Outlook Email: " & olMail.subject
                    mySavedAsNames(newindex) = theTempFilename

                End If
            Next
        Next
        ' Removes only the empty .tmp placeholders; the .xml copies stay on disk for the caller to
        ' read through SavedFileNames.
        For Each theTempFile As String In theTempFiles
            If File.Exists(theTempFile) Then
                globalSafeDelete(theTempFile)
            End If
        Next
        olMail = Nothing
        olAttach = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Files are built before DialogResult is set to OK, so the Closing handler keeps them.
    ''' </summary>
    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        BuildOutlookAttachementFiles()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub QuitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub formOutlookDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim containInBox As New DevComponents.DotNetBar.ControlContainerItem("containInBox", "Inbox")
        ' Because the field is declared WithEvents, assigning a new TreeView reattaches the
        ' AfterSelect handlers to it.
        treeInbox = New System.Windows.Forms.TreeView()
        treeInbox.BackColor = System.Drawing.SystemColors.Window
        treeInbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        treeInbox.Dock = System.Windows.Forms.DockStyle.Fill
        treeInbox.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        treeInbox.ImageList = imgTreeview
        treeInbox.Location = New System.Drawing.Point(0, 0)
        treeInbox.Name = "treeInBox"
        treeInbox.SelectedImageIndex = 1
        treeInbox.Size = New System.Drawing.Size(175, 150)
        treeInbox.TabIndex = 8
        containInBox.Control = treeInbox
        exploreInbox.SubItems.Add(containInBox)

        Dim containOther As New DevComponents.DotNetBar.ControlContainerItem("containOther", "All Mail Folders")
        treeOtherFolders = New System.Windows.Forms.TreeView()
        treeOtherFolders.BackColor = System.Drawing.SystemColors.Window
        treeOtherFolders.BorderStyle = System.Windows.Forms.BorderStyle.None
        treeOtherFolders.Dock = System.Windows.Forms.DockStyle.Fill
        treeOtherFolders.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        treeOtherFolders.ImageList = imgTreeview
        treeOtherFolders.Location = New System.Drawing.Point(0, 0)
        treeOtherFolders.Name = "treeOtherFolders"
        treeOtherFolders.SelectedImageIndex = 1
        treeOtherFolders.Size = New System.Drawing.Size(175, 150)
        treeOtherFolders.TabIndex = 8
        containOther.Control = treeOtherFolders
        exploreOthers.SubItems.Add(containOther)

        ExplorerBar1.RecalcLayout()

        ' The trees must be in their containers before they are filled.
        LoadOutlookFolders()
    End Sub

    Private Sub treeInbox_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeInbox.AfterSelect
        ' The node's Tag holds the folder EntryID, which is the key used when the profile was
        ' added to myFolders.
        Dim newFolder As clsFolderProfile = CType(myFolders(treeInbox.SelectedNode.Tag), clsFolderProfile)
        OutlookEmailRefresh(newFolder)
        newFolder = Nothing
    End Sub

    ''' <summary>
    ''' Handles both MouseUp and ItemChecked so the count and the Open button follow mouse clicks
    ''' and checks made in code.
    ''' </summary>
    Private Sub listOutlookItems_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles listOutlookItems.MouseUp, listOutlookItems.ItemChecked
        ShowSelectedItemsCount()
    End Sub

    Private Sub treeOtherFolders_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeOtherFolders.AfterSelect
        Dim newFolder As clsFolderProfile = CType(myFolders(treeOtherFolders.SelectedNode.Tag), clsFolderProfile)
        OutlookEmailRefresh(newFolder)
        newFolder = Nothing
    End Sub

    ''' <summary>
    ''' Temp .xml files are deleted only on Cancel; after OK they belong to the caller.
    ''' </summary>
    Private Sub formOutlookDialog_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim intFor As Integer
        If Not mySavedAsNames Is Nothing Then
            If mySavedAsNames.Length > 0 And DialogResult = Windows.Forms.DialogResult.Cancel Then
                For intFor = 0 To mySavedAsNames.Length - 1
                    If File.Exists(mySavedAsNames(intFor)) Then
                        globalSafeDelete(mySavedAsNames(intFor))
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows a message instead when the list is empty, and refreshes the count and the Open button
    ''' after checking every item.
    ''' </summary>
    Private Sub btnCheckAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckAll.Click
        Dim item As ListViewItem
        If listOutlookItems.Items.Count = 0 Then
            MessageBox.Show("There are no items to  check.", "Check Outlook Items...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        For Each item In listOutlookItems.Items
            item.Checked = True
        Next

        ShowSelectedItemsCount()
    End Sub

    ''' <summary>
    ''' Clears every check mark, or shows a message when nothing is checked, then refreshes the
    ''' count so Open is disabled again.
    ''' </summary>
    Private Sub btnUnCheckAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnCheckAll.Click
        Dim item As ListViewItem
        If listOutlookItems.CheckedItems.Count = 0 Then
            MessageBox.Show("There are no items to uncheck.", "Uncheck Outlook Items...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        For Each item In listOutlookItems.CheckedItems
            item.Checked = False
        Next

        ShowSelectedItemsCount()
    End Sub
End Class
