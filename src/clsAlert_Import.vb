''' <summary>
''' Balloon alert shown while an import file is previewed: the records read and the lines that
''' could not be read.
''' </summary>
Public Class clsAlert_Import
    Inherits DevComponents.DotNetBar.Balloon

    Friend WithEvents lblRecords As New System.Windows.Forms.Label
    Friend WithEvents lblLost As New System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        Me.ClientSize = New System.Drawing.Size(300, 80)
        Me.BackColor = System.Drawing.Color.FromArgb(207, 221, 244)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        lblRecords.SetBounds(12, 12, 276, 20)
        lblLost.SetBounds(12, 36, 276, 36)
        Me.Controls.Add(lblRecords)
        Me.Controls.Add(lblLost)
    End Sub

    Friend Sub Records(ByVal theCount As Integer)
        lblRecords.Text = theCount.ToString & " records read"
        lblRecords.Refresh()
    End Sub

    Friend Sub Lost(ByVal theCount As Integer, ByVal theLogFile As String)
        lblLost.Text = theCount.ToString & " fields could not be read; see " & theLogFile
        lblLost.Refresh()
    End Sub

End Class
