Imports DevComponents.DotNetBar


Public Class clsMailboxManager

    ''' <summary>
    ''' Separates the GUIDs sent with a delete request. The summary list from the server is split on
    ''' "|" instead.
    ''' </summary>
    Dim delim As String = "^"
    Friend myColStatus As New Status
    Dim Pipelines As New Collection
    Friend PO_Name_Changed As Boolean = False
    Friend Mailbox_Changed As Boolean = False

    ''' <summary>
    ''' Builds a new Collection on every read. Item(it.Tag) looks the summary up by its GUID key, so
    ''' a row whose Tag is not a key in Pipelines makes the lookup throw.
    ''' </summary>
    Friend ReadOnly Property Selected_Pipeline_Summaries() As Collection
        Get
            Selected_Pipeline_Summaries = New Collection
            For Each it As ListViewItem In ListView1.CheckedItems
                If it.Checked = True Then
                    Selected_Pipeline_Summaries.Add(Pipelines.Item(it.Tag))
                End If
            Next
        End Get
    End Property

    Public Property Post_Office_Name() As String
        Get
            Return txtPO_Name.Text
        End Get
        Set(ByVal value As String)
            txtPO_Name.Text = value
        End Set
    End Property

    Public Property Mailbox_Number() As Integer
        Get
            ' Text that is no Integer, such as too many digits, reads as 0, which callers take as
            ' "no number entered".
            Dim Number As Integer
            If Not Integer.TryParse(txtMail_Number.Text, Number) Then Number = 0
            Return Number
        End Get
        Set(ByVal value As Integer)
            txtMail_Number.Text = value.ToString
        End Set
    End Property

    Public Property Mailbox_Password() As String
        Get
            Return txtMail_Password.Text
        End Get
        Set(ByVal value As String)
            txtMail_Password.Text = value
        End Set
    End Property

    Private Sub _Pipeline_Summary_Load()

        ' This method builds the collection of Pipelines that exist in the mailbox.
        'Get a list of pipelines
        Dim Pipeline_Array() As String
        Dim Pl As String
        Dim ps As clsPipelineSummary
        Dim Title As String = "List Pipelines..."
        Dim Number As Integer

        ' Start from an empty collection so that an early exit leaves no earlier summaries behind.
        Pipelines = New Collection

        ' Check if the post office name is empty.
        If txtPO_Name.Text.Length = 0 Then
            MessageBox.Show("You must enter the name of the post office to which this mailbox belongs", Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Check if the mailbox number and password are non zero
        Number = Mailbox_Number
        ' Zero is what the Leave and MouseLeave handlers put into an empty box, so it stands for
        ' "no number entered".
        If Number = 0 Or txtMail_Password.Text.Length = 0 Then
            MessageBox.Show("You must provide a mailbox number and password before you can view the pipelines in a mailbox", Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Retrieve the pipeline summaries as a string.
        Dim Pipes As String = ""
        Pipes = _Mailbox_Get_Pipeline_Summaries()
        ' An empty reply means the mailbox holds no pipelines. The failure text is never empty, so
        ' it reaches the next check.
        If Pipes.Length = 0 Then
            MessageBox.Show("No pipelines were found for mailbox " & txtMail_Number.Text & " in post office " & txtPO_Name.Text, Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' This text must match the one set in _Mailbox_Get_Pipeline_Summaries exactly, because it
        ' is the only signal that the call failed.
        If Pipes = "Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access." Then
            MessageBox.Show("Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access.", Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Break the PL string into array of strings.
        Pipeline_Array = Split(Pipes, "|")

        ' For each string, build a clsPipelineSummary object, and
        ' load it into the collection.
        Pipelines = New Collection
        For Each Pl In Pipeline_Array
            ' Split yields empty strings for a trailing or doubled "|", and these are skipped.
            If Pl.Length > 0 Then
                ps = New clsPipelineSummary
                ps.FromString(Pl)
                ' Summaries are keyed by PipelineGUID, and each list row's Tag holds the same
                ' GUID, so rows and summaries are matched through that key. A repeated GUID in the
                ' reply makes Add throw, which leaves the collection holding only the entries
                ' added before it.
                Pipelines.Add(ps, ps.PipelineGUID)
            End If
        Next
    End Sub


    Private Sub _Pipeline_Summary_Display()

        ListView1.Items.Clear()

        ' Populate the listview control from the Pipeline Summaries collection.
        Dim it As ListViewItem
        Dim ps As clsPipelineSummary
        For Each ps In Pipelines
            ' An exception while filling a row is swallowed. That row may remain in the list
            ' partly filled, while its summary stays in Pipelines.
            Try
                ' The first column joins the mailbox number and the timestamp in the sortable "s"
                ' pattern, so a text sort on this column orders rows by mailbox number and then by
                ' time. Because it is text, "    10 ..." sorts before "    9 ...".
                it = ListView1.Items.Add("    " & ps.Number.ToString & " " & Format(ps.Timestamp, "s"))
                it.SubItems.Add(CStr(ps.Number))
                it.SubItems.Add(ps.MailboxName)
                it.SubItems.Add(ps.Name)
                it.SubItems.Add(ps.Timestamp.ToString)
                it.SubItems.Add(CStr(ps.Count))
                it.SubItems.Add(ps.Comment)
                it.Tag = ps.PipelineGUID
            Catch ex As Exception

            End Try
        Next
        ' sort the datewise
        SortManager(myColStatus.SortColumn, myColStatus.ColumnSort)
        common.ListColorize(ListView1, False)
    End Sub

    ''' <summary>
    ''' Assigning ListViewItemSorter sorts the list at once. The column and direction stored in
    ''' myColStatus let the next column click flip the direction and let a redisplay reuse the
    ''' current order.
    ''' </summary>
    Private Sub SortManager(ByVal theColumn As Integer, ByVal sort As Status.ColumnSorting)

        If sort = Status.ColumnSorting.Descending Then
            Dim Sorter As New Descend(theColumn)
            ListView1.ListViewItemSorter = Sorter
            myColStatus.ColumnSort = Status.ColumnSorting.Descending
            myColStatus.SortColumn = theColumn
            ' This clears only the local variable. The ListView keeps its own reference to the
            ' sorter.
            Sorter = Nothing
        Else
            Dim Sorter As New Ascend(theColumn)
            ListView1.ListViewItemSorter = Sorter
            myColStatus.ColumnSort = Status.ColumnSorting.Ascending
            myColStatus.SortColumn = theColumn
            Sorter = Nothing
        End If
    End Sub

    Private Function _Mailbox_Get_Pipeline_Summaries() As String

        ' This function is almost identical to the method of the same
        ' name in Mailbox object.
        ' We have to reproduce the same code here because the mailbox
        ' class is out of scope in this project.
        Dim deMailbox As New DataCenter.DataCenter
        ' Use the instance DNS to set the proxy property.
        deMailbox.Proxy = System.Net.WebProxy.GetDefaultProxy()

        Dim myPassword As New clsPassword

        ' Call the Web Service.
        Cursor = Cursors.WaitCursor
        Dim Pipelines As String = ""
        Try
            Pipelines = deMailbox.Mailbox_Get_Pipeline_List(myPassword.Tergo("Pipeline_List"), txtPO_Name.Text, CInt(txtMail_Number.Text), txtMail_Password.Text)

        Catch
            ' Any exception ends up here, including a mailbox number that CInt cannot convert. The
            ' caller compares this exact text, so change both places together.
            Pipelines = "Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access."
        End Try
        Cursor = Cursors.Default
        deMailbox = Nothing
        GC.Collect()
        Return Pipelines

    End Function

    Private Sub clsMailboxManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' anchor the panels
        Dim A As New ControlContainerItem("containPO", "Post office")
        ' panPO is hosted inside the Post Office group, so its designer location on the control
        ' itself does not apply once loaded.
        A.Control = panPO
        explorePO.SubItems.Add(A)
        explorePO.Expanded() = True

        ' Dock the app controls
        ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        ' populate the post office name and mailbox number and password from globalsetting collection
        txtPO_Name.Text = common.globalSettings.PO_Name
        txtMail_Number.Text = common.globalSettings.Mailbox_Number.ToString
        txtMail_Password.Text = common.globalSettings.Mailbox_Password
        ' Setting the Text properties above raises TextChanged, which sets these flags, so they
        ' are reset to mean "edited by the user since load".
        Mailbox_Changed = False
        PO_Name_Changed = False
    End Sub

    ''' <summary>
    ''' If any row is checked, a click unchecks all rows. Otherwise it checks all of them.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPipeline_Select.Click
        If ListView1.Items.Count = 0 Then
            Exit Sub
        End If

        ' check if all the pipelines are checked then select/unselect
        Dim flagSelectUnselect As Boolean = True

        ' if some of them are checked then
        ' single click on the select/unselect button will unselect all
        If ListView1.CheckedItems.Count > 0 Then
            flagSelectUnselect = False
        End If

        For Each it As ListViewItem In ListView1.Items
            it.Checked = flagSelectUnselect
        Next
    End Sub

    Private Sub btnPipeline_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPipeline_Delete.Click

        Dim Title As String = "Delete Pipelines..."

        If IsNothing(ListView1.Items) Then Exit Sub
        If IsNothing(ListView1.CheckedItems) Then Exit Sub

        ' check if user has checked the pipeline
        If ListView1.CheckedItems.Count = 0 Then
            MessageBox.Show("There are no pipelines checked to be deleted", Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' format the message box with appropriate no of pipeline
        Dim msg As String

        Dim item As ListViewItem
        Dim PipeGuids As String = ""

        ' create a delimited string of pipeline guids that are selected to be deleted
        For Each item In ListView1.CheckedItems
            PipeGuids &= CStr(item.Tag) & delim
        Next

        ' remove the last delimiter
        PipeGuids = Strings.Left(PipeGuids, PipeGuids.Length - 1)

        If ListView1.CheckedItems.Count = 1 Then
            msg = "Delete one pipeline from mailbox " & txtMail_Number.Text & "?"
        Else
            msg = "Delete " & ListView1.CheckedItems.Count.ToString & " pipelines from mailbox " & txtMail_Number.Text & "?"
        End If

        If MessageBox.Show(msg, Title, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub


        Dim deMailbox As New DataCenter.DataCenter
        ' Use the instance DNS to set the proxy property.
        deMailbox.Proxy = System.Net.WebProxy.GetDefaultProxy()

        Dim myPassword As New clsPassword

        ' Call the Web Service.
        Dim Reply As String

        Try
            Cursor = Cursors.WaitCursor
            Reply = deMailbox.Mailbox_Pipeline_Delete(myPassword.Tergo("Delete_Pipelines"), txtPO_Name.Text, CInt(txtMail_Number.Text), txtMail_Password.Text, PipeGuids)

            Cursor = Cursors.Default
            ' display the error message returned from the serve if there is an error while trying to 
            ' delete the pipeline, otherwise display the message returned from server
            If InStr(Reply, "not successful", CompareMethod.Text) <> 0 Then
                MessageBox.Show(Reply, Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show(Reply, Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                For Each it As ListViewItem In ListView1.CheckedItems
                    it.Remove()
                Next
            End If


        Catch
            Cursor = Cursors.Default
            MessageBox.Show("Unable to delete the pipelines from your mailbox", Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        myPassword = Nothing
        deMailbox = Nothing
        GC.Collect()
        ' The list is reloaded from the server whatever the outcome, so the rows match the mailbox
        ' and all checks are cleared.
        _Pipeline_Summary_Load()
        _Pipeline_Summary_Display()

    End Sub

    Private Sub btnPipeline_Display_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPipeline_Display.Click

        ' list the pipelines in the pipelines listview
        _Pipeline_Summary_Load()
        _Pipeline_Summary_Display()
    End Sub

    Private Sub btnPipeline_NewestOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPipeline_NewestOne.Click
        ' check if the pipelines are listed, otherwise list them
        If ListView1.Items.Count = 0 Then
            ' If the load stops at a validation message, the list stays empty and the next line
            ' exits.
            _Pipeline_Summary_Load()
            _Pipeline_Summary_Display()
            ' if there are no pipelines listed, then exit
            If (ListView1.Items.Count = 0) Then Exit Sub
        End If

        'Clear all the pipelines as selected
        For Each it As ListViewItem In ListView1.CheckedItems
            it.Checked = False
        Next

        ' University stays True only when no summary in the same mailbox has a later Timestamp.
        ' The inner loop also meets pl itself, which is harmless because T2 > T is False there.
        ' Equal newest timestamps leave every tied row checked. For example, in mailbox 5 with
        ' rows at 09:00 and 10:00, only the 10:00 row is checked.
        Dim University As Boolean
        For Each pl As clsPipelineSummary In Pipelines

            'This is a pipeline in a certain mailbox
            Dim Mailbox_No As Integer = pl.Number
            Dim T As DateTime = pl.Timestamp

            University = True

            For Each pl2 As clsPipelineSummary In Pipelines
                Dim Mailbox_No2 As Integer = pl2.Number
                Dim T2 As DateTime = pl2.Timestamp
                If Mailbox_No2 = Mailbox_No Then
                    If T2 > T Then
                        University = False
                        Exit For
                    End If
                End If
            Next

            ' The pipeline is only checked if there is no other newer pipeline for that mailbox.
            For Each it As ListViewItem In ListView1.Items
                ' Rows are found by their GUID Tag. A summary with no matching row changes
                ' nothing.
                If it.Tag = pl.PipelineGUID Then
                    it.Checked = University
                End If
            Next
        Next
    End Sub

    Private Sub btnPipelineOldestOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPipelineOldestOne.Click
        ' check if the pipelines are listed, otherwise list them
        If ListView1.Items.Count = 0 Then
            _Pipeline_Summary_Load()
            _Pipeline_Summary_Display()
            ' if there are no pipelines listed, then exit
            If (ListView1.Items.Count = 0) Then Exit Sub
        End If

        'Clear all the pipelines as selected
        For Each it As ListViewItem In ListView1.CheckedItems
            it.Checked = False
        Next

        ' This mirrors the newest-per-mailbox rule with the comparison reversed, so ties on the
        ' oldest time leave every tied row checked.
        Dim University As Boolean
        For Each pl As clsPipelineSummary In Pipelines

            'This is a pipeline in a certain mailbox
            Dim Mailbox_No As Integer = pl.Number
            Dim T As DateTime = pl.Timestamp

            University = True

            For Each pl2 As clsPipelineSummary In Pipelines
                Dim Mailbox_No2 As Integer = pl2.Number
                Dim T2 As DateTime = pl2.Timestamp
                If Mailbox_No2 = Mailbox_No Then
                    If T2 < T Then
                        University = False
                        Exit For
                    End If
                End If
            Next

            ' The pipeline is only checked if there is no other older pipeline for that mailbox.
            For Each it As ListViewItem In ListView1.Items
                If it.Tag = pl.PipelineGUID Then
                    it.Checked = University
                End If
            Next
        Next
    End Sub

    Private Sub btnPipelinesSelectNewestVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPipelinesSelectNewestVersion.Click
        ' check if the pipelines are listed, otherwise list them
        If ListView1.Items.Count = 0 Then
            _Pipeline_Summary_Load()
            _Pipeline_Summary_Display()
            ' if there are no pipelines listed, then exit
            If (ListView1.Items.Count = 0) Then Exit Sub
        End If

        'Clear all the pipelines as selected
        For Each it As ListViewItem In ListView1.CheckedItems
            it.Checked = False
        Next

        Dim University As Boolean
        For Each pl As clsPipelineSummary In Pipelines

            'This is a version of a certain pipeline
            Dim Pl_ID As String = pl.PipelineID
            Dim T As DateTime = pl.Timestamp

            University = True

            For Each pl2 As clsPipelineSummary In Pipelines
                Dim Pl_ID2 As String = pl2.PipelineID
                Dim T2 As DateTime = pl2.Timestamp
                If Pl_ID2 = Pl_ID Then
                    If T2 > T Then
                        University = False
                        Exit For
                    End If
                End If
            Next

            ' The pipeline is only checked if there is no other newer version of that pipeline.
            For Each it As ListViewItem In ListView1.Items
                If it.Tag = pl.PipelineGUID Then
                    it.Checked = University
                End If
            Next
        Next
    End Sub

    Private Sub btnPipeline_Select_Oldest_Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPipeline_Select_OldestVersion.Click
        ' check if the pipelines are listed, otherwise list them
        If ListView1.Items.Count = 0 Then
            _Pipeline_Summary_Load()
            _Pipeline_Summary_Display()
            ' if there are no pipelines listed, then exit
            If (ListView1.Items.Count = 0) Then Exit Sub
        End If

        'Clear all the pipelines as selected
        For Each it As ListViewItem In ListView1.CheckedItems
            it.Checked = False
        Next

        Dim University As Boolean
        For Each pl As clsPipelineSummary In Pipelines

            'This is a version of a certain pipeline
            Dim Pl_ID As String = pl.PipelineID
            Dim T As DateTime = pl.Timestamp

            University = True

            For Each pl2 As clsPipelineSummary In Pipelines
                Dim Pl_ID2 As String = pl2.PipelineID
                Dim T2 As DateTime = pl2.Timestamp
                If Pl_ID2 = Pl_ID Then
                    If T2 < T Then
                        University = False
                        Exit For
                    End If
                End If
            Next

            ' The pipeline is only checked if there is no other older version of that pipeline.
            For Each it As ListViewItem In ListView1.Items
                If it.Tag = pl.PipelineGUID Then
                    it.Checked = University
                End If
            Next
        Next
    End Sub

    Private Sub PO_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPO_Name.TextChanged
        PO_Name_Changed = True
    End Sub

    Private Sub Mail_Password_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMail_Password.TextChanged, txtMail_Number.TextChanged
        Mailbox_Changed = True
    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' test the current sort order column
        If myColStatus.ColumnSort = Status.ColumnSorting.Ascending Then
            ' sort into descending order
            SortManager(e.Column, Status.ColumnSorting.Descending)
        Else
            'Sort into ascending order
            SortManager(e.Column, Status.ColumnSorting.Ascending)
        End If

        ' colorize the listview
        common.ListColorize(ListView1, False)
    End Sub

    ''' <summary>
    ''' An empty box becomes "0" so that later CInt calls succeed. Zero then triggers the
    ''' missing-number warning.
    ''' </summary>
    Private Sub txtMail_Number_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMail_Number.Leave
        If txtMail_Number.TextLength = 0 Then
            txtMail_Number.Text = "0"
        End If
    End Sub

    Private Sub txtMail_Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMail_Number.KeyPress

        Dim strValidChars As String
        ' allowed digits, backspace and delete key
        strValidChars = "1234567890" & Chr(8) & Chr(255).ToString
        'if not acceptable number pressed
        If InStr(strValidChars, e.KeyChar.ToString) = 0 Then
            'reject the input character
            e.Handled = True
            ' user has touched the keys on txt mailbox number
            Mailbox_Changed = True
        End If
    End Sub

    ''' <summary>
    ''' Handles MouseLeave of the number box, not the delete button, and applies the same
    ''' empty-to-"0" rule as Leave.
    ''' </summary>
    Private Sub txtMail_Number_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMail_Number.MouseLeave
        If txtMail_Number.TextLength = 0 Then
            txtMail_Number.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Swapping x and y reverses the ascending order. Both sorters compare the subitem text as
    ''' strings, so numbers and Timestamp.ToString values sort as text, not by value.
    ''' </summary>
    Private Class Descend
        Implements IComparer

        Private Column As Integer
        Public Sub New(ByVal aColumn As Integer)
            Me.Column = aColumn
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim txt1 As ListViewItem = CType(y, ListViewItem)
            Dim txt2 As ListViewItem = CType(x, ListViewItem)

            ' Column must be below the subitem count of seven, or SubItems throws.
            Return txt1.SubItems(Column).Text.CompareTo(txt2.SubItems(Column).Text)
        End Function
    End Class

    Private Class Ascend
        Implements IComparer

        Private Column As Integer
        Public Sub New(ByVal aColumn As Integer)
            Me.Column = aColumn
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim txt1 As ListViewItem = CType(x, ListViewItem)
            Dim txt2 As ListViewItem = CType(y, ListViewItem)

            Return txt1.SubItems(Column).Text.CompareTo(txt2.SubItems(Column).Text)
        End Function
    End Class
End Class
