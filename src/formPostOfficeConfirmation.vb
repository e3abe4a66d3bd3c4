''' <summary>
''' Dialog whose link label opens a fixed web page through globalWebsite, and whose save button only
''' closes the form.
''' </summary>
Public Class formPostOfficeConfirmation

    Private Sub linkWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click

        Call globalWebsite("http://www.vendor.example/buy/datacenter.asp")

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nothing is stored here; closing the form is the whole effect.
        Me.Close()

    End Sub

End Class
