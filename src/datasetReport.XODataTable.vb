' Defines a strongly typed report table with 82 columns and its row type, nested in a DataSet, so
' report data can be added with one call per row and read back through named properties. InitClass
' creates each column and keeps a reference to it in a field. InitVars points those same fields at
' the columns found by name, as Clone needs after the schema is copied. Rows are built through
' NewRowFromBuilder as XORow instances, which lets NewXORow, AddXORow and the typed row events
' cast them to XORow. AddXORow fills a row by position, so its value order must match the order in
' which InitClass adds columns; XORow keeps its owning table and reads each column through that
' table's column fields, turning a DBNull read into a StrongTypingException.
Partial Public Class datasetReport
    Inherits DataSet

    Partial Public Class XODataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Builds and adds a row in one call from 82 values given in the exact column order set up
        ''' by InitClass. Values are placed by position, not by name: index 0 is L1, 54 is
        ''' L55_State, 55 is BigDealsString, 56 is BigDealsValue, 58 is OrphanDaysValue, 60 is
        ''' SeniorDaysValue, 61 is ReportName, 64 to 78 are the fifteen labels and 81 is
        ''' FY_BookingMonthString. Inserting or reordering a column in InitClass without changing
        ''' this list shifts every later value into the wrong column, or makes the conversion fail
        ''' where a string lands in a Decimal or Int64 column.
        ''' </summary>
        Public Function AddXORow(ByVal L1 As String, ByVal L2 As String, ByVal L3 As String, ByVal L4 As String, ByVal L5 As String, ByVal L6 As String, ByVal L7 As String, ByVal L8 As String, ByVal L9 As String, ByVal L10 As String, ByVal L11 As String, ByVal L12 As String, ByVal L13 As String, ByVal L14 As String, ByVal L15 As String, ByVal L16 As String, ByVal L17 As String, ByVal L18 As String, ByVal L19 As String, ByVal L20 As String, ByVal L21_Revenue As String, ByVal L22_Weighted_Revenue As String, ByVal L23_Booking_Week As String, ByVal L24_Booking_Month As String, ByVal L25_Booking_Quarter As String, ByVal L26_Booking_Year As String, ByVal L27_Age_In_Days As String, ByVal L28_User_Name As String, ByVal L29_User_Company As String, ByVal L30_User_Identification As String, ByVal L31_User_Email As String, ByVal L32_User_Phone As String, ByVal L33_Past_Due As String, ByVal L34_Date_Time_Created As String, ByVal L35_Date_Time_Modified As String, ByVal L36_SalesOwner As String, ByVal L37_Rating As String, ByVal L38_Solution_Impact As String, ByVal L39_Sales_Impact As String, ByVal L40_Position As String, ByVal L41_Comp_Solution_Impact As String, ByVal L42_Comp_Sales_Impact As String, ByVal L43_Comp_Position As String, ByVal L44_Advantage As String, ByVal L45_Watch As String, ByVal L46_Product As String, ByVal L47_Booking_Date As String, ByVal L48_Quantity As String, ByVal L49_Discount As String, ByVal L50_Price As String, ByVal L51_Stage As String, ByVal L52_Probability As String, ByVal L53_Territory As String, ByVal L54_Type As String, ByVal L55_State As String, ByVal BigDealsString As String, ByVal BigDealsValue As Decimal, ByVal OrphanDaysString As String, ByVal OrphanDaysValue As Long, ByVal SeniorDaysString As String, ByVal SeniorDaysValue As Long, ByVal ReportName As String, ByVal GroupedByString As String, ByVal FilteredByString As String, ByVal SalesAnalysisLabel1 As String, ByVal SalesAnalysisLabel2 As String, ByVal SalesAnalysisLabel3 As String, ByVal SalesAnalysisLabel4 As String, ByVal SalesAnalysisLabel5 As String, ByVal SalesAnalysisLabel6 As String, ByVal SalesAnalysisLabel7 As String, ByVal SalesAnalysisLabel8 As String, ByVal SalesAnalysisLabel9 As String, ByVal SalesAnalysisLabel10 As String, ByVal SalesAnalysisLabel11 As String, ByVal SalesAnalysisLabel12 As String, ByVal SalesAnalysisLabel13 As String, ByVal SalesAnalysisLabel14 As String, ByVal SalesAnalysisLabel15 As String, ByVal Journal1Name As String, ByVal Journal2Name As String, ByVal FY_BookingMonthString As String) As XORow
            ' NewRow creates the row through NewRowFromBuilder, so this cast holds; the row is
            ' still detached and its columns hold their defaults, DBNull here, until ItemArray is
            ' set.
            Dim rowXORow As XORow = CType(Me.NewRow, XORow)
            ' Setting ItemArray assigns the values by ordinal. An array longer than the column
            ' count throws ArgumentException, and a value that cannot be converted to its column's
            ' type throws before the row is attached to the table.
            rowXORow.ItemArray = New Object() {L1, L2, L3, L4, L5, L6, L7, L8, L9, L10, L11, L12, L13, L14, L15, L16, L17, L18, L19, L20, L21_Revenue, L22_Weighted_Revenue, L23_Booking_Week, L24_Booking_Month, L25_Booking_Quarter, L26_Booking_Year, L27_Age_In_Days, L28_User_Name, L29_User_Company, L30_User_Identification, L31_User_Email, L32_User_Phone, L33_Past_Due, L34_Date_Time_Created, L35_Date_Time_Modified, L36_SalesOwner, L37_Rating, L38_Solution_Impact, L39_Sales_Impact, L40_Position, L41_Comp_Solution_Impact, L42_Comp_Sales_Impact, L43_Comp_Position, L44_Advantage, L45_Watch, L46_Product, L47_Booking_Date, L48_Quantity, L49_Discount, L50_Price, L51_Stage, L52_Probability, L53_Territory, L54_Type, L55_State, BigDealsString, BigDealsValue, OrphanDaysString, OrphanDaysValue, SeniorDaysString, SeniorDaysValue, ReportName, GroupedByString, FilteredByString, SalesAnalysisLabel1, SalesAnalysisLabel2, SalesAnalysisLabel3, SalesAnalysisLabel4, SalesAnalysisLabel5, SalesAnalysisLabel6, SalesAnalysisLabel7, SalesAnalysisLabel8, SalesAnalysisLabel9, SalesAnalysisLabel10, SalesAnalysisLabel11, SalesAnalysisLabel12, SalesAnalysisLabel13, SalesAnalysisLabel14, SalesAnalysisLabel15, Journal1Name, Journal2Name, FY_BookingMonthString}
            ' Attaching the row raises the changing and changed notifications with action Add,
            ' which the overrides below pass on as XORowChanging and XORowChanged.
            Me.Rows.Add(rowXORow)
            ' The returned row is the instance now held in Rows, so setting its properties later
            ' changes the table's data directly.
            Return rowXORow
        End Function

#Region "IEnumerable Support"
        ''' <summary>
        ''' Lets For Each run over the table itself; items come out typed as Object but are the
        ''' XORow instances in Rows, so callers cast each one.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

