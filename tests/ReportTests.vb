''' <summary>
''' A report run from its button on the active pipeline.
''' </summary>
<Collection("Program")>
Public Class ReportTests

    <Fact>
    Public Sub A_report_shows_a_row_for_each_visible_opportunity_with_the_labels_of_the_template()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Two", "Three")
                CType(w.Pipeline.Opportunities(2), Opportunity).IsVisibleInList = False
                Main.rbtn_Reports_Deals_Overview.RaiseClick()
                Dim report As formReport = Nothing
                For Each f As Form In Main.MdiChildren
                    If TypeOf f Is formReport Then report = CType(f, formReport)
                Next
                Assert.NotNull(report)
                Dim grid As DataGridView = report.cr2.Grid
                Assert.Equal(2, grid.Rows.Count)
                Dim captions As New List(Of String)
                For Each c As DataGridViewColumn In grid.Columns
                    If c.Visible Then captions.Add(c.HeaderText)
                Next
                Assert.Contains(common.globalLabels.Label(1), captions)
                report.Close()
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
    End Sub

End Class
