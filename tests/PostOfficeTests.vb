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
        Run(Sub()
                ' Create a post office from the Data Center manager: its mailboxes are listed.
                Assert.Equal(5, NewPostOffice())

                ' Save a pipeline into mailbox 1, list it and open it again.
                common.globalSettings.Mailbox_Number = 1
                Dim w As formPipeline = NewPipelineWindow("Acme deal", "Globex deal")
                ' A mailbox number too big for an Integer gets the program's messages, not an exception.
                Answer(Of formMailboxSave)(Sub(f)
                                               f.ClsMailboxManager1.panPO.Controls("txtMail_Number").Text = "99999999999"
                                               f.ClsMailboxManager1.btnPipeline_Display.RaiseClick()
                                               f.btnSave.RaiseClick()
                                           End Sub)
                AnswerMessage(DialogResult.OK)
                AnswerMessage(DialogResult.OK)
                Main.rbtn_Pipeline_Mailbox_Save.RaiseClick()
                Assert.Contains("not successful", LastMessage)
                Answer(Of formMailboxSave)(Sub(f)
                                               f.txtPipelineName.TextBox.Text = "Team pipeline"
                                               f.txtComments.TextBox.Text = "Q3 ^ forecast"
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
                                               Assert.Equal("Q3 ^ forecast", f.ClsMailboxManager1.ListView1.Items(0).SubItems(6).Text)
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
                                               listed = f.ClsMailboxManager1.ListView1.Items.Count
                                               f.btnCancel.RaiseClick()
                                           End Sub)
                Main.rbtn_Pipeline_Mailbox_Open.RaiseClick()
                Assert.Equal(0, listed)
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

    ''' <summary>Opens the Data Center manager as the program does, runs the steps in it, then leaves it with Cancel.</summary>
    Private Shared Sub InDataCenterManager(ByVal steps As Action(Of formDataCenterManager))
        Answer(Of formDataCenterManager)(Sub(m)
                                             steps(m)
                                             m.btnCancel.RaiseClick()
                                         End Sub)
        Main.rbtn_Tools_DataCenter.RaiseClick()
    End Sub

    ''' <summary>A new Data Center file with the post office North (password "secret", five mailboxes), made
    ''' from the Data Center manager; this user is its postmaster and the owner of mailbox 1. Returns the
    ''' number of mailboxes the manager lists once the post office is created.</summary>
    Private Shared Function NewPostOffice() As Integer
        Dim boxes As Integer
        Environment.SetEnvironmentVariable("DSM_DATACENTER_FILE", TempFile(".xml"))
        InDataCenterManager(Sub(m)
                                Answer(Of formPostOfficeOptions)(Sub(f)
                                                                     f.PO_Name.Text = "North"
                                                                     f.PO_Password.Text = "secret"
                                                                     f.rdo5.Checked = True
                                                                     f.btnSave.RaiseClick()
                                                                 End Sub)
                                Answer(Of formPostOfficeConfirmation)(Sub(f) f.btnSave.RaiseClick())
                                m.btnPO_Create.RaiseClick()
                                boxes = NodeCount(m.TreeView1.Nodes(0).Nodes)
                            End Sub)
        common.globalSettings.PO_Name = "North"
        common.globalSettings.PO_Password = "secret"
        common.globalSettings.Mailbox_Password = "secret"
        Return boxes
    End Function

    ''' <summary>Saves a pipeline into a mailbox with File › Save To › Mailbox.</summary>
    Private Shared Sub SaveToMailbox(ByVal box As Integer)
        common.globalSettings.Mailbox_Number = box
        Dim w As formPipeline = NewPipelineWindow("Acme deal")
        Answer(Of formMailboxSave)(Sub(f) f.btnSave.RaiseClick())
        AnswerMessage(DialogResult.OK)
        Main.rbtn_Pipeline_Mailbox_Save.RaiseClick()
        w.Pipeline.Dirty = False
        w.Close()
    End Sub

    ''' <summary>The number of pipelines the Data Center lists in a mailbox of North for the password.</summary>
    Private Shared Function Listed(ByVal box As Integer, ByVal password As String) As Integer
        Dim list As String = New DataCenter.DataCenter().Mailbox_Get_Pipeline_List("", "North", box, password)
        Return If(list = "", 0, list.Split("|"c).Length)
    End Function

    <Fact>
    Public Sub An_email_to_a_mailbox_owner_lands_in_Outlooks_Sent_Items()
        Dim outlook As String = OutlookTests.NewOutlook()
        Run(Sub()
                NewPostOffice()
                InDataCenterManager(Sub(m)
                                        m.btnPO_Mailbox_List.RaiseClick()
                                        m.TreeView1.SelectedNode = m.TreeView1.Nodes(0).Nodes(0)
                                        CType(m.PropertyGrid1.SelectedObject, clsMailbox).EmailAddress = "owner@example.com"
                                        Answer(Of formAddMessage)(Sub(f) f.btnContinue.RaiseClick())
                                        AnswerMessage(DialogResult.OK)
                                        m.btnEmail_BoxOwner.RaiseClick()
                                    End Sub)
            End Sub)
        Assert.Contains("owner@example.com", IO.File.ReadAllText(Directory.GetFiles(Path.Combine(outlook, "Sent Items")).Single))
    End Sub

    <Fact>
    Public Sub A_mailbox_reset_empties_that_mailbox_only()
        Run(Sub()
                NewPostOffice()
                SaveToMailbox(1)
                SaveToMailbox(2)
                InDataCenterManager(Sub(m)
                                        m.btnPO_Mailbox_List.RaiseClick()
                                        m.TreeView1.SelectedNode = m.TreeView1.Nodes(0).Nodes(0)
                                        AnswerMessage(DialogResult.Yes)
                                        AnswerMessage(DialogResult.OK)
                                        m.btnMailbox_Reset.RaiseClick()
                                    End Sub)
            End Sub)
        Assert.Equal(0, Listed(1, "secret"))
        Assert.Equal(1, Listed(2, "secret"))
    End Sub

    <Fact>
    Public Sub An_owners_new_mailbox_password_is_the_one_the_Data_Center_checks()
        Run(Sub()
                NewPostOffice()
                SaveToMailbox(1)
                InDataCenterManager(Sub(m)
                                        m.RibbonControl1.SelectedRibbonTabItem = m.ribMailbox
                                        m.ClsMailboxManager1.Mailbox_Password = "changed"
                                        Answer(Of formPassword)(Sub(f)
                                                                    f.txtOldPassword.Text = "secret"
                                                                    f.DialogResult = DialogResult.OK
                                                                End Sub)
                                        AnswerMessage(DialogResult.OK)
                                        m.btnSave.RaiseClick()
                                    End Sub)
            End Sub)
        Assert.Equal(1, Listed(1, "changed"))
        Assert.Equal(0, Listed(1, "secret"))
        ' The mailbox keeps its name.
        Assert.Contains("1^Mailbox 1^", New DataCenter.DataCenter().PO_Mailboxes_List("", "North", "secret"))
    End Sub

    <Fact>
    Public Sub A_mailbox_move_the_Data_Center_refused_is_saved_with_the_next_save()
        Run(Sub()
                NewPostOffice()
                InDataCenterManager(Sub(m)
                                        m.btnPO_Mailbox_List.RaiseClick()
                                        m.TreeView1.SelectedNode = m.TreeView1.Nodes(0).Nodes(1)
                                        m.btnMailbox_Indent.PerformClick()
                                        ' The post office password was changed elsewhere: the save is refused, and Cancel stays.
                                        Call New DataCenter.DataCenter().PO_Modify("", "North", "secret", "other", "")
                                        AnswerMessage(DialogResult.Cancel)
                                        m.btnSave.RaiseClick()
                                        Assert.Contains("not successful", LastMessage)
                                        Call New DataCenter.DataCenter().PO_Modify("", "North", "other", "secret", "")
                                        AnswerMessage(DialogResult.OK)
                                        m.btnSave.RaiseClick()
                                    End Sub)
            End Sub)
        Assert.Contains("2^Mailbox 2^^secret^1^", New DataCenter.DataCenter().PO_Mailboxes_List("", "North", "secret"))
    End Sub

End Class
