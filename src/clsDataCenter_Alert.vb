Public Class clsDataCenter_Alert

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Click_Handler(ByVal sender As Object, ByVal e As System.EventArgs) Handles label2.Click, pictureBox1.Click
        Dim drfrm As formDataCenterManager

        ' Owner must be a formDataCenterManager. Any other owner type fails this conversion,
        ' which sits outside the Try.
        drfrm = Owner
        Cursor = Cursors.WaitCursor
        ' Load errors are swallowed so the cursor is always restored and the balloon hidden.
        Try
            drfrm.Mailboxes_Load_Display()
        Catch
        End Try
        Cursor = Cursors.Default

        Hide()
    End Sub
End Class
