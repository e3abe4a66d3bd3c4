''' <summary>
''' Dialog for picking a closing date: callers pass the creation date first, then show it and read
''' DialogResult, which the save button sets to OK and cancel to Cancel.
''' </summary>
Public Class formOpportunityClose

  Private myCreationDate As Date

  Friend Sub SetCreationDate(ByVal theCreationDate As Date)
    myCreationDate = theCreationDate
    Me.lblClosingDate.Text = myCreationDate.ToLongDateString
    ' MinDate stops the picker from offering any date before creation.
    Me.dateClosing.MinDate = myCreationDate
  End Sub

  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub btnCancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel1.Click
    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

End Class
