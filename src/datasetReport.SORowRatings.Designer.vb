Option Strict Off
Option Explicit On

Partial Public Class datasetReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SORow
        Inherits Global.System.Data.DataRow
        
        Public Property Probability() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.ProbabilityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.ProbabilityColumn) = value
            End Set
        End Property
        
        Public Property ProbabilityValue() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSO.ProbabilityValueColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.ProbabilityValueColumn) = value
            End Set
        End Property
        
        Public Property Territory() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.TerritoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.TerritoryColumn) = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.TypeColumn) = value
            End Set
        End Property
        
        Public Property AgeString() As String
            Get
                Return CType(Me(Me.tableSO.AgeStringColumn),String)
            End Get
            Set
                Me(Me.tableSO.AgeStringColumn) = value
            End Set
        End Property
        
        Public Property BookWeekString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.BookWeekStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.BookWeekStringColumn) = value
            End Set
        End Property
        
        Public Property BookMonthString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.BookMonthStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.BookMonthStringColumn) = value
            End Set
        End Property
        
        Public Property BookQuarterString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.BookQuarterStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.BookQuarterStringColumn) = value
            End Set
        End Property
        
        Public Property BookYearString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.BookYearStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.BookYearStringColumn) = value
            End Set
        End Property
        
        Public Property RatingValue1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.RatingValue1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.RatingValue1Column) = value
            End Set
        End Property
        
        Public Property RatingValue2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.RatingValue2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.RatingValue2Column) = value
            End Set
        End Property
        
        Public Property RatingValue3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.RatingValue3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.RatingValue3Column) = value
            End Set
        End Property
        
        Public Property RatingValue4() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.RatingValue4Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.RatingValue4Column) = value
            End Set
        End Property
        
        Public Property RatingValue5() As Long
            Get
                Return CType(Me(Me.tableSO.RatingValue5Column),Long)
            End Get
            Set
                Me(Me.tableSO.RatingValue5Column) = value
            End Set
        End Property
        
        Public Property Rating1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Rating1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Rating1Column) = value
            End Set
        End Property
        
        Public Property Rating2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Rating2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Rating2Column) = value
            End Set
        End Property
        
        Public Property Rating3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Rating3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Rating3Column) = value
            End Set
        End Property
        
        Public Property Rating4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Rating4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Rating4Column) = value
            End Set
        End Property
        
        Public Property Rating5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.Rating5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.Rating5Column) = value
            End Set
        End Property
        
        Public Property SalesImpactValue1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpactValue1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpactValue1Column) = value
            End Set
        End Property
        
        Public Property SalesImpactValue2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpactValue2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpactValue2Column) = value
            End Set
        End Property
        
        Public Property SalesImpactValue3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpactValue3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpactValue3Column) = value
            End Set
        End Property
        
        Public Property SalesImpactValue4() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpactValue4Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpactValue4Column) = value
            End Set
        End Property
        
        Public Property SalesImpactValue5() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpactValue5Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpactValue5Column) = value
            End Set
        End Property
        
        Public Property SalesImpact1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpact1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpact1Column) = value
            End Set
        End Property
        
        Public Property SalesImpact2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpact2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpact2Column) = value
            End Set
        End Property
        
        Public Property SalesImpact3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpact3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpact3Column) = value
            End Set
        End Property
        
        Public Property SalesImpact4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpact4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpact4Column) = value
            End Set
        End Property
        
        Public Property SalesImpact5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SalesImpact5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SalesImpact5Column) = value
            End Set
        End Property
        
        Public Property SolutionImpactValue1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpactValue1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpactValue1Column) = value
            End Set
        End Property
        
        Public Property SolutionImpactValue2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpactValue2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpactValue2Column) = value
            End Set
        End Property
        
        Public Property SolutionImpactValue3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpactValue3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpactValue3Column) = value
            End Set
        End Property
        
        Public Property SolutionImpactValue4() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpactValue4Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpactValue4Column) = value
            End Set
        End Property
        
        Public Property SolutionImpactValue5() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpactValue5Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpactValue5Column) = value
            End Set
        End Property
        
        Public Property SolutionImpact1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpact1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpact1Column) = value
            End Set
        End Property
        
        Public Property SolutionImpact2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpact2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpact2Column) = value
            End Set
        End Property
        
        Public Property SolutionImpact3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpact3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpact3Column) = value
            End Set
        End Property
        
        Public Property SolutionImpact4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpact4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpact4Column) = value
            End Set
        End Property
        
        Public Property SolutionImpact5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.SolutionImpact5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.SolutionImpact5Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpactValue1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpactValue1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpactValue1Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpactValue2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpactValue2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpactValue2Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpactValue3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpactValue3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpactValue3Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpactValue4() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpactValue4Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpactValue4Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpactValue5() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpactValue5Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpactValue5Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpact1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpact1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpact1Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpact2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpact2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpact2Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpact3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpact3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpact3Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpact4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpact4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpact4Column) = value
            End Set
        End Property
        
        Public Property CompSalesImpact5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSalesImpact5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSalesImpact5Column) = value
            End Set
        End Property
        
        Public Property CompSolutionImpactValue1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpactValue1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpactValue1Column) = value
            End Set
        End Property
        
        Public Property CompSolutionImpactValue2() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpactValue2Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpactValue2Column) = value
            End Set
        End Property
        
        Public Property CompSolutionImpactValue3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableSO.CompSolutionImpactValue3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSO.CompSolutionImpactValue3Column) = value
            End Set
        End Property
        
    End Class
    
End Class
