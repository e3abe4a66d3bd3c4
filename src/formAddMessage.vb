' Presents a dialog where the user enters a subject and message. Callers set it up through the
' Friend setters before showing it, and each setter reveals its own hidden option box, post office
' group or mailbox group. Continue removes apostrophes from the subject and message and closes
' with OK, while Cancel closes with Cancel. Journal_Message then builds a journal entry from a
' timestamp, Recipient, EmailAddress and the entered text.
Imports System.Windows.Forms

Partial Public Class formAddMessage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The empty defaults mean Journal_Message writes no "To:" or "Email:" line unless a caller
    ''' assigns these fields.
    ''' </summary>
    Friend Recipient As String = ""
    Friend EmailAddress As String = ""

    Private myJournalizer As New clsJournalizer

    Friend Sub SetSubject(ByVal SubjectInfo As String, ByVal SubjectReadOnly As Boolean)
        Subject.Text = SubjectInfo
        Subject.ReadOnly = SubjectReadOnly
    End Sub


    Friend Sub Set_Destination(ByVal EmailAddress As String)
        lblMessage.Text = "M e s s a g e [For " & EmailAddress & "]"
    End Sub

    Friend Sub Set_OptionBox(ByVal OptionText As String, ByVal CheckedState As System.Windows.Forms.CheckState)
        chkOptions.Visible = True
        chkOptions.Text = OptionText
        chkOptions.CheckState = CheckedState
    End Sub
    Friend Sub Set_PostOffice(ByVal POName As String)
        GroupBox2.Visible = True
        txtPO_Name.Text = POName
    End Sub

    Friend Sub Set_Mailbox(ByVal MailboxNumber As Integer, ByVal Mailbox_Password As String)
        GroupBox1.Visible = True
        txtMailbox.Text = MailboxNumber.ToString
        txtPassword.Text = Mailbox_Password
    End Sub

    Friend Function Journal_Message() As String
        Dim JournalString As String = Me.myJournalizer.DateTimeStamp(True, globalSettings.DateStampFormat, globalSettings.TimeStampFormat)

        ' Each part goes on a new line only when it is non-empty; for example, Recipient "Sales",
        ' an empty EmailAddress and subject "Hi" give the stamp, then "To: Sales", then "Hi".
        If Me.Recipient.Length > 0 Then
            JournalString &= vbCrLf & "To: " & Me.Recipient
        End If
        If Me.EmailAddress.Length > 0 Then
            JournalString &= vbCrLf & "Email: " & Me.EmailAddress
        End If

        If Me.Subject.TextLength > 0 Then
            JournalString &= vbCrLf & Me.Subject.Text
        End If
        If Me.Message.TextLength > 0 Then
            JournalString &= vbCrLf & Me.Message.Text
        End If
        Return JournalString
    End Function

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        ' Chr(39) is the apostrophe, and it is removed before the OK result, so callers reading
        ' Subject or Message afterwards never see one.
        Me.Subject.Text = Replace(Me.Subject.Text, Chr(39), "")
        Me.Message.Text = Replace(Me.Message.Text, Chr(39), "")
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtMailbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMailbox.KeyPress
        Dim ValidCharsList As String = "1234567890" & Chr(8) & Chr(255).ToString
        Dim CharTest As String = e.KeyChar.ToString
        ' Only digits, Chr(8) (backspace) and Chr(255) are let through; any other key is marked
        ' handled and never reaches the box.
        If InStr(ValidCharsList, CharTest) = 0 Then
            e.Handled = True
        End If
    End Sub
End Class
