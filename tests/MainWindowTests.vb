''' <summary>
''' The main window's jobs on pipeline files and windows, run as the ribbon runs them.
''' </summary>
<Collection("Program")>
Public Class MainWindowTests

    ''' <summary>Answers the opportunity editor: fills the name and presses Save.</summary>
    Private Shared Sub AnswerEditor(ByVal name As String)
        Answer(Of formOpportunity)(Sub(f)
                                       f.MultiField1.Text = name
                                       f.dnbManager.Bars("barStatus").Items("btnSave").RaiseClick()
                                   End Sub)
    End Sub

    <Fact>
    Public Sub A_new_pipeline_with_an_opportunity_is_saved_and_opens_again()
        Dim file As String = TempFile(".xml")
        Run(Sub()
                Main.rbtn_Pipeline_New.RaiseClick()
                AnswerEditor("Acme deal")
                Main.rbtn_Opp_New.RaiseClick()
                Assert.True(Main.PipelineSave(False, file, False))
                Main.ActivePipelineWindow.Close()
                Assert.True(Main.PipelineOpenFile(file))
                Dim w As formPipeline = Main.ActivePipelineWindow
                Assert.Equal(1, w.Pipeline.Opportunities.Count)
                Assert.Equal("Acme deal", CType(w.Pipeline.Opportunities(1), Opportunity).Data(1))
                w.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub A_new_opportunity_keeps_just_the_journal_and_the_ratings_the_user_gave_it()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow()
                Answer(Of formOpportunity)(Sub(f)
                                               f.MultiField1.Text = "Acme deal"
                                               f.txtJournal.Text = "Met the buyer"
                                               ' The rating meter's Edit: the first slider raised to 80 and let go, then OK.
                                               Answer(Of clsJudgementPopUp)(Sub(p)
                                                                                p.jdg1.JudgementValue = 80
                                                                                Raise(p.jdg1.Splitter1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                                                p.DialogResult = DialogResult.OK
                                                                            End Sub)
                                               Raise(f.meterRating.Edit, "OnClick", EventArgs.Empty)
                                               f.dnbManager.Bars("barStatus").Items("btnSave").RaiseClick()
                                           End Sub)
                Main.rbtn_Opp_New.RaiseClick()
                Dim o As Opportunity = CType(w.Pipeline.Opportunities(1), Opportunity)
                Assert.Equal("Met the buyer", o.Journal)
                Assert.Equal(80, o.AnalysisItem(0))
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Save_as_writes_the_pipeline_to_a_new_file_and_the_window_takes_its_name()
        Dim file As String = TempFile(".xml")
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Two")
                Assert.True(Main.PipelineSave(False, file, False))
                Assert.Equal(Path.GetFileNameWithoutExtension(file), w.Text)
                Assert.False(w.Pipeline.Dirty)
                Dim again As New Pipeline
                Assert.True(again.Load(file))
                Assert.Equal(2, again.Opportunities.Count)
                w.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_writes_a_csv_line_for_each_opportunity_with_the_columns_of_the_header()
        Dim file As String = TempFile(".csv")
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Acme, phase 2", "Acme ""big"", phase 3")
                AnswerMessage(DialogResult.OK)
                Assert.True(Main.PipelineSave(True, file, False), LastMessage)
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
        Dim lines() As String = IO.File.ReadAllLines(file)
        Assert.Equal(4, lines.Length)
        ' A quoted field counts as one column, whatever commas it holds.
        Dim columns As Func(Of String, Integer) = Function(line) Text.RegularExpressions.Regex.Replace(line, """[^""]*""", "").Split(","c).Length
        Assert.Contains("""Acme, phase 2""", lines(2))
        Assert.Contains("""Acme """"big"""", phase 3""", lines(3))
        Assert.Equal(columns(lines(0)), columns(lines(2)))
    End Sub

    <Fact>
    Public Sub Combine_merges_another_pipeline_into_the_active_one()
        Dim other As New Pipeline
        For Each name As String In New String() {"Three", "Four"}
            Dim o As New Opportunity
            o.Data(1) = name
            other.Opportunities.Add(o, o.Key)
        Next
        Dim file As String = TempFile(".xml")
        Assert.True(other.Save(file))
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("One", "Two")
                Answer(Of formOptionsCombine)(Sub(f)
                                                  With f.ListView1.Items.Add("other")
                                                      .Tag = file
                                                      .SubItems.Add("")
                                                      .SubItems.Add("PC File: " & file)
                                                  End With
                                                  f.btnOK.RaiseClick()
                                              End Sub)
                Main.rbtn_Pipeline_Combine.RaiseClick()
                Assert.Equal(4, w.Pipeline.Opportunities.Count)
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub An_archived_opportunity_leaves_the_pipeline_and_is_in_the_archive()
        Run(Sub()
                common.globalSettings.HistoryKept = True
                common.globalSettings.HistoryFileName = TempFile(".xml")
                Dim w As formPipeline = NewPipelineWindow("Keep", "Old deal")
                w.ActiveControl = w.ListView1
                For Each item As ListViewItem In w.ListView1.Items
                    item.Selected = (item.Text = "Old deal")
                Next
                AnswerMessage(DialogResult.Yes)
                AnswerMessage(DialogResult.OK)
                Main.rbtn_Opp_Archive.RaiseClick()
                Assert.Equal(1, w.Pipeline.Opportunities.Count)
                w.Pipeline.Dirty = False
                Main.rbtn_File_OpenArchive.RaiseClick()
                Dim archive As formPipeline = Main.ActivePipelineWindow
                Assert.True(archive.Pipeline.Is_Archive)
                Assert.Equal("Old deal", CType(archive.Pipeline.Opportunities(1), Opportunity).Data(1))
                archive.Close()
                w.Close()
                common.globalSettings.HistoryKept = False
            End Sub)
    End Sub

    <Fact>
    Public Sub The_licence_dialog_refuses_a_key_the_registration_service_does_not_confirm()
        Run(Sub()
                Answer(Of Form)(Sub(f)
                                    For Each c As Control In f.Controls
                                        If TypeOf c Is TextBox Then c.Text = "my-made-up-key"
                                    Next
                                    AnswerMessage(DialogResult.OK)
                                    f.DialogResult = DialogResult.OK
                                End Sub)
                Assert.False(formMain.Help_License())
                Assert.Equal("", common.globalSettings.License.Key)
                Assert.NotEqual(Licenser.LicenseStatus.Licensed, common.globalSettings.License.State)
            End Sub)
    End Sub

End Class
