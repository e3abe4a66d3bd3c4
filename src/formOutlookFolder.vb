''' <summary>
''' Shows the Outlook folder hierarchy as a tree and hands the chosen folder's EntryID back to the
''' caller. On load, Load_Folders walks the top-level folders of globalOutlook.oNS, and AddNode
''' recurses into each subfolder. AddNode gives every node an icon from the folder's
''' DefaultItemType, stores the EntryID in its Tag, and keeps a clsFolderProfile in myFolders keyed
''' by that EntryID. Continue copies the selected node's Tag into EntryID and closes with OK, while
''' Cancel closes with Cancel.
''' </summary>
Public Class formOutlookFolder
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Keyed by EntryID, so adding a folder whose EntryID is already present throws inside AddNode.
    ''' </summary>
    Dim myFolders As New Collection
    ''' <summary>
    ''' Overwritten by every recursive call, but each call passes its value on as an argument at
    ''' once.
    ''' </summary>
    Private objSubFolder As Object
    ''' <summary>
    ''' Stays empty unless Continue is pressed with a node selected.
    ''' </summary>
    Friend EntryID As String = ""
    Private Sub Load_Folders()
        Me.Cursor = Cursors.WaitCursor
        TreeView1.Nodes.Clear()
        Dim intFolder As Integer
        Dim rootnode As TreeNode
        Try
            ' Outlook collections are 1-based. Each store is read in its own Try, so an error
            ' reading one store does not stop later stores from being listed.
            For intFolder = 1 To globalOutlook.oNS.Folders.Count()
                Try
                    objSubFolder = globalOutlook.oNS.Folders.Item(intFolder)
                    ' rootnode is never assigned, so each top-level folder becomes a root node.
                    AddNode(TreeView1, rootnode, objSubFolder)
                Catch
                End Try
            Next intFolder
        Catch
        End Try

        ' Expands only root nodes that have children, one level deep.
        For intFolder = 0 To TreeView1.GetNodeCount(False) - 1
            If TreeView1.Nodes.Item(intFolder).GetNodeCount(False) > 0 Then
                TreeView1.Nodes(intFolder).Expand()
            End If
        Next intFolder
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' If the first Try fails before newNode is set, newNode stays Nothing and this folder's
    ''' subfolders are added as root nodes.
    ''' </summary>
    Private Function AddNode(ByVal theTreeView As TreeView, ByVal parentNode As TreeNode, ByVal theFolder As Object)
        Dim newNode As TreeNode
        Dim ItemType As Object
        Try
            ' Build a Node Based on the value of the parent node
            If parentNode Is Nothing Then
                newNode = theTreeView.Nodes.Add(theFolder.Name)
            Else
                newNode = parentNode.Nodes.Add(theFolder.Name)
            End If

            ItemType = theFolder.DefaultItemType
            ' Set the Node Image according to Default Item Type
            If (ItemType = 1) Then
                newNode.ImageIndex = 3
            ElseIf (ItemType = 2) Then
                newNode.ImageIndex = 2
            ElseIf (ItemType = 4) Then
                newNode.ImageIndex = 0
            ElseIf (ItemType = 0) Then
                newNode.ImageIndex = 5
            ElseIf (ItemType = 5) Then
                newNode.ImageIndex = 0
            ElseIf (ItemType = 6) Then
                newNode.ImageIndex = 0
            ElseIf (ItemType = 3) Then
                newNode.ImageIndex = 4
            Else
                newNode.ImageIndex = 0
            End If

            newNode.Tag = theFolder.EntryID
            ' Add a Folder Structure Reference for this Node
            Dim fp As New clsFolderProfile
            fp.OutlookFolder = theFolder.Name
            fp.StoreID = theFolder.StoreID
            fp.EntryID = theFolder.EntryID
            fp.ImageIndex = newNode.ImageIndex
            ' A duplicate key ends this Try, but the node stays in the tree and its subfolders are
            ' still walked.
            myFolders.Add(fp, theFolder.EntryID)
            fp = Nothing

        Catch
        End Try
        Try
            Dim intFolder As Integer
            'Iterate through and construct the remaining nodes (subfolders)
            For intFolder = 1 To theFolder.Folders.Count()
                objSubFolder = theFolder.Folders.Item(intFolder)
                AddNode(theTreeView, newNode, objSubFolder)
            Next intFolder
        Catch
        End Try
    End Function

    Private Sub formOutlookFolder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_Folders()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Continue.Click
        ' With no selection the dialog stays open.
        If (TreeView1.SelectedNode Is Nothing) Then
            Return
        End If
        EntryID = TreeView1.SelectedNode.Tag
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
