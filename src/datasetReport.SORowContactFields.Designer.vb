Option Strict Off
Option Explicit On

Partial Public Class datasetReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SORow
        Inherits Global.System.Data.DataRow
        
        Public Property CompSolutionImpactValue4() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpactValue4Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpactValue4Column) = value
            End Set
        End Property
        
        Public Property CompSolutionImpactValue5() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpactValue5Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpactValue5Column) = value
            End Set
        End Property
        
        Public Property CompSolutionImpact1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpact1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpact1Column) = value
            End Set
        End Property
        
        Public Property CompSolutionImpact2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpact2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpact2Column) = value
            End Set
        End Property
        
        Public Property CompSolutionImpact3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpact3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpact3Column) = value
            End Set
        End Property
        
        Public Property CompSolutionImpact4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpact4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpact4Column) = value
            End Set
        End Property
        
        Public Property CompSolutionImpact5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpact5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpact5Column) = value
            End Set
        End Property
        
        Public Property RatingValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.RatingValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.RatingValueColumn) = value
            End Set
        End Property
        
        Public Property SalesImpactValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpactValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpactValueColumn) = value
            End Set
        End Property
        
        Public Property SolutionImpactValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpactValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpactValueColumn) = value
            End Set
        End Property
        
        Public Property PositionValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.PositionValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.PositionValueColumn) = value
            End Set
        End Property
        
        Public Property SolutionImpactCompetitiveValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpactCompetitiveValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpactCompetitiveValueColumn) = value
            End Set
        End Property
        
        Public Property SalesImpactCompetitiveValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpactCompetitiveValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpactCompetitiveValueColumn) = value
            End Set
        End Property
        
        Public Property PositionCompetitiveValue() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.PositionCompetitiveValueColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.PositionCompetitiveValueColumn) = value
            End Set
        End Property
        
        Public Property PastDue() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSO.PastDueColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.PastDueColumn) = value
            End Set
        End Property
        
        Public Property Watch() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSO.WatchColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.WatchColumn) = value
            End Set
        End Property
        
        Public Property GroupLabelString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.GroupLabelStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.GroupLabelStringColumn) = value
            End Set
        End Property
        
        Public Property GroupSortString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.GroupSortStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.GroupSortStringColumn) = value
            End Set
        End Property
        
        Public Property StateString() As String
            Get
                Return CType(Me(Me.tableSO.StateStringColumn),String)
            End Get
            Set
                Me(Me.tableSO.StateStringColumn) = value
            End Set
        End Property
        
        Public Property CompanyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompanyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompanyNameColumn) = value
            End Set
        End Property
        
        Public Property Journal() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.JournalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.JournalColumn) = value
            End Set
        End Property
        
        Public Property Contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.ContactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.ContactColumn) = value
            End Set
        End Property
        
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.EmailColumn) = value
            End Set
        End Property
        
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.PhoneColumn) = value
            End Set
        End Property
        
        Public Property Address_Complete() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Address_CompleteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Address_CompleteColumn) = value
            End Set
        End Property
        
        Public Property Address_Line1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Address_Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Address_Line1Column) = value
            End Set
        End Property
        
        Public Property Address_Line2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Address_Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Address_Line2Column) = value
            End Set
        End Property
        
        Public Property Address_City() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Address_CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Address_CityColumn) = value
            End Set
        End Property
        
        Public Property Address_State_Province() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Address_State_ProvinceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Address_State_ProvinceColumn) = value
            End Set
        End Property
        
        Public Property Address_Postal_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Address_Postal_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Address_Postal_CodeColumn) = value
            End Set
        End Property
        
        Public Property Address_Country() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Address_CountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Address_CountryColumn) = value
            End Set
        End Property
        
        Public Property TitleRole() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.TitleRoleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.TitleRoleColumn) = value
            End Set
        End Property
        
        Public Property SalesCycleDays() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesCycleDaysColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesCycleDaysColumn) = value
            End Set
        End Property
        
        Public Property SalesCycleDaysString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesCycleDaysStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesCycleDaysStringColumn) = value
            End Set
        End Property
        
        Public Property Active() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSO.ActiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.ActiveColumn) = value
            End Set
        End Property
        
        Public Property ActiveString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.ActiveStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.ActiveStringColumn) = value
            End Set
        End Property
        
        Public Property DateClosedString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.DateClosedStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.DateClosedStringColumn) = value
            End Set
        End Property
        
        Public Property Journal1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Journal1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Journal1Column) = value
            End Set
        End Property
        
        Public Property Journal2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Journal2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Journal2Column) = value
            End Set
        End Property
        
        Public Property FY_BookingMonth() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.FY_BookingMonthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.FY_BookingMonthColumn) = value
            End Set
        End Property
        
        Public Property FY_BookingQuarter() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.FY_BookingQuarterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.FY_BookingQuarterColumn) = value
            End Set
        End Property
        
        Public Property FY_BookingMonthString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.FY_BookingMonthStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.FY_BookingMonthStringColumn) = value
            End Set
        End Property
        
        Public Property FY_BookingQuarterString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.FY_BookingQuarterStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.FY_BookingQuarterStringColumn) = value
            End Set
        End Property
        
        Public Property FY_ClosedMonth() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.FY_ClosedMonthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.FY_ClosedMonthColumn) = value
            End Set
        End Property
        
        Public Property FY_ClosedQuarter() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.FY_ClosedQuarterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.FY_ClosedQuarterColumn) = value
            End Set
        End Property
        
        Public Property FY_ClosedMonthString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.FY_ClosedMonthStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.FY_ClosedMonthStringColumn) = value
            End Set
        End Property
        
        Public Property FY_ClosedQuarterString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.FY_ClosedQuarterStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.FY_ClosedQuarterStringColumn) = value
            End Set
        End Property
        
        Public Function IsRecordNumberNull() As Boolean
            Return Me.IsNull(Me.tableSO.RecordNumberColumn)
        End Function
        
        Public Sub SetRecordNumberNull()
            Me(Me.tableSO.RecordNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableSO.DateCreatedColumn)
        End Function
        
        Public Sub SetDateCreatedNull()
            Me(Me.tableSO.DateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLastModifiedNull() As Boolean
            Return Me.IsNull(Me.tableSO.LastModifiedColumn)
        End Function
        
        Public Sub SetLastModifiedNull()
            Me(Me.tableSO.LastModifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDateClosedNull() As Boolean
            Return Me.IsNull(Me.tableSO.DateClosedColumn)
        End Function
        
        Public Sub SetDateClosedNull()
            Me(Me.tableSO.DateClosedColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD1Null() As Boolean
            Return Me.IsNull(Me.tableSO.D1Column)
        End Function
        
        Public Sub SetD1Null()
            Me(Me.tableSO.D1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD2Null() As Boolean
            Return Me.IsNull(Me.tableSO.D2Column)
        End Function
        
        Public Sub SetD2Null()
            Me(Me.tableSO.D2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD3Null() As Boolean
            Return Me.IsNull(Me.tableSO.D3Column)
        End Function
        
        Public Sub SetD3Null()
            Me(Me.tableSO.D3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD4Null() As Boolean
            Return Me.IsNull(Me.tableSO.D4Column)
        End Function
        
        Public Sub SetD4Null()
            Me(Me.tableSO.D4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD5Null() As Boolean
            Return Me.IsNull(Me.tableSO.D5Column)
        End Function
        
        Public Sub SetD5Null()
            Me(Me.tableSO.D5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD6Null() As Boolean
            Return Me.IsNull(Me.tableSO.D6Column)
        End Function
        
        Public Sub SetD6Null()
            Me(Me.tableSO.D6Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD7Null() As Boolean
            Return Me.IsNull(Me.tableSO.D7Column)
        End Function
        
        Public Sub SetD7Null()
            Me(Me.tableSO.D7Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
