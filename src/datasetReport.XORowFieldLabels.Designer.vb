Partial Public Class datasetReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class XORow
        Inherits Global.System.Data.DataRow
        
        Private tableXO As XODataTable
        
        Public Property L7() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L7Column) = value
            End Set
        End Property
        
        Public Property L8() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L8Column) = value
            End Set
        End Property
        
        Public Property L9() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L9Column) = value
            End Set
        End Property
        
        Public Property L10() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L10Column) = value
            End Set
        End Property
        
        Public Property L11() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L11Column) = value
            End Set
        End Property
        
        Public Property L12() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L12Column) = value
            End Set
        End Property
        
        Public Property L13() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L13Column) = value
            End Set
        End Property
        
        Public Property L14() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L14Column) = value
            End Set
        End Property
        
        Public Property L15() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L15Column) = value
            End Set
        End Property
        
        Public Property L16() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L16Column) = value
            End Set
        End Property
        
        Public Property L17() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L17Column) = value
            End Set
        End Property
        
        Public Property L18() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L18Column) = value
            End Set
        End Property
        
        Public Property L19() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L19Column) = value
            End Set
        End Property
        
        Public Property L20() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L20Column) = value
            End Set
        End Property
        
        Public Property L21_Revenue() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L21_RevenueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L21_RevenueColumn) = value
            End Set
        End Property
        
        Public Property L22_Weighted_Revenue() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L22_Weighted_RevenueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L22_Weighted_RevenueColumn) = value
            End Set
        End Property
        
        Public Property L23_Booking_Week() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L23_Booking_WeekColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L23_Booking_WeekColumn) = value
            End Set
        End Property
        
        Public Property L24_Booking_Month() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L24_Booking_MonthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L24_Booking_MonthColumn) = value
            End Set
        End Property
        
        Public Property L25_Booking_Quarter() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L25_Booking_QuarterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L25_Booking_QuarterColumn) = value
            End Set
        End Property
        
        Public Property L26_Booking_Year() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L26_Booking_YearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L26_Booking_YearColumn) = value
            End Set
        End Property
        
        Public Property L27_Age_In_Days() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L27_Age_In_DaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L27_Age_In_DaysColumn) = value
            End Set
        End Property
        
        Public Property L28_User_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L28_User_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L28_User_NameColumn) = value
            End Set
        End Property
        
        Public Property L29_User_Company() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L29_User_CompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L29_User_CompanyColumn) = value
            End Set
        End Property
        
        Public Property L30_User_Identification() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L30_User_IdentificationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L30_User_IdentificationColumn) = value
            End Set
        End Property
        
        Public Property L31_User_Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L31_User_EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L31_User_EmailColumn) = value
            End Set
        End Property
        
        Public Property L32_User_Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L32_User_PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L32_User_PhoneColumn) = value
            End Set
        End Property
        
        Public Property L33_Past_Due() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L33_Past_DueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L33_Past_DueColumn) = value
            End Set
        End Property
        
        Public Property L34_Date_Time_Created() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L34_Date_Time_CreatedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L34_Date_Time_CreatedColumn) = value
            End Set
        End Property
        
        Public Property L35_Date_Time_Modified() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L35_Date_Time_ModifiedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L35_Date_Time_ModifiedColumn) = value
            End Set
        End Property
        
        Public Property L36_SalesOwner() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L36_SalesOwnerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L36_SalesOwnerColumn) = value
            End Set
        End Property
        
        Public Property L37_Rating() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L37_RatingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L37_RatingColumn) = value
            End Set
        End Property
        
        Public Property L38_Solution_Impact() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L38_Solution_ImpactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L38_Solution_ImpactColumn) = value
            End Set
        End Property
        
        Public Property L39_Sales_Impact() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L39_Sales_ImpactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L39_Sales_ImpactColumn) = value
            End Set
        End Property
        
        Public Property L40_Position() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L40_PositionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L40_PositionColumn) = value
            End Set
        End Property
        
        Public Property L41_Comp_Solution_Impact() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L41_Comp_Solution_ImpactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L41_Comp_Solution_ImpactColumn) = value
            End Set
        End Property
        
        Public Property L42_Comp_Sales_Impact() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L42_Comp_Sales_ImpactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L42_Comp_Sales_ImpactColumn) = value
            End Set
        End Property
        
        Public Property L43_Comp_Position() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L43_Comp_PositionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L43_Comp_PositionColumn) = value
            End Set
        End Property
        
        Public Property L44_Advantage() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L44_AdvantageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L44_AdvantageColumn) = value
            End Set
        End Property
        
        Public Property L45_Watch() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L45_WatchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L45_WatchColumn) = value
            End Set
        End Property
        
        Public Property L46_Product() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L46_ProductColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L46_ProductColumn) = value
            End Set
        End Property
        
        Public Property L47_Booking_Date() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L47_Booking_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L47_Booking_DateColumn) = value
            End Set
        End Property
        
        Public Property L48_Quantity() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L48_QuantityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L48_QuantityColumn) = value
            End Set
        End Property
        
        Public Property L49_Discount() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L49_DiscountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L49_DiscountColumn) = value
            End Set
        End Property
        
        Public Property L50_Price() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L50_PriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L50_PriceColumn) = value
            End Set
        End Property
        
        Public Property L51_Stage() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L51_StageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L51_StageColumn) = value
            End Set
        End Property
        
        Public Property L52_Probability() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L52_ProbabilityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L52_ProbabilityColumn) = value
            End Set
        End Property
        
        Public Property L53_Territory() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L53_TerritoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L53_TerritoryColumn) = value
            End Set
        End Property
        
        Public Property L54_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L54_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L54_TypeColumn) = value
            End Set
        End Property
        
        Public Property L55_State() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.L55_StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.L55_StateColumn) = value
            End Set
        End Property
        
        Public Property BigDealsString() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.BigDealsStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.BigDealsStringColumn) = value
            End Set
        End Property
        
        Public Property BigDealsValue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableXO.BigDealsValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.BigDealsValueColumn) = value
            End Set
        End Property
        
        Public Property OrphanDaysString() As String
            Get
                Try 
                    Return CType(Me(Me.tableXO.OrphanDaysStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableXO.OrphanDaysStringColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
