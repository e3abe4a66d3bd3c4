''' <summary>
''' Balloon alert shown while imported records are loaded and become opportunities of a pipeline.
''' </summary>
Public Class clsAlert_Import_Data
    Inherits DevComponents.DotNetBar.Balloon

    Friend WithEvents lblProgress As New System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        Me.ClientSize = New System.Drawing.Size(300, 60)
        Me.BackColor = System.Drawing.Color.FromArgb(207, 221, 244)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        lblProgress.SetBounds(12, 12, 276, 40)
        Me.Controls.Add(lblProgress)
    End Sub

    Friend Sub Records(ByVal theCount As Integer)
        lblProgress.Text = theCount.ToString & " records loaded"
        lblProgress.Refresh()
    End Sub

    Friend Sub Pipeline(ByVal theCount As Integer, ByVal theLocation As String)
        lblProgress.Text = theCount.ToString & " opportunities added to " & theLocation
        lblProgress.Refresh()
    End Sub

End Class
