''' <summary>
''' A report run from its button on the active pipeline.
''' </summary>
<Collection("Program")>
Public Class ReportTests

    <Fact>
    Public Sub A_report_by_salesperson_opens_grouped_by_sales_owner_and_a_click_on_another_group_regroups_it()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Two")
                Main.rbtn_Reports_Executive_Revenue.RaiseClick()
                Dim report As formReport = CType(Main.ActiveMdiChild, formReport)
                Assert.Equal("Sales Owner", report.myXMLdataset.XO(0).GroupedByString)
                ' Options puts the user's categories into the navigator.
                Answer(Of formNavigationOptions)(Sub(f) f.btnCancel.PerformClick())
                report.cmnuNavOptions.PerformClick()
                Dim pipelineGroup As PureComponents.Navigator.Group = report.Navigator.Groups(1)
                report.Navigator.SelectedGroup = pipelineGroup
                Assert.Equal("Pipeline", report.myXMLdataset.SO(0).GroupLabelString)
                Assert.Equal("There are 2 opportunities", pipelineGroup.Panel.Controls(2).Text)
                report.Close()
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Hide_on_the_report_navigator_menu_removes_the_group_pointed_at_whose_caption_another_field_shares()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One")
                Dim stage As String = ShowStage(w)
                Main.rbtn_Reports_Revenue_WinLoss_MTD.RaiseClick()
                Dim report As formReport = CType(Main.ActiveMdiChild, formReport)
                Assert.Equal(1, GroupCount(report.Navigator, stage))
                PointAt(report.Navigator, stage)
                report.cmnuNavHide.PerformClick()
                Assert.Equal(0, GroupCount(report.Navigator, stage))
                report.Close()
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
    End Sub

End Class
