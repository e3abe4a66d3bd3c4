''' <summary>
''' Dialog that returns OK only once a pipeline name has been typed, and Cancel when the user
''' cancels directly or from the empty-name warning.
''' </summary>
Public Class formMailboxSave

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' With an empty name, choosing OK on the warning keeps the dialog open for entry, while
        ' Cancel closes it as cancelled.
        If Me.txtPipelineName.TextBox.TextLength = 0 Then
            If MessageBox.Show("You must provide the name you wish to use when saving this pipeline.", Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.Cancel Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Close()
            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub
End Class
