''' <summary>
''' The opportunity actions, filters, categories and columns of the main window, run on the active
''' pipeline window as the ribbon runs them.
''' </summary>
<Collection("Program")>
Public Class ActionTests

    ''' <summary>Selects the opportunities of the list whose name is given, and gives the list the focus.</summary>
    Private Shared Sub SelectInList(ByVal w As formPipeline, ByVal ParamArray names() As String)
        w.ActiveControl = w.ListView1
        For Each item As ListViewItem In w.ListView1.Items
            item.Selected = Array.IndexOf(names, item.Text) >= 0
        Next
    End Sub

    Private Shared Function Names(ByVal w As formPipeline, Optional ByVal visibleOnly As Boolean = False) As String
        Dim list As New List(Of String)
        For Each o As Opportunity In w.Pipeline.Opportunities
            If o.IsVisibleInList OrElse Not visibleOnly Then list.Add(o.Data(1))
        Next
        list.Sort()
        Return String.Join(",", list)
    End Function

    Private Shared Sub Done(ByVal w As formPipeline)
        w.Pipeline.Dirty = False
        w.Close()
    End Sub

    <Fact>
    Public Sub Delete_removes_the_selected_opportunity()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("Keep", "Gone")
                SelectInList(w, "Gone")
                AnswerMessage(DialogResult.Yes)
                AnswerMessage(DialogResult.OK)
                Main.rbtn_Opp_Delete.RaiseClick()
                Assert.Equal("Keep", Names(w))
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub Cut_and_paste_move_an_opportunity_to_another_pipeline()
        Run(Sub()
                Dim first As formPipeline = NewPipelineWindow("Stay", "Move")
                SelectInList(first, "Move")
                Main.OpportunityAction("Cut", "")
                Dim second As formPipeline = NewPipelineWindow("Other")
                Main.OpportunityAction("Paste", "")
                Assert.Equal("Stay", Names(first))
                Assert.Equal("Move,Other", Names(second))
                Done(first)
                Done(second)
            End Sub)
    End Sub

    <Fact>
    Public Sub Hide_selected_and_show_all_change_what_is_visible()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Two", "Three")
                SelectInList(w, "Two")
                Main.rbtn_Opp_Filter_Hide_Selected.RaiseClick()
                Assert.Equal("One,Three", Names(w, True))
                Main.rbtn_Opp_Filter_Show_All.RaiseClick()
                Assert.Equal("One,Three,Two", Names(w, True))
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_field_is_updated_on_the_selected_opportunities_only()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Two")
                SelectInList(w, "Two")
                Main.cbo_Action_Field_List.SelectedIndex = 2
                Main.txt_Action_Update_Value.TextBox.Text = "Globex"
                AnswerMessage(DialogResult.OK)
                Main.rbtn_Action_Updated_Selected.RaiseClick()
                For Each o As Opportunity In w.Pipeline.Opportunities
                    Assert.Equal(If(o.Data(1) = "Two", "Globex", ""), o.Data(2))
                Next
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_journal_line_is_added_to_the_selected_opportunities()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Two")
                SelectInList(w, "One")
                Answer(Of formJournalEntry)(Sub(f)
                                                f.html.DocumentHTML = "Called back"
                                                f.DialogResult = DialogResult.OK
                                            End Sub)
                AnswerMessage(DialogResult.OK)
                Main.rbtn_Action_Update_Journal.RaiseClick()
                For Each o As Opportunity In w.Pipeline.Opportunities
                    Assert.Equal(o.Data(1) = "One", o.Journal.Contains("Called back"))
                Next
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub The_timeline_lists_the_journal_dates_of_the_selected_opportunities_in_order()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Two", "Three")
                Dim day As Func(Of Integer, String) = Function(n) Format(Today.AddDays(-n), "yyyy-MM-dd")
                CType(w.Pipeline.Opportunities(1), Opportunity).Journal = day(1) & " : Called" & vbCrLf & day(9) & " : Met" & vbCrLf
                CType(w.Pipeline.Opportunities(2), Opportunity).Journal = day(5) & " : Mailed" & vbCrLf & day(7) & ": Sent" & vbCrLf
                CType(w.Pipeline.Opportunities(2), Opportunity).Journal_Add_Entry("Demo given", True)
                CType(w.Pipeline.Opportunities(3), Opportunity).Journal = day(3) & " : Called" & vbCrLf
                SelectInList(w, "One", "Two")
                AnswerMessage(DialogResult.OK)
                Main.rbtn_Action_Timeline.RaiseClick()
                Assert.Contains(day(9) & "  One" & vbNewLine & day(7) & "  Two" & vbNewLine & day(5) & "  Two" & vbNewLine & day(1) & "  One" & vbNewLine & day(0) & "  Two", LastMessage)
                Assert.DoesNotContain("Three", LastMessage)
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub Text_status_and_date_filters_leave_the_right_opportunities_visible()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("Acme deal", "Globex deal", "Acme renewal")
                CType(w.Pipeline.Opportunities(3), Opportunity).State = Opportunity.OpportunityState.Won
                Main.Search.TextBox.Text = "Acme"
                Main.rbtn_Filter_Search.RaiseClick()
                Assert.Equal("Acme deal,Acme renewal", Names(w, True))
                Main.chkStatusWon.Checked = False
                Assert.Equal("Acme deal", Names(w, True))
                common.globalSettings.Filter_Which_Date = "Created"
                Main.dateBegin.Value = Today.AddDays(2)
                Main.dateEnd.Value = Today.AddDays(9)
                Assert.Equal("", Names(w, True))

                common.globalSettings.Filter_Which_Date = "None"
                Main.chkStatusWon.Checked = True
                Main.rbtn_Filter_No_Filter.RaiseClick()
                Assert.Equal("Acme deal,Acme renewal,Globex deal", Names(w, True))
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub The_fiscal_month_filter_keeps_a_deal_dated_the_last_day_of_the_month()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("Last day", "Next month")
                Dim lastDay As Date = common.globalSettings.FY_Year.Start_Of_The_Month(Today).AddMonths(1).AddDays(-1)
                CType(w.Pipeline.Opportunities(1), Opportunity).Data(common.globalLabels.BookDateIndex) = lastDay.ToShortDateString
                CType(w.Pipeline.Opportunities(2), Opportunity).Data(common.globalLabels.BookDateIndex) = lastDay.AddDays(1).ToShortDateString
                common.globalSettings.Filter_Which_Date = "Booking"
                Main.rbtn_Opp_Dates_This_FY_Month.RaiseClick()
                Assert.Equal("Last day", Names(w, True))
                common.globalSettings.Filter_Which_Date = "None"
                Main.rbtn_Filter_No_Filter.RaiseClick()
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub Hide_on_the_navigator_menu_removes_the_group_pointed_at_whose_caption_another_field_shares()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One")
                Dim stage As String = ShowStage(w)
                Assert.Equal(1, GroupCount(w.Navigator, stage))
                PointAt(w.Navigator, stage)
                w.cmnuNavHide.PerformClick()
                Assert.Equal(0, GroupCount(w.Navigator, stage))
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub The_categories_dialog_lists_a_shared_caption_once_and_shows_it_once()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One")
                Dim stage As String = common.globalLabels.Label(common.globalLabels.StageIndex)
                Dim captions As New List(Of String)
                Answer(Of formNavigationOptions)(Sub(f)
                                                     captions.AddRange(f.lstGroups.Items.Cast(Of String))
                                                     f.lstGroups.SetItemChecked(f.lstGroups.Items.IndexOf(stage), True)
                                                     f.btnOK.PerformClick()
                                                 End Sub)
                Main.OptionsNavigation()
                Assert.Equal(captions.Distinct.Count, captions.Count)
                Assert.Equal(1, GroupCount(w.Navigator, stage))
                Main.rbtn_Opp_Cat_Stage.RaiseClick()
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_category_toggled_off_leaves_the_navigator()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One")
                Dim stage As String = common.globalLabels.Label(common.globalLabels.StageIndex)
                Dim shown As Func(Of Boolean) = Function()
                                                    For i As Integer = 0 To w.Navigator.Groups.Count - 1
                                                        If w.Navigator.Groups(i).Text = stage Then Return True
                                                    Next
                                                    Return False
                                                End Function
                Dim before As Boolean = shown()
                Main.rbtn_Opp_Cat_Stage.RaiseClick()
                Assert.NotEqual(before, shown())
                Main.rbtn_Opp_Cat_Stage.RaiseClick()
                Assert.Equal(before, shown())
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub The_column_options_change_the_visible_columns()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One")
                Dim hidden As String = common.globalLabels.Label(2)
                Answer(Of formColumnOptions)(Sub(f)
                                                 f.CheckedListBox1.SetItemChecked(f.CheckedListBox1.Items.IndexOf(hidden), False)
                                                 f.btnOK.RaiseClick()
                                             End Sub)
                Main.OptionsColumns()
                For Each c As ColumnHeader In w.ListView1.Columns
                    Assert.NotEqual(hidden, c.Text)
                Next
                common.globalSettings.ColumnReset()
                Done(w)
            End Sub)
    End Sub

    <Fact>
    Public Sub The_options_keep_the_user_and_the_summary_shows_the_dashboard()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Two")
                CType(w.Pipeline.Opportunities(1), Opportunity).State = Opportunity.OpportunityState.Won
                Dim archive As String = TempFile("")
                IO.File.WriteAllText(archive & ".xml", "<keep/>")
                ' A fiscal year stored as starting 29 February opens in any year.
                common.globalSettings.FY_Start_Month = 2
                common.globalSettings.FY_Start_Day = 29
                Answer(Of formOptions)(Sub(f)
                                           ' An archive named .txt becomes the .xml beside it, which is kept as it is.
                                           AnswerMessage(DialogResult.Yes)
                                           f.txtHistoryFileName.Text = archive & ".txt"
                                           Raise(f.txtHistoryFileName, "OnLeave", EventArgs.Empty)
                                           f.MultiField1.Text = "Pat"
                                           f.btnSave.RaiseClick()
                                       End Sub)
                Main.rbtn_Tools_Config_Options.RaiseClick()
                Assert.Equal("Pat", common.globalSettings.UserInfo(1))
                Assert.Equal("<keep/>", IO.File.ReadAllText(archive & ".xml"))
                Dim shown As Boolean = Main.barMgr.Bars("dockDashboard").Visible
                Main.rbtn_Tools_Config_ShowDashboard.RaiseClick()
                Assert.NotEqual(shown, Main.barMgr.Bars("dockDashboard").Visible)
                For Each list As Control In Main.barMgr.Bars("dockDashboard").Controls
                    Assert.True(list.Width > 0 AndAlso list.Bottom <= list.Parent.Height)
                Next
                Main.rbtn_Tools_Config_ShowDashboard.RaiseClick()
                ' The Won list's summary counts the won deal only.
                AnswerMessage(DialogResult.OK)
                Main.barMgr.Bars("dockDashboard").Items("cmnuWon").RaiseClick()
                Assert.Contains(", 1 opportunity,", LastMessage)
                Done(w)
            End Sub)
    End Sub

End Class
