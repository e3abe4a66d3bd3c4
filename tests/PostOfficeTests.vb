''' <summary>
''' The post office and its mailboxes, kept by the Data Center replacement in the file DSM_DATACENTER_FILE names.
''' </summary>
<Collection("Program")>
Public Class PostOfficeTests

    Private Shared Function NodeCount(ByVal nodes As TreeNodeCollection) As Integer
        Dim count As Integer = nodes.Count
        For Each n As TreeNode In nodes
            count += NodeCount(n.Nodes)
        Next
        Return count
    End Function

    <Fact>
    Public Sub A_post_office_keeps_pipelines_in_its_mailboxes_behind_their_passwords()
        Environment.SetEnvironmentVariable("DSM_DATACENTER_FILE", TempFile(".xml"))
        Run(Sub()
                ' Create a post office from the Data Center manager: its mailboxes are listed.
                Dim manager As New formDataCenterManager
                manager.Show()
                Answer(Of formPostOfficeOptions)(Sub(f)
                                                     f.PO_Name.Text = "North"
                                                     f.PO_Password.Text = "secret"
                                                     f.PO_Email.Text = "postmaster@example.com"
                                                     f.rdo5.Checked = True
                                                     f.btnSave.RaiseClick()
                                                 End Sub)
                Answer(Of formPostOfficeConfirmation)(Sub(f) f.btnSave.RaiseClick())
                manager.btnPO_Create.RaiseClick()
                Assert.Equal(5, NodeCount(manager.TreeView1.Nodes(0).Nodes))
                manager.Close()

                ' Save a pipeline into mailbox 1, list it and open it again.
                common.globalSettings.PO_Name = "North"
                common.globalSettings.Mailbox_Number = 1
                common.globalSettings.Mailbox_Password = "secret"
                Dim w As formPipeline = NewPipelineWindow("Acme deal", "Globex deal")
                Answer(Of formMailboxSave)(Sub(f)
                                               f.txtPipelineName.TextBox.Text = "Team pipeline"
                                               f.btnSave.RaiseClick()
                                           End Sub)
                AnswerMessage(DialogResult.OK)
                Main.rbtn_Pipeline_Mailbox_Save.RaiseClick()
                w.Pipeline.Dirty = False
                w.Close()

                Dim listed As Integer = -1
                Answer(Of formMailboxOpen)(Sub(f)
                                               f.ClsMailboxManager1.btnPipeline_Display.RaiseClick()
                                               listed = f.ClsMailboxManager1.ListView1.Items.Count
                                               f.ClsMailboxManager1.ListView1.Items(0).Checked = True
                                               f.btnContinue.RaiseClick()
                                           End Sub)
                Main.rbtn_Pipeline_Mailbox_Open.RaiseClick()
                Assert.Equal(1, listed)
                Dim opened As formPipeline = Main.ActivePipelineWindow
                Assert.Equal(2, opened.Pipeline.Opportunities.Count)
                opened.Close()

                ' Delete it: the mailbox is empty.
                Answer(Of formMailboxOpen)(Sub(f)
                                               f.ClsMailboxManager1.btnPipeline_Display.RaiseClick()
                                               f.ClsMailboxManager1.ListView1.Items(0).Checked = True
                                               AnswerMessage(DialogResult.Yes)
                                               AnswerMessage(DialogResult.OK)
                                               AnswerMessage(DialogResult.OK)
                                               f.ClsMailboxManager1.btnPipeline_Delete.RaiseClick()
                                               f.btnCancel.RaiseClick()
                                           End Sub)
                Main.rbtn_Pipeline_Mailbox_Open.RaiseClick()
                Answer(Of formMailboxOpen)(Sub(f)
                                               AnswerMessage(DialogResult.OK)
                                               f.ClsMailboxManager1.btnPipeline_Display.RaiseClick()
                                               listed = f.ClsMailboxManager1.ListView1.Items.Count
                                               f.btnCancel.RaiseClick()
                                           End Sub)
                Main.rbtn_Pipeline_Mailbox_Open.RaiseClick()
                Assert.Equal(0, listed)

                ' A wrong password shows nothing but the program's own message.
                common.globalSettings.Mailbox_Password = "wrong"
                Answer(Of formMailboxOpen)(Sub(f)
                                               AnswerMessage(DialogResult.OK)
                                               f.ClsMailboxManager1.btnPipeline_Display.RaiseClick()
                                               listed = f.ClsMailboxManager1.ListView1.Items.Count
                                               f.btnCancel.RaiseClick()
                                           End Sub)
                Main.rbtn_Pipeline_Mailbox_Open.RaiseClick()
                Assert.Equal(0, listed)
                Assert.Contains("List Pipelines", LastMessage)
            End Sub)
    End Sub

End Class
