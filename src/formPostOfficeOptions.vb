' A dialog that collects a post office name, password and email, plus a mailbox count picked with
' radio buttons. Cancel closes it with a Cancel result. Continue closes it with OK only after the
' name and password are non-empty. MailboxCount reads the radio buttons each time it is called, so
' it reports whatever choice is set at that moment.
Option Strict Off
Option Explicit On
Public Class formPostOfficeOptions
    ' --------------------------------------------------------------------------
    '   INIT
    ' --------------------------------------------------------------------------
    Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ' --------------------------------------------------------------------------
    '   PROPERTIES
    ' --------------------------------------------------------------------------
    '   MailboxCount is the size of the post office, selected by the user
    Friend ReadOnly Property MailboxCount() As Integer
        Get
            ' Without a checked 10, 25 or 100 button, the count stays at 5. The checks run in
            ' order, so a later one overrides an earlier one, e.g. rdo25 and rdo100 both checked
            ' gives 100.
            Dim i As Integer = 5

            If rdo10.Checked Then i = 10
            If rdo25.Checked Then i = 25
            If rdo100.Checked Then i = 100

            Return i
        End Get
    End Property

    ' --------------------------------------------------------------------------
    '   BUTTONS
    ' --------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Setting DialogResult before Close lets code that opened the form with ShowDialog see
        ' Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim Caption As String = "Create a new post office..."

        ' CHECK: Name entered
        If PO_Name.TextLength = 0 Then
            MessageBox.Show("You must provide a post office name", _
                           Caption, MessageBoxButtons.OK, _
                           MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' CHECK: Password entered
        If PO_Password.TextLength = 0 Then
            MessageBox.Show("You must provide a post office password", _
                           Caption, MessageBoxButtons.OK, _
                           MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Reached only when the name and password both have text; the email field is not checked.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PO_Name.Text = ""
        PO_Password.Text = ""
        PO_Email.Text = ""
    End Sub

End Class
