Public Class clsAlert_Pipeline_Overdue
    Inherits DevComponents.DotNetBar.Balloon

    Private Sub Click_Handler(ByVal sender As Object, ByVal e As System.EventArgs) Handles pictureBox1.Click, label2.Click
        ' Open Pipeline and Show Overdue Entries

        Dim ParentForm As formMDIMaster

        ' Owner must be a formMDIMaster, and this cast sits outside the Try.
        ParentForm = Me.Owner

        Me.Cursor = Cursors.WaitCursor

        ' Errors are reported, and the cursor still resets and the balloon hides.
        Try
            ParentForm.Pipeline.Visibility_By_OverDue()
            ParentForm.RefreshWindow()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default
        Hide()

    End Sub

End Class
