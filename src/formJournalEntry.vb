''' <summary>
''' A dialog whose Cancel and Continue buttons only set DialogResult, letting a caller using
''' ShowDialog see which one closed it.
''' </summary>
Public Class formJournalEntry
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' On a form shown with ShowDialog, setting DialogResult closes it, so no Close call is
        ' needed.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
