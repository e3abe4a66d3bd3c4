''' <summary>
''' Chooses which categories the navigator shows and in what order (globalSettings.NavigationVisible
''' and NavigationOrder), with the Dashboard and Pipeline groups first.
''' </summary>
Public Class formNavigationOptions
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstGroups As New System.Windows.Forms.CheckedListBox
    Friend WithEvents btnUp As New System.Windows.Forms.Button
    Friend WithEvents btnDown As New System.Windows.Forms.Button
    Friend WithEvents btnOK As New System.Windows.Forms.Button
    Friend WithEvents btnCancel As New System.Windows.Forms.Button
    Private myIndexes As New List(Of Integer)

    Public Sub New()
        MyBase.New()
        Me.Text = "Categories"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(300, 400)
        lstGroups.SetBounds(12, 12, 196, 376)
        lstGroups.CheckOnClick = True
        btnUp.SetBounds(214, 12, 75, 26)
        btnUp.Text = "Up"
        btnDown.SetBounds(214, 44, 75, 26)
        btnDown.Text = "Down"
        btnOK.SetBounds(214, 330, 75, 26)
        btnOK.Text = "OK"
        btnCancel.SetBounds(214, 362, 75, 26)
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton = btnCancel
        Me.Controls.AddRange(New System.Windows.Forms.Control() {lstGroups, btnUp, btnDown, btnOK, btnCancel})

        With common.globalSettings
            lstGroups.Items.Add("Dashboard", .NavigationDashboard)
            lstGroups.Items.Add("Pipeline", .NavigationPipeline)
            For position As Integer = 1 To 80
                Dim index As Integer = .NavigationOrder(position)
                ' Fields that share a caption (Stage is 12 and 51) are listed once, as the first of them in the order.
                If common.globalLabels.Label_There(index) AndAlso Not myIndexes.Contains(index) AndAlso Not lstGroups.Items.Contains(common.globalLabels.Label(index)) Then
                    myIndexes.Add(index)
                    lstGroups.Items.Add(common.globalLabels.Label(index), .NavigationVisible(index))
                End If
            Next
        End With
    End Sub

    Private Sub Move_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click, btnDown.Click
        Dim i As Integer = lstGroups.SelectedIndex
        Dim j As Integer = If(sender Is btnUp, i - 1, i + 1)
        ' Dashboard and Pipeline keep their places at the top.
        If i < 2 OrElse j < 2 OrElse j >= lstGroups.Items.Count Then Exit Sub
        Dim text As Object = lstGroups.Items(i)
        Dim checked As Boolean = lstGroups.GetItemChecked(i)
        Dim index As Integer = myIndexes(i - 2)
        lstGroups.Items.RemoveAt(i)
        myIndexes.RemoveAt(i - 2)
        lstGroups.Items.Insert(j, text)
        lstGroups.SetItemChecked(j, checked)
        myIndexes.Insert(j - 2, index)
        lstGroups.SelectedIndex = j
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With common.globalSettings
            .NavigationDashboard = lstGroups.GetItemChecked(0)
            .NavigationPipeline = lstGroups.GetItemChecked(1)
            Dim position As Integer = 1
            For i As Integer = 0 To myIndexes.Count - 1
                .NavigationOrder(position) = myIndexes(i)
                .NavigationVisible(myIndexes(i)) = lstGroups.GetItemChecked(i + 2)
                position += 1
            Next
            ' The positions after the listed labels keep the labels that are not there, in their order.
            For index As Integer = 1 To 80
                If Not myIndexes.Contains(index) AndAlso position <= 80 Then
                    .NavigationOrder(position) = index
                    position += 1
                End If
            Next
        End With
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
