''' <summary>
''' Shows an address field taken apart into its lines by clsAddress.
''' </summary>
Public Class formAddress
    Inherits System.Windows.Forms.Form

    Friend Address As New clsAddress
    Friend WithEvents lstAddress As New System.Windows.Forms.ListView

    Public Sub New()
        MyBase.New()
        Me.Text = "Address"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(360, 200)
        lstAddress.Dock = System.Windows.Forms.DockStyle.Fill
        lstAddress.View = System.Windows.Forms.View.Details
        lstAddress.Columns.Add("", 100)
        lstAddress.Columns.Add("", 240)
        Me.Controls.Add(lstAddress)
    End Sub

    Friend Sub ShowAddress()
        lstAddress.Items.Clear()
        For i As Integer = 0 To Address.Address.Length - 1
            lstAddress.Items.Add(New System.Windows.Forms.ListViewItem(New String() {Address.Label(i), Address.Address(i)}))
        Next
        Me.ShowDialog()
    End Sub

End Class
