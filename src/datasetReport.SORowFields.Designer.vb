Partial Public Class datasetReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SORow
        Inherits Global.System.Data.DataRow
        
        Public Property LastModified() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSO.LastModifiedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.LastModifiedColumn) = value
            End Set
        End Property
        
        Public Property DateClosed() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSO.DateClosedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.DateClosedColumn) = value
            End Set
        End Property
        
        Public Property D1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D1Column) = value
            End Set
        End Property
        
        Public Property D2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D2Column) = value
            End Set
        End Property
        
        Public Property D3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D3Column) = value
            End Set
        End Property
        
        Public Property D4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D4Column) = value
            End Set
        End Property
        
        Public Property D5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D5Column) = value
            End Set
        End Property
        
        Public Property D6() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D6Column) = value
            End Set
        End Property
        
        Public Property D7() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D7Column) = value
            End Set
        End Property
        
        Public Property D8() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D8Column) = value
            End Set
        End Property
        
        Public Property D9() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D9Column) = value
            End Set
        End Property
        
        Public Property D10() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D10Column) = value
            End Set
        End Property
        
        Public Property D11() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D11Column) = value
            End Set
        End Property
        
        Public Property D12() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D12Column) = value
            End Set
        End Property
        
        Public Property D13() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D13Column) = value
            End Set
        End Property
        
        Public Property D14() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D14Column) = value
            End Set
        End Property
        
        Public Property D15() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D15Column) = value
            End Set
        End Property
        
        Public Property D16() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D16Column) = value
            End Set
        End Property
        
        Public Property D17() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D17Column) = value
            End Set
        End Property
        
        Public Property D18() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D18Column) = value
            End Set
        End Property
        
        Public Property D19() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D19Column) = value
            End Set
        End Property
        
        Public Property D20() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.D20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.D20Column) = value
            End Set
        End Property
        
        Public Property Revenue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSO.RevenueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.RevenueColumn) = value
            End Set
        End Property
        
        Public Property WeightedRevenue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSO.WeightedRevenueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.WeightedRevenueColumn) = value
            End Set
        End Property
        
        Public Property BookingWeek() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSO.BookingWeekColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.BookingWeekColumn) = value
            End Set
        End Property
        
        Public Property BookingMonth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSO.BookingMonthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.BookingMonthColumn) = value
            End Set
        End Property
        
        Public Property BookingQuarter() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSO.BookingQuarterColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.BookingQuarterColumn) = value
            End Set
        End Property
        
        Public Property BookingYear() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSO.BookingYearColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.BookingYearColumn) = value
            End Set
        End Property
        
        Public Property AgeInDays() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.AgeInDaysColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.AgeInDaysColumn) = value
            End Set
        End Property
        
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.UserNameColumn) = value
            End Set
        End Property
        
        Public Property UserCompany() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.UserCompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.UserCompanyColumn) = value
            End Set
        End Property
        
        Public Property UserEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.UserEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.UserEmailColumn) = value
            End Set
        End Property
        
        Public Property UserID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.UserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.UserIDColumn) = value
            End Set
        End Property
        
        Public Property UserPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.UserPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.UserPhoneColumn) = value
            End Set
        End Property
        
        Public Property PastDueString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.PastDueStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.PastDueStringColumn) = value
            End Set
        End Property
        
        Public Property DateTimeCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSO.DateTimeCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.DateTimeCreatedColumn) = value
            End Set
        End Property
        
        Public Property DateTimeModified() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSO.DateTimeModifiedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.DateTimeModifiedColumn) = value
            End Set
        End Property
        
        Public Property SalesOwner() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesOwnerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesOwnerColumn) = value
            End Set
        End Property
        
        Public Property RatingString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.RatingStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.RatingStringColumn) = value
            End Set
        End Property
        
        Public Property SolutionImpactString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpactStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpactStringColumn) = value
            End Set
        End Property
        
        Public Property SalesImpactString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpactStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpactStringColumn) = value
            End Set
        End Property
        
        Public Property PostionString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.PostionStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.PostionStringColumn) = value
            End Set
        End Property
        
        Public Property SolutionImpactCompetitiveString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpactCompetitiveStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpactCompetitiveStringColumn) = value
            End Set
        End Property
        
        Public Property SalesImpactCompetitiveString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpactCompetitiveStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpactCompetitiveStringColumn) = value
            End Set
        End Property
        
        Public Property PositionCompetitiveString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.PositionCompetitiveStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.PositionCompetitiveStringColumn) = value
            End Set
        End Property
        
        Public Property AdvantageString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.AdvantageStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.AdvantageStringColumn) = value
            End Set
        End Property
        
        Public Property WatchString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.WatchStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.WatchStringColumn) = value
            End Set
        End Property
        
        Public Property Product() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.ProductColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.ProductColumn) = value
            End Set
        End Property
        
        Public Property BookingDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSO.BookingDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.BookingDateColumn) = value
            End Set
        End Property
        
        Public Property Quantity() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSO.QuantityColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.QuantityColumn) = value
            End Set
        End Property
        
        Public Property Discount() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSO.DiscountColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.DiscountColumn) = value
            End Set
        End Property
        
        Public Property Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSO.PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.PriceColumn) = value
            End Set
        End Property
        
        Public Property Stage() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.StageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.StageColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
