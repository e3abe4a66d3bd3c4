Imports Desktop_Sales_Manager.clsMain_Searching
Imports System.Drawing.Drawing2D
Imports System.Math
Imports com
Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Partial Public Class formOpportunity
    Inherits Desktop_Sales_Manager.formMDIMaster

End Class
