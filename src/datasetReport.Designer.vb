Partial Public Class datasetReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SODataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnRecordNumber As Global.System.Data.DataColumn
        
        Private columnDateCreated As Global.System.Data.DataColumn
        
        Private columnLastModified As Global.System.Data.DataColumn
        
        Private columnDateClosed As Global.System.Data.DataColumn
        
        Private columnD1 As Global.System.Data.DataColumn
        
        Private columnD2 As Global.System.Data.DataColumn
        
        Private columnD3 As Global.System.Data.DataColumn
        
        Private columnD4 As Global.System.Data.DataColumn
        
        Private columnD5 As Global.System.Data.DataColumn
        
        Private columnD6 As Global.System.Data.DataColumn
        
        Private columnD7 As Global.System.Data.DataColumn
        
        Private columnD8 As Global.System.Data.DataColumn
        
        Private columnD9 As Global.System.Data.DataColumn
        
        Private columnD10 As Global.System.Data.DataColumn
        
        Private columnD11 As Global.System.Data.DataColumn
        
        Private columnD12 As Global.System.Data.DataColumn
        
        Private columnD13 As Global.System.Data.DataColumn
        
        Private columnD14 As Global.System.Data.DataColumn
        
        Private columnD15 As Global.System.Data.DataColumn
        
        Private columnD16 As Global.System.Data.DataColumn
        
        Private columnD17 As Global.System.Data.DataColumn
        
        Private columnD18 As Global.System.Data.DataColumn
        
        Private columnD19 As Global.System.Data.DataColumn
        
        Private columnD20 As Global.System.Data.DataColumn
        
        Private columnRevenue As Global.System.Data.DataColumn
        
        Private columnWeightedRevenue As Global.System.Data.DataColumn
        
        Private columnBookingWeek As Global.System.Data.DataColumn
        
        Private columnBookingMonth As Global.System.Data.DataColumn
        
        Private columnBookingQuarter As Global.System.Data.DataColumn
        
        Private columnBookingYear As Global.System.Data.DataColumn
        
        Private columnAgeInDays As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnUserCompany As Global.System.Data.DataColumn
        
        Private columnUserEmail As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnUserPhone As Global.System.Data.DataColumn
        
        Private columnPastDueString As Global.System.Data.DataColumn
        
        Private columnDateTimeCreated As Global.System.Data.DataColumn
        
        Private columnDateTimeModified As Global.System.Data.DataColumn
        
        Private columnSalesOwner As Global.System.Data.DataColumn
        
        Private columnRatingString As Global.System.Data.DataColumn
        
        Private columnSolutionImpactString As Global.System.Data.DataColumn
        
        Private columnSalesImpactString As Global.System.Data.DataColumn
        
        Private columnPostionString As Global.System.Data.DataColumn
        
        Private columnSolutionImpactCompetitiveString As Global.System.Data.DataColumn
        
        Private columnSalesImpactCompetitiveString As Global.System.Data.DataColumn
        
        Private columnPositionCompetitiveString As Global.System.Data.DataColumn
        
        Private columnAdvantageString As Global.System.Data.DataColumn
        
        Private columnWatchString As Global.System.Data.DataColumn
        
        Private columnProduct As Global.System.Data.DataColumn
        
        Private columnBookingDate As Global.System.Data.DataColumn
        
        Private columnQuantity As Global.System.Data.DataColumn
        
        Private columnDiscount As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnStage As Global.System.Data.DataColumn
        
        Private columnProbability As Global.System.Data.DataColumn
        
        Private columnProbabilityValue As Global.System.Data.DataColumn
        
        Private columnTerritory As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnAgeString As Global.System.Data.DataColumn
        
        Private columnBookWeekString As Global.System.Data.DataColumn
        
        Private columnBookMonthString As Global.System.Data.DataColumn
        
        Private columnBookQuarterString As Global.System.Data.DataColumn
        
        Private columnBookYearString As Global.System.Data.DataColumn
        
        Private columnRatingValue1 As Global.System.Data.DataColumn
        
        Private columnRatingValue2 As Global.System.Data.DataColumn
        
        Private columnRatingValue3 As Global.System.Data.DataColumn
        
        Private columnRatingValue4 As Global.System.Data.DataColumn
        
        Private columnRatingValue5 As Global.System.Data.DataColumn
        
        Private columnRating1 As Global.System.Data.DataColumn
        
        Private columnRating2 As Global.System.Data.DataColumn
        
        Private columnRating3 As Global.System.Data.DataColumn
        
        Private columnRating4 As Global.System.Data.DataColumn
        
        Private columnRating5 As Global.System.Data.DataColumn
        
        Private columnSalesImpactValue1 As Global.System.Data.DataColumn
        
        Private columnSalesImpactValue2 As Global.System.Data.DataColumn
        
        Private columnSalesImpactValue3 As Global.System.Data.DataColumn
        
        Private columnSalesImpactValue4 As Global.System.Data.DataColumn
        
        Private columnSalesImpactValue5 As Global.System.Data.DataColumn
        
        Private columnSalesImpact1 As Global.System.Data.DataColumn
        
        Private columnSalesImpact2 As Global.System.Data.DataColumn
        
        Private columnSalesImpact3 As Global.System.Data.DataColumn
        
        Private columnSalesImpact4 As Global.System.Data.DataColumn
        
        Private columnSalesImpact5 As Global.System.Data.DataColumn
        
        Private columnSolutionImpactValue1 As Global.System.Data.DataColumn
        
        Private columnSolutionImpactValue2 As Global.System.Data.DataColumn
        
        Private columnSolutionImpactValue3 As Global.System.Data.DataColumn
        
        Private columnSolutionImpactValue4 As Global.System.Data.DataColumn
        
        Private columnSolutionImpactValue5 As Global.System.Data.DataColumn
        
        Private columnSolutionImpact1 As Global.System.Data.DataColumn
        
        Private columnSolutionImpact2 As Global.System.Data.DataColumn
        
        Private columnSolutionImpact3 As Global.System.Data.DataColumn
        
        Private columnSolutionImpact4 As Global.System.Data.DataColumn
        
        Private columnSolutionImpact5 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpactValue1 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpactValue2 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpactValue3 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpactValue4 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpactValue5 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpact1 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpact2 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpact3 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpact4 As Global.System.Data.DataColumn
        
        Private columnCompSalesImpact5 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpactValue1 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpactValue2 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpactValue3 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpactValue4 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpactValue5 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpact1 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpact2 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpact3 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpact4 As Global.System.Data.DataColumn
        
        Private columnCompSolutionImpact5 As Global.System.Data.DataColumn
        
        Private columnRatingValue As Global.System.Data.DataColumn
        
        Private columnSalesImpactValue As Global.System.Data.DataColumn
        
        Private columnSolutionImpactValue As Global.System.Data.DataColumn
        
        Private columnPositionValue As Global.System.Data.DataColumn
        
        Private columnSolutionImpactCompetitiveValue As Global.System.Data.DataColumn
        
        Private columnSalesImpactCompetitiveValue As Global.System.Data.DataColumn
        
        Private columnPositionCompetitiveValue As Global.System.Data.DataColumn
        
        Private columnPastDue As Global.System.Data.DataColumn
        
        Private columnWatch As Global.System.Data.DataColumn
        
        Private columnGroupLabelString As Global.System.Data.DataColumn
        
        Private columnGroupSortString As Global.System.Data.DataColumn
        
        Private columnStateString As Global.System.Data.DataColumn
        
        Private columnCompanyName As Global.System.Data.DataColumn
        
        Private columnJournal As Global.System.Data.DataColumn
        
        Private columnContact As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnAddress_Complete As Global.System.Data.DataColumn
        
        Private columnAddress_Line1 As Global.System.Data.DataColumn
        
        Private columnAddress_Line2 As Global.System.Data.DataColumn
        
        Private columnAddress_City As Global.System.Data.DataColumn
        
        Private columnAddress_State_Province As Global.System.Data.DataColumn
        
        Private columnAddress_Postal_Code As Global.System.Data.DataColumn
        
        Private columnAddress_Country As Global.System.Data.DataColumn
        
        Private columnTitleRole As Global.System.Data.DataColumn
        
        Private columnSalesCycleDays As Global.System.Data.DataColumn
        
        Private columnSalesCycleDaysString As Global.System.Data.DataColumn
        
        Private columnActive As Global.System.Data.DataColumn
        
        Private columnActiveString As Global.System.Data.DataColumn
        
        Private columnDateClosedString As Global.System.Data.DataColumn
        
        Private columnJournal1 As Global.System.Data.DataColumn
        
        Private columnJournal2 As Global.System.Data.DataColumn
        
        Private columnFY_BookingMonth As Global.System.Data.DataColumn
        
        Private columnFY_BookingQuarter As Global.System.Data.DataColumn
        
        Private columnFY_BookingMonthString As Global.System.Data.DataColumn
        
        Private columnFY_BookingQuarterString As Global.System.Data.DataColumn
        
        Private columnFY_ClosedMonth As Global.System.Data.DataColumn
        
        Private columnFY_ClosedQuarter As Global.System.Data.DataColumn
        
        Private columnFY_ClosedMonthString As Global.System.Data.DataColumn
        
        Private columnFY_ClosedQuarterString As Global.System.Data.DataColumn
        
        Friend ReadOnly Property Address_Line1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress_Line1
            End Get
        End Property
        
        Friend ReadOnly Property Address_Line2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress_Line2
            End Get
        End Property
        
        Friend ReadOnly Property Address_CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress_City
            End Get
        End Property
        
        Friend ReadOnly Property Address_State_ProvinceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress_State_Province
            End Get
        End Property
        
        Friend ReadOnly Property Address_Postal_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress_Postal_Code
            End Get
        End Property
        
        Friend ReadOnly Property Address_CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress_Country
            End Get
        End Property
        
        Friend ReadOnly Property TitleRoleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitleRole
            End Get
        End Property
        
        Friend ReadOnly Property SalesCycleDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesCycleDays
            End Get
        End Property
        
        Friend ReadOnly Property SalesCycleDaysStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesCycleDaysString
            End Get
        End Property
        
        Friend ReadOnly Property ActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActive
            End Get
        End Property
        
        Friend ReadOnly Property ActiveStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActiveString
            End Get
        End Property
        
        Friend ReadOnly Property DateClosedStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateClosedString
            End Get
        End Property
        
        Friend ReadOnly Property Journal1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJournal1
            End Get
        End Property
        
        Friend ReadOnly Property Journal2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJournal2
            End Get
        End Property
        
        Friend ReadOnly Property FY_BookingMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFY_BookingMonth
            End Get
        End Property
        
        Friend ReadOnly Property FY_BookingQuarterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFY_BookingQuarter
            End Get
        End Property
        
        Friend ReadOnly Property FY_BookingMonthStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFY_BookingMonthString
            End Get
        End Property
        
        Friend ReadOnly Property FY_BookingQuarterStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFY_BookingQuarterString
            End Get
        End Property
        
        Friend ReadOnly Property FY_ClosedMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFY_ClosedMonth
            End Get
        End Property
        
        Friend ReadOnly Property FY_ClosedQuarterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFY_ClosedQuarter
            End Get
        End Property
        
        Friend ReadOnly Property FY_ClosedMonthStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFY_ClosedMonthString
            End Get
        End Property
        
        Friend ReadOnly Property FY_ClosedQuarterStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFY_ClosedQuarterString
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As SORow
            Get
                Return CType(Me.Rows(index),SORow)
            End Get
        End Property
        
        Public Overloads Sub AddSORow(ByVal row As SORow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddSORow( _
                    ByVal RecordNumber As String,  _
                    ByVal DateCreated As Date,  _
                    ByVal LastModified As Date,  _
                    ByVal DateClosed As Date,  _
                    ByVal D1 As String,  _
                    ByVal D2 As String,  _
                    ByVal D3 As String,  _
                    ByVal D4 As String,  _
                    ByVal D5 As String,  _
                    ByVal D6 As String,  _
                    ByVal D7 As String,  _
                    ByVal D8 As String,  _
                    ByVal D9 As String,  _
                    ByVal D10 As String,  _
                    ByVal D11 As String,  _
                    ByVal D12 As String,  _
                    ByVal D13 As String,  _
                    ByVal D14 As String,  _
                    ByVal D15 As String,  _
                    ByVal D16 As String,  _
                    ByVal D17 As String,  _
                    ByVal D18 As String,  _
                    ByVal D19 As String,  _
                    ByVal D20 As String,  _
                    ByVal Revenue As Decimal,  _
                    ByVal WeightedRevenue As Decimal,  _
                    ByVal BookingWeek As Date,  _
                    ByVal BookingMonth As Date,  _
                    ByVal BookingQuarter As Date,  _
                    ByVal BookingYear As Date,  _
                    ByVal AgeInDays As Long,  _
                    ByVal UserName As String,  _
                    ByVal UserCompany As String,  _
                    ByVal UserEmail As String,  _
                    ByVal UserID As String,  _
                    ByVal UserPhone As String,  _
                    ByVal PastDueString As String,  _
                    ByVal DateTimeCreated As Date,  _
                    ByVal DateTimeModified As Date,  _
                    ByVal SalesOwner As String,  _
                    ByVal RatingString As String,  _
                    ByVal SolutionImpactString As String,  _
                    ByVal SalesImpactString As String,  _
                    ByVal PostionString As String,  _
                    ByVal SolutionImpactCompetitiveString As String,  _
                    ByVal SalesImpactCompetitiveString As String,  _
                    ByVal PositionCompetitiveString As String,  _
                    ByVal AdvantageString As String,  _
                    ByVal WatchString As String,  _
                    ByVal Product As String,  _
                    ByVal BookingDate As Date,  _
                    ByVal Quantity As Double,  _
                    ByVal Discount As Double,  _
                    ByVal Price As Decimal,  _
                    ByVal Stage As String,  _
                    ByVal Probability As String,  _
                    ByVal ProbabilityValue As Double,  _
                    ByVal Territory As String,  _
                    ByVal Type As String,  _
                    ByVal AgeString As String,  _
                    ByVal BookWeekString As String,  _
                    ByVal BookMonthString As String,  _
                    ByVal BookQuarterString As String,  _
                    ByVal BookYearString As String,  _
                    ByVal RatingValue1 As Long,  _
                    ByVal RatingValue2 As Long,  _
                    ByVal RatingValue3 As Long,  _
                    ByVal RatingValue4 As Long,  _
                    ByVal RatingValue5 As Long,  _
                    ByVal Rating1 As String,  _
                    ByVal Rating2 As String,  _
                    ByVal Rating3 As String,  _
                    ByVal Rating4 As String,  _
                    ByVal Rating5 As String,  _
                    ByVal SalesImpactValue1 As Long,  _
                    ByVal SalesImpactValue2 As Long,  _
                    ByVal SalesImpactValue3 As Long,  _
                    ByVal SalesImpactValue4 As Long,  _
                    ByVal SalesImpactValue5 As Long,  _
                    ByVal SalesImpact1 As String,  _
                    ByVal SalesImpact2 As String,  _
                    ByVal SalesImpact3 As String,  _
                    ByVal SalesImpact4 As String,  _
                    ByVal SalesImpact5 As String,  _
                    ByVal SolutionImpactValue1 As Long,  _
                    ByVal SolutionImpactValue2 As Long,  _
                    ByVal SolutionImpactValue3 As Long,  _
                    ByVal SolutionImpactValue4 As Long,  _
                    ByVal SolutionImpactValue5 As Long,  _
                    ByVal SolutionImpact1 As String,  _
                    ByVal SolutionImpact2 As String,  _
                    ByVal SolutionImpact3 As String,  _
                    ByVal SolutionImpact4 As String,  _
                    ByVal SolutionImpact5 As String,  _
                    ByVal CompSalesImpactValue1 As Long,  _
                    ByVal CompSalesImpactValue2 As Long,  _
                    ByVal CompSalesImpactValue3 As Long,  _
                    ByVal CompSalesImpactValue4 As Long,  _
                    ByVal CompSalesImpactValue5 As Long,  _
                    ByVal CompSalesImpact1 As String,  _
                    ByVal CompSalesImpact2 As String,  _
                    ByVal CompSalesImpact3 As String,  _
                    ByVal CompSalesImpact4 As String,  _
                    ByVal CompSalesImpact5 As String,  _
                    ByVal CompSolutionImpactValue1 As Long,  _
                    ByVal CompSolutionImpactValue2 As Long,  _
                    ByVal CompSolutionImpactValue3 As Long,  _
                    ByVal CompSolutionImpactValue4 As Long,  _
                    ByVal CompSolutionImpactValue5 As Long,  _
                    ByVal CompSolutionImpact1 As String,  _
                    ByVal CompSolutionImpact2 As String,  _
                    ByVal CompSolutionImpact3 As String,  _
                    ByVal CompSolutionImpact4 As String,  _
                    ByVal CompSolutionImpact5 As String,  _
                    ByVal RatingValue As Long,  _
                    ByVal SalesImpactValue As Long,  _
                    ByVal SolutionImpactValue As Long,  _
                    ByVal PositionValue As Long,  _
                    ByVal SolutionImpactCompetitiveValue As Long,  _
                    ByVal SalesImpactCompetitiveValue As Long,  _
                    ByVal PositionCompetitiveValue As Long,  _
                    ByVal PastDue As Boolean,  _
                    ByVal Watch As Boolean,  _
                    ByVal GroupLabelString As String,  _
                    ByVal GroupSortString As String,  _
                    ByVal StateString As String,  _
                    ByVal CompanyName As String,  _
                    ByVal Journal As String,  _
                    ByVal Contact As String,  _
                    ByVal Email As String,  _
                    ByVal Phone As String,  _
                    ByVal Address_Complete As String,  _
                    ByVal Address_Line1 As String,  _
                    ByVal Address_Line2 As String,  _
                    ByVal Address_City As String,  _
                    ByVal Address_State_Province As String,  _
                    ByVal Address_Postal_Code As String,  _
                    ByVal Address_Country As String,  _
                    ByVal TitleRole As String,  _
                    ByVal SalesCycleDays As Long,  _
                    ByVal SalesCycleDaysString As String,  _
                    ByVal Active As Boolean,  _
                    ByVal ActiveString As String,  _
                    ByVal DateClosedString As String,  _
                    ByVal Journal1 As String,  _
                    ByVal Journal2 As String,  _
                    ByVal FY_BookingMonth As String,  _
                    ByVal FY_BookingQuarter As String,  _
                    ByVal FY_BookingMonthString As String,  _
                    ByVal FY_BookingQuarterString As String,  _
                    ByVal FY_ClosedMonth As String,  _
                    ByVal FY_ClosedQuarter As String,  _
                    ByVal FY_ClosedMonthString As String,  _
                    ByVal FY_ClosedQuarterString As String) As SORow
            Dim rowSORow As SORow = CType(Me.NewRow,SORow)
            Dim columnValuesArray() As Object = New Object() {RecordNumber, DateCreated, LastModified, DateClosed, D1, D2, D3, D4, D5, D6, D7, D8, D9, D10, D11, D12, D13, D14, D15, D16, D17, D18, D19, D20, Revenue, WeightedRevenue, BookingWeek, BookingMonth, BookingQuarter, BookingYear, AgeInDays, UserName, UserCompany, UserEmail, UserID, UserPhone, PastDueString, DateTimeCreated, DateTimeModified, SalesOwner, RatingString, SolutionImpactString, SalesImpactString, PostionString, SolutionImpactCompetitiveString, SalesImpactCompetitiveString, PositionCompetitiveString, AdvantageString, WatchString, Product, BookingDate, Quantity, Discount, Price, Stage, Probability, ProbabilityValue, Territory, Type, AgeString, BookWeekString, BookMonthString, BookQuarterString, BookYearString, RatingValue1, RatingValue2, RatingValue3, RatingValue4, RatingValue5, Rating1, Rating2, Rating3, Rating4, Rating5, SalesImpactValue1, SalesImpactValue2, SalesImpactValue3, SalesImpactValue4, SalesImpactValue5, SalesImpact1, SalesImpact2, SalesImpact3, SalesImpact4, SalesImpact5, SolutionImpactValue1, SolutionImpactValue2, SolutionImpactValue3, SolutionImpactValue4, SolutionImpactValue5, SolutionImpact1, SolutionImpact2, SolutionImpact3, SolutionImpact4, SolutionImpact5, CompSalesImpactValue1, CompSalesImpactValue2, CompSalesImpactValue3, CompSalesImpactValue4, CompSalesImpactValue5, CompSalesImpact1, CompSalesImpact2, CompSalesImpact3, CompSalesImpact4, CompSalesImpact5, CompSolutionImpactValue1, CompSolutionImpactValue2, CompSolutionImpactValue3, CompSolutionImpactValue4, CompSolutionImpactValue5, CompSolutionImpact1, CompSolutionImpact2, CompSolutionImpact3, CompSolutionImpact4, CompSolutionImpact5, RatingValue, SalesImpactValue, SolutionImpactValue, PositionValue, SolutionImpactCompetitiveValue, SalesImpactCompetitiveValue, PositionCompetitiveValue, PastDue, Watch, GroupLabelString, GroupSortString, StateString, CompanyName, Journal, Contact, Email, Phone, Address_Complete, Address_Line1, Address_Line2, Address_City, Address_State_Province, Address_Postal_Code, Address_Country, TitleRole, SalesCycleDays, SalesCycleDaysString, Active, ActiveString, DateClosedString, Journal1, Journal2, FY_BookingMonth, FY_BookingQuarter, FY_BookingMonthString, FY_BookingQuarterString, FY_ClosedMonth, FY_ClosedQuarter, FY_ClosedMonthString, FY_ClosedQuarterString}
            rowSORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSORow)
            Return rowSORow
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SODataTable = CType(MyBase.Clone,SODataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SODataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnRecordNumber = MyBase.Columns("RecordNumber")
            Me.columnDateCreated = MyBase.Columns("DateCreated")
            Me.columnLastModified = MyBase.Columns("LastModified")
            Me.columnDateClosed = MyBase.Columns("DateClosed")
            Me.columnD1 = MyBase.Columns("D1")
            Me.columnD2 = MyBase.Columns("D2")
            Me.columnD3 = MyBase.Columns("D3")
            Me.columnD4 = MyBase.Columns("D4")
            Me.columnD5 = MyBase.Columns("D5")
            Me.columnD6 = MyBase.Columns("D6")
            Me.columnD7 = MyBase.Columns("D7")
            Me.columnD8 = MyBase.Columns("D8")
            Me.columnD9 = MyBase.Columns("D9")
            Me.columnD10 = MyBase.Columns("D10")
            Me.columnD11 = MyBase.Columns("D11")
            Me.columnD12 = MyBase.Columns("D12")
            Me.columnD13 = MyBase.Columns("D13")
            Me.columnD14 = MyBase.Columns("D14")
            Me.columnD15 = MyBase.Columns("D15")
            Me.columnD16 = MyBase.Columns("D16")
            Me.columnD17 = MyBase.Columns("D17")
            Me.columnD18 = MyBase.Columns("D18")
            Me.columnD19 = MyBase.Columns("D19")
            Me.columnD20 = MyBase.Columns("D20")
            Me.columnRevenue = MyBase.Columns("Revenue")
            Me.columnWeightedRevenue = MyBase.Columns("WeightedRevenue")
            Me.columnBookingWeek = MyBase.Columns("BookingWeek")
            Me.columnBookingMonth = MyBase.Columns("BookingMonth")
            Me.columnBookingQuarter = MyBase.Columns("BookingQuarter")
            Me.columnBookingYear = MyBase.Columns("BookingYear")
            Me.columnAgeInDays = MyBase.Columns("AgeInDays")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnUserCompany = MyBase.Columns("UserCompany")
            Me.columnUserEmail = MyBase.Columns("UserEmail")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnUserPhone = MyBase.Columns("UserPhone")
            Me.columnPastDueString = MyBase.Columns("PastDueString")
            Me.columnDateTimeCreated = MyBase.Columns("DateTimeCreated")
            Me.columnDateTimeModified = MyBase.Columns("DateTimeModified")
            Me.columnSalesOwner = MyBase.Columns("SalesOwner")
            Me.columnRatingString = MyBase.Columns("RatingString")
            Me.columnSolutionImpactString = MyBase.Columns("SolutionImpactString")
            Me.columnSalesImpactString = MyBase.Columns("SalesImpactString")
            Me.columnPostionString = MyBase.Columns("PostionString")
            Me.columnSolutionImpactCompetitiveString = MyBase.Columns("SolutionImpactCompetitiveString")
            Me.columnSalesImpactCompetitiveString = MyBase.Columns("SalesImpactCompetitiveString")
            Me.columnPositionCompetitiveString = MyBase.Columns("PositionCompetitiveString")
            Me.columnAdvantageString = MyBase.Columns("AdvantageString")
            Me.columnWatchString = MyBase.Columns("WatchString")
            Me.columnProduct = MyBase.Columns("Product")
            Me.columnBookingDate = MyBase.Columns("BookingDate")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnDiscount = MyBase.Columns("Discount")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnStage = MyBase.Columns("Stage")
            Me.columnProbability = MyBase.Columns("Probability")
            Me.columnProbabilityValue = MyBase.Columns("ProbabilityValue")
            Me.columnTerritory = MyBase.Columns("Territory")
            Me.columnType = MyBase.Columns("Type")
            Me.columnAgeString = MyBase.Columns("AgeString")
            Me.columnBookWeekString = MyBase.Columns("BookWeekString")
            Me.columnBookMonthString = MyBase.Columns("BookMonthString")
            Me.columnBookQuarterString = MyBase.Columns("BookQuarterString")
            Me.columnBookYearString = MyBase.Columns("BookYearString")
            Me.columnRatingValue1 = MyBase.Columns("RatingValue1")
            Me.columnRatingValue2 = MyBase.Columns("RatingValue2")
            Me.columnRatingValue3 = MyBase.Columns("RatingValue3")
            Me.columnRatingValue4 = MyBase.Columns("RatingValue4")
            Me.columnRatingValue5 = MyBase.Columns("RatingValue5")
            Me.columnRating1 = MyBase.Columns("Rating1")
            Me.columnRating2 = MyBase.Columns("Rating2")
            Me.columnRating3 = MyBase.Columns("Rating3")
            Me.columnRating4 = MyBase.Columns("Rating4")
            Me.columnRating5 = MyBase.Columns("Rating5")
            Me.columnSalesImpactValue1 = MyBase.Columns("SalesImpactValue1")
            Me.columnSalesImpactValue2 = MyBase.Columns("SalesImpactValue2")
            Me.columnSalesImpactValue3 = MyBase.Columns("SalesImpactValue3")
            Me.columnSalesImpactValue4 = MyBase.Columns("SalesImpactValue4")
            Me.columnSalesImpactValue5 = MyBase.Columns("SalesImpactValue5")
            Me.columnSalesImpact1 = MyBase.Columns("SalesImpact1")
            Me.columnSalesImpact2 = MyBase.Columns("SalesImpact2")
            Me.columnSalesImpact3 = MyBase.Columns("SalesImpact3")
            Me.columnSalesImpact4 = MyBase.Columns("SalesImpact4")
            Me.columnSalesImpact5 = MyBase.Columns("SalesImpact5")
            Me.columnSolutionImpactValue1 = MyBase.Columns("SolutionImpactValue1")
            Me.columnSolutionImpactValue2 = MyBase.Columns("SolutionImpactValue2")
            Me.columnSolutionImpactValue3 = MyBase.Columns("SolutionImpactValue3")
            Me.columnSolutionImpactValue4 = MyBase.Columns("SolutionImpactValue4")
            Me.columnSolutionImpactValue5 = MyBase.Columns("SolutionImpactValue5")
            Me.columnSolutionImpact1 = MyBase.Columns("SolutionImpact1")
            Me.columnSolutionImpact2 = MyBase.Columns("SolutionImpact2")
            Me.columnSolutionImpact3 = MyBase.Columns("SolutionImpact3")
            Me.columnSolutionImpact4 = MyBase.Columns("SolutionImpact4")
            Me.columnSolutionImpact5 = MyBase.Columns("SolutionImpact5")
            Me.columnCompSalesImpactValue1 = MyBase.Columns("CompSalesImpactValue1")
            Me.columnCompSalesImpactValue2 = MyBase.Columns("CompSalesImpactValue2")
            Me.columnCompSalesImpactValue3 = MyBase.Columns("CompSalesImpactValue3")
            Me.columnCompSalesImpactValue4 = MyBase.Columns("CompSalesImpactValue4")
            Me.columnCompSalesImpactValue5 = MyBase.Columns("CompSalesImpactValue5")
            Me.columnCompSalesImpact1 = MyBase.Columns("CompSalesImpact1")
            Me.columnCompSalesImpact2 = MyBase.Columns("CompSalesImpact2")
            Me.columnCompSalesImpact3 = MyBase.Columns("CompSalesImpact3")
            Me.columnCompSalesImpact4 = MyBase.Columns("CompSalesImpact4")
            Me.columnCompSalesImpact5 = MyBase.Columns("CompSalesImpact5")
            Me.columnCompSolutionImpactValue1 = MyBase.Columns("CompSolutionImpactValue1")
            Me.columnCompSolutionImpactValue2 = MyBase.Columns("CompSolutionImpactValue2")
            Me.columnCompSolutionImpactValue3 = MyBase.Columns("CompSolutionImpactValue3")
            Me.columnCompSolutionImpactValue4 = MyBase.Columns("CompSolutionImpactValue4")
            Me.columnCompSolutionImpactValue5 = MyBase.Columns("CompSolutionImpactValue5")
            Me.columnCompSolutionImpact1 = MyBase.Columns("CompSolutionImpact1")
            Me.columnCompSolutionImpact2 = MyBase.Columns("CompSolutionImpact2")
            Me.columnCompSolutionImpact3 = MyBase.Columns("CompSolutionImpact3")
            Me.columnCompSolutionImpact4 = MyBase.Columns("CompSolutionImpact4")
            Me.columnCompSolutionImpact5 = MyBase.Columns("CompSolutionImpact5")
            Me.columnRatingValue = MyBase.Columns("RatingValue")
            Me.columnSalesImpactValue = MyBase.Columns("SalesImpactValue")
            Me.columnSolutionImpactValue = MyBase.Columns("SolutionImpactValue")
            Me.columnPositionValue = MyBase.Columns("PositionValue")
            Me.columnSolutionImpactCompetitiveValue = MyBase.Columns("SolutionImpactCompetitiveValue")
            Me.columnSalesImpactCompetitiveValue = MyBase.Columns("SalesImpactCompetitiveValue")
            Me.columnPositionCompetitiveValue = MyBase.Columns("PositionCompetitiveValue")
            Me.columnPastDue = MyBase.Columns("PastDue")
            Me.columnWatch = MyBase.Columns("Watch")
            Me.columnGroupLabelString = MyBase.Columns("GroupLabelString")
            Me.columnGroupSortString = MyBase.Columns("GroupSortString")
            Me.columnStateString = MyBase.Columns("StateString")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnJournal = MyBase.Columns("Journal")
            Me.columnContact = MyBase.Columns("Contact")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnAddress_Complete = MyBase.Columns("Address_Complete")
            Me.columnAddress_Line1 = MyBase.Columns("Address_Line1")
            Me.columnAddress_Line2 = MyBase.Columns("Address_Line2")
            Me.columnAddress_City = MyBase.Columns("Address_City")
            Me.columnAddress_State_Province = MyBase.Columns("Address_State_Province")
            Me.columnAddress_Postal_Code = MyBase.Columns("Address_Postal_Code")
            Me.columnAddress_Country = MyBase.Columns("Address_Country")
            Me.columnTitleRole = MyBase.Columns("TitleRole")
            Me.columnSalesCycleDays = MyBase.Columns("SalesCycleDays")
            Me.columnSalesCycleDaysString = MyBase.Columns("SalesCycleDaysString")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnActiveString = MyBase.Columns("ActiveString")
            Me.columnDateClosedString = MyBase.Columns("DateClosedString")
            Me.columnJournal1 = MyBase.Columns("Journal1")
            Me.columnJournal2 = MyBase.Columns("Journal2")
            Me.columnFY_BookingMonth = MyBase.Columns("FY_BookingMonth")
            Me.columnFY_BookingQuarter = MyBase.Columns("FY_BookingQuarter")
            Me.columnFY_BookingMonthString = MyBase.Columns("FY_BookingMonthString")
            Me.columnFY_BookingQuarterString = MyBase.Columns("FY_BookingQuarterString")
            Me.columnFY_ClosedMonth = MyBase.Columns("FY_ClosedMonth")
            Me.columnFY_ClosedQuarter = MyBase.Columns("FY_ClosedQuarter")
            Me.columnFY_ClosedMonthString = MyBase.Columns("FY_ClosedMonthString")
            Me.columnFY_ClosedQuarterString = MyBase.Columns("FY_ClosedQuarterString")
        End Sub
        
    End Class
    
End Class
