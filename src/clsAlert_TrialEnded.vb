''' <summary>
''' Clicking the picture or link opens a purchase page through globalWebsite, then hides this
''' balloon and restores the default cursor.
''' </summary>
Public Class clsAlert_TrialEnded
    Inherits DevComponents.DotNetBar.Balloon

    Private Sub Click_Handler(ByVal sender As Object, ByVal e As System.EventArgs) Handles pictureBox1.Click, LinkLabel1.Click

        Me.Cursor = Cursors.AppStarting
        globalWebsite("http://www.vendor-site.example/buy/Desktop.asp")

        Me.Hide()
        Me.Cursor = Cursors.Default
    End Sub
End Class
