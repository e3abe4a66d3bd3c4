' Gathers sales pipeline files from the local disk, a Pocket PC dialog or an Outlook dialog into a
' list view, then merges them into one pipeline when OK is pressed. Each list row keeps the file
' path in its Tag, the load error text in its first subitem and a source description in its
' second. Adding a row loads the file into the shared tmpPipeline only to read its name and error
' text. Saving reloads every path and merges it into MergedPipeline while counting opportunities.
' Closing deletes files whose source text mentions Outlook or Pocket.
Imports DevComponents



Public Class formOptionsCombine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the radio button at the moment of the call; nothing in this form uses it, so only a
    ''' caller acts on it.
    ''' </summary>
    Public ReadOnly Property CreateNewPipeline() As Boolean
        Get
            Return rdoNewPipeline.Checked
        End Get
    End Property

    ''' <summary>
    ''' Passed as the second argument to each Merge call in btnSave_Click.
    ''' </summary>
    Public ReadOnly Property Duplicates() As Boolean
        Get
            Return rdoDuplicates.Checked
        End Get
    End Property

    Public ReadOnly Property SalesOwnerStays() As Boolean
        Get
            Return rdoSalesOwnerStays.Checked
        End Get
    End Property

#Region " Windows Form Designer generated code "

    Private Sub AddFromPC()
        ' shows a dialog that displays the usual windows file system dialog
        '
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            '
            Dim sFileNames As String() = OpenFileDialog1.FileNames
            '
            ' create new list view item
            Dim itmx As ListViewItem
            ' for each selected file load the data and add a listview item
            Dim sFileName As String
            For Each sFileName In sFileNames
                ' The result of Load is discarded, so the row is added either way and shows
                ' whatever ErrorMessage holds after the attempt.
                If Not (tmpPipeline.Load(sFileName)) Then
                End If
                itmx = ListView1.Items.Add(tmpPipeline.WindowName)
                ' The full path in Tag is what btnSave_Click reloads and what the Closing handler
                ' deletes.
                itmx.Tag = sFileName
                itmx.SubItems.Add(tmpPipeline.ErrorMessage)
                ' This source text contains neither "Outlook" nor "Pocket", so the Closing handler
                ' never deletes files picked from the PC.
                itmx.SubItems.Add("PC File: " & sFileName)
            Next
            itmx = Nothing
        End If
    End Sub

    Private Sub AddFromPPC()
        ' creates a form that communicates between the user and a Pocket PC
        '
        Dim pocketPCdlg As New formPPCDialog
        '
        If (pocketPCdlg.ShowDialog = DialogResult.OK) Then
            Dim i As Integer
            Dim NewItem As ListViewItem
            ' FileNames, SavedFileNames and Source are read in parallel by index, so the other two
            ' must be at least as long as FileNames.
            Dim Filenames As String() = pocketPCdlg.FileNames
            Dim SavedFilenames As String() = pocketPCdlg.SavedFileNames
            Dim Source As String() = pocketPCdlg.Source
            For i = 0 To Filenames.Length - 1
                If Not (tmpPipeline.Load(SavedFilenames(i))) Then ' ignore for now
                End If
                ' Unlike AddFromPC, the row shows the dialog's file name rather than WindowName,
                ' while Tag keeps the saved local path that is actually loaded.
                NewItem = ListView1.Items.Add(Filenames(i))
                NewItem.Tag = SavedFilenames(i)
                NewItem.SubItems.Add(tmpPipeline.ErrorMessage)
                ' The Closing handler searches this text for "Outlook" or "Pocket" to decide
                ' whether the saved file is deleted.
                NewItem.SubItems.Add(Source(i))
            Next
        End If
        '
        pocketPCdlg.Dispose()
    End Sub

    Private Sub AddFromOutlook()
        '
        Dim OutlookDlg As New formOutlookDialog
        '
        If (OutlookDlg.ShowDialog = DialogResult.OK) Then
            Dim i As Integer
            Dim NewItem As ListViewItem
            Dim Filenames As String() = OutlookDlg.FileNames
            Dim SavedFilenames As String() = OutlookDlg.SavedFileNames
            Dim Source As String() = OutlookDlg.Source
            For i = 0 To Filenames.Length - 1
                If Not (tmpPipeline.Load(SavedFilenames(i))) Then ' ignore for now
                End If
                NewItem = ListView1.Items.Add(Filenames(i))
                NewItem.Tag = SavedFilenames(i)
                NewItem.SubItems.Add(tmpPipeline.ErrorMessage)
                NewItem.SubItems.Add(Source(i))
            Next
        End If
        '
        OutlookDlg.Dispose()
    End Sub

    Private Sub formOptionsCombine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        Me.OpenFileDialog1.Filter = "Desktop Sales Manager Pipeline Files|*.xml|All files|*.*"
        Me.OpenFileDialog1.FilterIndex = 1
        Me.OpenFileDialog1.DefaultExt = ".xml"
        Me.OpenFileDialog1.AddExtension = True
        Me.OpenFileDialog1.Title = "Combine sales pipeline files..."
        Me.OpenFileDialog1.ValidateNames = True
        Me.OpenFileDialog1.CheckFileExists = True
        Me.OpenFileDialog1.FileName = ""
        Me.OpenFileDialog1.InitialDirectory = System.Windows.Forms.Application.StartupPath
        ' Lets AddFromPC receive several paths at once through FileNames.
        Me.OpenFileDialog1.Multiselect = True
        '
        Me.rdoPPC.Enabled = globalCanUsePocketPC
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' called to aggregate or combine one or more sales pipelines into a single sales pipeline
        '
        If rdoPC.Checked Then AddFromPC()
        ' These are separate If checks rather than ElseIf, so each checked source would open its
        ' own dialog in turn.
        If rdoPPC.Checked Then AddFromPPC()
        If rdoOutlook.Checked Then AddFromOutlook()
        '
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel1.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '
        Dim itm As ListViewItem
        ' The local variable hides the field of the same name, and this single instance is
        ' reloaded for every row.
        Dim tmpPipeline As New Pipeline
        '
        MergedPopulation = 0
        '
        For Each itm In Me.ListView1.Items
            Dim sFileName As String = CStr(itm.Tag)
            tmpPipeline.Load(sFileName)
            ' The count is taken before merging. For example, files with 3 and 5 opportunities
            ' give 8, whatever Merge then keeps.
            Me.MergedPopulation = Me.MergedPopulation + tmpPipeline.Opportunities.Count
            '
            Me.MergedPipeline.Merge(tmpPipeline, Me.Duplicates, Me.SalesOwnerStays)
        Next
        '
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Closing fires the Closing handler, which deletes Outlook and Pocket PC files only after
        ' the loop above has loaded them.
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Help.ShowHelp(Me, globalHelpFile, HelpNavigator.KeywordIndex, "Combine Pipeline")
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        '
        If ListView1.Items.Count = 0 Then
            MessageBox.Show("There are no sales pipelines to remove", "Combine Sales Pipelines...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("There are no sales pipelines selected", "Combine Sales Pipelines...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '
        Dim itmx As ListViewItem
        For Each itmx In ListView1.SelectedItems
            itmx.Remove()
        Next
        '
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        '
        If ListView1.Items.Count = 0 Then
            MessageBox.Show("There are no sales pipelines to remove", "Combine Sales Pipelines...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim itmx As ListViewItem
        For Each itmx In ListView1.Items
            itmx.Remove()
        Next
        '
    End Sub

    Private Sub formOptionsCombine_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        '
        ' check for remote files and remove files
        '
        Dim itmx As ListViewItem
        Dim sFileName As String
        For Each itmx In Me.ListView1.Items
            ' Column 2 holds the source text. Or evaluates both InStr calls, and a match anywhere
            ' in the text qualifies the row.
            If InStr(itmx.SubItems(2).Text, "Outlook") > 0 Or InStr(itmx.SubItems(2).Text, "Pocket") > 0 Then
                ' the file was not saved locally
                sFileName = CStr(itmx.Tag)
                If System.IO.File.Exists(sFileName) Then
                    ' The Exists check stops deletion from being attempted for a file already
                    ' gone.
                    globalSafeDelete(sFileName)
                End If
            End If
        Next
        '
    End Sub

    Friend MergeFiles As String()
    ''' <summary>
    ''' This pipeline is never reset in this form, so pressing OK merges into whatever it already
    ''' holds.
    ''' </summary>
    Friend MergedPipeline As New Pipeline
    ''' <summary>
    ''' This pipeline is shared by the three Add methods and is overwritten by each Load. It holds
    ''' only the last file added.
    ''' </summary>
    Friend tmpPipeline As New Pipeline
    Friend MergedPopulation As Integer = 0

#End Region

End Class
