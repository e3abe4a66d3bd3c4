' Stand-in for Crystal Reports (a report renderer that can't be had here). A report definition is a small XML file
' (<report title="..."><text name="TextSequence">variable</text>...</report>); the viewer shows the report's title
' and the rows of its data, the columns captioned from the data's labels.
Imports System.ComponentModel
Imports System.Xml

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportObject
        Public Name As String
        Public Width As Integer
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Text As String = ""
    End Class

    Public Class ReportObjects
        Inherits Dictionary(Of String, ReportObject)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub
    End Class

    Public Class ReportDefinition
        Public ReadOnly ReportObjects As New ReportObjects
    End Class

    Public Class ReportDocument
        Inherits Component
        Public ReadOnly ReportDefinition As New ReportDefinition
        Public Title As String = ""
        Public DataSource As DataSet

        Public Sub Load(ByVal fileName As String)
            Dim doc As New XmlDocument
            doc.Load(fileName)
            Title = doc.DocumentElement.GetAttribute("title")
            ReportDefinition.ReportObjects.Clear()
            For Each t As XmlElement In doc.DocumentElement.SelectNodes("text")
                ReportDefinition.ReportObjects(t.GetAttribute("name")) = New TextObject With {.Name = t.GetAttribute("name"), .Text = t.InnerText}
            Next
        End Sub

        Public Sub SetDataSource(ByVal data As DataSet)
            DataSource = data
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Class PageView
        Inherits Control
    End Class

    Public Class CrystalReportViewer
        Inherits UserControl
        Private ReadOnly myTitle As New Label With {.Dock = DockStyle.Top, .Height = 28, .Font = New Font(SystemFonts.DefaultFont.FontFamily, 12, FontStyle.Bold)}
        Private ReadOnly myGrid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoGenerateColumns = True}
        Public ReportSource As Object
        Public ActiveViewIndex As Integer
        Public DisplayBackgroundEdge, DisplayGroupTree, ShowGroupTreeButton As Boolean

        Public Sub New()
            Controls.Add(myGrid)
            Controls.Add(myTitle)
            AddHandler myGrid.DataBindingComplete, Sub() Captions()
        End Sub

        Public Sub Zoom(ByVal level As Integer)
        End Sub

        ''' <summary>
        ''' Shows the report's title and the rows of its first table. A second table with one row of
        ''' labels captions the columns: its column Ln captions Dn (n up to 20), Ln_Some_Name captions
        ''' SomeName or SomeNameString; every column is shown.
        ''' </summary>
        Public Sub RefreshReport()
            Dim report As CrystalReports.Engine.ReportDocument = TryCast(ReportSource, CrystalReports.Engine.ReportDocument)
            If report Is Nothing OrElse report.DataSource Is Nothing OrElse report.DataSource.Tables.Count = 0 Then Return
            myTitle.Text = report.Title
            myGrid.DataSource = report.DataSource.Tables(0)
            Captions()
        End Sub

        ''' <summary>Captions the grid's columns (again each time the grid binds its data).</summary>
        Private Sub Captions()
            Dim report As CrystalReports.Engine.ReportDocument = TryCast(ReportSource, CrystalReports.Engine.ReportDocument)
            If report Is Nothing OrElse report.DataSource Is Nothing OrElse report.DataSource.Tables.Count < 2 OrElse report.DataSource.Tables(1).Rows.Count = 0 Then Return
            Dim rows As DataTable = report.DataSource.Tables(0)
            Dim labels As DataRow = report.DataSource.Tables(1).Rows(0)
            For Each l As DataColumn In labels.Table.Columns
                Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(l.ColumnName, "^L(\d+)(?:_(\w+))?$")
                If Not m.Success OrElse labels.IsNull(l) Then Continue For
                Dim target As String = If(m.Groups(2).Success, m.Groups(2).Value.Replace("_", ""), "D" & m.Groups(1).Value)
                If Not rows.Columns.Contains(target) Then target &= "String"
                If rows.Columns.Contains(target) Then myGrid.Columns(target).HeaderText = CStr(labels(l))
            Next
        End Sub
    End Class

End Namespace