#End Region

        Public Overrides Function Clone() As DataTable
            ' The cast works because the base Clone builds its new object through CreateInstance;
            ' if that override returned a plain DataTable, this line would throw
            ' InvalidCastException.
            Dim cln As XODataTable = CType(MyBase.Clone, XODataTable)
            ' The clone has its own DataColumn objects, copied by name from this table's schema,
            ' and InitVars points the clone's column fields at them so typed access on the clone's
            ' rows uses the clone's columns.
            cln.InitVars()
            ' The clone has the same columns but no rows.
            Return cln
        End Function

        ''' <summary>
        ''' DataTable.Clone and Copy call this to make the empty instance, so returning XODataTable
        ''' keeps their results typed.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New XODataTable
        End Function

        ''' <summary>
        ''' Sets every column field to the column of the same name in Columns. The string indexer
        ''' returns Nothing for an absent name, so a column renamed in InitClass but not here leaves
        ''' its field Nothing, and the failure shows up later when a property uses that field, not
        ''' in this method.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnL1 = Me.Columns("L1")
            Me.columnL2 = Me.Columns("L2")
            Me.columnL3 = Me.Columns("L3")
            Me.columnL4 = Me.Columns("L4")
            Me.columnL5 = Me.Columns("L5")
            Me.columnL6 = Me.Columns("L6")
            Me.columnL7 = Me.Columns("L7")
            Me.columnL8 = Me.Columns("L8")
            Me.columnL9 = Me.Columns("L9")
            Me.columnL10 = Me.Columns("L10")
            Me.columnL11 = Me.Columns("L11")
            Me.columnL12 = Me.Columns("L12")
            Me.columnL13 = Me.Columns("L13")
            Me.columnL14 = Me.Columns("L14")
            Me.columnL15 = Me.Columns("L15")
            Me.columnL16 = Me.Columns("L16")
            Me.columnL17 = Me.Columns("L17")
            Me.columnL18 = Me.Columns("L18")
            Me.columnL19 = Me.Columns("L19")
            Me.columnL20 = Me.Columns("L20")
            Me.columnL21_Revenue = Me.Columns("L21_Revenue")
            Me.columnL22_Weighted_Revenue = Me.Columns("L22_Weighted_Revenue")
            Me.columnL23_Booking_Week = Me.Columns("L23_Booking_Week")
            Me.columnL24_Booking_Month = Me.Columns("L24_Booking_Month")
            Me.columnL25_Booking_Quarter = Me.Columns("L25_Booking_Quarter")
            Me.columnL26_Booking_Year = Me.Columns("L26_Booking_Year")
            Me.columnL27_Age_In_Days = Me.Columns("L27_Age_In_Days")
            Me.columnL28_User_Name = Me.Columns("L28_User_Name")
            Me.columnL29_User_Company = Me.Columns("L29_User_Company")
            Me.columnL30_User_Identification = Me.Columns("L30_User_Identification")
            Me.columnL31_User_Email = Me.Columns("L31_User_Email")
            Me.columnL32_User_Phone = Me.Columns("L32_User_Phone")
            Me.columnL33_Past_Due = Me.Columns("L33_Past_Due")
            Me.columnL34_Date_Time_Created = Me.Columns("L34_Date_Time_Created")
            Me.columnL35_Date_Time_Modified = Me.Columns("L35_Date_Time_Modified")
            Me.columnL36_SalesOwner = Me.Columns("L36_SalesOwner")
            Me.columnL37_Rating = Me.Columns("L37_Rating")
            Me.columnL38_Solution_Impact = Me.Columns("L38_Solution_Impact")
            Me.columnL39_Sales_Impact = Me.Columns("L39_Sales_Impact")
            Me.columnL40_Position = Me.Columns("L40_Position")
            Me.columnL41_Comp_Solution_Impact = Me.Columns("L41_Comp_Solution_Impact")
            Me.columnL42_Comp_Sales_Impact = Me.Columns("L42_Comp_Sales_Impact")
            Me.columnL43_Comp_Position = Me.Columns("L43_Comp_Position")
            Me.columnL44_Advantage = Me.Columns("L44_Advantage")
            Me.columnL45_Watch = Me.Columns("L45_Watch")
            Me.columnL46_Product = Me.Columns("L46_Product")
            Me.columnL47_Booking_Date = Me.Columns("L47_Booking_Date")
            Me.columnL48_Quantity = Me.Columns("L48_Quantity")
            Me.columnL49_Discount = Me.Columns("L49_Discount")
            Me.columnL50_Price = Me.Columns("L50_Price")
            Me.columnL51_Stage = Me.Columns("L51_Stage")
            Me.columnL52_Probability = Me.Columns("L52_Probability")
            Me.columnL53_Territory = Me.Columns("L53_Territory")
            Me.columnL54_Type = Me.Columns("L54_Type")
            Me.columnL55_State = Me.Columns("L55_State")
            ' These six names must match the names given to New DataColumn in InitClass, because
            ' each lookup uses only the name.
            Me.columnBigDealsString = Me.Columns("BigDealsString")
            Me.columnBigDealsValue = Me.Columns("BigDealsValue")
            Me.columnOrphanDaysString = Me.Columns("OrphanDaysString")
            Me.columnOrphanDaysValue = Me.Columns("OrphanDaysValue")
            Me.columnSeniorDaysString = Me.Columns("SeniorDaysString")
            Me.columnSeniorDaysValue = Me.Columns("SeniorDaysValue")
            Me.columnReportName = Me.Columns("ReportName")
            Me.columnGroupedByString = Me.Columns("GroupedByString")
            Me.columnFilteredByString = Me.Columns("FilteredByString")
            Me.columnSalesAnalysisLabel1 = Me.Columns("SalesAnalysisLabel1")
            Me.columnSalesAnalysisLabel2 = Me.Columns("SalesAnalysisLabel2")
            Me.columnSalesAnalysisLabel3 = Me.Columns("SalesAnalysisLabel3")
            Me.columnSalesAnalysisLabel4 = Me.Columns("SalesAnalysisLabel4")
            Me.columnSalesAnalysisLabel5 = Me.Columns("SalesAnalysisLabel5")
            Me.columnSalesAnalysisLabel6 = Me.Columns("SalesAnalysisLabel6")
            Me.columnSalesAnalysisLabel7 = Me.Columns("SalesAnalysisLabel7")
            Me.columnSalesAnalysisLabel8 = Me.Columns("SalesAnalysisLabel8")
            Me.columnSalesAnalysisLabel9 = Me.Columns("SalesAnalysisLabel9")
            Me.columnSalesAnalysisLabel10 = Me.Columns("SalesAnalysisLabel10")
            Me.columnSalesAnalysisLabel11 = Me.Columns("SalesAnalysisLabel11")
            Me.columnSalesAnalysisLabel12 = Me.Columns("SalesAnalysisLabel12")
            Me.columnSalesAnalysisLabel13 = Me.Columns("SalesAnalysisLabel13")
            Me.columnSalesAnalysisLabel14 = Me.Columns("SalesAnalysisLabel14")
            Me.columnSalesAnalysisLabel15 = Me.Columns("SalesAnalysisLabel15")
            Me.columnJournal1Name = Me.Columns("Journal1Name")
            Me.columnJournal2Name = Me.Columns("Journal2Name")
            Me.columnFY_BookingMonthString = Me.Columns("FY_BookingMonthString")
        End Sub

        ''' <summary>
        ''' Creates the 82 columns in a fixed order and stores each one in its field before adding
        ''' it, so ordinals run from 0 for L1 to 81 for FY_BookingMonthString. Each column has no
        ''' expression (Nothing) and uses MappingType.Element, so it holds stored values and
        ''' WriteXml writes it as a child element. Adding a name that Columns already holds throws
        ''' DuplicateNameException, so a second call on the same table fails at its first column.
        ''' </summary>
        Private Sub InitClass()
            ' L1 gets ordinal 0 here, which is why it comes first in AddXORow's value array.
            Me.columnL1 = New DataColumn("L1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL1)
            Me.columnL2 = New DataColumn("L2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL2)
            Me.columnL3 = New DataColumn("L3", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL3)
            Me.columnL4 = New DataColumn("L4", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL4)
            Me.columnL5 = New DataColumn("L5", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL5)
            Me.columnL6 = New DataColumn("L6", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL6)
            Me.columnL7 = New DataColumn("L7", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL7)
            Me.columnL8 = New DataColumn("L8", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL8)
            Me.columnL9 = New DataColumn("L9", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL9)
            Me.columnL10 = New DataColumn("L10", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL10)
            Me.columnL11 = New DataColumn("L11", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL11)
            Me.columnL12 = New DataColumn("L12", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL12)
            Me.columnL13 = New DataColumn("L13", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL13)
            Me.columnL14 = New DataColumn("L14", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL14)
            Me.columnL15 = New DataColumn("L15", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL15)
            Me.columnL16 = New DataColumn("L16", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL16)
            Me.columnL17 = New DataColumn("L17", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL17)
            Me.columnL18 = New DataColumn("L18", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL18)
            Me.columnL19 = New DataColumn("L19", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL19)
            Me.columnL20 = New DataColumn("L20", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL20)
            ' L21_Revenue, L27_Age_In_Days, L48_Quantity and the other columns from here to
            ' L55_State are String columns like L1 to L20, so sorting or comparing them through
            ' DataView or Select compares text: "100" orders before "9".
            Me.columnL21_Revenue = New DataColumn("L21_Revenue", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL21_Revenue)
            Me.columnL22_Weighted_Revenue = New DataColumn("L22_Weighted_Revenue", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL22_Weighted_Revenue)
            Me.columnL23_Booking_Week = New DataColumn("L23_Booking_Week", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL23_Booking_Week)
            Me.columnL24_Booking_Month = New DataColumn("L24_Booking_Month", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL24_Booking_Month)
            Me.columnL25_Booking_Quarter = New DataColumn("L25_Booking_Quarter", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL25_Booking_Quarter)
            Me.columnL26_Booking_Year = New DataColumn("L26_Booking_Year", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL26_Booking_Year)
            Me.columnL27_Age_In_Days = New DataColumn("L27_Age_In_Days", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL27_Age_In_Days)
            Me.columnL28_User_Name = New DataColumn("L28_User_Name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL28_User_Name)
            Me.columnL29_User_Company = New DataColumn("L29_User_Company", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL29_User_Company)
            Me.columnL30_User_Identification = New DataColumn("L30_User_Identification", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL30_User_Identification)
            Me.columnL31_User_Email = New DataColumn("L31_User_Email", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL31_User_Email)
            Me.columnL32_User_Phone = New DataColumn("L32_User_Phone", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL32_User_Phone)
            Me.columnL33_Past_Due = New DataColumn("L33_Past_Due", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL33_Past_Due)
            Me.columnL34_Date_Time_Created = New DataColumn("L34_Date_Time_Created", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL34_Date_Time_Created)
            Me.columnL35_Date_Time_Modified = New DataColumn("L35_Date_Time_Modified", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL35_Date_Time_Modified)
            Me.columnL36_SalesOwner = New DataColumn("L36_SalesOwner", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL36_SalesOwner)
            Me.columnL37_Rating = New DataColumn("L37_Rating", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL37_Rating)
            Me.columnL38_Solution_Impact = New DataColumn("L38_Solution_Impact", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL38_Solution_Impact)
            Me.columnL39_Sales_Impact = New DataColumn("L39_Sales_Impact", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL39_Sales_Impact)
            Me.columnL40_Position = New DataColumn("L40_Position", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL40_Position)
            Me.columnL41_Comp_Solution_Impact = New DataColumn("L41_Comp_Solution_Impact", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL41_Comp_Solution_Impact)
            Me.columnL42_Comp_Sales_Impact = New DataColumn("L42_Comp_Sales_Impact", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL42_Comp_Sales_Impact)
            Me.columnL43_Comp_Position = New DataColumn("L43_Comp_Position", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL43_Comp_Position)
            Me.columnL44_Advantage = New DataColumn("L44_Advantage", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL44_Advantage)
            Me.columnL45_Watch = New DataColumn("L45_Watch", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL45_Watch)
            Me.columnL46_Product = New DataColumn("L46_Product", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL46_Product)
            Me.columnL47_Booking_Date = New DataColumn("L47_Booking_Date", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL47_Booking_Date)
            Me.columnL48_Quantity = New DataColumn("L48_Quantity", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL48_Quantity)
            Me.columnL49_Discount = New DataColumn("L49_Discount", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL49_Discount)
            Me.columnL50_Price = New DataColumn("L50_Price", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL50_Price)
            Me.columnL51_Stage = New DataColumn("L51_Stage", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL51_Stage)
            Me.columnL52_Probability = New DataColumn("L52_Probability", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL52_Probability)
            Me.columnL53_Territory = New DataColumn("L53_Territory", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL53_Territory)
            Me.columnL54_Type = New DataColumn("L54_Type", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL54_Type)
            Me.columnL55_State = New DataColumn("L55_State", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnL55_State)

            ' BigDealsValue, OrphanDaysValue and SeniorDaysValue are the only non-string columns
            ' (Decimal, Int64, Int64), and each follows a String column with a matching prefix;
            ' AddXORow declares its parameters with the same types, so these values arrive already
            ' typed.
            Me.columnBigDealsString = New DataColumn("BigDealsString", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBigDealsString)
            Me.columnBigDealsValue = New DataColumn("BigDealsValue", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBigDealsValue)
            Me.columnOrphanDaysString = New DataColumn("OrphanDaysString", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnOrphanDaysString)
            Me.columnOrphanDaysValue = New DataColumn("OrphanDaysValue", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnOrphanDaysValue)
            Me.columnSeniorDaysString = New DataColumn("SeniorDaysString", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSeniorDaysString)
            Me.columnSeniorDaysValue = New DataColumn("SeniorDaysValue", GetType(System.Int64), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSeniorDaysValue)

            ' ReportName, GroupedByString, FilteredByString, the fifteen labels and the two
            ' journal names are columns, so every row carries its own copy of these values rather
            ' than the table holding them once.
            Me.columnReportName = New DataColumn("ReportName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnReportName)
            Me.columnGroupedByString = New DataColumn("GroupedByString", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGroupedByString)
            Me.columnFilteredByString = New DataColumn("FilteredByString", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFilteredByString)
            Me.columnSalesAnalysisLabel1 = New DataColumn("SalesAnalysisLabel1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel1)
            Me.columnSalesAnalysisLabel2 = New DataColumn("SalesAnalysisLabel2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel2)
            Me.columnSalesAnalysisLabel3 = New DataColumn("SalesAnalysisLabel3", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel3)
            Me.columnSalesAnalysisLabel4 = New DataColumn("SalesAnalysisLabel4", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel4)
            Me.columnSalesAnalysisLabel5 = New DataColumn("SalesAnalysisLabel5", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel5)
            Me.columnSalesAnalysisLabel6 = New DataColumn("SalesAnalysisLabel6", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel6)
            Me.columnSalesAnalysisLabel7 = New DataColumn("SalesAnalysisLabel7", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel7)
            Me.columnSalesAnalysisLabel8 = New DataColumn("SalesAnalysisLabel8", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel8)
            Me.columnSalesAnalysisLabel9 = New DataColumn("SalesAnalysisLabel9", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel9)
            Me.columnSalesAnalysisLabel10 = New DataColumn("SalesAnalysisLabel10", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel10)
            Me.columnSalesAnalysisLabel11 = New DataColumn("SalesAnalysisLabel11", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel11)
            Me.columnSalesAnalysisLabel12 = New DataColumn("SalesAnalysisLabel12", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel12)
            Me.columnSalesAnalysisLabel13 = New DataColumn("SalesAnalysisLabel13", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel13)
            Me.columnSalesAnalysisLabel14 = New DataColumn("SalesAnalysisLabel14", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel14)
            Me.columnSalesAnalysisLabel15 = New DataColumn("SalesAnalysisLabel15", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSalesAnalysisLabel15)
            Me.columnJournal1Name = New DataColumn("Journal1Name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnJournal1Name)
            Me.columnJournal2Name = New DataColumn("Journal2Name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnJournal2Name)
            ' Last column, ordinal 81; AddXORow's array ends with FY_BookingMonthString to match.
            Me.columnFY_BookingMonthString = New DataColumn("FY_BookingMonthString", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFY_BookingMonthString)

        End Sub

        ''' <summary>
        ''' Returns a detached row whose columns hold DBNull. It joins the table only when passed to
        ''' Rows.Add, and reading one of its string properties before that property is set throws
        ''' StrongTypingException.
        ''' </summary>
        Public Function NewXORow() As XORow
            Return CType(Me.NewRow, XORow)
        End Function

        ''' <summary>
        ''' DataTable.NewRow calls this to construct each row, so rows this table creates, whether
        ''' through NewRow, Rows.Add with values or LoadDataRow, are XORow instances.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New XORow(builder)
        End Function

        ''' <summary>
        ''' Tells DataTable which row type to use when it builds arrays of rows, such as those
        ''' returned by Select, so those arrays can be cast to XORow().
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(XORow)
        End Function

        ''' <summary>
        ''' The base call comes first, so plain RowChanged handlers run before typed XORowChanged
        ''' handlers. The cast of e.Row holds because NewRowFromBuilder always returns an XORow.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent XORowChanged(Me, New XORowChangeEvent(CType(e.Row, XORow), e.Action))
        End Sub

        ''' <summary>
        ''' This runs before the change is committed, so an exception thrown by an XORowChanging
        ''' handler propagates out of the call that made the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent XORowChanging(Me, New XORowChangeEvent(CType(e.Row, XORow), e.Action))
        End Sub

        ''' <summary>
        ''' For a row marked deleted, reading its current values in a handler throws
        ''' DeletedRowInaccessibleException, so handlers here should rely on the row reference or
        ''' its original version.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent XORowDeleted(Me, New XORowChangeEvent(CType(e.Row, XORow), e.Action))
        End Sub

        ''' <summary>
        ''' Deleting is raised while the row's current values can still be read, so a handler that
        ''' needs column values belongs on XORowDeleting rather than XORowDeleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent XORowDeleting(Me, New XORowChangeEvent(CType(e.Row, XORow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out at once instead of marking it Deleted, so AcceptChanges
        ''' and RejectChanges have no pending deletion to act on.
        ''' </summary>
        Public Sub RemoveXORow(ByVal row As XORow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    <System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class XORow
        Inherits DataRow

        ''' <summary>
        ''' Rows are made from the DataRowBuilder that DataTable supplies, as in NewRowFromBuilder;
        ''' the builder ties the row to its table.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already set Table, so the owning table can be stored as
            ' XODataTable here. Every property reads its column field through this reference, so a
            ' row keeps using the column objects of the table it was built for.
            Me.tableXO = CType(Me.Table, XODataTable)
        End Sub

        ''' <summary>
        ''' Reading a DBNull value makes the String cast throw InvalidCastException, which is
        ''' rethrown as StrongTypingException with the original exception as its inner exception.
        ''' Callers that may meet DBNull can test the row with IsNull on the L1 column before
        ''' reading.
        ''' </summary>
        Public Property L1() As String
            Get
                Try
                    Return CType(Me.Item(Me.tableXO.L1Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' The assignment goes through the DataRow indexer, so the value is converted to
                ' the column's String type and the table's changing and changed events fire as for
                ' any other edit.
                Me(Me.tableXO.L1Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same read and write path as L1, bound to the L2 column field; a Nothing field
        ''' left by a failed InitVars lookup surfaces here at the first read or write.
        ''' </summary>
        Public Property L2() As String
            Get
                Try
                    Return CType(Me.Item(Me.tableXO.L2Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableXO.L2Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Only InvalidCastException is translated, so any other exception from the indexer, such
        ''' as one caused by a Nothing column field, passes through unchanged.
        ''' </summary>
        Public Property L3() As String
            Get
                Try
                    Return CType(Me.Item(Me.tableXO.L3Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableXO.L3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' An empty string is a stored value, not DBNull, so it reads back without an exception;
        ''' only a column that was never set, or was set to DBNull, throws.
        ''' </summary>
        Public Property L4() As String
            Get
                Try
                    Return CType(Me.Item(Me.tableXO.L4Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableXO.L4Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads the value through tableXO, the table stored when the row was built.
        ''' </summary>
        Public Property L5() As String
            Get
                Try
                    Return CType(Me.Item(Me.tableXO.L5Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableXO.L5Column) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns whatever String is stored, without trimming or conversion, so the
        ''' text is exactly what AddXORow or the setter wrote.
        ''' </summary>
        Public Property L6() As String
            Get
                Try
                    Return CType(Me.Item(Me.tableXO.L6Column), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' InitClass sets no MaxLength on these columns, so the default of -1 applies and
                ' strings of any length are stored.
                Me(Me.tableXO.L6Column) = value
            End Set
        End Property

    End Class

End Class
