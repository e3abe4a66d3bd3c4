''' <summary>
''' The settings store: one row per setting, keyed "Category^Key".
''' </summary>
Partial Public Class dataSetRegistry
    Inherits Global.System.Data.DataSet

    Public ReadOnly Settings As New SettingsDataTable

    Public Sub New()
        Me.DataSetName = "dataSetRegistry"
        Me.Namespace = "http://tempuri.org/dataSetRegistry.xsd"
        Me.Tables.Add(Me.Settings)
    End Sub

    Public Class SettingsDataTable
        Inherits TypedDataTable(Of SettingsRow)

        Public Sub New()
            MyBase.New("Settings")
            Me.Columns.Add("Key", GetType(String))
            Me.Columns.Add("Value", GetType(String))
        End Sub

        Public Function NewSettingsRow() As SettingsRow
            Return CType(Me.NewRow, SettingsRow)
        End Function

        Public Sub AddSettingsRow(ByVal row As SettingsRow)
            Me.Rows.Add(row)
        End Sub
    End Class

    Public Class SettingsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Key() As String
            Get
                Return CType(Me("Key"), String)
            End Get
            Set(ByVal value As String)
                Me("Key") = value
            End Set
        End Property

        Public Function IsKeyNull() As Boolean
            Return Me.IsNull("Key")
        End Function

        Public Property Value() As String
            Get
                Return CType(Me("Value"), String)
            End Get
            Set(ByVal value As String)
                Me("Value") = value
            End Set
        End Property

        Public Function IsValueNull() As Boolean
            Return Me.IsNull("Value")
        End Function
    End Class
End Class
