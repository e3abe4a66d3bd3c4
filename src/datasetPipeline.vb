''' <summary>
''' A pipeline file: the pipeline's identity, its opportunities (SO) and its users. RecordNumber and the
''' three dates of an opportunity are attributes in the dataset's namespace.
''' </summary>
Partial Public Class datasetPipeline
    Inherits Global.System.Data.DataSet

    Public ReadOnly Pipeline As New PipelineDataTable
    Public ReadOnly SO As New SODataTable
    Public ReadOnly Users As New UsersDataTable

    Public Sub New()
        Me.DataSetName = "datasetPipeline"
        Me.Namespace = "http://tempuri.org/datasetPipeline.xsd"
        Me.Tables.Add(Me.Pipeline)
        Me.Tables.Add(Me.SO)
        Me.Tables.Add(Me.Users)
    End Sub

    Public Class PipelineDataTable
        Inherits TypedDataTable(Of PipelineRow)

        Public Sub New()
            MyBase.New("Pipeline")
            Me.Columns.Add("ID", GetType(String))
            Me.Columns.Add("Timestamp", GetType(Date))
            Me.Columns.Add("Value1", GetType(String))
        End Sub

        Public Function NewPipelineRow() As PipelineRow
            Return CType(Me.NewRow, PipelineRow)
        End Function
    End Class

    Public Class PipelineRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property ID() As String
            Get
                Return CType(Me("ID"), String)
            End Get
            Set(ByVal value As String)
                Me("ID") = value
            End Set
        End Property

        Public Function IsIDNull() As Boolean
            Return Me.IsNull("ID")
        End Function

        Public Property Timestamp() As Date
            Get
                Return CType(Me("Timestamp"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Timestamp") = value
            End Set
        End Property

        Public Property Value1() As String
            Get
                Return CType(Me("Value1"), String)
            End Get
            Set(ByVal value As String)
                Me("Value1") = value
            End Set
        End Property
    End Class

    Public Class SODataTable
        Inherits TypedDataTable(Of SORow)

        Public Sub New()
            MyBase.New("SO")
            With Me.Columns.Add("RecordNumber", GetType(String))
                .ColumnMapping = Global.System.Data.MappingType.Attribute
                .Namespace = "http://tempuri.org/datasetPipeline.xsd"
            End With
            With Me.Columns.Add("DateCreated", GetType(Date))
                .ColumnMapping = Global.System.Data.MappingType.Attribute
                .Namespace = "http://tempuri.org/datasetPipeline.xsd"
            End With
            With Me.Columns.Add("LastModified", GetType(Date))
                .ColumnMapping = Global.System.Data.MappingType.Attribute
                .Namespace = "http://tempuri.org/datasetPipeline.xsd"
            End With
            With Me.Columns.Add("DateClosed", GetType(Date))
                .ColumnMapping = Global.System.Data.MappingType.Attribute
                .Namespace = "http://tempuri.org/datasetPipeline.xsd"
            End With
            Me.Columns.Add("D1", GetType(String))
            Me.Columns.Add("D2", GetType(String))
            Me.Columns.Add("D3", GetType(String))
            Me.Columns.Add("D4", GetType(String))
            Me.Columns.Add("D5", GetType(String))
            Me.Columns.Add("D6", GetType(String))
            Me.Columns.Add("D7", GetType(String))
            Me.Columns.Add("D8", GetType(String))
            Me.Columns.Add("D9", GetType(String))
            Me.Columns.Add("D10", GetType(String))
            Me.Columns.Add("D11", GetType(String))
            Me.Columns.Add("D12", GetType(String))
            Me.Columns.Add("D13", GetType(String))
            Me.Columns.Add("D14", GetType(String))
            Me.Columns.Add("D15", GetType(String))
            Me.Columns.Add("D16", GetType(String))
            Me.Columns.Add("D17", GetType(String))
            Me.Columns.Add("D18", GetType(String))
            Me.Columns.Add("D19", GetType(String))
            Me.Columns.Add("D20", GetType(String))
            Me.Columns.Add("A1", GetType(String))
            Me.Columns.Add("A2", GetType(String))
            Me.Columns.Add("SalesOwner", GetType(String))
            Me.Columns.Add("Watch", GetType(Boolean))
            Me.Columns.Add("State", GetType(String))
            Me.Columns.Add("Journal", GetType(String))
            Me.Columns.Add("Journal1", GetType(String))
            Me.Columns.Add("Journal2", GetType(String))
        End Sub

        Public Function NewSORow() As SORow
            Return CType(Me.NewRow, SORow)
        End Function

        Public Sub AddSORow(ByVal row As SORow)
            Me.Rows.Add(row)
        End Sub
    End Class

    Public Class SORow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property RecordNumber() As String
            Get
                Return CType(Me("RecordNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("RecordNumber") = value
            End Set
        End Property

        Public Function IsRecordNumberNull() As Boolean
            Return Me.IsNull("RecordNumber")
        End Function

        Public Property DateCreated() As Date
            Get
                Return CType(Me("DateCreated"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DateCreated") = value
            End Set
        End Property

        Public Function IsDateCreatedNull() As Boolean
            Return Me.IsNull("DateCreated")
        End Function

        Public Property LastModified() As Date
            Get
                Return CType(Me("LastModified"), Date)
            End Get
            Set(ByVal value As Date)
                Me("LastModified") = value
            End Set
        End Property

        Public Function IsLastModifiedNull() As Boolean
            Return Me.IsNull("LastModified")
        End Function

        Public Property DateClosed() As Date
            Get
                Return CType(Me("DateClosed"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DateClosed") = value
            End Set
        End Property

        Public Function IsDateClosedNull() As Boolean
            Return Me.IsNull("DateClosed")
        End Function

        Public Property D1() As String
            Get
                Return CType(Me("D1"), String)
            End Get
            Set(ByVal value As String)
                Me("D1") = value
            End Set
        End Property

        Public Function IsD1Null() As Boolean
            Return Me.IsNull("D1")
        End Function

        Public Property D2() As String
            Get
                Return CType(Me("D2"), String)
            End Get
            Set(ByVal value As String)
                Me("D2") = value
            End Set
        End Property

        Public Function IsD2Null() As Boolean
            Return Me.IsNull("D2")
        End Function

        Public Property D3() As String
            Get
                Return CType(Me("D3"), String)
            End Get
            Set(ByVal value As String)
                Me("D3") = value
            End Set
        End Property

        Public Function IsD3Null() As Boolean
            Return Me.IsNull("D3")
        End Function

        Public Property D4() As String
            Get
                Return CType(Me("D4"), String)
            End Get
            Set(ByVal value As String)
                Me("D4") = value
            End Set
        End Property

        Public Function IsD4Null() As Boolean
            Return Me.IsNull("D4")
        End Function

        Public Property D5() As String
            Get
                Return CType(Me("D5"), String)
            End Get
            Set(ByVal value As String)
                Me("D5") = value
            End Set
        End Property

        Public Function IsD5Null() As Boolean
            Return Me.IsNull("D5")
        End Function

        Public Property D6() As String
            Get
                Return CType(Me("D6"), String)
            End Get
            Set(ByVal value As String)
                Me("D6") = value
            End Set
        End Property

        Public Function IsD6Null() As Boolean
            Return Me.IsNull("D6")
        End Function

        Public Property D7() As String
            Get
                Return CType(Me("D7"), String)
            End Get
            Set(ByVal value As String)
                Me("D7") = value
            End Set
        End Property

        Public Function IsD7Null() As Boolean
            Return Me.IsNull("D7")
        End Function

        Public Property D8() As String
            Get
                Return CType(Me("D8"), String)
            End Get
            Set(ByVal value As String)
                Me("D8") = value
            End Set
        End Property

        Public Function IsD8Null() As Boolean
            Return Me.IsNull("D8")
        End Function

        Public Property D9() As String
            Get
                Return CType(Me("D9"), String)
            End Get
            Set(ByVal value As String)
                Me("D9") = value
            End Set
        End Property

        Public Function IsD9Null() As Boolean
            Return Me.IsNull("D9")
        End Function

        Public Property D10() As String
            Get
                Return CType(Me("D10"), String)
            End Get
            Set(ByVal value As String)
                Me("D10") = value
            End Set
        End Property

        Public Function IsD10Null() As Boolean
            Return Me.IsNull("D10")
        End Function

        Public Property D11() As String
            Get
                Return CType(Me("D11"), String)
            End Get
            Set(ByVal value As String)
                Me("D11") = value
            End Set
        End Property

        Public Function IsD11Null() As Boolean
            Return Me.IsNull("D11")
        End Function

        Public Property D12() As String
            Get
                Return CType(Me("D12"), String)
            End Get
            Set(ByVal value As String)
                Me("D12") = value
            End Set
        End Property

        Public Function IsD12Null() As Boolean
            Return Me.IsNull("D12")
        End Function

        Public Property D13() As String
            Get
                Return CType(Me("D13"), String)
            End Get
            Set(ByVal value As String)
                Me("D13") = value
            End Set
        End Property

        Public Function IsD13Null() As Boolean
            Return Me.IsNull("D13")
        End Function

        Public Property D14() As String
            Get
                Return CType(Me("D14"), String)
            End Get
            Set(ByVal value As String)
                Me("D14") = value
            End Set
        End Property

        Public Function IsD14Null() As Boolean
            Return Me.IsNull("D14")
        End Function

        Public Property D15() As String
            Get
                Return CType(Me("D15"), String)
            End Get
            Set(ByVal value As String)
                Me("D15") = value
            End Set
        End Property

        Public Function IsD15Null() As Boolean
            Return Me.IsNull("D15")
        End Function

        Public Property D16() As String
            Get
                Return CType(Me("D16"), String)
            End Get
            Set(ByVal value As String)
                Me("D16") = value
            End Set
        End Property

        Public Function IsD16Null() As Boolean
            Return Me.IsNull("D16")
        End Function

        Public Property D17() As String
            Get
                Return CType(Me("D17"), String)
            End Get
            Set(ByVal value As String)
                Me("D17") = value
            End Set
        End Property

        Public Function IsD17Null() As Boolean
            Return Me.IsNull("D17")
        End Function

        Public Property D18() As String
            Get
                Return CType(Me("D18"), String)
            End Get
            Set(ByVal value As String)
                Me("D18") = value
            End Set
        End Property

        Public Function IsD18Null() As Boolean
            Return Me.IsNull("D18")
        End Function

        Public Property D19() As String
            Get
                Return CType(Me("D19"), String)
            End Get
            Set(ByVal value As String)
                Me("D19") = value
            End Set
        End Property

        Public Function IsD19Null() As Boolean
            Return Me.IsNull("D19")
        End Function

        Public Property D20() As String
            Get
                Return CType(Me("D20"), String)
            End Get
            Set(ByVal value As String)
                Me("D20") = value
            End Set
        End Property

        Public Function IsD20Null() As Boolean
            Return Me.IsNull("D20")
        End Function

        Public Property A1() As String
            Get
                Return CType(Me("A1"), String)
            End Get
            Set(ByVal value As String)
                Me("A1") = value
            End Set
        End Property

        Public Function IsA1Null() As Boolean
            Return Me.IsNull("A1")
        End Function

        Public Property A2() As String
            Get
                Return CType(Me("A2"), String)
            End Get
            Set(ByVal value As String)
                Me("A2") = value
            End Set
        End Property

        Public Function IsA2Null() As Boolean
            Return Me.IsNull("A2")
        End Function

        Public Property SalesOwner() As String
            Get
                Return CType(Me("SalesOwner"), String)
            End Get
            Set(ByVal value As String)
                Me("SalesOwner") = value
            End Set
        End Property

        Public Function IsSalesOwnerNull() As Boolean
            Return Me.IsNull("SalesOwner")
        End Function

        Public Property Watch() As Boolean
            Get
                Return CType(Me("Watch"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Watch") = value
            End Set
        End Property

        Public Function IsWatchNull() As Boolean
            Return Me.IsNull("Watch")
        End Function

        Public Property State() As String
            Get
                Return CType(Me("State"), String)
            End Get
            Set(ByVal value As String)
                Me("State") = value
            End Set
        End Property

        Public Function IsStateNull() As Boolean
            Return Me.IsNull("State")
        End Function

        Public Property Journal() As String
            Get
                Return CType(Me("Journal"), String)
            End Get
            Set(ByVal value As String)
                Me("Journal") = value
            End Set
        End Property

        Public Function IsJournalNull() As Boolean
            Return Me.IsNull("Journal")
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
    End Class

    Public Class UsersDataTable
        Inherits TypedDataTable(Of UsersRow)

        Public Sub New()
            MyBase.New("Users")
            Me.Columns.Add("Name", GetType(String))
            Me.Columns.Add("Company", GetType(String))
            Me.Columns.Add("ID", GetType(String))
            Me.Columns.Add("Email", GetType(String))
            Me.Columns.Add("Phone", GetType(String))
        End Sub

        Public Function NewUsersRow() As UsersRow
            Return CType(Me.NewRow, UsersRow)
        End Function

        Public Sub AddUsersRow(ByVal row As UsersRow)
            Me.Rows.Add(row)
        End Sub
    End Class

    Public Class UsersRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Function IsNameNull() As Boolean
            Return Me.IsNull("Name")
        End Function

        Public Property Company() As String
            Get
                Return CType(Me("Company"), String)
            End Get
            Set(ByVal value As String)
                Me("Company") = value
            End Set
        End Property

        Public Function IsCompanyNull() As Boolean
            Return Me.IsNull("Company")
        End Function

        Public Property ID() As String
            Get
                Return CType(Me("ID"), String)
            End Get
            Set(ByVal value As String)
                Me("ID") = value
            End Set
        End Property

        Public Function IsIDNull() As Boolean
            Return Me.IsNull("ID")
        End Function

        Public Property Email() As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set(ByVal value As String)
                Me("Email") = value
            End Set
        End Property

        Public Function IsEmailNull() As Boolean
            Return Me.IsNull("Email")
        End Function

        Public Property Phone() As String
            Get
                Return CType(Me("Phone"), String)
            End Get
            Set(ByVal value As String)
                Me("Phone") = value
            End Set
        End Property

        Public Function IsPhoneNull() As Boolean
            Return Me.IsNull("Phone")
        End Function
    End Class
End Class
