''' <summary>
''' What the tables of the typed DataSets share: rows of their own row type, enumerated directly.
''' </summary>
Public MustInherit Class TypedDataTable(Of TRow As Global.System.Data.DataRow)
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    Protected Sub New(ByVal name As String)
        MyBase.New(name)
    End Sub

    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return CType(Global.System.Activator.CreateInstance(Me.GetType), Global.System.Data.DataTable)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return CType(Global.System.Activator.CreateInstance(GetType(TRow), Global.System.Reflection.BindingFlags.Instance Or Global.System.Reflection.BindingFlags.NonPublic, Nothing, New Object() {builder}, Nothing), TRow)
    End Function

    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(TRow)
    End Function
End Class
