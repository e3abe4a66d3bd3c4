''' <summary>
''' The outer body of datasetReport and the members of its tables that the other pieces lack:
''' constructors, InitClass, the SO and XO tables, Count, the row events, the column properties of
''' SO, the column fields and properties of XO, XO's indexer and AddXORow, and SORowChangeEvent.
''' </summary>
Partial Public Class datasetReport
    Inherits Global.System.Data.DataSet

    Private tableSO As SODataTable

    Private tableXO As XODataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Public ReadOnly Property SO() As SODataTable
        Get
            Return Me.tableSO
        End Get
    End Property

    Public ReadOnly Property XO() As XODataTable
        Get
            Return Me.tableXO
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "datasetReport"
        Me.Namespace = "http://tempuri.org/datasetReport.xsd"
        Me.tableSO = New SODataTable
        MyBase.Tables.Add(Me.tableSO)
        Me.tableXO = New XODataTable
        MyBase.Tables.Add(Me.tableXO)
    End Sub

    Partial Public Class SODataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "SO"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property RecordNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecordNumber
            End Get
        End Property

        Friend ReadOnly Property DateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateCreated
            End Get
        End Property

        Friend ReadOnly Property LastModifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastModified
            End Get
        End Property

        Friend ReadOnly Property DateClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateClosed
            End Get
        End Property

        Friend ReadOnly Property D1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD1
            End Get
        End Property

        Friend ReadOnly Property D2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD2
            End Get
        End Property

        Friend ReadOnly Property D3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD3
            End Get
        End Property

        Friend ReadOnly Property D4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD4
            End Get
        End Property

        Friend ReadOnly Property D5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD5
            End Get
        End Property

        Friend ReadOnly Property D6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD6
            End Get
        End Property

        Friend ReadOnly Property D7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD7
            End Get
        End Property

        Friend ReadOnly Property D8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD8
            End Get
        End Property

        Friend ReadOnly Property D9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD9
            End Get
        End Property

        Friend ReadOnly Property D10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD10
            End Get
        End Property

        Friend ReadOnly Property D11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD11
            End Get
        End Property

        Friend ReadOnly Property D12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD12
            End Get
        End Property

        Friend ReadOnly Property D13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD13
            End Get
        End Property

        Friend ReadOnly Property D14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD14
            End Get
        End Property

        Friend ReadOnly Property D15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD15
            End Get
        End Property

        Friend ReadOnly Property D16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD16
            End Get
        End Property

        Friend ReadOnly Property D17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD17
            End Get
        End Property

        Friend ReadOnly Property D18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD18
            End Get
        End Property

        Friend ReadOnly Property D19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD19
            End Get
        End Property

        Friend ReadOnly Property D20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD20
            End Get
        End Property

        Friend ReadOnly Property RevenueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevenue
            End Get
        End Property

        Friend ReadOnly Property WeightedRevenueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeightedRevenue
            End Get
        End Property

        Friend ReadOnly Property BookingWeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookingWeek
            End Get
        End Property

        Friend ReadOnly Property BookingMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookingMonth
            End Get
        End Property

        Friend ReadOnly Property BookingQuarterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookingQuarter
            End Get
        End Property

        Friend ReadOnly Property BookingYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookingYear
            End Get
        End Property

        Friend ReadOnly Property AgeInDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgeInDays
            End Get
        End Property

        Friend ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property

        Friend ReadOnly Property UserCompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserCompany
            End Get
        End Property

        Friend ReadOnly Property UserEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserEmail
            End Get
        End Property

        Friend ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property

        Friend ReadOnly Property UserPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserPhone
            End Get
        End Property

        Friend ReadOnly Property PastDueStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPastDueString
            End Get
        End Property

        Friend ReadOnly Property DateTimeCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTimeCreated
            End Get
        End Property

        Friend ReadOnly Property DateTimeModifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTimeModified
            End Get
        End Property

        Friend ReadOnly Property SalesOwnerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOwner
            End Get
        End Property

        Friend ReadOnly Property RatingStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatingString
            End Get
        End Property

        Friend ReadOnly Property SolutionImpactStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpactString
            End Get
        End Property

        Friend ReadOnly Property SalesImpactStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpactString
            End Get
        End Property

        Friend ReadOnly Property PostionStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostionString
            End Get
        End Property

        Friend ReadOnly Property SolutionImpactCompetitiveStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpactCompetitiveString
            End Get
        End Property

        Friend ReadOnly Property SalesImpactCompetitiveStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpactCompetitiveString
            End Get
        End Property

        Friend ReadOnly Property PositionCompetitiveStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPositionCompetitiveString
            End Get
        End Property

        Friend ReadOnly Property AdvantageStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdvantageString
            End Get
        End Property

        Friend ReadOnly Property WatchStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWatchString
            End Get
        End Property

        Friend ReadOnly Property ProductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct
            End Get
        End Property

        Friend ReadOnly Property BookingDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookingDate
            End Get
        End Property

        Friend ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantity
            End Get
        End Property

        Friend ReadOnly Property DiscountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscount
            End Get
        End Property

        Friend ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property

        Friend ReadOnly Property StageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStage
            End Get
        End Property

        Friend ReadOnly Property ProbabilityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProbability
            End Get
        End Property

        Friend ReadOnly Property ProbabilityValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProbabilityValue
            End Get
        End Property

        Friend ReadOnly Property TerritoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerritory
            End Get
        End Property

        Friend ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Friend ReadOnly Property AgeStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgeString
            End Get
        End Property

        Friend ReadOnly Property BookWeekStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookWeekString
            End Get
        End Property

        Friend ReadOnly Property BookMonthStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookMonthString
            End Get
        End Property

        Friend ReadOnly Property BookQuarterStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookQuarterString
            End Get
        End Property

        Friend ReadOnly Property BookYearStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookYearString
            End Get
        End Property

        Friend ReadOnly Property RatingValue1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatingValue1
            End Get
        End Property

        Friend ReadOnly Property RatingValue2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatingValue2
            End Get
        End Property

        Friend ReadOnly Property RatingValue3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatingValue3
            End Get
        End Property

        Friend ReadOnly Property RatingValue4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatingValue4
            End Get
        End Property

        Friend ReadOnly Property RatingValue5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatingValue5
            End Get
        End Property

        Friend ReadOnly Property Rating1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRating1
            End Get
        End Property

        Friend ReadOnly Property Rating2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRating2
            End Get
        End Property

        Friend ReadOnly Property Rating3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRating3
            End Get
        End Property

        Friend ReadOnly Property Rating4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRating4
            End Get
        End Property

        Friend ReadOnly Property Rating5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRating5
            End Get
        End Property

        Friend ReadOnly Property SalesImpactValue1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpactValue1
            End Get
        End Property

        Friend ReadOnly Property SalesImpactValue2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpactValue2
            End Get
        End Property

        Friend ReadOnly Property SalesImpactValue3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpactValue3
            End Get
        End Property

        Friend ReadOnly Property SalesImpactValue4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpactValue4
            End Get
        End Property

        Friend ReadOnly Property SalesImpactValue5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpactValue5
            End Get
        End Property

        Friend ReadOnly Property SalesImpact1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpact1
            End Get
        End Property

        Friend ReadOnly Property SalesImpact2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpact2
            End Get
        End Property

        Friend ReadOnly Property SalesImpact3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpact3
            End Get
        End Property

        Friend ReadOnly Property SalesImpact4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpact4
            End Get
        End Property

        Friend ReadOnly Property SalesImpact5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpact5
            End Get
        End Property

        Friend ReadOnly Property SolutionImpactValue1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpactValue1
            End Get
        End Property

        Friend ReadOnly Property SolutionImpactValue2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpactValue2
            End Get
        End Property

        Friend ReadOnly Property SolutionImpactValue3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpactValue3
            End Get
        End Property

        Friend ReadOnly Property SolutionImpactValue4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpactValue4
            End Get
        End Property

        Friend ReadOnly Property SolutionImpactValue5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpactValue5
            End Get
        End Property

        Friend ReadOnly Property SolutionImpact1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpact1
            End Get
        End Property

        Friend ReadOnly Property SolutionImpact2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpact2
            End Get
        End Property

        Friend ReadOnly Property SolutionImpact3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpact3
            End Get
        End Property

        Friend ReadOnly Property SolutionImpact4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpact4
            End Get
        End Property

        Friend ReadOnly Property SolutionImpact5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpact5
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpactValue1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpactValue1
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpactValue2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpactValue2
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpactValue3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpactValue3
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpactValue4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpactValue4
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpactValue5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpactValue5
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpact1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpact1
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpact2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpact2
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpact3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpact3
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpact4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpact4
            End Get
        End Property

        Friend ReadOnly Property CompSalesImpact5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSalesImpact5
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpactValue1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpactValue1
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpactValue2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpactValue2
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpactValue3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpactValue3
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpactValue4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpactValue4
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpactValue5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpactValue5
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpact1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpact1
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpact2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpact2
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpact3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpact3
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpact4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpact4
            End Get
        End Property

        Friend ReadOnly Property CompSolutionImpact5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompSolutionImpact5
            End Get
        End Property

        Friend ReadOnly Property RatingValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatingValue
            End Get
        End Property

        Friend ReadOnly Property SalesImpactValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpactValue
            End Get
        End Property

        Friend ReadOnly Property SolutionImpactValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpactValue
            End Get
        End Property

        Friend ReadOnly Property PositionValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPositionValue
            End Get
        End Property

        Friend ReadOnly Property SolutionImpactCompetitiveValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionImpactCompetitiveValue
            End Get
        End Property

        Friend ReadOnly Property SalesImpactCompetitiveValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesImpactCompetitiveValue
            End Get
        End Property

        Friend ReadOnly Property PositionCompetitiveValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPositionCompetitiveValue
            End Get
        End Property

        Friend ReadOnly Property PastDueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPastDue
            End Get
        End Property

        Friend ReadOnly Property WatchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWatch
            End Get
        End Property

        Friend ReadOnly Property GroupLabelStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupLabelString
            End Get
        End Property

        Friend ReadOnly Property GroupSortStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupSortString
            End Get
        End Property

        Friend ReadOnly Property StateStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateString
            End Get
        End Property

        Friend ReadOnly Property CompanyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyName
            End Get
        End Property

        Friend ReadOnly Property JournalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJournal
            End Get
        End Property

        Friend ReadOnly Property ContactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContact
            End Get
        End Property

        Friend ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property

        Friend ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone
            End Get
        End Property

        Friend ReadOnly Property Address_CompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress_Complete
            End Get
        End Property

        Public Event SORowChanging As SORowChangeEventHandler

        Public Event SORowChanged As SORowChangeEventHandler

        Public Event SORowDeleting As SORowChangeEventHandler

        Public Event SORowDeleted As SORowChangeEventHandler
    End Class

    Partial Public Class XODataTable
        Inherits Global.System.Data.DataTable

        Private columnL1 As Global.System.Data.DataColumn
        Private columnL2 As Global.System.Data.DataColumn
        Private columnL3 As Global.System.Data.DataColumn
        Private columnL4 As Global.System.Data.DataColumn
        Private columnL5 As Global.System.Data.DataColumn
        Private columnL6 As Global.System.Data.DataColumn
        Private columnL7 As Global.System.Data.DataColumn
        Private columnL8 As Global.System.Data.DataColumn
        Private columnL9 As Global.System.Data.DataColumn
        Private columnL10 As Global.System.Data.DataColumn
        Private columnL11 As Global.System.Data.DataColumn
        Private columnL12 As Global.System.Data.DataColumn
        Private columnL13 As Global.System.Data.DataColumn
        Private columnL14 As Global.System.Data.DataColumn
        Private columnL15 As Global.System.Data.DataColumn
        Private columnL16 As Global.System.Data.DataColumn
        Private columnL17 As Global.System.Data.DataColumn
        Private columnL18 As Global.System.Data.DataColumn
        Private columnL19 As Global.System.Data.DataColumn
        Private columnL20 As Global.System.Data.DataColumn
        Private columnL21_Revenue As Global.System.Data.DataColumn
        Private columnL22_Weighted_Revenue As Global.System.Data.DataColumn
        Private columnL23_Booking_Week As Global.System.Data.DataColumn
        Private columnL24_Booking_Month As Global.System.Data.DataColumn
        Private columnL25_Booking_Quarter As Global.System.Data.DataColumn
        Private columnL26_Booking_Year As Global.System.Data.DataColumn
        Private columnL27_Age_In_Days As Global.System.Data.DataColumn
        Private columnL28_User_Name As Global.System.Data.DataColumn
        Private columnL29_User_Company As Global.System.Data.DataColumn
        Private columnL30_User_Identification As Global.System.Data.DataColumn
        Private columnL31_User_Email As Global.System.Data.DataColumn
        Private columnL32_User_Phone As Global.System.Data.DataColumn
        Private columnL33_Past_Due As Global.System.Data.DataColumn
        Private columnL34_Date_Time_Created As Global.System.Data.DataColumn
        Private columnL35_Date_Time_Modified As Global.System.Data.DataColumn
        Private columnL36_SalesOwner As Global.System.Data.DataColumn
        Private columnL37_Rating As Global.System.Data.DataColumn
        Private columnL38_Solution_Impact As Global.System.Data.DataColumn
        Private columnL39_Sales_Impact As Global.System.Data.DataColumn
        Private columnL40_Position As Global.System.Data.DataColumn
        Private columnL41_Comp_Solution_Impact As Global.System.Data.DataColumn
        Private columnL42_Comp_Sales_Impact As Global.System.Data.DataColumn
        Private columnL43_Comp_Position As Global.System.Data.DataColumn
        Private columnL44_Advantage As Global.System.Data.DataColumn
        Private columnL45_Watch As Global.System.Data.DataColumn
        Private columnL46_Product As Global.System.Data.DataColumn
        Private columnL47_Booking_Date As Global.System.Data.DataColumn
        Private columnL48_Quantity As Global.System.Data.DataColumn
        Private columnL49_Discount As Global.System.Data.DataColumn
        Private columnL50_Price As Global.System.Data.DataColumn
        Private columnL51_Stage As Global.System.Data.DataColumn
        Private columnL52_Probability As Global.System.Data.DataColumn
        Private columnL53_Territory As Global.System.Data.DataColumn
        Private columnL54_Type As Global.System.Data.DataColumn
        Private columnL55_State As Global.System.Data.DataColumn
        Private columnBigDealsString As Global.System.Data.DataColumn
        Private columnBigDealsValue As Global.System.Data.DataColumn
        Private columnOrphanDaysString As Global.System.Data.DataColumn
        Private columnOrphanDaysValue As Global.System.Data.DataColumn
        Private columnSeniorDaysString As Global.System.Data.DataColumn
        Private columnSeniorDaysValue As Global.System.Data.DataColumn
        Private columnReportName As Global.System.Data.DataColumn
        Private columnGroupedByString As Global.System.Data.DataColumn
        Private columnFilteredByString As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel1 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel2 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel3 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel4 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel5 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel6 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel7 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel8 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel9 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel10 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel11 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel12 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel13 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel14 As Global.System.Data.DataColumn
        Private columnSalesAnalysisLabel15 As Global.System.Data.DataColumn
        Private columnJournal1Name As Global.System.Data.DataColumn
        Private columnJournal2Name As Global.System.Data.DataColumn
        Private columnFY_BookingMonthString As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "XO"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property L1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL1
            End Get
        End Property

        Friend ReadOnly Property L2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL2
            End Get
        End Property

        Friend ReadOnly Property L3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL3
            End Get
        End Property

        Friend ReadOnly Property L4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL4
            End Get
        End Property

        Friend ReadOnly Property L5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL5
            End Get
        End Property

        Friend ReadOnly Property L6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL6
            End Get
        End Property

        Friend ReadOnly Property L7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL7
            End Get
        End Property

        Friend ReadOnly Property L8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL8
            End Get
        End Property

        Friend ReadOnly Property L9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL9
            End Get
        End Property

        Friend ReadOnly Property L10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL10
            End Get
        End Property

        Friend ReadOnly Property L11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL11
            End Get
        End Property

        Friend ReadOnly Property L12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL12
            End Get
        End Property

        Friend ReadOnly Property L13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL13
            End Get
        End Property

        Friend ReadOnly Property L14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL14
            End Get
        End Property

        Friend ReadOnly Property L15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL15
            End Get
        End Property

        Friend ReadOnly Property L16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL16
            End Get
        End Property

        Friend ReadOnly Property L17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL17
            End Get
        End Property

        Friend ReadOnly Property L18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL18
            End Get
        End Property

        Friend ReadOnly Property L19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL19
            End Get
        End Property

        Friend ReadOnly Property L20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL20
            End Get
        End Property

        Friend ReadOnly Property L21_RevenueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL21_Revenue
            End Get
        End Property

        Friend ReadOnly Property L22_Weighted_RevenueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL22_Weighted_Revenue
            End Get
        End Property

        Friend ReadOnly Property L23_Booking_WeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL23_Booking_Week
            End Get
        End Property

        Friend ReadOnly Property L24_Booking_MonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL24_Booking_Month
            End Get
        End Property

        Friend ReadOnly Property L25_Booking_QuarterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL25_Booking_Quarter
            End Get
        End Property

        Friend ReadOnly Property L26_Booking_YearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL26_Booking_Year
            End Get
        End Property

        Friend ReadOnly Property L27_Age_In_DaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL27_Age_In_Days
            End Get
        End Property

        Friend ReadOnly Property L28_User_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL28_User_Name
            End Get
        End Property

        Friend ReadOnly Property L29_User_CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL29_User_Company
            End Get
        End Property

        Friend ReadOnly Property L30_User_IdentificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL30_User_Identification
            End Get
        End Property

        Friend ReadOnly Property L31_User_EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL31_User_Email
            End Get
        End Property

        Friend ReadOnly Property L32_User_PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL32_User_Phone
            End Get
        End Property

        Friend ReadOnly Property L33_Past_DueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL33_Past_Due
            End Get
        End Property

        Friend ReadOnly Property L34_Date_Time_CreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL34_Date_Time_Created
            End Get
        End Property

        Friend ReadOnly Property L35_Date_Time_ModifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL35_Date_Time_Modified
            End Get
        End Property

        Friend ReadOnly Property L36_SalesOwnerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL36_SalesOwner
            End Get
        End Property

        Friend ReadOnly Property L37_RatingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL37_Rating
            End Get
        End Property

        Friend ReadOnly Property L38_Solution_ImpactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL38_Solution_Impact
            End Get
        End Property

        Friend ReadOnly Property L39_Sales_ImpactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL39_Sales_Impact
            End Get
        End Property

        Friend ReadOnly Property L40_PositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL40_Position
            End Get
        End Property

        Friend ReadOnly Property L41_Comp_Solution_ImpactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL41_Comp_Solution_Impact
            End Get
        End Property

        Friend ReadOnly Property L42_Comp_Sales_ImpactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL42_Comp_Sales_Impact
            End Get
        End Property

        Friend ReadOnly Property L43_Comp_PositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL43_Comp_Position
            End Get
        End Property

        Friend ReadOnly Property L44_AdvantageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL44_Advantage
            End Get
        End Property

        Friend ReadOnly Property L45_WatchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL45_Watch
            End Get
        End Property

        Friend ReadOnly Property L46_ProductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL46_Product
            End Get
        End Property

        Friend ReadOnly Property L47_Booking_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL47_Booking_Date
            End Get
        End Property

        Friend ReadOnly Property L48_QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL48_Quantity
            End Get
        End Property

        Friend ReadOnly Property L49_DiscountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL49_Discount
            End Get
        End Property

        Friend ReadOnly Property L50_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL50_Price
            End Get
        End Property

        Friend ReadOnly Property L51_StageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL51_Stage
            End Get
        End Property

        Friend ReadOnly Property L52_ProbabilityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL52_Probability
            End Get
        End Property

        Friend ReadOnly Property L53_TerritoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL53_Territory
            End Get
        End Property

        Friend ReadOnly Property L54_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL54_Type
            End Get
        End Property

        Friend ReadOnly Property L55_StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL55_State
            End Get
        End Property

        Friend ReadOnly Property BigDealsStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBigDealsString
            End Get
        End Property

        Friend ReadOnly Property BigDealsValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBigDealsValue
            End Get
        End Property

        Friend ReadOnly Property OrphanDaysStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrphanDaysString
            End Get
        End Property

        Friend ReadOnly Property OrphanDaysValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrphanDaysValue
            End Get
        End Property

        Friend ReadOnly Property SeniorDaysStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeniorDaysString
            End Get
        End Property

        Friend ReadOnly Property SeniorDaysValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeniorDaysValue
            End Get
        End Property

        Friend ReadOnly Property ReportNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportName
            End Get
        End Property

        Friend ReadOnly Property GroupedByStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupedByString
            End Get
        End Property

        Friend ReadOnly Property FilteredByStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFilteredByString
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel1
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel2
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel3
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel4
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel5
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel6
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel7
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel8
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel9
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel10
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel11
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel12
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel13
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel14
            End Get
        End Property

        Friend ReadOnly Property SalesAnalysisLabel15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesAnalysisLabel15
            End Get
        End Property

        Friend ReadOnly Property Journal1NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJournal1Name
            End Get
        End Property

        Friend ReadOnly Property Journal2NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJournal2Name
            End Get
        End Property

        Friend ReadOnly Property FY_BookingMonthStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFY_BookingMonthString
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As XORow
            Get
                Return CType(Me.Rows(index),XORow)
            End Get
        End Property

        Public Sub AddXORow(ByVal row As XORow)
            Me.Rows.Add(row)
        End Sub

        Public Event XORowChanging As XORowChangeEventHandler

        Public Event XORowChanged As XORowChangeEventHandler

        Public Event XORowDeleting As XORowChangeEventHandler

        Public Event XORowDeleted As XORowChangeEventHandler
    End Class

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class SORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As SORow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SORow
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
End Class
