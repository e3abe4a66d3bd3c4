''' <summary>
''' Outlook jobs against the Outlook stand-in, whose folders lie under DSM_OUTLOOK_DIR.
''' </summary>
<Collection("Program")>
Public Class OutlookTests

    ''' <summary>A new Outlook folder for the test (DSM_OUTLOOK_DIR).</summary>
    Friend Shared Function NewOutlook() As String
        Dim outlook As String = TempFile("")
        Environment.SetEnvironmentVariable("DSM_OUTLOOK_DIR", outlook)
        Return outlook
    End Function

    ''' <summary>A pipeline window whose opportunities One and Two have e-mail addresses, selected, and Three has none.</summary>
    Private Shared Function WindowWithAddresses() As formPipeline
        Dim w As formPipeline = NewPipelineWindow("One", "Two", "Three")
        Dim email As Integer = common.globalLabels.EmailIndex
        CType(w.Pipeline.Opportunities(1), Opportunity).Data(email) = "one@example.com"
        CType(w.Pipeline.Opportunities(2), Opportunity).Data(email) = "two@example.com"
        w.RefreshWindow()
        w.ActiveControl = w.ListView1
        For Each item As ListViewItem In w.ListView1.Items
            item.Selected = item.Text <> "Three"
        Next
        Return w
    End Function

    <Fact>
    Public Sub A_group_email_to_two_opportunities_is_one_mail_with_both_addresses()
        Dim outlook As String = NewOutlook()
        Run(Sub()
                Dim w As formPipeline = WindowWithAddresses()
                Main.rbtn_Action_Communicate_Outlook.RaiseClick()
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
        Dim mails() As String = Directory.GetFiles(Path.Combine(outlook, "Drafts"))
        Assert.Equal(1, mails.Length)
        Dim text As String = IO.File.ReadAllText(mails(0))
        Assert.Contains("one@example.com", text)
        Assert.Contains("two@example.com", text)
    End Sub

    <Fact>
    Public Sub A_group_email_with_journal_is_sent_and_leaves_a_journal_line_in_each_opportunity()
        Dim outlook As String = NewOutlook()
        Run(Sub()
                Dim w As formPipeline = WindowWithAddresses()
                Answer(Of form_JournalMessage)(Sub(f)
                                                   f.Subject.Text = "Offer"
                                                   f.Journal.Text = "Sent the offer"
                                                   AnswerMessage(DialogResult.OK)
                                                   f.DialogResult = DialogResult.OK
                                               End Sub)
                Main.rbtn_Action_Communicate_Email_Journal.RaiseClick()
                For Each o As Opportunity In w.Pipeline.Opportunities
                    Assert.Equal(o.Data(1) <> "Three", o.Journal.Contains("Sent the offer"))
                Next
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
        Dim mails() As String = Directory.GetFiles(Path.Combine(outlook, "Sent Items"))
        Assert.Equal(1, mails.Length)
        Dim text As String = IO.File.ReadAllText(mails(0))
        Assert.Contains("one@example.com;two@example.com", text)
        Assert.Contains("Offer", text)
    End Sub

    <Fact>
    Public Sub A_task_and_an_appointment_from_the_editor_land_in_Outlook_and_in_the_journal()
        Dim outlook As String = NewOutlook()
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("Acme deal")
                w.ActiveControl = w.ListView1
                w.ListView1.Items(0).Selected = True
                Answer(Of formOpportunity)(Sub(f)
                                               For Each kind As String In New String() {"Call Acme", "Meet Acme"}
                                                   Dim subject As String = kind
                                                   Answer(Of form_JournalAppointment)(Sub(t)
                                                                                          t.Subject.Text = subject
                                                                                          ' A start that is no time leaves the duration empty rather than throw.
                                                                                          Dim start As String = t.cboStart.Text
                                                                                          t.cboStart.Text = "abc"
                                                                                          Raise(t.cboStart, "OnLeave", EventArgs.Empty)
                                                                                          t.cboStart.Text = start
                                                                                          AnswerMessage(DialogResult.OK)
                                                                                          t.DialogResult = DialogResult.OK
                                                                                      End Sub)
                                                   If kind = "Call Acme" Then f.btn_Task_Journal.RaiseClick() Else f.btn_Appointment_Journal.RaiseClick()
                                               Next
                                               f.dnbManager.Bars("barStatus").Items("btnSave").RaiseClick()
                                           End Sub)
                Main.rbtn_Opp_Edit.RaiseClick()
                Dim o As Opportunity = CType(w.Pipeline.Opportunities(1), Opportunity)
                Assert.Contains("Call Acme", o.Journal)
                Assert.Contains("Meet Acme", o.Journal)
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
        Assert.Contains("Call Acme", IO.File.ReadAllText(Directory.GetFiles(Path.Combine(outlook, "Tasks"))(0)))
        Assert.Contains("Meet Acme", IO.File.ReadAllText(Directory.GetFiles(Path.Combine(outlook, "Calendar"))(0)))
    End Sub

    <Fact>
    Public Sub A_pipeline_attached_to_a_mail_in_the_inbox_opens()
        Dim outlook As String = NewOutlook()
        Dim p As New Pipeline
        For Each name As String In New String() {"Acme deal", "Globex deal"}
            Dim o As New Opportunity
            o.Data(1) = name
            p.Opportunities.Add(o, o.Key)
        Next
        Dim inbox As String = Path.Combine(outlook, "Inbox")
        Directory.CreateDirectory(inbox)
        IO.File.WriteAllText(Path.Combine(inbox, "mail.xml"), "<item><Subject>Team pipeline</Subject><SenderName>Sam</SenderName>" & _
            "<Attachment name=""Team.xml"">" & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(p.xmlString())) & "</Attachment></item>")
        Dim temps() As String = Directory.GetFiles(Path.GetTempPath, "tmp*.tmp")
        Run(Sub()
                Answer(Of formOutlookDialog)(Sub(f)
                                                 Dim tree As TreeView = CType(f.Controls.Find("treeInBox", True)(0), TreeView)
                                                 tree.SelectedNode = tree.Nodes(0)
                                                 For Each item As ListViewItem In f.listOutlookItems.Items
                                                     item.Checked = True
                                                 Next
                                                 f.btnOpen.RaiseClick()
                                             End Sub)
                Main.rbtn_Pipeline_Open_Outlook.RaiseClick()
                Dim w As formPipeline = Main.ActivePipelineWindow
                Assert.Equal("Team", w.Pipeline.WindowName)
                Assert.Equal(2, w.Pipeline.Opportunities.Count)
                w.Close()
            End Sub)
        ' The empty temp file behind the saved attachment's name is gone.
        Assert.Empty(Directory.GetFiles(Path.GetTempPath, "tmp*.tmp").Except(temps))
    End Sub

    <Fact>
    Public Sub A_contact_found_by_name_fills_the_opportunity()
        Dim outlook As String = NewOutlook()
        Dim contacts As String = Path.Combine(outlook, "Contacts")
        Directory.CreateDirectory(contacts)
        IO.File.WriteAllText(Path.Combine(contacts, "jane.xml"), "<item><MessageClass>IPM.Contact</MessageClass><FullName>Jane Doe</FullName>" & _
            "<FirstName>Jane</FirstName><LastName>Doe</LastName><CompanyName>Acme</CompanyName><Email1Address>jane@acme.com</Email1Address></item>")
        Run(Sub()
                Dim w As formPipeline = NewPipelineWindow("Acme deal")
                w.ActiveControl = w.ListView1
                w.ListView1.Items(0).Selected = True
                Answer(Of formOpportunity)(Sub(f)
                                               f.rib_Contacts.RaiseClick()
                                               Dim tree As TreeView = CType(f.ClsOutlookSelector1.Controls.Find("TreeView1", True)(0), TreeView)
                                               For Each n As TreeNode In tree.Nodes
                                                   If n.Text = "Contacts" Then tree.SelectedNode = n
                                               Next
                                               f.ClsOutlookSelector1.Controls.Find("txtSearch", True)(0).Text = "Doe"
                                               Raise(f.ClsOutlookSelector1.btnFindIt, "OnClick", EventArgs.Empty)
                                               Dim list As ListView = CType(f.ClsOutlookSelector1.Controls.Find("listContacts", True)(0), ListView)
                                               Assert.Equal(1, list.Items.Count)
                                               list.Items(0).Selected = True
                                               Raise(list, "OnClick", EventArgs.Empty)
                                               ' The contact added to Outlook is selected again by its ID after the move.
                                               AnswerMessage(DialogResult.OK)
                                               Raise(f.ClsOutlookSelector1.Controls.Find("btnOutlookAdd", True)(0), "OnClick", EventArgs.Empty)
                                               Assert.Equal(1, list.SelectedItems.Count)
                                               f.dnbManager.Bars("barStatus").Items("btnSave").RaiseClick()
                                           End Sub)
                Main.rbtn_Opp_Edit.RaiseClick()
                Dim o As Opportunity = CType(w.Pipeline.Opportunities(1), Opportunity)
                Assert.Equal("Acme", o.Data(2))
                Assert.Equal("jane@acme.com", o.Data(common.globalLabels.EmailIndex))
                w.Pipeline.Dirty = False
                w.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub The_Outlook_button_shows_the_inbox()
        NewOutlook()
        Run(Sub()
                Main.rbtn_Outlook.RaiseClick()
                Dim inbox As Form = Nothing
                For Each f As Form In Application.OpenForms
                    If f.Text = "Inbox - Outlook" Then inbox = f
                Next
                Assert.NotNull(inbox)
                inbox.Close()
            End Sub)
    End Sub

End Class
