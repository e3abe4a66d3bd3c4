Option Explicit On
Option Strict Off

Imports System
Imports System.Data.SqlClient
Imports DevComponents
Imports System.Drawing
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class formMain

    Inherits System.Windows.Forms.Form
#Region " Ribbon Bar Controls "
#Region "ROW 1 - TOOLS"
#End Region
#End Region
End Class
