Option Strict Off
Option Explicit On

Partial Public Class datasetReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class XORow
        Inherits Global.System.Data.DataRow
        
        Public Function IsL55_StateNull() As Boolean
            Return Me.IsNull(Me.tableXO.L55_StateColumn)
        End Function
        
        Public Sub SetL55_StateNull()
            Me(Me.tableXO.L55_StateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBigDealsStringNull() As Boolean
            Return Me.IsNull(Me.tableXO.BigDealsStringColumn)
        End Function
        
        Public Sub SetBigDealsStringNull()
            Me(Me.tableXO.BigDealsStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBigDealsValueNull() As Boolean
            Return Me.IsNull(Me.tableXO.BigDealsValueColumn)
        End Function
        
        Public Sub SetBigDealsValueNull()
            Me(Me.tableXO.BigDealsValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOrphanDaysStringNull() As Boolean
            Return Me.IsNull(Me.tableXO.OrphanDaysStringColumn)
        End Function
        
        Public Sub SetOrphanDaysStringNull()
            Me(Me.tableXO.OrphanDaysStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOrphanDaysValueNull() As Boolean
            Return Me.IsNull(Me.tableXO.OrphanDaysValueColumn)
        End Function
        
        Public Sub SetOrphanDaysValueNull()
            Me(Me.tableXO.OrphanDaysValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSeniorDaysStringNull() As Boolean
            Return Me.IsNull(Me.tableXO.SeniorDaysStringColumn)
        End Function
        
        Public Sub SetSeniorDaysStringNull()
            Me(Me.tableXO.SeniorDaysStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSeniorDaysValueNull() As Boolean
            Return Me.IsNull(Me.tableXO.SeniorDaysValueColumn)
        End Function
        
        Public Sub SetSeniorDaysValueNull()
            Me(Me.tableXO.SeniorDaysValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsReportNameNull() As Boolean
            Return Me.IsNull(Me.tableXO.ReportNameColumn)
        End Function
        
        Public Sub SetReportNameNull()
            Me(Me.tableXO.ReportNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGroupedByStringNull() As Boolean
            Return Me.IsNull(Me.tableXO.GroupedByStringColumn)
        End Function
        
        Public Sub SetGroupedByStringNull()
            Me(Me.tableXO.GroupedByStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFilteredByStringNull() As Boolean
            Return Me.IsNull(Me.tableXO.FilteredByStringColumn)
        End Function
        
        Public Sub SetFilteredByStringNull()
            Me(Me.tableXO.FilteredByStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel1Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel1Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel1Null()
            Me(Me.tableXO.SalesAnalysisLabel1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel2Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel2Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel2Null()
            Me(Me.tableXO.SalesAnalysisLabel2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel3Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel3Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel3Null()
            Me(Me.tableXO.SalesAnalysisLabel3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel4Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel4Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel4Null()
            Me(Me.tableXO.SalesAnalysisLabel4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel5Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel5Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel5Null()
            Me(Me.tableXO.SalesAnalysisLabel5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel6Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel6Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel6Null()
            Me(Me.tableXO.SalesAnalysisLabel6Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel7Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel7Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel7Null()
            Me(Me.tableXO.SalesAnalysisLabel7Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel8Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel8Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel8Null()
            Me(Me.tableXO.SalesAnalysisLabel8Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel9Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel9Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel9Null()
            Me(Me.tableXO.SalesAnalysisLabel9Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel10Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel10Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel10Null()
            Me(Me.tableXO.SalesAnalysisLabel10Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel11Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel11Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel11Null()
            Me(Me.tableXO.SalesAnalysisLabel11Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel12Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel12Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel12Null()
            Me(Me.tableXO.SalesAnalysisLabel12Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel13Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel13Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel13Null()
            Me(Me.tableXO.SalesAnalysisLabel13Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel14Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel14Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel14Null()
            Me(Me.tableXO.SalesAnalysisLabel14Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesAnalysisLabel15Null() As Boolean
            Return Me.IsNull(Me.tableXO.SalesAnalysisLabel15Column)
        End Function
        
        Public Sub SetSalesAnalysisLabel15Null()
            Me(Me.tableXO.SalesAnalysisLabel15Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsJournal1NameNull() As Boolean
            Return Me.IsNull(Me.tableXO.Journal1NameColumn)
        End Function
        
        Public Sub SetJournal1NameNull()
            Me(Me.tableXO.Journal1NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsJournal2NameNull() As Boolean
            Return Me.IsNull(Me.tableXO.Journal2NameColumn)
        End Function
        
        Public Sub SetJournal2NameNull()
            Me(Me.tableXO.Journal2NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFY_BookingMonthStringNull() As Boolean
            Return Me.IsNull(Me.tableXO.FY_BookingMonthStringColumn)
        End Function
        
        Public Sub SetFY_BookingMonthStringNull()
            Me(Me.tableXO.FY_BookingMonthStringColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class XORowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As XORow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As XORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As XORow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Delegate Sub SORowChangeEventHandler(ByVal sender As Object, ByVal e As SORowChangeEvent)
    
    Public Delegate Sub XORowChangeEventHandler(ByVal sender As Object, ByVal e As XORowChangeEvent)
    
End Class
