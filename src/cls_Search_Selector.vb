''' <summary>
''' Picks the fields that the search text of Filter By Fields looks in (globalSettings.FieldFilter).
''' </summary>
Public Class cls_Search_Selector
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstFields As New System.Windows.Forms.CheckedListBox
    Friend WithEvents btnOK As New System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.Text = "Search in..."
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ClientSize = New System.Drawing.Size(220, 330)
        lstFields.SetBounds(6, 6, 208, 286)
        lstFields.CheckOnClick = True
        btnOK.SetBounds(139, 298, 75, 26)
        btnOK.Text = "OK"
        Me.Controls.AddRange(New System.Windows.Forms.Control() {lstFields, btnOK})
        For i As Integer = 0 To 19
            lstFields.Items.Add(common.globalLabels.Label(i + 1), common.globalSettings.FieldFilter(i))
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        For i As Integer = 0 To 19
            common.globalSettings.FieldFilter(i) = lstFields.GetItemChecked(i)
        Next
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
