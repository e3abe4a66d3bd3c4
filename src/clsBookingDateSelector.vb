''' <summary>
''' A balloon for choosing a date option by name: Set_UseDate_Type checks the radio button matching
''' a given name, and Button1 writes the checked button's name back into UseDate and closes with OK.
''' While Startup stays True, Button1 does nothing.
''' </summary>
Public Class clsBookingDateSelector
    Inherits DevComponents.DotNetBar.Balloon

    ''' <summary>
    ''' Starts True, so Button1 ignores clicks until other code sets it to False.
    ''' </summary>
    Friend Startup As Boolean = True
    Friend UseDate As String = ""

    Friend Sub Set_UseDate_Type(ByVal WhichDate As String)

        Select Case WhichDate

            Case "None"
                rdoNone.Checked = True
            Case "Closed"
                rdoClosed.Checked = True
            Case "Created"
                rdoCreated.Checked = True
            Case "Modified"
                rdoModified.Checked = True
            Case "Overdue"
                rdoOverdue.Checked = True
            Case "Order"
                rdoOrder.Checked = True
            ' Unknown or empty names fall back to Order.
            Case Else
                rdoOrder.Checked = True

        End Select

    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Startup Then Exit Sub

        ' If no radio button is checked, UseDate keeps its previous value but the dialog still
        ' returns OK.
        If rdoNone.Checked Then UseDate = "None"
        If rdoClosed.Checked Then UseDate = "Closed"
        If rdoCreated.Checked Then UseDate = "Created"
        If rdoModified.Checked Then UseDate = "Modified"
        If rdoOverdue.Checked Then UseDate = "Overdue"
        If rdoOrder.Checked Then UseDate = "Order"
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
