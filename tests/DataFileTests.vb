''' <summary>
''' The pipeline file, the older pipeline files, the template files and the report data.
''' </summary>
<Collection("Program")>
Public Class DataFileTests

    <Fact>
    Public Sub A_saved_pipeline_loads_again_with_the_same_opportunities()
        Dim p As New Pipeline
        Dim o As New Opportunity
        o.Data(1) = "Acme deal"
        o.Data(3) = "Jane Doe"
        o.Journal = "First call; second call"
        o.Watch = True
        o.SalesOwner = "Sam"
        o.State = Opportunity.OpportunityState.Contract
        o.DateCreated = #1/2/2026 10:30:00 AM#
        p.Opportunities.Add(o, o.Key)
        Dim file As String = TempFile(".xml")
        Assert.True(p.Save(file))

        Dim loaded As New Pipeline
        Assert.True(loaded.Load(file))
        Assert.Equal(1, loaded.Opportunities.Count)
        Dim back As Opportunity = CType(loaded.Opportunities(o.Key), Opportunity)
        Assert.Equal("Acme deal", back.Data(1))
        Assert.Equal("Jane Doe", back.Data(3))
        Assert.Equal(o.Journal, back.Journal)
        Assert.True(back.Watch)
        Assert.Equal("Sam", back.SalesOwner)
        Assert.Equal(Opportunity.OpportunityState.Contract, back.State)
        Assert.Equal(o.DateCreated, back.DateCreated)
    End Sub

    <Fact>
    Public Sub A_pipeline_file_with_numeric_record_numbers_loads_through_the_older_layout()
        Dim file As String = TempFile(".xml")
        IO.File.WriteAllText(file, "<datasetPipeline xmlns=""http://tempuri.org/datasetPipeline.xsd"">" & _
            "<SO d2p1:RecordNumber=""7"" d2p1:DateCreated=""2025-01-02T00:00:00"" d2p1:LastModified=""2025-01-03T00:00:00"" d2p1:DateClosed=""2025-01-02T00:00:00"" xmlns:d2p1=""http://tempuri.org/datasetPipeline.xsd"">" & _
            "<D1>Old deal</D1><D2>Jane</D2><D3>Doe</D3><D4>Acme</D4><D5 /><D6 /><D7>Old notes</D7><D8 /><D9 /><D10 /><D11 /><D12 />" & _
            "<D13 /><D14 /><D15 /><D16 /><D17 /><D18 /><D19 /><D20 /><State>Engaged</State></SO></datasetPipeline>")
        Dim loaded As New Pipeline
        Run(Sub()
                AnswerMessage(DialogResult.Yes)
                Assert.True(loaded.Load(file))
            End Sub)
        Assert.Equal(1, loaded.Opportunities.Count)
        Dim o As Opportunity = CType(loaded.Opportunities(1), Opportunity)
        Assert.Equal("Old deal", o.Data(1))
        Assert.Equal("Acme", o.Data(2))
        Assert.Equal("Jane, Doe", o.Data(3))
        Assert.Equal("Old notes", o.Journal)
    End Sub

    <Fact>
    Public Sub A_template_file_sets_the_labels_and_a_missing_one_leaves_the_standard_labels()
        Dim standard As String = common.globalLabels.Label(1)
        common.globalTemplatePath = AppDomain.CurrentDomain.BaseDirectory
        Run(Sub() Main.Template_Apply("Real Estate"))
        Assert.Equal("Real Estate", common.globalLabels.templateName)
        Assert.NotEqual(standard, common.globalLabels.Label(1))
        Run(Sub() Main.Template_Apply(""))
        Assert.Equal(standard, common.globalLabels.Label(1))
    End Sub

    <Fact>
    Public Sub The_report_data_holds_a_row_for_each_visible_opportunity_and_the_labels()
        Dim p As New Pipeline
        For Each name As String In New String() {"One", "Two", "Three"}
            Dim o As New Opportunity
            o.Data(1) = name
            p.Opportunities.Add(o, o.Key)
        Next
        CType(p.Opportunities(2), Opportunity).IsVisibleInList = False
        Dim report As datasetReport = p.pipeline2DataSet("Pipeline", True)
        Assert.Equal(2, report.SO.Count)
        Assert.Equal(common.globalLabels.Label(1), report.XO(0).L1)
    End Sub

End Class
