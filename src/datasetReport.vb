' Adds null helpers to the row type SORow of a DataSet subclass, a pair for each column listed
' here. An Is...Null function asks DataRow.IsNull whether the cell holds DBNull, and a Set...Null
' sub writes Convert.DBNull into the cell through the row indexer. Every helper finds its column
' object through the row's tableSO field, so the pairs share no state beyond the row and those
' column objects. Calls need no order: a Set followed by the matching Is returns True, and writing
' any non-null value afterwards makes that Is return False again. Because every write goes through
' the standard DataRow indexer, it follows that indexer's rules for edits, events, row state and
' column constraints.
Partial Public Class datasetReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SORow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' IsNull with a DataColumn argument reads the row's default version. While an edit opened
        ''' by BeginEdit is pending, that is the proposed value; otherwise it is the current value.
        ''' So after BeginEdit followed by SetD8Null, this returns True even before EndEdit runs.
        ''' Call it before casting D8 to a value type, because a DBNull cell cannot be cast to one.
        ''' </summary>
        Public Function IsD8Null() As Boolean
            Return Me.IsNull(Me.tableSO.D8Column)
        End Function
        
        ''' <summary>
        ''' Convert.DBNull is the same singleton as DBNull.Value, the marker that DataRow.IsNull
        ''' tests for. After this assignment, IsD8Null returns True until some other value is
        ''' written to the same column.
        ''' </summary>
        Public Sub SetD8Null()
            Me(Me.tableSO.D8Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' On a row whose RowState is Deleted, reading the default version throws
        ''' DeletedRowInaccessibleException instead of returning a Boolean. Code that scans a table
        ''' which may hold deleted rows should check RowState before calling this.
        ''' </summary>
        Public Function IsD9Null() As Boolean
            Return Me.IsNull(Me.tableSO.D9Column)
        End Function
        
        ''' <summary>
        ''' If the D9 column has AllowDBNull set to False, this assignment throws
        ''' NoNullAllowedException instead of clearing the cell. The cell then keeps its previous
        ''' value.
        ''' </summary>
        Public Sub SetD9Null()
            Me(Me.tableSO.D9Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Only this one cell is tested. Example: a row loaded with D10 = 5 gives False here; after
        ''' SetD10Null it gives True, and the other D columns keep whatever they held.
        ''' </summary>
        Public Function IsD10Null() As Boolean
            Return Me.IsNull(Me.tableSO.D10Column)
        End Function
        
        ''' <summary>
        ''' On an Unchanged row attached to a table, this write changes RowState to Modified, so
        ''' GetChanges and an adapter Update pick the row up. The value from before the write stays
        ''' readable through DataRowVersion.Original until AcceptChanges is called.
        ''' </summary>
        Public Sub SetD10Null()
            Me(Me.tableSO.D10Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD11Null() As Boolean
            Return Me.IsNull(Me.tableSO.D11Column)
        End Function
        
        ''' <summary>
        ''' The write raises the table's ColumnChanging and ColumnChanged events for D11. A
        ''' ColumnChanging handler can replace e.ProposedValue or throw; if it throws, the cell is
        ''' not cleared.
        ''' </summary>
        Public Sub SetD11Null()
            Me(Me.tableSO.D11Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A value of zero or an empty string is not null, so this returns False for both. Only a
        ''' DBNull cell returns True.
        ''' </summary>
        Public Function IsD12Null() As Boolean
            Return Me.IsNull(Me.tableSO.D12Column)
        End Function
        
        ''' <summary>
        ''' On a row created by NewRow and not yet added to its table, the write leaves RowState as
        ''' Detached. It only sets the value that Rows.Add will later carry into the table.
        ''' </summary>
        Public Sub SetD12Null()
            Me(Me.tableSO.D12Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' After SetD13Null on an attached row, RejectChanges brings back the value D13 held at the
        ''' last AcceptChanges. Example: 7, then SetD13Null, then RejectChanges gives 7 again, and
        ''' this returns False.
        ''' </summary>
        Public Function IsD13Null() As Boolean
            Return Me.IsNull(Me.tableSO.D13Column)
        End Function
        
        ''' <summary>
        ''' Without BeginEdit, each Set call raises RowChanging and RowChanged by itself. To clear
        ''' D13 together with other columns as one change, wrap the calls in BeginEdit and EndEdit;
        ''' those row events are then raised once, at EndEdit.
        ''' </summary>
        Public Sub SetD13Null()
            Me(Me.tableSO.D13Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD14Null() As Boolean
            Return Me.IsNull(Me.tableSO.D14Column)
        End Function
        
        Public Sub SetD14Null()
            Me(Me.tableSO.D14Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The column object comes from the tableSO field each time, not from a column name.
        ''' Renaming the column's ColumnName therefore does not affect this check, as long as that
        ''' field still returns the same column object.
        ''' </summary>
        Public Function IsD15Null() As Boolean
            Return Me.IsNull(Me.tableSO.D15Column)
        End Function
        
        ''' <summary>
        ''' If D15 is marked ReadOnly, this write can throw ReadOnlyException instead of storing
        ''' DBNull.
        ''' </summary>
        Public Sub SetD15Null()
            Me(Me.tableSO.D15Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD16Null() As Boolean
            Return Me.IsNull(Me.tableSO.D16Column)
        End Function
        
        Public Sub SetD16Null()
            Me(Me.tableSO.D16Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' An Is check never changes the row: it causes no events, no change to RowState and no new
        ''' version, so it is fine to call repeatedly while reading.
        ''' </summary>
        Public Function IsD17Null() As Boolean
            Return Me.IsNull(Me.tableSO.D17Column)
        End Function
        
        Public Sub SetD17Null()
            Me(Me.tableSO.D17Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD18Null() As Boolean
            Return Me.IsNull(Me.tableSO.D18Column)
        End Function
        
        Public Sub SetD18Null()
            Me(Me.tableSO.D18Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD19Null() As Boolean
            Return Me.IsNull(Me.tableSO.D19Column)
        End Function
        
        ''' <summary>
        ''' Each Set sub writes exactly one column. Clearing the whole run from D8 to D20 takes
        ''' thirteen separate calls, one per column, with one change event pair for each.
        ''' </summary>
        Public Sub SetD19Null()
            Me(Me.tableSO.D19Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsD20Null() As Boolean
            Return Me.IsNull(Me.tableSO.D20Column)
        End Function
        
        Public Sub SetD20Null()
            Me(Me.tableSO.D20Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Revenue is checked on its own. No helper here links it to WeightedRevenue, so a row can
        ''' have a null Revenue and a non-null WeightedRevenue at the same time.
        ''' </summary>
        Public Function IsRevenueNull() As Boolean
            Return Me.IsNull(Me.tableSO.RevenueColumn)
        End Function
        
        ''' <summary>
        ''' Clearing Revenue does not recompute or clear WeightedRevenue. Code that needs both null
        ''' must call both Set subs.
        ''' </summary>
        Public Sub SetRevenueNull()
            Me(Me.tableSO.RevenueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsWeightedRevenueNull() As Boolean
            Return Me.IsNull(Me.tableSO.WeightedRevenueColumn)
        End Function
        
        Public Sub SetWeightedRevenueNull()
            Me(Me.tableSO.WeightedRevenueColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The booking week, month, quarter and year columns have separate null flags. This check
        ''' says nothing about BookingDate or the matching ...String columns.
        ''' </summary>
        Public Function IsBookingWeekNull() As Boolean
            Return Me.IsNull(Me.tableSO.BookingWeekColumn)
        End Function
        
        ''' <summary>
        ''' Only BookingWeek is written. BookingDate and the BookingMonth, BookingQuarter and
        ''' BookingYear columns keep their values.
        ''' </summary>
        Public Sub SetBookingWeekNull()
            Me(Me.tableSO.BookingWeekColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBookingMonthNull() As Boolean
            Return Me.IsNull(Me.tableSO.BookingMonthColumn)
        End Function
        
        Public Sub SetBookingMonthNull()
            Me(Me.tableSO.BookingMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBookingQuarterNull() As Boolean
            Return Me.IsNull(Me.tableSO.BookingQuarterColumn)
        End Function
        
        Public Sub SetBookingQuarterNull()
            Me(Me.tableSO.BookingQuarterColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' BookingYear gets its own check. A non-null BookingDate does not make this return False,
        ''' and a null BookingDate does not make it return True.
        ''' </summary>
        Public Function IsBookingYearNull() As Boolean
            Return Me.IsNull(Me.tableSO.BookingYearColumn)
        End Function
        
        Public Sub SetBookingYearNull()
            Me(Me.tableSO.BookingYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Test this before using AgeInDays in arithmetic. A DBNull cell cannot be converted to a
        ''' number, while 0 is a stored value and returns False here.
        ''' </summary>
        Public Function IsAgeInDaysNull() As Boolean
            Return Me.IsNull(Me.tableSO.AgeInDaysColumn)
        End Function
        
        Public Sub SetAgeInDaysNull()
            Me(Me.tableSO.AgeInDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' An empty string stored in UserName is a value, so this returns False for "". Only DBNull
        ''' returns True, so callers that treat blanks as missing must also test for an empty
        ''' string.
        ''' </summary>
        Public Function IsUserNameNull() As Boolean
            Return Me.IsNull(Me.tableSO.UserNameColumn)
        End Function
        
        Public Sub SetUserNameNull()
            Me(Me.tableSO.UserNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUserCompanyNull() As Boolean
            Return Me.IsNull(Me.tableSO.UserCompanyColumn)
        End Function
        
        Public Sub SetUserCompanyNull()
            Me(Me.tableSO.UserCompanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' UserEmail is tested alone. A row can have a null UserEmail while UserName, UserCompany
        ''' or UserPhone still hold text.
        ''' </summary>
        Public Function IsUserEmailNull() As Boolean
            Return Me.IsNull(Me.tableSO.UserEmailColumn)
        End Function
        
        Public Sub SetUserEmailNull()
            Me(Me.tableSO.UserEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableSO.UserIDColumn)
        End Function
        
        ''' <summary>
        ''' Clearing UserID does not clear the other User columns. Each column in that group needs
        ''' its own Set call.
        ''' </summary>
        Public Sub SetUserIDNull()
            Me(Me.tableSO.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUserPhoneNull() As Boolean
            Return Me.IsNull(Me.tableSO.UserPhoneColumn)
        End Function
        
        Public Sub SetUserPhoneNull()
            Me(Me.tableSO.UserPhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' PastDueString is a column of its own. Whether it is null does not depend on any date
        ''' column, because this helper reads only that one cell.
        ''' </summary>
        Public Function IsPastDueStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.PastDueStringColumn)
        End Function
        
        Public Sub SetPastDueStringNull()
            Me(Me.tableSO.PastDueStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' DateTime is a value type, so check this before casting the cell to DateTime. Casting a
        ''' DBNull cell throws InvalidCastException.
        ''' </summary>
        Public Function IsDateTimeCreatedNull() As Boolean
            Return Me.IsNull(Me.tableSO.DateTimeCreatedColumn)
        End Function
        
        Public Sub SetDateTimeCreatedNull()
            Me(Me.tableSO.DateTimeCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' DateTimeModified is kept apart from DateTimeCreated. Clearing or checking one never
        ''' touches the other.
        ''' </summary>
        Public Function IsDateTimeModifiedNull() As Boolean
            Return Me.IsNull(Me.tableSO.DateTimeModifiedColumn)
        End Function
        
        Public Sub SetDateTimeModifiedNull()
            Me(Me.tableSO.DateTimeModifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesOwnerNull() As Boolean
            Return Me.IsNull(Me.tableSO.SalesOwnerColumn)
        End Function
        
        Public Sub SetSalesOwnerNull()
            Me(Me.tableSO.SalesOwnerColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' RatingString has its own flag. It is separate from the numbered Rating columns, the
        ''' RatingValue columns and the single RatingValue column further down.
        ''' </summary>
        Public Function IsRatingStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.RatingStringColumn)
        End Function
        
        Public Sub SetRatingStringNull()
            Me(Me.tableSO.RatingStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpactStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpactStringColumn)
        End Function
        
        Public Sub SetSolutionImpactStringNull()
            Me(Me.tableSO.SolutionImpactStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpactStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpactStringColumn)
        End Function
        
        Public Sub SetSalesImpactStringNull()
            Me(Me.tableSO.SalesImpactStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The column accessor is spelled PostionStringColumn, and PositionCompetitiveString
        ''' further down is spelled differently. Code that builds member names as strings must match
        ''' each spelling exactly.
        ''' </summary>
        Public Function IsPostionStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.PostionStringColumn)
        End Function
        
        Public Sub SetPostionStringNull()
            Me(Me.tableSO.PostionStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The Competitive string columns pair up with SolutionImpactString, SalesImpactString and
        ''' the position strings only by name. Each one is read here from its own column.
        ''' </summary>
        Public Function IsSolutionImpactCompetitiveStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpactCompetitiveStringColumn)
        End Function
        
        Public Sub SetSolutionImpactCompetitiveStringNull()
            Me(Me.tableSO.SolutionImpactCompetitiveStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpactCompetitiveStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpactCompetitiveStringColumn)
        End Function
        
        Public Sub SetSalesImpactCompetitiveStringNull()
            Me(Me.tableSO.SalesImpactCompetitiveStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPositionCompetitiveStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.PositionCompetitiveStringColumn)
        End Function
        
        Public Sub SetPositionCompetitiveStringNull()
            Me(Me.tableSO.PositionCompetitiveStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAdvantageStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.AdvantageStringColumn)
        End Function
        
        Public Sub SetAdvantageStringNull()
            Me(Me.tableSO.AdvantageStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsWatchStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.WatchStringColumn)
        End Function
        
        Public Sub SetWatchStringNull()
            Me(Me.tableSO.WatchStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Product is tested on its own, with the same DBNull rule as the other helpers. An empty
        ''' string still counts as present.
        ''' </summary>
        Public Function IsProductNull() As Boolean
            Return Me.IsNull(Me.tableSO.ProductColumn)
        End Function
        
        Public Sub SetProductNull()
            Me(Me.tableSO.ProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' BookingDate has its own flag. Its null state is independent of the derived-looking
        ''' BookingWeek, BookingMonth, BookingQuarter and BookingYear columns, which have their own
        ''' checks above.
        ''' </summary>
        Public Function IsBookingDateNull() As Boolean
            Return Me.IsNull(Me.tableSO.BookingDateColumn)
        End Function
        
        Public Sub SetBookingDateNull()
            Me(Me.tableSO.BookingDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Quantity, Discount and Price are separate cells. A Quantity of 0 returns False here, and
        ''' nothing in this class derives Price from Quantity or Discount.
        ''' </summary>
        Public Function IsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableSO.QuantityColumn)
        End Function
        
        Public Sub SetQuantityNull()
            Me(Me.tableSO.QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDiscountNull() As Boolean
            Return Me.IsNull(Me.tableSO.DiscountColumn)
        End Function
        
        Public Sub SetDiscountNull()
            Me(Me.tableSO.DiscountColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me.tableSO.PriceColumn)
        End Function
        
        ''' <summary>
        ''' Clearing Price leaves Quantity and Discount as they are. A product of them computed
        ''' elsewhere must itself handle a null Price.
        ''' </summary>
        Public Sub SetPriceNull()
            Me(Me.tableSO.PriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStageNull() As Boolean
            Return Me.IsNull(Me.tableSO.StageColumn)
        End Function
        
        Public Sub SetStageNull()
            Me(Me.tableSO.StageColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Probability and ProbabilityValue are independent columns. This reads only Probability,
        ''' so a row can have one null and the other set.
        ''' </summary>
        Public Function IsProbabilityNull() As Boolean
            Return Me.IsNull(Me.tableSO.ProbabilityColumn)
        End Function
        
        Public Sub SetProbabilityNull()
            Me(Me.tableSO.ProbabilityColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsProbabilityValueNull() As Boolean
            Return Me.IsNull(Me.tableSO.ProbabilityValueColumn)
        End Function
        
        Public Sub SetProbabilityValueNull()
            Me(Me.tableSO.ProbabilityValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Territory and Type follow the same one-cell rule. A DBNull check here does not look at
        ''' any other column.
        ''' </summary>
        Public Function IsTerritoryNull() As Boolean
            Return Me.IsNull(Me.tableSO.TerritoryColumn)
        End Function
        
        Public Sub SetTerritoryNull()
            Me(Me.tableSO.TerritoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableSO.TypeColumn)
        End Function
        
        Public Sub SetTypeNull()
            Me(Me.tableSO.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The BookWeekString, BookMonthString, BookQuarterString and BookYearString columns are
        ''' separate from the numeric BookingWeek, BookingMonth, BookingQuarter and BookingYear
        ''' columns. Clearing one kind leaves the other untouched.
        ''' </summary>
        Public Function IsBookWeekStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.BookWeekStringColumn)
        End Function
        
        Public Sub SetBookWeekStringNull()
            Me(Me.tableSO.BookWeekStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBookMonthStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.BookMonthStringColumn)
        End Function
        
        Public Sub SetBookMonthStringNull()
            Me(Me.tableSO.BookMonthStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBookQuarterStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.BookQuarterStringColumn)
        End Function
        
        Public Sub SetBookQuarterStringNull()
            Me(Me.tableSO.BookQuarterStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBookYearStringNull() As Boolean
            Return Me.IsNull(Me.tableSO.BookYearStringColumn)
        End Function
        
        Public Sub SetBookYearStringNull()
            Me(Me.tableSO.BookYearStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The numbered RatingValue helpers run from 1 to 4, while the numbered Rating helpers
        ''' below run from 1 to 5. A loop over indexes 1 to 5 finds no RatingValue5 helper here.
        ''' </summary>
        Public Function IsRatingValue1Null() As Boolean
            Return Me.IsNull(Me.tableSO.RatingValue1Column)
        End Function
        
        Public Sub SetRatingValue1Null()
            Me(Me.tableSO.RatingValue1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRatingValue2Null() As Boolean
            Return Me.IsNull(Me.tableSO.RatingValue2Column)
        End Function
        
        Public Sub SetRatingValue2Null()
            Me(Me.tableSO.RatingValue2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRatingValue3Null() As Boolean
            Return Me.IsNull(Me.tableSO.RatingValue3Column)
        End Function
        
        Public Sub SetRatingValue3Null()
            Me(Me.tableSO.RatingValue3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRatingValue4Null() As Boolean
            Return Me.IsNull(Me.tableSO.RatingValue4Column)
        End Function
        
        Public Sub SetRatingValue4Null()
            Me(Me.tableSO.RatingValue4Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Rating1 to Rating5 are tested one cell at a time. Checking whether a whole set of
        ''' ratings is empty means calling all five Is functions.
        ''' </summary>
        Public Function IsRating1Null() As Boolean
            Return Me.IsNull(Me.tableSO.Rating1Column)
        End Function
        
        Public Sub SetRating1Null()
            Me(Me.tableSO.Rating1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRating2Null() As Boolean
            Return Me.IsNull(Me.tableSO.Rating2Column)
        End Function
        
        Public Sub SetRating2Null()
            Me(Me.tableSO.Rating2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRating3Null() As Boolean
            Return Me.IsNull(Me.tableSO.Rating3Column)
        End Function
        
        Public Sub SetRating3Null()
            Me(Me.tableSO.Rating3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRating4Null() As Boolean
            Return Me.IsNull(Me.tableSO.Rating4Column)
        End Function
        
        Public Sub SetRating4Null()
            Me(Me.tableSO.Rating4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRating5Null() As Boolean
            Return Me.IsNull(Me.tableSO.Rating5Column)
        End Function
        
        Public Sub SetRating5Null()
            Me(Me.tableSO.Rating5Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The SalesImpactValue columns numbered 1 to 5 are separate from SalesImpact1 to
        ''' SalesImpact5. Clearing one series does not clear the other.
        ''' </summary>
        Public Function IsSalesImpactValue1Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpactValue1Column)
        End Function
        
        Public Sub SetSalesImpactValue1Null()
            Me(Me.tableSO.SalesImpactValue1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpactValue2Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpactValue2Column)
        End Function
        
        Public Sub SetSalesImpactValue2Null()
            Me(Me.tableSO.SalesImpactValue2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpactValue3Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpactValue3Column)
        End Function
        
        Public Sub SetSalesImpactValue3Null()
            Me(Me.tableSO.SalesImpactValue3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpactValue4Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpactValue4Column)
        End Function
        
        Public Sub SetSalesImpactValue4Null()
            Me(Me.tableSO.SalesImpactValue4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpactValue5Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpactValue5Column)
        End Function
        
        Public Sub SetSalesImpactValue5Null()
            Me(Me.tableSO.SalesImpactValue5Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' SalesImpact1 has its own null flag, apart from SalesImpactValue1 and from the unnumbered
        ''' SalesImpactValue column.
        ''' </summary>
        Public Function IsSalesImpact1Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpact1Column)
        End Function
        
        Public Sub SetSalesImpact1Null()
            Me(Me.tableSO.SalesImpact1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpact2Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpact2Column)
        End Function
        
        Public Sub SetSalesImpact2Null()
            Me(Me.tableSO.SalesImpact2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpact3Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpact3Column)
        End Function
        
        Public Sub SetSalesImpact3Null()
            Me(Me.tableSO.SalesImpact3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpact4Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpact4Column)
        End Function
        
        Public Sub SetSalesImpact4Null()
            Me(Me.tableSO.SalesImpact4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpact5Null() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpact5Column)
        End Function
        
        Public Sub SetSalesImpact5Null()
            Me(Me.tableSO.SalesImpact5Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The SolutionImpactValue and SolutionImpact series mirror the sales series: five value
        ''' columns and five plain columns, each with its own pair of helpers.
        ''' </summary>
        Public Function IsSolutionImpactValue1Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpactValue1Column)
        End Function
        
        Public Sub SetSolutionImpactValue1Null()
            Me(Me.tableSO.SolutionImpactValue1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpactValue2Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpactValue2Column)
        End Function
        
        Public Sub SetSolutionImpactValue2Null()
            Me(Me.tableSO.SolutionImpactValue2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpactValue3Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpactValue3Column)
        End Function
        
        Public Sub SetSolutionImpactValue3Null()
            Me(Me.tableSO.SolutionImpactValue3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpactValue4Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpactValue4Column)
        End Function
        
        Public Sub SetSolutionImpactValue4Null()
            Me(Me.tableSO.SolutionImpactValue4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpactValue5Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpactValue5Column)
        End Function
        
        Public Sub SetSolutionImpactValue5Null()
            Me(Me.tableSO.SolutionImpactValue5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpact1Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpact1Column)
        End Function
        
        Public Sub SetSolutionImpact1Null()
            Me(Me.tableSO.SolutionImpact1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpact2Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpact2Column)
        End Function
        
        Public Sub SetSolutionImpact2Null()
            Me(Me.tableSO.SolutionImpact2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpact3Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpact3Column)
        End Function
        
        Public Sub SetSolutionImpact3Null()
            Me(Me.tableSO.SolutionImpact3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpact4Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpact4Column)
        End Function
        
        Public Sub SetSolutionImpact4Null()
            Me(Me.tableSO.SolutionImpact4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSolutionImpact5Null() As Boolean
            Return Me.IsNull(Me.tableSO.SolutionImpact5Column)
        End Function
        
        Public Sub SetSolutionImpact5Null()
            Me(Me.tableSO.SolutionImpact5Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The Comp-prefixed series repeat the sales and solution impact layout as separate
        ''' columns. Clearing SalesImpactValue1 does not clear CompSalesImpactValue1.
        ''' </summary>
        Public Function IsCompSalesImpactValue1Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpactValue1Column)
        End Function
        
        Public Sub SetCompSalesImpactValue1Null()
            Me(Me.tableSO.CompSalesImpactValue1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSalesImpactValue2Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpactValue2Column)
        End Function
        
        Public Sub SetCompSalesImpactValue2Null()
            Me(Me.tableSO.CompSalesImpactValue2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSalesImpactValue3Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpactValue3Column)
        End Function
        
        Public Sub SetCompSalesImpactValue3Null()
            Me(Me.tableSO.CompSalesImpactValue3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSalesImpactValue4Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpactValue4Column)
        End Function
        
        Public Sub SetCompSalesImpactValue4Null()
            Me(Me.tableSO.CompSalesImpactValue4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSalesImpactValue5Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpactValue5Column)
        End Function
        
        Public Sub SetCompSalesImpactValue5Null()
            Me(Me.tableSO.CompSalesImpactValue5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSalesImpact1Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpact1Column)
        End Function
        
        Public Sub SetCompSalesImpact1Null()
            Me(Me.tableSO.CompSalesImpact1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSalesImpact2Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpact2Column)
        End Function
        
        Public Sub SetCompSalesImpact2Null()
            Me(Me.tableSO.CompSalesImpact2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSalesImpact3Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpact3Column)
        End Function
        
        Public Sub SetCompSalesImpact3Null()
            Me(Me.tableSO.CompSalesImpact3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSalesImpact4Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpact4Column)
        End Function
        
        Public Sub SetCompSalesImpact4Null()
            Me(Me.tableSO.CompSalesImpact4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSalesImpact5Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSalesImpact5Column)
        End Function
        
        Public Sub SetCompSalesImpact5Null()
            Me(Me.tableSO.CompSalesImpact5Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' CompSolutionImpactValue1 to 5 and CompSolutionImpact1 to 5 each have their own flag.
        ''' Resetting the whole competitive solution block takes ten Set calls.
        ''' </summary>
        Public Function IsCompSolutionImpactValue1Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpactValue1Column)
        End Function
        
        Public Sub SetCompSolutionImpactValue1Null()
            Me(Me.tableSO.CompSolutionImpactValue1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSolutionImpactValue2Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpactValue2Column)
        End Function
        
        Public Sub SetCompSolutionImpactValue2Null()
            Me(Me.tableSO.CompSolutionImpactValue2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSolutionImpactValue3Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpactValue3Column)
        End Function
        
        Public Sub SetCompSolutionImpactValue3Null()
            Me(Me.tableSO.CompSolutionImpactValue3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSolutionImpactValue4Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpactValue4Column)
        End Function
        
        Public Sub SetCompSolutionImpactValue4Null()
            Me(Me.tableSO.CompSolutionImpactValue4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSolutionImpactValue5Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpactValue5Column)
        End Function
        
        Public Sub SetCompSolutionImpactValue5Null()
            Me(Me.tableSO.CompSolutionImpactValue5Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSolutionImpact1Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpact1Column)
        End Function
        
        Public Sub SetCompSolutionImpact1Null()
            Me(Me.tableSO.CompSolutionImpact1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSolutionImpact2Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpact2Column)
        End Function
        
        Public Sub SetCompSolutionImpact2Null()
            Me(Me.tableSO.CompSolutionImpact2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSolutionImpact3Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpact3Column)
        End Function
        
        Public Sub SetCompSolutionImpact3Null()
            Me(Me.tableSO.CompSolutionImpact3Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSolutionImpact4Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpact4Column)
        End Function
        
        Public Sub SetCompSolutionImpact4Null()
            Me(Me.tableSO.CompSolutionImpact4Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCompSolutionImpact5Null() As Boolean
            Return Me.IsNull(Me.tableSO.CompSolutionImpact5Column)
        End Function
        
        ''' <summary>
        ''' Like every Set sub here, this write goes through the row indexer. It is therefore
        ''' subject to the column's AllowDBNull setting, to any ColumnChanging handler, and to the
        ''' rule that a deleted row cannot be written.
        ''' </summary>
        Public Sub SetCompSolutionImpact5Null()
            Me(Me.tableSO.CompSolutionImpact5Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' RatingValue, with no number, is a column of its own. Its null state is independent of
        ''' RatingValue1 to RatingValue4, so clearing those four leaves this check unchanged.
        ''' </summary>
        Public Function IsRatingValueNull() As Boolean
            Return Me.IsNull(Me.tableSO.RatingValueColumn)
        End Function
        
        Public Sub SetRatingValueNull()
            Me(Me.tableSO.RatingValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSalesImpactValueNull() As Boolean
            Return Me.IsNull(Me.tableSO.SalesImpactValueColumn)
        End Function
        
        ''' <summary>
        ''' Clearing SalesImpactValue does not clear the numbered SalesImpactValue1 to 5 columns,
        ''' and clearing those does not affect this one.
        ''' </summary>
        Public Sub SetSalesImpactValueNull()
            Me(Me.tableSO.SalesImpactValueColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
