''' <summary>
''' A template of field labels (template.sos): the labels, the environment and the author.
''' </summary>
Partial Public Class dataTemplate
    Inherits Global.System.Data.DataSet

    Public ReadOnly LabelDefinitions As New LabelDefinitionsDataTable
    Public ReadOnly Environment As New EnvironmentDataTable
    Public ReadOnly Author As New AuthorDataTable

    Public Sub New()
        Me.DataSetName = "dataTemplate"
        Me.Namespace = "http://tempuri.org/dataTemplate.xsd"
        Me.Tables.Add(Me.LabelDefinitions)
        Me.Tables.Add(Me.Environment)
        Me.Tables.Add(Me.Author)
    End Sub

    Public Class LabelDefinitionsDataTable
        Inherits TypedDataTable(Of LabelDefinitionsRow)

        Public Sub New()
            MyBase.New("LabelDefinitions")
            Me.Columns.Add("Index", GetType(Integer))
            Me.Columns.Add("Control", GetType(String))
            Me.Columns.Add("Validation", GetType(String))
            Me.Columns.Add("Label", GetType(String))
            Me.Columns.Add("Values", GetType(String))
            Me.Columns.Add("DefaultValue", GetType(String))
            Me.Columns.Add("OutlookMap", GetType(String))
        End Sub
    End Class

    Public Class LabelDefinitionsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Index() As Integer
            Get
                Return CType(Me("Index"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Index") = value
            End Set
        End Property

        Public Property Control() As String
            Get
                Return CType(Me("Control"), String)
            End Get
            Set(ByVal value As String)
                Me("Control") = value
            End Set
        End Property

        Public Property Validation() As String
            Get
                Return CType(Me("Validation"), String)
            End Get
            Set(ByVal value As String)
                Me("Validation") = value
            End Set
        End Property

        Public Property Label() As String
            Get
                Return CType(Me("Label"), String)
            End Get
            Set(ByVal value As String)
                Me("Label") = value
            End Set
        End Property

        Public Property Values() As String
            Get
                Return CType(Me("Values"), String)
            End Get
            Set(ByVal value As String)
                Me("Values") = value
            End Set
        End Property

        Public Property DefaultValue() As String
            Get
                Return CType(Me("DefaultValue"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultValue") = value
            End Set
        End Property

        Public Property OutlookMap() As String
            Get
                Return CType(Me("OutlookMap"), String)
            End Get
            Set(ByVal value As String)
                Me("OutlookMap") = value
            End Set
        End Property
    End Class

    Public Class EnvironmentDataTable
        Inherits TypedDataTable(Of EnvironmentRow)

        Public Sub New()
            MyBase.New("Environment")
            Me.Columns.Add("HelpFileName", GetType(String))
            Me.Columns.Add("GroupName1", GetType(String))
            Me.Columns.Add("GroupName2", GetType(String))
            Me.Columns.Add("GroupName3", GetType(String))
            Me.Columns.Add("GroupName4", GetType(String))
            Me.Columns.Add("Journal1Name", GetType(String))
            Me.Columns.Add("Journal2Name", GetType(String))
            Me.Columns.Add("Journal1", GetType(String))
            Me.Columns.Add("Journal2", GetType(String))
            Me.Columns.Add("DiscountIndex", GetType(Integer))
            Me.Columns.Add("QuantityIndex", GetType(Integer))
            Me.Columns.Add("AmountIndex", GetType(Integer))
            Me.Columns.Add("BookDateIndex", GetType(Integer))
            Me.Columns.Add("ProductIndex", GetType(Integer))
            Me.Columns.Add("StageIndex", GetType(Integer))
            Me.Columns.Add("ProbabilityIndex", GetType(Integer))
            Me.Columns.Add("TypeIndex", GetType(Integer))
            Me.Columns.Add("TerritoryIndex", GetType(Integer))
            Me.Columns.Add("EmailIndex", GetType(Integer))
            Me.Columns.Add("CompanyIndex", GetType(Integer))
            Me.Columns.Add("PhoneIndex", GetType(Integer))
            Me.Columns.Add("AddressIndex", GetType(Integer))
            Me.Columns.Add("RoleIndex", GetType(Integer))
            Me.Columns.Add("ContactIndex", GetType(Integer))
            Me.Columns.Add("SalesAnalysis1", GetType(String))
            Me.Columns.Add("SalesAnalysis2", GetType(String))
            Me.Columns.Add("SalesAnalysis3", GetType(String))
            Me.Columns.Add("SalesAnalysis4", GetType(String))
            Me.Columns.Add("SalesAnalysis5", GetType(String))
            Me.Columns.Add("SalesAnalysis6", GetType(String))
            Me.Columns.Add("SalesAnalysis7", GetType(String))
            Me.Columns.Add("SalesAnalysis8", GetType(String))
            Me.Columns.Add("SalesAnalysis9", GetType(String))
            Me.Columns.Add("SalesAnalysis10", GetType(String))
            Me.Columns.Add("SalesAnalysis11", GetType(String))
            Me.Columns.Add("SalesAnalysis12", GetType(String))
            Me.Columns.Add("SalesAnalysis13", GetType(String))
            Me.Columns.Add("SalesAnalysis14", GetType(String))
            Me.Columns.Add("SalesAnalysis15", GetType(String))
            Me.Columns.Add("SalesAnalysisWeight1", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight2", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight3", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight4", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight5", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight6", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight7", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight8", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight9", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight10", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight11", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight12", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight13", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight14", GetType(Double))
            Me.Columns.Add("SalesAnalysisWeight15", GetType(Double))
        End Sub
    End Class

    Public Class EnvironmentRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property HelpFileName() As String
            Get
                Return CType(Me("HelpFileName"), String)
            End Get
            Set(ByVal value As String)
                Me("HelpFileName") = value
            End Set
        End Property

        Public Property GroupName1() As String
            Get
                Return CType(Me("GroupName1"), String)
            End Get
            Set(ByVal value As String)
                Me("GroupName1") = value
            End Set
        End Property

        Public Property GroupName2() As String
            Get
                Return CType(Me("GroupName2"), String)
            End Get
            Set(ByVal value As String)
                Me("GroupName2") = value
            End Set
        End Property

        Public Property GroupName3() As String
            Get
                Return CType(Me("GroupName3"), String)
            End Get
            Set(ByVal value As String)
                Me("GroupName3") = value
            End Set
        End Property

        Public Property GroupName4() As String
            Get
                Return CType(Me("GroupName4"), String)
            End Get
            Set(ByVal value As String)
                Me("GroupName4") = value
            End Set
        End Property

        Public Property Journal1Name() As String
            Get
                Return CType(Me("Journal1Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Journal1Name") = value
            End Set
        End Property

        Public Function IsJournal1NameNull() As Boolean
            Return Me.IsNull("Journal1Name")
        End Function

        Public Property Journal2Name() As String
            Get
                Return CType(Me("Journal2Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Journal2Name") = value
            End Set
        End Property

        Public Function IsJournal2NameNull() As Boolean
            Return Me.IsNull("Journal2Name")
        End Function

        Public Property Journal1() As String
            Get
                Return CType(Me("Journal1"), String)
            End Get
            Set(ByVal value As String)
                Me("Journal1") = value
            End Set
        End Property

        Public Function IsJournal1Null() As Boolean
            Return Me.IsNull("Journal1")
        End Function

        Public Property Journal2() As String
            Get
                Return CType(Me("Journal2"), String)
            End Get
            Set(ByVal value As String)
                Me("Journal2") = value
            End Set
        End Property

        Public Function IsJournal2Null() As Boolean
            Return Me.IsNull("Journal2")
        End Function

        Public Property DiscountIndex() As Integer
            Get
                Return CType(Me("DiscountIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DiscountIndex") = value
            End Set
        End Property

        Public Property QuantityIndex() As Integer
            Get
                Return CType(Me("QuantityIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("QuantityIndex") = value
            End Set
        End Property

        Public Property AmountIndex() As Integer
            Get
                Return CType(Me("AmountIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("AmountIndex") = value
            End Set
        End Property

        Public Property BookDateIndex() As Integer
            Get
                Return CType(Me("BookDateIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("BookDateIndex") = value
            End Set
        End Property

        Public Property ProductIndex() As Integer
            Get
                Return CType(Me("ProductIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ProductIndex") = value
            End Set
        End Property

        Public Property StageIndex() As Integer
            Get
                Return CType(Me("StageIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("StageIndex") = value
            End Set
        End Property

        Public Property ProbabilityIndex() As Integer
            Get
                Return CType(Me("ProbabilityIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ProbabilityIndex") = value
            End Set
        End Property

        Public Property TypeIndex() As Integer
            Get
                Return CType(Me("TypeIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TypeIndex") = value
            End Set
        End Property

        Public Property TerritoryIndex() As Integer
            Get
                Return CType(Me("TerritoryIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TerritoryIndex") = value
            End Set
        End Property

        Public Property EmailIndex() As Integer
            Get
                Return CType(Me("EmailIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("EmailIndex") = value
            End Set
        End Property

        Public Property CompanyIndex() As Integer
            Get
                Return CType(Me("CompanyIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CompanyIndex") = value
            End Set
        End Property

        Public Property PhoneIndex() As Integer
            Get
                Return CType(Me("PhoneIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PhoneIndex") = value
            End Set
        End Property

        Public Property AddressIndex() As Integer
            Get
                Return CType(Me("AddressIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("AddressIndex") = value
            End Set
        End Property

        Public Property RoleIndex() As Integer
            Get
                Return CType(Me("RoleIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RoleIndex") = value
            End Set
        End Property

        Public Property ContactIndex() As Integer
            Get
                Return CType(Me("ContactIndex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ContactIndex") = value
            End Set
        End Property

        Public Property SalesAnalysis1() As String
            Get
                Return CType(Me("SalesAnalysis1"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis1") = value
            End Set
        End Property

        Public Property SalesAnalysis2() As String
            Get
                Return CType(Me("SalesAnalysis2"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis2") = value
            End Set
        End Property

        Public Property SalesAnalysis3() As String
            Get
                Return CType(Me("SalesAnalysis3"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis3") = value
            End Set
        End Property

        Public Property SalesAnalysis4() As String
            Get
                Return CType(Me("SalesAnalysis4"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis4") = value
            End Set
        End Property

        Public Property SalesAnalysis5() As String
            Get
                Return CType(Me("SalesAnalysis5"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis5") = value
            End Set
        End Property

        Public Property SalesAnalysis6() As String
            Get
                Return CType(Me("SalesAnalysis6"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis6") = value
            End Set
        End Property

        Public Property SalesAnalysis7() As String
            Get
                Return CType(Me("SalesAnalysis7"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis7") = value
            End Set
        End Property

        Public Property SalesAnalysis8() As String
            Get
                Return CType(Me("SalesAnalysis8"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis8") = value
            End Set
        End Property

        Public Property SalesAnalysis9() As String
            Get
                Return CType(Me("SalesAnalysis9"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis9") = value
            End Set
        End Property

        Public Property SalesAnalysis10() As String
            Get
                Return CType(Me("SalesAnalysis10"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis10") = value
            End Set
        End Property

        Public Property SalesAnalysis11() As String
            Get
                Return CType(Me("SalesAnalysis11"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis11") = value
            End Set
        End Property

        Public Property SalesAnalysis12() As String
            Get
                Return CType(Me("SalesAnalysis12"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis12") = value
            End Set
        End Property

        Public Property SalesAnalysis13() As String
            Get
                Return CType(Me("SalesAnalysis13"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis13") = value
            End Set
        End Property

        Public Property SalesAnalysis14() As String
            Get
                Return CType(Me("SalesAnalysis14"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis14") = value
            End Set
        End Property

        Public Property SalesAnalysis15() As String
            Get
                Return CType(Me("SalesAnalysis15"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesAnalysis15") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight1() As Double
            Get
                Return CType(Me("SalesAnalysisWeight1"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight1") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight2() As Double
            Get
                Return CType(Me("SalesAnalysisWeight2"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight2") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight3() As Double
            Get
                Return CType(Me("SalesAnalysisWeight3"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight3") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight4() As Double
            Get
                Return CType(Me("SalesAnalysisWeight4"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight4") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight5() As Double
            Get
                Return CType(Me("SalesAnalysisWeight5"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight5") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight6() As Double
            Get
                Return CType(Me("SalesAnalysisWeight6"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight6") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight7() As Double
            Get
                Return CType(Me("SalesAnalysisWeight7"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight7") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight8() As Double
            Get
                Return CType(Me("SalesAnalysisWeight8"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight8") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight9() As Double
            Get
                Return CType(Me("SalesAnalysisWeight9"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight9") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight10() As Double
            Get
                Return CType(Me("SalesAnalysisWeight10"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight10") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight11() As Double
            Get
                Return CType(Me("SalesAnalysisWeight11"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight11") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight12() As Double
            Get
                Return CType(Me("SalesAnalysisWeight12"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight12") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight13() As Double
            Get
                Return CType(Me("SalesAnalysisWeight13"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight13") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight14() As Double
            Get
                Return CType(Me("SalesAnalysisWeight14"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight14") = value
            End Set
        End Property

        Public Property SalesAnalysisWeight15() As Double
            Get
                Return CType(Me("SalesAnalysisWeight15"), Double)
            End Get
            Set(ByVal value As Double)
                Me("SalesAnalysisWeight15") = value
            End Set
        End Property
    End Class

    Public Class AuthorDataTable
        Inherits TypedDataTable(Of AuthorRow)

        Public Sub New()
            MyBase.New("Author")
            Me.Columns.Add("AuthorName", GetType(String))
            Me.Columns.Add("TemplateTitle", GetType(String))
            Me.Columns.Add("RevisionDate", GetType(Date))
            Me.Columns.Add("Version", GetType(String))
            Me.Columns.Add("Copyright", GetType(String))
            Me.Columns.Add("AuthorURL", GetType(String))
        End Sub
    End Class

    Public Class AuthorRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property AuthorName() As String
            Get
                Return CType(Me("AuthorName"), String)
            End Get
            Set(ByVal value As String)
                Me("AuthorName") = value
            End Set
        End Property

        Public Property TemplateTitle() As String
            Get
                Return CType(Me("TemplateTitle"), String)
            End Get
            Set(ByVal value As String)
                Me("TemplateTitle") = value
            End Set
        End Property

        Public Property RevisionDate() As Date
            Get
                Return CType(Me("RevisionDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("RevisionDate") = value
            End Set
        End Property

        Public Property Version() As String
            Get
                Return CType(Me("Version"), String)
            End Get
            Set(ByVal value As String)
                Me("Version") = value
            End Set
        End Property

        Public Property Copyright() As String
            Get
                Return CType(Me("Copyright"), String)
            End Get
            Set(ByVal value As String)
                Me("Copyright") = value
            End Set
        End Property

        Public Property AuthorURL() As String
            Get
                Return CType(Me("AuthorURL"), String)
            End Get
            Set(ByVal value As String)
                Me("AuthorURL") = value
            End Set
        End Property
    End Class
End Class
