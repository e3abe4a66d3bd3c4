Option Strict Off
Option Explicit On

Imports System

Partial Public Class datasetReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class XORow
        Inherits Global.System.Data.DataRow
        
        Public Property OrphanDaysValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableXO.OrphanDaysValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.OrphanDaysValueColumn) = value
            End Set
        End Property
        
        Public Property SeniorDaysString() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SeniorDaysStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SeniorDaysStringColumn) = value
            End Set
        End Property
        
        Public Property SeniorDaysValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableXO.SeniorDaysValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SeniorDaysValueColumn) = value
            End Set
        End Property
        
        Public Property ReportName() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.ReportNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.ReportNameColumn) = value
            End Set
        End Property
        
        Public Property GroupedByString() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.GroupedByStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.GroupedByStringColumn) = value
            End Set
        End Property
        
        Public Property FilteredByString() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.FilteredByStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.FilteredByStringColumn) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel1() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel1Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel2() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel2Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel3() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel3Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel4() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel4Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel5() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel5Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel6() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel6Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel7() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel7Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel8() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel8Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel9() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel9Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel10() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel10Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel11() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel11Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel12() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel12Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel13() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel13Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel14() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel14Column) = value
            End Set
        End Property
        
        Public Property SalesAnalysisLabel15() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.SalesAnalysisLabel15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.SalesAnalysisLabel15Column) = value
            End Set
        End Property
        
        Public Property Journal1Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.Journal1NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.Journal1NameColumn) = value
            End Set
        End Property
        
        Public Property Journal2Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.Journal2NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.Journal2NameColumn) = value
            End Set
        End Property
        
        Public Property FY_BookingMonthString() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.FY_BookingMonthStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.FY_BookingMonthStringColumn) = value
            End Set
        End Property
        
        Public Function IsL1Null() As Boolean
            Return Me.IsNull(Me.tableXO.L1Column)
        End Function
        
        Public Sub SetL1Null()
            Me(Me.tableXO.L1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL2Null() As Boolean
            Return Me.IsNull(Me.tableXO.L2Column)
        End Function
        
        Public Sub SetL2Null()
            Me(Me.tableXO.L2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL3Null() As Boolean
            Return Me.IsNull(Me.tableXO.L3Column)
        End Function
        
        Public Sub SetL3Null()
            Me(Me.tableXO.L3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL4Null() As Boolean
            Return Me.IsNull(Me.tableXO.L4Column)
        End Function
        
        Public Sub SetL4Null()
            Me(Me.tableXO.L4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL5Null() As Boolean
            Return Me.IsNull(Me.tableXO.L5Column)
        End Function
        
        Public Sub SetL5Null()
            Me(Me.tableXO.L5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL6Null() As Boolean
            Return Me.IsNull(Me.tableXO.L6Column)
        End Function
        
        Public Sub SetL6Null()
            Me(Me.tableXO.L6Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL7Null() As Boolean
            Return Me.IsNull(Me.tableXO.L7Column)
        End Function
        
        Public Sub SetL7Null()
            Me(Me.tableXO.L7Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL8Null() As Boolean
            Return Me.IsNull(Me.tableXO.L8Column)
        End Function
        
        Public Sub SetL8Null()
            Me(Me.tableXO.L8Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL9Null() As Boolean
            Return Me.IsNull(Me.tableXO.L9Column)
        End Function
        
        Public Sub SetL9Null()
            Me(Me.tableXO.L9Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL10Null() As Boolean
            Return Me.IsNull(Me.tableXO.L10Column)
        End Function
        
        Public Sub SetL10Null()
            Me(Me.tableXO.L10Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL11Null() As Boolean
            Return Me.IsNull(Me.tableXO.L11Column)
        End Function
        
        Public Sub SetL11Null()
            Me(Me.tableXO.L11Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL12Null() As Boolean
            Return Me.IsNull(Me.tableXO.L12Column)
        End Function
        
        Public Sub SetL12Null()
            Me(Me.tableXO.L12Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL13Null() As Boolean
            Return Me.IsNull(Me.tableXO.L13Column)
        End Function
        
        Public Sub SetL13Null()
            Me(Me.tableXO.L13Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL14Null() As Boolean
            Return Me.IsNull(Me.tableXO.L14Column)
        End Function
        
        Public Sub SetL14Null()
            Me(Me.tableXO.L14Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL15Null() As Boolean
            Return Me.IsNull(Me.tableXO.L15Column)
        End Function
        
        Public Sub SetL15Null()
            Me(Me.tableXO.L15Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL16Null() As Boolean
            Return Me.IsNull(Me.tableXO.L16Column)
        End Function
        
        Public Sub SetL16Null()
            Me(Me.tableXO.L16Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL17Null() As Boolean
            Return Me.IsNull(Me.tableXO.L17Column)
        End Function
        
        Public Sub SetL17Null()
            Me(Me.tableXO.L17Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL18Null() As Boolean
            Return Me.IsNull(Me.tableXO.L18Column)
        End Function
        
        Public Sub SetL18Null()
            Me(Me.tableXO.L18Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL19Null() As Boolean
            Return Me.IsNull(Me.tableXO.L19Column)
        End Function
        
        Public Sub SetL19Null()
            Me(Me.tableXO.L19Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL20Null() As Boolean
            Return Me.IsNull(Me.tableXO.L20Column)
        End Function
        
        Public Sub SetL20Null()
            Me(Me.tableXO.L20Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL21_RevenueNull() As Boolean
            Return Me.IsNull(Me.tableXO.L21_RevenueColumn)
        End Function
        
        Public Sub SetL21_RevenueNull()
            Me(Me.tableXO.L21_RevenueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL22_Weighted_RevenueNull() As Boolean
            Return Me.IsNull(Me.tableXO.L22_Weighted_RevenueColumn)
        End Function
        
        Public Sub SetL22_Weighted_RevenueNull()
            Me(Me.tableXO.L22_Weighted_RevenueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL23_Booking_WeekNull() As Boolean
            Return Me.IsNull(Me.tableXO.L23_Booking_WeekColumn)
        End Function
        
        Public Sub SetL23_Booking_WeekNull()
            Me(Me.tableXO.L23_Booking_WeekColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL24_Booking_MonthNull() As Boolean
            Return Me.IsNull(Me.tableXO.L24_Booking_MonthColumn)
        End Function
        
        Public Sub SetL24_Booking_MonthNull()
            Me(Me.tableXO.L24_Booking_MonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL25_Booking_QuarterNull() As Boolean
            Return Me.IsNull(Me.tableXO.L25_Booking_QuarterColumn)
        End Function
        
        Public Sub SetL25_Booking_QuarterNull()
            Me(Me.tableXO.L25_Booking_QuarterColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL26_Booking_YearNull() As Boolean
            Return Me.IsNull(Me.tableXO.L26_Booking_YearColumn)
        End Function
        
        Public Sub SetL26_Booking_YearNull()
            Me(Me.tableXO.L26_Booking_YearColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL27_Age_In_DaysNull() As Boolean
            Return Me.IsNull(Me.tableXO.L27_Age_In_DaysColumn)
        End Function
        
        Public Sub SetL27_Age_In_DaysNull()
            Me(Me.tableXO.L27_Age_In_DaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL28_User_NameNull() As Boolean
            Return Me.IsNull(Me.tableXO.L28_User_NameColumn)
        End Function
        
        Public Sub SetL28_User_NameNull()
            Me(Me.tableXO.L28_User_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL29_User_CompanyNull() As Boolean
            Return Me.IsNull(Me.tableXO.L29_User_CompanyColumn)
        End Function
        
        Public Sub SetL29_User_CompanyNull()
            Me(Me.tableXO.L29_User_CompanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL30_User_IdentificationNull() As Boolean
            Return Me.IsNull(Me.tableXO.L30_User_IdentificationColumn)
        End Function
        
        Public Sub SetL30_User_IdentificationNull()
            Me(Me.tableXO.L30_User_IdentificationColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL31_User_EmailNull() As Boolean
            Return Me.IsNull(Me.tableXO.L31_User_EmailColumn)
        End Function
        
        Public Sub SetL31_User_EmailNull()
            Me(Me.tableXO.L31_User_EmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL32_User_PhoneNull() As Boolean
            Return Me.IsNull(Me.tableXO.L32_User_PhoneColumn)
        End Function
        
        Public Sub SetL32_User_PhoneNull()
            Me(Me.tableXO.L32_User_PhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL33_Past_DueNull() As Boolean
            Return Me.IsNull(Me.tableXO.L33_Past_DueColumn)
        End Function
        
        Public Sub SetL33_Past_DueNull()
            Me(Me.tableXO.L33_Past_DueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL34_Date_Time_CreatedNull() As Boolean
            Return Me.IsNull(Me.tableXO.L34_Date_Time_CreatedColumn)
        End Function
        
        Public Sub SetL34_Date_Time_CreatedNull()
            Me(Me.tableXO.L34_Date_Time_CreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL35_Date_Time_ModifiedNull() As Boolean
            Return Me.IsNull(Me.tableXO.L35_Date_Time_ModifiedColumn)
        End Function
        
        Public Sub SetL35_Date_Time_ModifiedNull()
            Me(Me.tableXO.L35_Date_Time_ModifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL36_SalesOwnerNull() As Boolean
            Return Me.IsNull(Me.tableXO.L36_SalesOwnerColumn)
        End Function
        
        Public Sub SetL36_SalesOwnerNull()
            Me(Me.tableXO.L36_SalesOwnerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL37_RatingNull() As Boolean
            Return Me.IsNull(Me.tableXO.L37_RatingColumn)
        End Function
        
        Public Sub SetL37_RatingNull()
            Me(Me.tableXO.L37_RatingColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL38_Solution_ImpactNull() As Boolean
            Return Me.IsNull(Me.tableXO.L38_Solution_ImpactColumn)
        End Function
        
        Public Sub SetL38_Solution_ImpactNull()
            Me(Me.tableXO.L38_Solution_ImpactColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL39_Sales_ImpactNull() As Boolean
            Return Me.IsNull(Me.tableXO.L39_Sales_ImpactColumn)
        End Function
        
        Public Sub SetL39_Sales_ImpactNull()
            Me(Me.tableXO.L39_Sales_ImpactColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL40_PositionNull() As Boolean
            Return Me.IsNull(Me.tableXO.L40_PositionColumn)
        End Function
        
        Public Sub SetL40_PositionNull()
            Me(Me.tableXO.L40_PositionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL41_Comp_Solution_ImpactNull() As Boolean
            Return Me.IsNull(Me.tableXO.L41_Comp_Solution_ImpactColumn)
        End Function
        
        Public Sub SetL41_Comp_Solution_ImpactNull()
            Me(Me.tableXO.L41_Comp_Solution_ImpactColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL42_Comp_Sales_ImpactNull() As Boolean
            Return Me.IsNull(Me.tableXO.L42_Comp_Sales_ImpactColumn)
        End Function
        
        Public Sub SetL42_Comp_Sales_ImpactNull()
            Me(Me.tableXO.L42_Comp_Sales_ImpactColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL43_Comp_PositionNull() As Boolean
            Return Me.IsNull(Me.tableXO.L43_Comp_PositionColumn)
        End Function
        
        Public Sub SetL43_Comp_PositionNull()
            Me(Me.tableXO.L43_Comp_PositionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL44_AdvantageNull() As Boolean
            Return Me.IsNull(Me.tableXO.L44_AdvantageColumn)
        End Function
        
        Public Sub SetL44_AdvantageNull()
            Me(Me.tableXO.L44_AdvantageColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL45_WatchNull() As Boolean
            Return Me.IsNull(Me.tableXO.L45_WatchColumn)
        End Function
        
        Public Sub SetL45_WatchNull()
            Me(Me.tableXO.L45_WatchColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL46_ProductNull() As Boolean
            Return Me.IsNull(Me.tableXO.L46_ProductColumn)
        End Function
        
        Public Sub SetL46_ProductNull()
            Me(Me.tableXO.L46_ProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL47_Booking_DateNull() As Boolean
            Return Me.IsNull(Me.tableXO.L47_Booking_DateColumn)
        End Function
        
        Public Sub SetL47_Booking_DateNull()
            Me(Me.tableXO.L47_Booking_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL48_QuantityNull() As Boolean
            Return Me.IsNull(Me.tableXO.L48_QuantityColumn)
        End Function
        
        Public Sub SetL48_QuantityNull()
            Me(Me.tableXO.L48_QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL49_DiscountNull() As Boolean
            Return Me.IsNull(Me.tableXO.L49_DiscountColumn)
        End Function
        
        Public Sub SetL49_DiscountNull()
            Me(Me.tableXO.L49_DiscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL50_PriceNull() As Boolean
            Return Me.IsNull(Me.tableXO.L50_PriceColumn)
        End Function
        
        Public Sub SetL50_PriceNull()
            Me(Me.tableXO.L50_PriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL51_StageNull() As Boolean
            Return Me.IsNull(Me.tableXO.L51_StageColumn)
        End Function
        
        Public Sub SetL51_StageNull()
            Me(Me.tableXO.L51_StageColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL52_ProbabilityNull() As Boolean
            Return Me.IsNull(Me.tableXO.L52_ProbabilityColumn)
        End Function
        
        Public Sub SetL52_ProbabilityNull()
            Me(Me.tableXO.L52_ProbabilityColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL53_TerritoryNull() As Boolean
            Return Me.IsNull(Me.tableXO.L53_TerritoryColumn)
        End Function
        
        Public Sub SetL53_TerritoryNull()
            Me(Me.tableXO.L53_TerritoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsL54_TypeNull() As Boolean
            Return Me.IsNull(Me.tableXO.L54_TypeColumn)
        End Function
        
        Public Sub SetL54_TypeNull()
            Me(Me.tableXO.L54_TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
