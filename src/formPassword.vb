''' <summary>
''' Asks for a password (the old one of a post office or a mailbox).
''' </summary>
Public Class formPassword
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label2 As New System.Windows.Forms.Label
    Friend WithEvents txtOldPassword As New System.Windows.Forms.TextBox
    Friend WithEvents btnOK As New System.Windows.Forms.Button
    Friend WithEvents btnCancel As New System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.Text = "Password"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ClientSize = New System.Drawing.Size(320, 110)
        Label2.SetBounds(12, 12, 296, 20)
        txtOldPassword.SetBounds(12, 36, 296, 22)
        txtOldPassword.PasswordChar = "*"c
        btnOK.SetBounds(152, 72, 75, 26)
        btnOK.Text = "OK"
        btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        btnCancel.SetBounds(233, 72, 75, 26)
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Label2, txtOldPassword, btnOK, btnCancel})
    End Sub

End Class
