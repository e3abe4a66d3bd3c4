''' <summary>
''' Runs InitializeComponent on construction so the instance's components exist before use.
''' </summary>
Public Class clsAlert_ReportProgress

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
