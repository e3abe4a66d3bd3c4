' Adds to the partial user control a ListView field whose events Handles clauses can catch.
Imports DevComponents.DotNetBar
Partial Public Class clsOutlookSelector
    Inherits System.Windows.Forms.UserControl

    Public WithEvents lstContactInformation As System.Windows.Forms.ListView

End Class
