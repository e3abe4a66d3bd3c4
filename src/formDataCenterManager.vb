Imports DevComponents.DotNetBar

''' <summary>
''' Edits one post office and its tree of mailboxes against the online Data Center. Edits are
''' collected locally in PostOffice_Summary, the Mailboxes collection and ClsMailboxManager1, each
''' with its own changed flag. They are only sent when btnSave_Click calls the three _Save_*
''' functions, which report back through the shared SaveMessage field.
''' </summary>
Public Class formDataCenterManager

    ''' <summary>
    ''' Runs InitializeComponent first, so every designer control used by the handlers below exists
    ''' before Load fires.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    '=== DataCenter Manager Form
    Private delim As String = "^"

    ''' <summary>
    ''' Keyed collection of clsMailbox objects built by Mailboxes_FromString. Each key is the box
    ''' number as a string, so box 12 is found with Mailboxes.Item("12"), and tree node Tags store
    ''' the same string. It stays Nothing until a mailbox list has been loaded, and several methods
    ''' treat Nothing as "nothing to do".
    ''' </summary>
    Private Mailboxes As Microsoft.VisualBasic.Collection
    ''' <summary>
    ''' The mailbox currently in use. Several For Each loops below use this field as their loop
    ''' variable, so after such a loop it refers to the last mailbox visited rather than the
    ''' selected one.
    ''' </summary>
    Private Mailbox As clsMailbox = New clsMailbox
    ''' <summary>
    ''' Set by any tree or grid edit to a mailbox and by _Mailboxes_Reset. It is cleared only when
    ''' _Save_Mailboxes_Online succeeds, so it decides whether the whole collection is uploaded.
    ''' </summary>
    Private MailboxesChanged As Boolean = False
    Private Mailbox_Password_Original As String = ""
    ''' <summary>
    ''' Mirrors the manager control's own changed flag, so reading or clearing it here acts on
    ''' ClsMailboxManager1 directly. It gates _Save_MyMailbox_Online and
    ''' Mailbox_Synchronize_TextControls.
    ''' </summary>
    Private Property Mailbox_Keystroked() As Boolean
        Get
            Return ClsMailboxManager1.Mailbox_Changed
        End Get
        Set(ByVal value As Boolean)
            ClsMailboxManager1.Mailbox_Changed = value
        End Set
    End Property

    ''' <summary>
    ''' Post office name, password, e-mail and changed flag. It is shown in PropertyGrid1 when the
    ''' root tree node is selected and is the source of the post office upload.
    ''' </summary>
    Dim PostOffice_Summary As New clsPostOfficeSummary
    Private m_AlertOnLoad As clsDataCenter_Alert

    Friend myColStatus As New Status

    ''' <summary>
    ''' Shared output of the three _Save_* functions. Each one clears it on entry, so a caller must
    ''' read it right after each call before the next one overwrites it.
    ''' </summary>
    Private SaveMessage As String = ""
    Private Caption As String = "Data Center Manager..."

#Region "==> Save_Data"

    ''' <summary>
    ''' Builds a fresh clsMailbox holding only the number and password typed into the manager
    ''' control, with apostrophes (Chr(39)) removed: "ab'c" becomes "abc". _Save_MyMailbox_Online
    ''' relies on the server's reply for the box's other fields.
    ''' </summary>
    Private Function _Mailbox_Field_Packer() As clsMailbox

        Dim TheBox As New clsMailbox

        With TheBox
            .SetBox_Number(ClsMailboxManager1.Mailbox_Number)
            .Password = ClsMailboxManager1.Mailbox_Password.Replace(Chr(39), "")
        End With

        Return TheBox

    End Function

    ''' <summary>
    ''' Uploads the whole mailbox collection in one call when MailboxesChanged is set. It returns
    ''' True without a call when nothing changed or no list was ever loaded. A reply containing "not
    ''' successful" anywhere counts as failure, and a thrown exception is reported as a connection
    ''' problem. On success the changed flag is cleared so a second save does not upload again.
    ''' </summary>
    Private Function _Save_Mailboxes_Online(ByVal myDC As DataCenter.DataCenter, _
                                            ByVal myPass As clsPassword, _
                                            ByVal PO_Name As String, _
                                            ByVal PO_Password As String, _
                                            ByVal MailboxCollection As Collection) As Boolean

        Dim MyResult As Boolean = False
        Dim AllMailboxes As String
        SaveMessage = ""
        ' The Nothing check uses the form's Mailboxes field, while the upload below serializes the
        ' MailboxCollection argument. Callers pass Me.Mailboxes, so both are the same object.
        If IsNothing(Mailboxes) Then
            SaveMessage = ""
            Return True
        End If
        If Me.MailboxesChanged Then
            ' Serializes every box as "box|box|…|", the same format Mailboxes_FromString reads
            ' back.
            AllMailboxes = Mailboxes_ToString(MailboxCollection)
            Try
                ' The first argument is whatever Tergo returns for the operation name
                ' "Modify_Mailboxes". Each server call in this form passes its own operation name
                ' this way.
                SaveMessage = myDC.PO_Mailboxes_Update(myPass.Tergo("Modify_Mailboxes"), PO_Name, PO_Password, AllMailboxes)
                ' InStr returns 0 when the text is absent, and any non-zero position converts to
                ' True here. So "Update not successful" at position 8 counts as failure.
                If InStr(SaveMessage, "not successful") Then
                    MyResult = False
                Else
                    MyResult = True
                End If
            Catch
                SaveMessage = "Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access."
                Cursor.Current = Cursors.Default
                Return False
            End Try
        Else
            SaveMessage = ""
            MyResult = True
        End If

        ' Only a confirmed upload resets the flag, so a failed save keeps the edits pending for
        ' the next try.
        If MyResult Then Me.MailboxesChanged = False
        Return MyResult

    End Function

    ''' <summary>
    ''' Saves the user's own mailbox number and password when the manager control was edited. It
    ''' first fetches the box from the server, then sends an update that keeps the server's name and
    ''' e-mail. When the stored password differs from the typed one, the user must supply the old
    ''' password first. It returns True when nothing was typed and False for a number of 0 or less,
    ''' a failed fetch, a cancelled prompt or a failed update.
    ''' </summary>
    Private Function _Save_MyMailbox_Online(ByVal myDC As DataCenter.DataCenter, _
                                            ByVal myPass As clsPassword, _
                                            ByVal PO_Name As String, _
                                            ByVal TheBox As clsMailbox) As Boolean

        Dim MyResult As Boolean = False
        Dim MailboxResponse As String
        SaveMessage = ""
        ' An untouched manager control means nothing to upload, which counts as success so
        ' btnSave_Click still closes cleanly.
        If Me.Mailbox_Keystroked = False Then
            Return True
        End If
        MailboxResponse = ""
        If TheBox.Number > 0 Then
            Try
                MailboxResponse = myDC.Mailbox_Info(myPass.Tergo("Get_Mailbox"), PO_Name, TheBox.Number)
                If InStr(MailboxResponse, "not successful") Then
                    Return False
                Else
                    MyResult = True
                End If
            Catch
                SaveMessage = "Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access."
                Cursor.Current = Cursors.Default
                Return False
            End Try
            Me.Cursor = Cursors.Default
            ' A valid mailbox reply is a "^"-separated record. Any reply without the separator is
            ' treated as the server's error text and becomes the message shown to the user.
            If InStr(MailboxResponse, "^") < 1 Then
                SaveMessage = MailboxResponse
                Return False
            End If
            Dim strArr() As String
            strArr = Split(MailboxResponse, delim)

            Dim OldPassword As String
            ' Field 3 of the record is the password stored online. Fields 1 and 2, the name and
            ' e-mail, are sent back unchanged in the update below.
            OldPassword = strArr(3)
            ' If the stored password equals what is typed, nothing is changing and it can double
            ' as the old password. Otherwise the user changed it, and the server needs the
            ' previous one. Example: stored "red", typed "blue", so the prompt asks for "red".
            If OldPassword <> Me.ClsMailboxManager1.Mailbox_Password Then
                Dim Password As formPassword
                Password = New formPassword
                Password.Text = Password.Text & " : M a i l b o x"
                Password.Label2.Text = "Enter the old mailbox password:"
                ' Cancelling leaves SaveMessage empty, so btnSave_Click gets a failure with no
                ' text from this step.
                If Password.ShowDialog = DialogResult.Cancel Then
                    SaveMessage = ""
                    Return False
                End If
                OldPassword = Password.txtOldPassword.Text
                Password.Dispose()
            End If

            Cursor.Current = Cursors.WaitCursor
            Try
                ' The packed box holds only number and password; name and e-mail go back as the Data Center gave them.
                SaveMessage = myDC.Mailbox_Update(myPass.Tergo("Modify_Mailbox"), PO_Name, strArr(1), TheBox.Number, OldPassword, TheBox.Password, strArr(2))
                If InStr(SaveMessage, "not successful") Then
                    MyResult = False
                Else
                    MyResult = True
                End If
            Catch
                SaveMessage = "Attempt to connect to the online Data Center failed"
                Cursor.Current = Cursors.Default
                Return False
            End Try
            Cursor.Current = Cursors.Default
        End If
        Return MyResult

    End Function

    ''' <summary>
    ''' Uploads post office password and e-mail changes when the summary is flagged as changed. The
    ''' post office must have both a name and a password, otherwise the function returns False with
    ''' no message. It reads the current record with PO_Info to learn the stored password, asks for
    ''' the old one if it differs, and then calls PO_Modify.
    ''' </summary>
    Private Function _Save_PostOffice_Info_Online(ByVal myDC As DataCenter.DataCenter, _
                                                  ByVal myPass As clsPassword, _
                                                  ByVal PO_Summary As clsPostOfficeSummary) As Boolean

        Dim MyResult As Boolean = False
        Dim PostOfficeResponse As String
        Dim OldPassword As String
        SaveMessage = ""
        ' Unchanged summaries need no server round trip and count as saved.
        If PO_Summary.HasChanged = False Then
            Return True
        End If
        PostOfficeResponse = ""
        OldPassword = ""
        If PO_Summary.Has_Name_and_Password Then
            Me.Cursor = Cursors.WaitCursor
            Try
                PostOfficeResponse = myDC.PO_Info(myPass.Tergo("Get_PO_Info"), PO_Summary.Name)
                If InStr(PostOfficeResponse, "not successful") Then
                    SaveMessage = PostOfficeResponse
                    Return False
                Else
                    MyResult = True
                End If
            Catch
                SaveMessage = "Attempt to connect to the online Data Center failed"
                Cursor.Current = Cursors.Default
                myDC = Nothing : myPass = Nothing : GC.Collect()
                Return False
            End Try
            If InStr(PostOfficeResponse, "^") < 1 Then
                Me.Cursor = Cursors.Default
                SaveMessage = PostOfficeResponse
                Return False
            End If
            Dim strArr() As String
            strArr = Split(PostOfficeResponse, delim)

            ' Field 1 of the post office record is the stored password. Equal to the summary's
            ' password means it was not edited, so it serves as the old password without asking.
            OldPassword = strArr(1)
            If OldPassword = Me.PostOffice_Summary.Password Then
            Else
                Me.Cursor = Cursors.Default
                Dim Password As New formPassword
                Password.Text = Password.Text & " : P o s t  O f f i c e"
                Password.Label2.Text = "Enter the old post office password:"
                ' A cancelled prompt returns without sending PO_Modify, so the changes remain only
                ' in the summary.
                If Password.ShowDialog = DialogResult.Cancel Then
                    Return False
                End If
                OldPassword = Password.txtOldPassword.Text
                Password.Dispose()
            End If

            Cursor.Current = Cursors.WaitCursor
            Try
                SaveMessage = myDC.PO_Modify(myPass.Tergo("PO_Modify"), _
                                             PO_Summary.Name, OldPassword, PO_Summary.Password, _
                                             PO_Summary.EmailAddress)
                If InStr(SaveMessage, "not successful") Then
                    Return False
                Else
                    MyResult = True
                End If
            Catch
                SaveMessage = "Attempt to connect to the online Data Center failed"
                Cursor.Current = Cursors.Default
                Return False
            End Try
        End If

        Return MyResult

    End Function

    ''' <summary>
    ''' Copies the manager control's number and password into the matching box in the Mailboxes
    ''' collection, found by the number as key, so a following collection upload carries them. If
    ''' the list is not loaded or has no box with that number, the lookup throws and the exception
    ''' is swallowed, leaving the collection unchanged.
    ''' </summary>
    Private Sub Mailbox_Synchronize_TextControls()

        If Me.Mailbox_Keystroked = False Then Exit Sub

        Try
            If IsNothing(Mailboxes) Then
                Exit Sub
            End If
            Mailbox = CType(Mailboxes.Item(Me.ClsMailboxManager1.Mailbox_Number.ToString), clsMailbox)
            Mailbox.Password = Me.ClsMailboxManager1.Mailbox_Password.Replace(Chr(39), "")
            Mailbox.SetBox_Number(Me.ClsMailboxManager1.Mailbox_Number)
        Catch ex As Exception
            'Just catch this
        End Try

    End Sub

    ''' <summary>
    ''' Re-applies the saved expanded and selected state of each mailbox after _Mailboxes_Display
    ''' rebuilds the tree. It walks the top-level nodes under the root, looks each one up by its Tag
    ''' key, and recurses into any node with children. An exception ends the walk and leaves the
    ''' remaining nodes as built.
    ''' </summary>
    Private Sub _Mailboxes_Restore_NodesLayout()

        Try
            For Each TheNode As TreeNode In TreeView1.Nodes(0).Nodes
                Dim ThisBox As clsMailbox
                ThisBox = CType(Mailboxes.Item(TheNode.Tag), clsMailbox)
                If ThisBox.IsExpanded Then TheNode.Expand()
                If ThisBox.IsSelected Then TreeView1.SelectedNode = TheNode
                If TheNode.GetNodeCount(True) > 0 Then _Mailboxes_Restore_ChildNodesLayout(TheNode)
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Recursive step of the layout restore for one subtree. It has the same lookup by Tag, and the
    ''' last node whose box is flagged IsSelected becomes the tree's selection.
    ''' </summary>
    Private Sub _Mailboxes_Restore_ChildNodesLayout(ByVal TheNode As TreeNode)

        Try
            For Each node2 As TreeNode In TheNode.Nodes
                Dim ThisBox As clsMailbox
                ThisBox = CType(Mailboxes.Item(node2.Tag), clsMailbox)
                If ThisBox.IsExpanded Then node2.Expand()
                If ThisBox.IsSelected Then TreeView1.SelectedNode = node2
                If node2.GetNodeCount(True) > 0 Then _Mailboxes_Restore_ChildNodesLayout(node2)
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Asks the server for the pipeline list of the mailbox in the manager control, using the post
    ''' office name from the summary. It returns the raw reply, or "" after a warning box when the
    ''' call throws.
    ''' </summary>
    Private Function _Mailbox_List_Pipelines() As String
        'response=post_office.pipeline_list(sales_id,password,name,pipeline_number)

        Dim myDC As DataCenter.DataCenter
        myDC = New DataCenter.DataCenter()
        myDC.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim PipelineList As String

        Dim myPass As New clsPassword
        Me.Cursor = Cursors.WaitCursor
        Try
            PipelineList = myDC.Mailbox_Get_Pipeline_List(myPass.Tergo("Pipeline_List"), PostOffice_Summary.Name, ClsMailboxManager1.Mailbox_Number, ClsMailboxManager1.Mailbox_Password)
        Catch
            MessageBox.Show("Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access.", Me.Caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return ""
        End Try
        Me.Cursor = Cursors.Default

        Return PipelineList

    End Function

    ''' <summary>
    ''' Calls Mailbox_Reset on every loaded box, passing each box's own number, and flags the
    ''' collection as changed. Nothing goes to the server until the next save uploads the
    ''' collection.
    ''' </summary>
    Private Sub _Mailboxes_Reset()

        If IsNothing(Mailboxes) Then Exit Sub
        Dim number As Integer
        For Each Mailbox In Mailboxes
            number = Mailbox.Number
            Mailbox.Mailbox_Reset(number)
        Next
        MailboxesChanged = True

    End Sub

#End Region

#Region "==> Data Center alert"

    ''' <summary>
    ''' Shows a toast-style alert owned by this form, anchored to the bottom-right corner of the
    ''' screen area holding the form. Example: a working area ending at x=1920, y=1040 with a
    ''' 300×100 alert places it at (1620, 940). The alert slides up from the bottom and closes
    ''' itself after the set timeout.
    ''' </summary>
    Private Sub ShowLoadAlert()

        m_AlertOnLoad = New clsDataCenter_Alert
        '--- code to position, set autoclose, and display the form
        Dim workingArea As Rectangle = Screen.GetWorkingArea(Me)
        m_AlertOnLoad.Location = New Point(workingArea.Right - m_AlertOnLoad.Width, _
        workingArea.Bottom - m_AlertOnLoad.Height)
        m_AlertOnLoad.AutoClose = True
        m_AlertOnLoad.AutoCloseTimeOut = 15
        m_AlertOnLoad.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
        m_AlertOnLoad.AlertAnimationDuration = 300

        m_AlertOnLoad.CaptionText = "Post office [" & Me.PostOffice_Summary.Name & "]"

        m_AlertOnLoad.Owner = Me
        m_AlertOnLoad.Show()

    End Sub

#End Region

#Region "==> Notify and email functions"

    ''' <summary>
    ''' Lets the user write a message to support, optionally appending a block with the post office
    ''' name, password and e-mail between dashed lines, and hands it to globalOutlook. It returns ""
    ''' when the dialog is cancelled, so the caller shows nothing, and otherwise a sent or not-sent
    ''' sentence that includes the Outlook error text.
    ''' </summary>
    Private Function _DC_Email_Support() As String

        Dim MyResult As String = ""
        Dim myDialog As formAddMessage
        myDialog = New formAddMessage
        myDialog.Set_OptionBox("Add my post office information to this message.", CheckState.Checked)
        If myDialog.ShowDialog = DialogResult.Cancel Then Return ""

        Dim Message As String
        Dim delim As String
        Message = myDialog.Message.Text
        If myDialog.chkOptions.Checked Then
            delim = "-----------------------------------------------------------------------"
            Message = Message & ControlChars.CrLf & delim & ControlChars.CrLf & "Information from the post office form" & ControlChars.CrLf & delim & ControlChars.CrLf
            Message = Message & "Post office name: " & Me.PostOffice_Summary.Name & ControlChars.CrLf
            Message = Message & "Password: " & Me.PostOffice_Summary.Password & ControlChars.CrLf
            Message = Message & "Email: " & Me.PostOffice_Summary.EmailAddress & ControlChars.CrLf & delim & ControlChars.CrLf
        End If

        If globalOutlook.EmailCreate("support@harborline-apps.example", myDialog.Subject.Text, Message) Then
            MyResult = "Your message '" & myDialog.Subject.Text & "'" & " was sent"
        Else
            MyResult = "Your message '" & myDialog.Subject.Text & "'" & " was not sent: " & globalOutlook.ErrorMessage
        End If

        myDialog.Dispose()
        Return MyResult


    End Function

    ''' <summary>
    ''' Same flow as _DC_Email_Support, except the optional block carries the manager control's
    ''' mailbox number and password. It goes to the postmaster address found by
    ''' btnHelp_EmailPostmaster_Click.
    ''' </summary>
    Private Function _PO_Email_Postmaster(ByVal Postmaster_Email As String) As String
        ' Creates an Outlook email using the passed address
        Dim MyResult As String = ""
        Dim myDialog As formAddMessage
        myDialog = New formAddMessage
        myDialog.Set_OptionBox("Add my mailbox information to this message.", CheckState.Checked)
        If myDialog.ShowDialog = DialogResult.Cancel Then Return ""

        Dim Message As String
        Dim delim As String
        Message = myDialog.Message.Text
        If myDialog.chkOptions.Checked Then
            delim = "-----------------------------------------------------------------------"
            Message = Message & ControlChars.CrLf & delim & ControlChars.CrLf & "Information about the mailbox:" & ControlChars.CrLf & delim & ControlChars.CrLf
            Message = Message & "Mailbox number: " & Me.ClsMailboxManager1.Mailbox_Number.ToString & ControlChars.CrLf
            Message = Message & "Password: " & Me.ClsMailboxManager1.Mailbox_Password & ControlChars.CrLf & delim & ControlChars.CrLf
        End If

        If common.globalOutlook.EmailCreate(Postmaster_Email, myDialog.Subject.Text, Message) Then
            MyResult = "Your message '" & myDialog.Subject.Text & "'" & " was sent"
        Else
            MyResult = "Your message '" & myDialog.Subject.Text & "'" & " was not sent: " & common.globalOutlook.ErrorMessage
        End If

        myDialog.Dispose()

        Return MyResult

    End Function

    ''' <summary>
    ''' E-mails one mailbox owner at the box's address. When the option box is left checked, the
    ''' box's Notify_Email_Body wraps the typed text with the box's account details and the post
    ''' office name. It returns "" on cancel or when Outlook fails, and a confirmation sentence
    ''' otherwise.
    ''' </summary>
    Private Function _Mailbox_Notify_Single(ByVal TheMailbox As clsMailbox) As String
        Dim myMessage As String
        Dim myDialog As New formAddMessage
        Dim IncludeOptions As Boolean

        myDialog.Set_OptionBox("Add " & TheMailbox.BoxNumberLabel & TheMailbox.Name & " mailbox information", CheckState.Checked)
        myDialog.Set_Destination(TheMailbox.EmailAddress)
        ' The option box was just set to Checked, so this preset subject is applied before the
        ' dialog opens. Unchecking it in the dialog does not remove the preset subject.
        If myDialog.chkOptions.Checked Then myDialog.SetSubject("Harborline Apps Mailbox Account Information", True)

        If myDialog.ShowDialog = DialogResult.Cancel Then
            myDialog.Dispose()
            Return ""
        End If
        Dim myDelim As String
        Dim mySubject As String = myDialog.Subject.Text
        IncludeOptions = myDialog.chkOptions.Checked
        myMessage = myDialog.Message.Text
        ' Values are copied out before disposing, because the dialog's controls must not be read
        ' after Dispose.
        myDialog.Dispose()

        If IncludeOptions Then
            myMessage = TheMailbox.Notify_Email_Body(myMessage, Me.PostOffice_Summary.Name)
        End If

        myDelim = ""
        If globalOutlook.EmailCreate(TheMailbox.EmailAddress, mySubject, myMessage) Then
            Return "An email was sent to " & TheMailbox.BoxNumberLabel & TheMailbox.Name & " at " & TheMailbox.EmailAddress
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Notifies every mailbox owner that has an e-mail address. With account details included, each
    ''' owner gets a separate message built by Notify_Email_Body. Without them, one message goes to
    ''' all addresses joined by ";". Boxes with empty addresses are skipped, and the "x of y" count
    ''' compares sent messages or addresses with all boxes.
    ''' </summary>
    Private Function _Mailbox_NotifyAll() As String
        Dim myMessage As String
        Dim myDialog As New formAddMessage
        Dim IncludeOptions As Boolean

        myDialog.Set_OptionBox("Add each mailbox owner's mailbox information", CheckState.Checked)
        myDialog.Set_Destination("all mailbox owners")
        If myDialog.chkOptions.Checked Then myDialog.SetSubject("Harborline Apps Mailbox Account Information", True)

        If myDialog.ShowDialog = DialogResult.Cancel Then
            myDialog.Dispose()
            Return ""
        End If
        Dim mySubject As String = myDialog.Subject.Text
        IncludeOptions = myDialog.chkOptions.Checked
        myMessage = myDialog.Message.Text
        myDialog.Dispose()

        Dim CountTotal As Integer = 0
        Dim strAddress As String = ""
        Dim ReturnMessage As String = ""
        If IncludeOptions Then
            Dim IndividualMessage As String
            ' The loop variable is the Mailbox field, so after the loop it refers to the last box
            ' in the collection.
            For Each Mailbox In Mailboxes
                If Mailbox.EmailAddress.Length > 0 Then
                    IndividualMessage = myMessage
                    IndividualMessage = Mailbox.Notify_Email_Body(IndividualMessage, PostOffice_Summary.Name)
                    If globalOutlook.EmailCreate(Mailbox.EmailAddress, mySubject, IndividualMessage) Then
                        CountTotal += 1
                        strAddress &= Mailbox.EmailAddress & ";"
                    End If
                End If
            Next
            If CountTotal > 0 Then
                ' CountTotal counts only messages Outlook accepted. Example: 5 boxes, 3 with
                ' addresses and all accepted, gives "(3 of 5)".
                ReturnMessage = "Email was sent to all mailbox owners that have an email address (" & CountTotal.ToString & " of " & Mailboxes.Count.ToString & ")"
            Else
                ReturnMessage = "No email was sent - there are no mailbox owners that have an email address (" & CountTotal.ToString & " of " & Mailboxes.Count.ToString & ")"
            End If
            Return ReturnMessage
        End If

        For Each Mailbox In Mailboxes
            If Mailbox.EmailAddress.Length > 0 Then
                CountTotal += 1
                strAddress &= Mailbox.EmailAddress & ";"
            End If
        Next
        If CountTotal > 0 Then
            ' Drops the trailing ";" added after each address, then strips spaces (Chr(32)).
            ' Example: "a@x; b@y;" becomes "a@x;b@y".
            strAddress = Microsoft.VisualBasic.Left(strAddress, strAddress.Length - 1)
            strAddress = strAddress.Replace(Chr(32), "")
            If CreateEmail(strAddress, mySubject, myMessage, True, False) Then
                ReturnMessage = globalOutlook.ErrorMessage
            Else
                ReturnMessage = "Email was sent to all mailbox owners that have an email address (" & CountTotal.ToString & " of " & Mailboxes.Count.ToString & ")"
            End If
            Return ReturnMessage
        Else
            Return "No email was sent - there are no mailbox owners that have an email address (" & CountTotal.ToString & " of " & Mailboxes.Count.ToString & ")"
        End If

    End Function

#End Region

#Region "==> Load/update mailboxes"

    ''' <summary>
    ''' Downloads the post office's mailbox list with its name and password, rebuilds the Mailboxes
    ''' collection, updates the summary's mailbox count and redraws the tree. A reply without "^" is
    ''' not a list and is shown as a warning, leaving the previous collection in place. A connection
    ''' error shows a message and exits.
    ''' </summary>
    Friend Sub Mailboxes_Load_Display()

        Dim MY_TITLE As String = "List Mailboxes..."
        Dim DC As DataCenter.DataCenter
        DC = New DataCenter.DataCenter()
        DC.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim POResponse As String

        Dim myPass As New clsPassword
        Me.Cursor = Cursors.WaitCursor
        Try
            POResponse = DC.PO_Mailboxes_List(myPass.Tergo("Get_Mailbox_List"), Me.PostOffice_Summary.Name, Me.PostOffice_Summary.Password)
        Catch
            MessageBox.Show("Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access.", Me.Caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        If InStr(POResponse, Me.delim) Then
            Mailboxes = Mailboxes_FromString(POResponse)
            Me.PostOffice_Summary.SetMailboxCount(Mailboxes.Count)
            Me.PropertyGrid1.SelectedObject = Me.PostOffice_Summary
            Me._Mailboxes_Display(0)
        Else
            MessageBox.Show(POResponse, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DC = Nothing : GC.Collect()
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree from Mailboxes. The root node is the post office, and top-level
    ''' boxes are those with Parent_Mailbox 0, each followed by its descendants through
    ''' AddChildNodes. Each node's Tag holds the box number string used as the collection key. With
    ''' no list loaded only the root is drawn, and afterwards saved expand/selection state is
    ''' re-applied.
    ''' </summary>
    Private Sub _Mailboxes_Display(ByVal SelectedBox As Integer)

        Me.TreeView1.Nodes.Clear()

        Dim currentnode As TreeNode
        Dim myTitle As String = ""

        If Me.PostOffice_Summary.Name.Length > 0 Then
            myTitle = "Post Office: " & Me.PostOffice_Summary.Name
        Else
            myTitle = "Post Office: (None)"
        End If
        ' Node 0 is always this root, and the rest of the form relies on that index:
        ' TreeView1.Nodes(0) is treated as "the post office".
        currentnode = Me.TreeView1.Nodes.Add(myTitle)
        currentnode.ImageIndex = 2

        If IsNothing(Mailboxes) Then Exit Sub

        Dim thisBox As clsMailbox
        For Each thisBox In Mailboxes
            If thisBox.Parent_Mailbox = 0 Then
                myTitle = thisBox.Name
                If myTitle.Length = 0 Then myTitle = "(None)"
                currentnode = Me.TreeView1.Nodes(0).Nodes.Add(thisBox.BoxNumberLabel & myTitle)
                currentnode.Tag = thisBox.Number.ToString
                AddChildNodes(currentnode, SelectedBox)
            End If
        Next

        Try
            Me.TreeView1.Nodes(0).Expand()
            _Mailboxes_Restore_NodesLayout()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds as child nodes every box whose Parent_Mailbox equals the parent node's box number,
    ''' recursing so grandchildren follow. Example: boxes 1 (parent 0), 2 (parent 1), 3 (parent 2)
    ''' give the chain 1 &gt; 2 &gt; 3. Each call scans the full collection.
    ''' </summary>
    Private Sub AddChildNodes(ByVal theParentNode As TreeNode, ByVal SelectedBox As Integer)
        Dim ParentNumber As Integer
        ParentNumber = CInt(theParentNode.Tag)

        Dim myTitle As String
        Dim currentnode As TreeNode
        For Each Mailbox In Mailboxes
            If Mailbox.Parent_Mailbox = ParentNumber Then
                myTitle = Mailbox.Name
                If myTitle.Length = 0 Then myTitle = "(None)"
                currentnode = theParentNode.Nodes.Add(Mailbox.BoxNumberLabel & myTitle)
                currentnode.Tag = Mailbox.Number.ToString
                AddChildNodes(currentnode, SelectedBox)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills the summary and the manager control from the stored settings and titles the root node.
    ''' The two changed flags are cleared after the assignments, so values loaded at startup are not
    ''' treated as user edits.
    ''' </summary>
    Private Sub User_Settings_Load()
        Me.PostOffice_Summary.Name = common.globalSettings.PO_Name
        Me.PostOffice_Summary.Password = common.globalSettings.PO_Password
        Me.PostOffice_Summary.EmailAddress = common.globalSettings.PO_Email
        Dim myTitle As String
        myTitle = "(None)"
        If common.globalSettings.PO_Name.Length > 0 Then
            myTitle = common.globalSettings.PO_Name
        End If
        Me.TreeView1.Nodes(0).Text = "Post Office: " & myTitle
        Me.PostOffice_Summary.HasChanged = False

        Me.ClsMailboxManager1.Mailbox_Number = common.globalSettings.Mailbox_Number.ToString

        Me.ClsMailboxManager1.Mailbox_Password = common.globalSettings.Mailbox_Password.Replace(Chr(39), "")
        Me.Mailbox_Password_Original = common.globalSettings.Mailbox_Password.Replace(Chr(39), "")
        Me.ClsMailboxManager1.Post_Office_Name = common.globalSettings.PO_Name.Replace(Chr(39), "")
        Me.Mailbox_Keystroked = False
    End Sub

    ''' <summary>
    ''' Writes back only the parts the caller confirms were saved online: post office fields when
    ''' SavePO is set, mailbox number and password when SaveMail is set. Stored settings then never
    ''' hold values the server rejected.
    ''' </summary>
    Private Sub User_Settings_Save(ByVal SavePO As Boolean, ByVal SaveMail As Boolean)
        Dim mySettings As RegistrySettings = common.globalSettings

        If SavePO Then
            mySettings.PO_Name = Me.PostOffice_Summary.Name
            mySettings.PO_Password = Me.PostOffice_Summary.Password
            mySettings.PO_Email = Me.PostOffice_Summary.EmailAddress
        End If
        If SaveMail Then
            mySettings.Mailbox_Password = Me.ClsMailboxManager1.Mailbox_Password.Replace(Chr(39), "")
            mySettings.Mailbox_Number = Me.ClsMailboxManager1.Mailbox_Number
        End If
        mySettings = Nothing

    End Sub

    ''' <summary>
    ''' Joins every box's ToString output, each followed by "|". Example: two boxes give "A|B|".
    ''' Each box's apostrophes are removed in place first, so the stored objects change too. It
    ''' returns "" for a missing collection.
    ''' </summary>
    Private Function Mailboxes_ToString(ByVal TheBoxes As Collection) As String
        Dim Result As String = ""
        Dim LineBreak As String
        If IsNothing(TheBoxes) Then Return Result

        LineBreak = "|"
        For Each Mailbox In TheBoxes
            Mailbox.Remove_Apostrophe_All_Fields()
            Result &= Mailbox.ToString & LineBreak
        Next

        Return Result

    End Function

    ''' <summary>
    ''' Reverse of Mailboxes_ToString. It splits on "|", skips empty pieces such as the one after
    ''' the trailing separator, and keys each parsed box by its number. Example: "A|B|" splits into
    ''' "A", "B" and "", so two boxes result. Two records with the same number make Collection.Add
    ''' throw.
    ''' </summary>
    Private Function Mailboxes_FromString(ByVal TheMailboxString As String) As Collection

        Dim NewCollection As New Collection

        Dim LineBreak As String
        LineBreak = "|"
        Dim SingleBoxes() As String = Split(TheMailboxString, "|")

        For i As Integer = 0 To SingleBoxes.Length - 1
            If SingleBoxes(i).Length > 0 Then
                Dim TheBox As New clsMailbox
                TheBox.FromString(SingleBoxes(i))
                NewCollection.Add(TheBox, TheBox.Number.ToString)
            End If
        Next

        Return NewCollection

    End Function

    ''' <summary>
    ''' Records a tree move in the model: the box's parent becomes the Tag of its new parent node,
    ''' or 0 when the node has no parent. The collection is then marked changed so the next save
    ''' uploads it.
    ''' </summary>
    Private Sub Mailbox_Moved_Update(ByVal theTreenode As TreeNode)

        Dim MailboxKey As String = CStr(theTreenode.Tag)
        Dim newParent As String = "0"
        If IsNothing(theTreenode.Parent) = False Then
            newParent = CStr(theTreenode.Parent.Tag)
        End If
        Me.Mailbox = CType(Mailboxes.Item(MailboxKey), clsMailbox)
        Me.Mailbox.SetBox_ParentNumber(CInt(newParent))
        Me.MailboxesChanged = True

    End Sub

#End Region

#Region "==> Standard form format"

    ''' <summary>
    ''' ListView sorter that orders rows by the text of one column, using the string comparison of
    ''' the sub-item text.
    ''' </summary>
    Private Class Ascend
        Implements IComparer

        Private Column As Integer

        Public Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim item1 As System.Windows.Forms.ListViewItem
            item1 = (CType(x, System.Windows.Forms.ListViewItem))
            Dim item2 As System.Windows.Forms.ListViewItem
            item2 = (CType(y, System.Windows.Forms.ListViewItem))

            Return item1.SubItems(Column).Text.CompareTo(item2.SubItems(Column).Text)

        End Function

    End Class

    ''' <summary>
    ''' Reverse-order twin of Ascend. Swapping x and y flips every result: for "a" and "b", Ascend
    ''' gives a negative value and Descend a positive one.
    ''' </summary>
    Private Class Descend
        Implements IComparer

        Private Column As Integer

        Public Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' Compare the two items in reverse sorting order.
            Dim item1 As System.Windows.Forms.ListViewItem
            item1 = (CType(y, System.Windows.Forms.ListViewItem))

            Dim item2 As System.Windows.Forms.ListViewItem
            item2 = (CType(x, System.Windows.Forms.ListViewItem))

            Return item1.SubItems(Column).Text.CompareTo(item2.SubItems(Column).Text)

        End Function

    End Class

#End Region

#Region "==> Data Center Form Actions"

    ''' <summary>
    ''' Checks that the Data Center answers at all, with no post office needed, and shows its reply
    ''' text as is.
    ''' </summary>
    Private Sub VerifyDataCenter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify_DataCenter.Click
        '
        Dim MY_TITLE As String = "Verify Data Center..."
        Dim DC As DataCenter.DataCenter
        DC = New DataCenter.DataCenter()
        DC.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim DCResponse As String
        Try
            Me.Cursor = Cursors.WaitCursor
            DCResponse = DC.DataCenter_Verify()
            Me.Cursor = Cursors.Default
        Catch
            MessageBox.Show("Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access.", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = Cursors.Default
            DC = Nothing : GC.Collect()
            Exit Sub
        End Try
        MessageBox.Show(DCResponse, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        DC = Nothing : GC.Collect()
    End Sub

    ''' <summary>
    ''' Asks the server about the post office name currently in the summary, without a password, and
    ''' shows its reply.
    ''' </summary>
    Private Sub Verify_PostOffice(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify_PostOffice.Click
        '
        Dim MY_TITLE As String = "Verify Post Office..."
        Dim DC As DataCenter.DataCenter
        DC = New DataCenter.DataCenter()
        DC.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim DCResponse As String
        Try
            Me.Cursor = Cursors.WaitCursor
            DCResponse = DC.PO_Verify(PostOffice_Summary.Name)
            Me.Cursor = Cursors.Default
        Catch

            MessageBox.Show("Attempt to connect to the online Data Center failed", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = Cursors.Default
            DC = Nothing : GC.Collect()
            Exit Sub
        End Try
        MessageBox.Show(DCResponse, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        DC = Nothing : GC.Collect()
    End Sub

    ''' <summary>
    ''' Asks the server about the mailbox number in the manager control, under the manager's post
    ''' office name. A zero number is rejected before any call.
    ''' </summary>
    Private Sub Verify_Mailbox(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify_Mailbox.Click
        '
        Dim MY_TITLE As String = "Verify Mailbox..."
        If Me.ClsMailboxManager1.Mailbox_Number = 0 Then
            MessageBox.Show("There is no mailbox number to verify", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim TheBox As Integer
        TheBox = Me.ClsMailboxManager1.Mailbox_Number
        If TheBox = 0 Then
            MessageBox.Show("Zero is not a valid mailbox number", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim DC As DataCenter.DataCenter
        DC = New DataCenter.DataCenter()
        DC.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim DCResponse As String
        Try
            Me.Cursor = Cursors.WaitCursor
            TheBox = Me.ClsMailboxManager1.Mailbox_Number
            DCResponse = DC.Mailbox_Verify(Me.ClsMailboxManager1.Post_Office_Name, TheBox)
            Me.Cursor = Cursors.Default
        Catch
            MessageBox.Show("Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access.", Me.Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = Cursors.Default
            DC = Nothing : GC.Collect()
            Exit Sub
        End Try
        MessageBox.Show(DCResponse, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        DC = Nothing : GC.Collect()

    End Sub

    ''' <summary>
    ''' Any key whose character is not in DisallowedKeys is marked handled and never reaches the
    ''' text box. The string holds the ten digits and Backspace, so "7" passes while "a" is
    ''' swallowed.
    ''' </summary>
    Private Sub Mail_Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim DisallowedKeys As String
        DisallowedKeys = "1234567890" & Chr(Keys.Back) & Chr(255).ToString
        If InStr(DisallowedKeys, e.KeyChar.ToString) = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Load fills the form from the stored settings, then selects the root node so PropertyGrid1
    ''' starts on the post office. The Try covers a tree with no nodes.
    ''' </summary>
    Private Sub formDataCenterManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        'Set default values
        User_Settings_Load()

        'Position to the Post Office selection
        Try
            Me.TreeView1.SelectedNode = Me.TreeView1.Nodes(0)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Runs the three online saves in a fixed order: post office, then mailbox collection, then the
    ''' user's own mailbox. It collects each step's SaveMessage, persists settings only for parts
    ''' that succeeded, and closes with OK. When any step fails, the message box offers Cancel,
    ''' which keeps the form open for another try.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSave.Click

        Dim MY_TITLE As String = "Data Center Save..."
        Dim Response As DialogResult

        ' Pending typing in the manager control is first copied into the collection, so the
        ' collection upload below includes it.
        If Me.Mailbox_Keystroked Then
            Mailbox_Synchronize_TextControls()
        End If

        Dim QueryMsg As String
        Dim QueryType As MessageBoxButtons
        Dim QueryIcon As MessageBoxIcon
        Dim I_WANT_TO_DO_THIS As Integer = 0
        If Me.PostOffice_Summary.Name.Length = 0 And CBool(I_WANT_TO_DO_THIS) Then
            Response = MessageBox.Show("Cannot save Data Center information without a post office name. " & _
                "Enter a post office name or 'Cancel' to exit without saving", MY_TITLE, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

            If Response = DialogResult.Cancel Then
                Me.DialogResult = DialogResult.Cancel
                Me.Close()
                Exit Sub
            Else
                Exit Sub
            End If

        End If
        '=== Do we go online?
        Dim DC As DataCenter.DataCenter
        Dim Online_Save_Post_Office_Success As Boolean
        Dim Online_Save_Mailboxes_Success As Boolean
        Dim Online_Save_My_Mailbox_Success As Boolean
        Dim Post_Office_Online_Message As String
        Dim Mailboxes_Online_Message As String
        Dim My_Mailbox_Online_Message As String
        Dim passStatus As clsPassword
        Dim TheBox As clsMailbox
        DC = New DataCenter.DataCenter()
        DC.Proxy = System.Net.WebProxy.GetDefaultProxy()

        passStatus = New clsPassword
        Online_Save_Post_Office_Success = _Save_PostOffice_Info_Online(DC, passStatus, Me.PostOffice_Summary)
        Post_Office_Online_Message = Me.SaveMessage
        ' Uses the summary's name and password, which the post office step above may just have
        ' changed online.
        Online_Save_Mailboxes_Success = _Save_Mailboxes_Online(DC, passStatus, Me.PostOffice_Summary.Name, Me.PostOffice_Summary.Password, Me.Mailboxes)
        Mailboxes_Online_Message = Me.SaveMessage
        TheBox = New clsMailbox
        TheBox = _Mailbox_Field_Packer()
        Online_Save_My_Mailbox_Success = _Save_MyMailbox_Online(DC, passStatus, Me.PostOffice_Summary.Name, TheBox)
        My_Mailbox_Online_Message = Me.SaveMessage
        TheBox = Nothing
        User_Settings_Save(Online_Save_Post_Office_Success, Online_Save_My_Mailbox_Success)

        '=== If any failures - report to user 
        QueryIcon = MessageBoxIcon.Information
        QueryType = MessageBoxButtons.OK
        ' Any failed step switches the report to a warning with OK/Cancel. A fully successful save
        ' with messages still shows them, but with OK only.
        If Online_Save_Post_Office_Success = False Or Online_Save_My_Mailbox_Success = False Or Online_Save_Mailboxes_Success = False Then
            QueryIcon = MessageBoxIcon.Warning
            QueryType = MessageBoxButtons.OKCancel
        End If
        QueryMsg = ""
        QueryMsg = Post_Office_Online_Message
        QueryMsg &= Mailboxes_Online_Message
        QueryMsg &= My_Mailbox_Online_Message

        ' A combined message of 0 or 1 characters is treated as nothing to report, and the form
        ' closes without a box.
        If QueryMsg.Length > 1 Then
            Response = MessageBox.Show(QueryMsg, MY_TITLE, QueryType, QueryIcon)
            If Response = DialogResult.Cancel Then
                Exit Sub
            End If
        End If
        passStatus = Nothing
        DC = Nothing : GC.Collect()

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes with Cancel and sends nothing. Unsaved edits are dropped when the form closes.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Collects name, password, e-mail and mailbox count in formPostOfficeOptions, prefilled from
    ''' the summary. It copies them into the summary even before the server answers, then asks the
    ''' server to create the post office. On success it loads the new mailbox list, expands the post
    ''' office panel and shows a confirmation. Otherwise the server's text is shown.
    ''' </summary>
    Private Sub btnPO_Create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPO_Create.Click

        Dim MY_TITLE As String
        '(1) Get the new name and password
        Dim NewPO As New formPostOfficeOptions
        If IsNothing(PostOffice_Summary) = False Then
            NewPO.PO_Name.Text = PostOffice_Summary.Name
            NewPO.PO_Password.Text = PostOffice_Summary.Password
            NewPO.PO_Email.Text = PostOffice_Summary.EmailAddress
        End If

        If NewPO.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If

        PostOffice_Summary.Name = NewPO.PO_Name.Text
        PostOffice_Summary.Password = NewPO.PO_Password.Text
        PostOffice_Summary.EmailAddress = NewPO.PO_Email.Text
        Dim MailboxCount As Integer = NewPO.MailboxCount
        NewPO.Dispose()

        '(2) Create the post office online -- if possible
        MY_TITLE = "Create A Post Office..."

        Cursor.Current = Cursors.WaitCursor
        Dim DC As DataCenter.DataCenter
        DC = New DataCenter.DataCenter()
        DC.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim DCResponse As String

        Dim myPass As New clsPassword
        Try
            DCResponse = DC.PO_Create(myPass.Tergo("PO_Create"), PostOffice_Summary.Name, PostOffice_Summary.Password, PostOffice_Summary.EmailAddress, MailboxCount)
        Catch
            Me.Cursor = Cursors.Default
            MessageBox.Show("Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access.", Me.Caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DC = Nothing : myPass = Nothing : GC.Collect()
            Exit Sub
        End Try
        DC = Nothing : myPass = Nothing : GC.Collect()
        Dim IconType As MessageBoxIcon
        IconType = MessageBoxIcon.Error
        ' CompareMethod.Text makes the test case-insensitive, so "Not Successful" also counts as
        ' failure.
        If InStr(DCResponse, "not successful", CompareMethod.Text) = 0 Then IconType = MessageBoxIcon.Information
        Me.Cursor = Cursors.Default
        If InStr(DCResponse, "not successful", CompareMethod.Text) = 0 Then
            ' post office has been created!
            Mailboxes_Load_Display()
            Me.expPostOffice.Expanded = True
            Dim PO_Confirm As formPostOfficeConfirmation
            PO_Confirm = New formPostOfficeConfirmation
            PO_Confirm.lbl_PO_name.Text = PostOffice_Summary.Name
            PO_Confirm.ShowDialog()
            PO_Confirm.Dispose()
        Else
            MessageBox.Show(DCResponse, MY_TITLE, MessageBoxButtons.OK, IconType)
        End If

    End Sub

    ''' <summary>
    ''' Deleting needs both name and password plus a Yes confirmation. When the server does not
    ''' report "not successful", the summary and manager control are cleared and the tree is reduced
    ''' to a bare "(None)" root. The server's reply is shown either way.
    ''' </summary>
    Private Sub btnPO_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPO_Delete.Click

        Dim MY_TITLE As String = "Delete Post Office..."

        If PostOffice_Summary.Has_Name_and_Password = False Then
            MessageBox.Show("You must be a postmaster - with both post office name and password supplied - to delete a post office", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If MessageBox.Show("Deleting a post office will permanently remove all mailboxes and sales pipelines. Do you wish to delete this post office?", MY_TITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim DC As DataCenter.DataCenter
        DC = New DataCenter.DataCenter()
        DC.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim DCResponse As String

        Dim myPass As New clsPassword
        Try
            DCResponse = DC.PO_Delete(myPass.Tergo("PO_Delete"), PostOffice_Summary.Name, PostOffice_Summary.Password)
        Catch
            DC = Nothing : myPass = Nothing : GC.Collect()
            Me.Cursor = Cursors.Default
            MessageBox.Show("Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access.", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        DC = Nothing : myPass = Nothing : GC.Collect()
        Me.Cursor = Cursors.Default

        Dim IconType As MessageBoxIcon
        IconType = MessageBoxIcon.Error
        If InStr(DCResponse, "not successful", CompareMethod.Text) = 0 Then
            PostOffice_Summary.Reset()
            Me.ClsMailboxManager1.Post_Office_Name = ""
            Me.ClsMailboxManager1.Mailbox_Number = 0
            Me.ClsMailboxManager1.Mailbox_Password = ""

            Me.TreeView1.Nodes.Clear()

            Dim currentnode As TreeNode
            currentnode = Me.TreeView1.Nodes.Add("Post Office: (None)")
            currentnode.ImageIndex = 2

            Me.PropertyGrid1.SelectedObject = Nothing

            IconType = MessageBoxIcon.Information
        End If

        MessageBox.Show(DCResponse, "Delete Post Office...", MessageBoxButtons.OK, IconType)

    End Sub

    ''' <summary>
    ''' Clears only the manager control's fields. Nothing is sent to the server.
    ''' </summary>
    Private Sub btnMail_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMail_Reset.Click

        Me.ClsMailboxManager1.Mailbox_Number = "0"
        Me.ClsMailboxManager1.Mailbox_Password = ""

    End Sub

    ''' <summary>
    ''' Listing mailboxes requires both name and password in the summary, because PO_Mailboxes_List
    ''' is called with them.
    ''' </summary>
    Private Sub btnPO_Mailbox_List_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPO_Mailbox_List.Click

        Dim MY_TITLE As String = "List Mailboxes..."

        If Me.PostOffice_Summary.Name.Length = 0 Or Me.PostOffice_Summary.Password.Length = 0 Then
            MessageBox.Show("You must be a postmaster - with both post office name and password supplied - to list mailboxes", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Mailboxes_Load_Display()

    End Sub

    ''' <summary>
    ''' The root node shows the post office summary in the grid. Any other node is looked up by its
    ''' Tag in Mailboxes, and that box becomes both the grid object and the current Mailbox.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) _
    Handles TreeView1.AfterSelect

        If TreeView1.SelectedNode Is Nothing Then Exit Sub

        If TreeView1.Nodes(0).IsSelected Then
            PropertyGrid1.SelectedObject = Me.PostOffice_Summary
            Exit Sub
        End If

        Dim MailboxKey As String
        MailboxKey = CStr(TreeView1.SelectedNode.Tag)
        Mailbox = CType(Mailboxes.Item(MailboxKey), clsMailbox)
        PropertyGrid1.SelectedObject = Mailbox

    End Sub

    ''' <summary>
    ''' Edits to the grid object are reflected in the tree label and the matching changed flag. A
    ''' node with no parent is the post office root, and any other node is a mailbox. The manager
    ''' control's post office name is kept in step with the summary first.
    ''' </summary>
    Private Sub PropertyGrid1_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) _
    Handles PropertyGrid1.PropertyValueChanged

        Me.ClsMailboxManager1.Post_Office_Name = Me.PostOffice_Summary.Name
        If IsNothing(TreeView1.SelectedNode) Then Exit Sub
        Dim node As TreeNode = TreeView1.SelectedNode
        If IsNothing(node.Parent) Then
            node.Text = "Post Office: " & PostOffice_Summary.Name
            Me.PostOffice_Summary.HasChanged = True
        Else
            Mailbox = CType(PropertyGrid1.SelectedObject, clsMailbox)
            node.Text = Mailbox.BoxNumberLabel & Mailbox.Name
            MailboxesChanged = True
            Mailbox.IsExpanded = node.IsExpanded
        End If

    End Sub

    ''' <summary>
    ''' Makes the selected box the last child of the sibling just above it. Example: with siblings A
    ''' and B, indenting B puts it under A. The first child of a level has no previous sibling and
    ''' is left alone. The parent number is then updated through Mailbox_Moved_Update.
    ''' </summary>
    Private Sub btnMailbox_Indent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMailbox_Indent.Click, btnmnu_Mailbox_Indent.Click

        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        Dim node As TreeNode = TreeView1.SelectedNode
        If IsNothing(node.PrevNode) Then Exit Sub

        Mailbox = CType(Mailboxes.Item(node.Tag), clsMailbox)

        Dim prev As TreeNode = node.PrevNode
        node.Remove()
        prev.Nodes.Add(node)
        Mailbox_Moved_Update(node)

        TreeView1.SelectedNode = node

        MailboxesChanged = True

    End Sub

    ''' <summary>
    ''' Moves the selected box up one level, to the end of its grandparent's children. A node whose
    ''' parent is the root has no grandparent and stays where it is, although Mailbox_Moved_Update
    ''' still runs.
    ''' </summary>
    Private Sub btnMailbox_Outdent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMailbox_Outdent.Click, btnmnu_Mailbox_Outdent.Click

        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        If TreeView1.SelectedNode.Tag Is Nothing Then Exit Sub
        Dim node As TreeNode = TreeView1.SelectedNode

        Mailbox = CType(Mailboxes.Item(node.Tag), clsMailbox)
        If node.Parent Is Nothing Then Exit Sub
        If Not node.Parent.Parent Is Nothing Then
            Dim grandparent As TreeNode = node.Parent.Parent
            node.Remove()
            grandparent.Nodes.Add(node)
        End If
        Mailbox_Moved_Update(node)

        TreeView1.SelectedNode = node

        MailboxesChanged = True

    End Sub

    ''' <summary>
    ''' Shows the result sentence only when one came back. A cancelled dialog returns "" and shows
    ''' nothing.
    ''' </summary>
    Private Sub btnEmail_DataCenterSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnHelp_EmailDCSupport.Click

        Dim MY_TITLE As String = "Email Data Center Support..."

        Dim Response As String
        Response = _DC_Email_Support()
        If Response.Length > 0 Then
            MessageBox.Show(Response, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Reloads the mailbox list from the server before sending, so addresses come from the current
    ''' online data rather than local edits. It stops quietly when the list is missing or empty.
    ''' </summary>
    Private Sub btnEmail_AllBoxOwners_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnEmail_AllBoxOwners.Click

        Dim MY_TITLE As String = "Notify Mailbox Owners..."

        If Me.PostOffice_Summary.Name.Length = 0 Or Me.PostOffice_Summary.Password.Length = 0 Then
            MessageBox.Show("You must be a postmaster - with both post office name and password supplied - to notify mailbox owners", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Mailboxes_Load_Display()
        'the above sets the Mailboxes collection

        If IsNothing(Mailboxes) Then
            Exit Sub
        End If

        If Mailboxes.Count = 0 Then Exit Sub
        Dim MyEmailMessage As String

        MyEmailMessage = _Mailbox_NotifyAll()

        If MyEmailMessage.Length > 0 Then
            MessageBox.Show(MyEmailMessage, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Needs a selected mailbox node; the root has no Tag and is rejected. The box must have an
    ''' e-mail address before the compose dialog opens.
    ''' </summary>
    Private Sub btnEmail_BoxOwner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail_BoxOwner.Click

        Dim MY_TITLE As String = "Notify A Mailbox Owner..."

        If PostOffice_Summary.Has_Name_and_Password = False Then
            MessageBox.Show("You must be a postmaster - with both post office name and password supplied - to notify mailbox owners", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If IsNothing(TreeView1.SelectedNode) OrElse IsNothing(TreeView1.SelectedNode.Tag) Then
            MessageBox.Show("No mailbox is selected", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim node As TreeNode
        node = TreeView1.SelectedNode
        Mailbox = CType(Mailboxes.Item(node.Tag), clsMailbox)
        If Mailbox.EmailAddress.Length = 0 Then
            MessageBox.Show(Mailbox.BoxNumberLabel & Mailbox.Name & " has no email address", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim MyEmailMessage As String
        MyEmailMessage = _Mailbox_Notify_Single(Mailbox)
        If MyEmailMessage.Length > 0 Then
            MessageBox.Show(MyEmailMessage, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Polls until the post office ribbon tab is selected, then stops itself, so the alert appears
    ''' at most once per timer run. It appears only when the summary has name and password and
    ''' alerts are enabled in settings.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick

        If RibbonControl1.SelectedRibbonTabItem.Name = "ribPostOffice" Then

            Me.timer1.Stop()
            Me.timer1.Enabled = False

            'Show the alerts...
            If Me.PostOffice_Summary.Has_Name_and_Password And common.globalSettings.Show_Alerts Then
                ShowLoadAlert()
            End If
        End If

    End Sub

    Private Sub btnPO_HelpCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp_DataCenter.Click
        common.globalShowHelp(Me, HelpNavigator.KeywordIndex, "Post office creation")

    End Sub

    Private Sub btnMail_HelpConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp_Mailbox.Click
        common.globalShowHelp(Me, HelpNavigator.KeywordIndex, "Open from mailbox")
    End Sub

    Private Sub btnHelp_Diagnostics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp_Diagnostics.Click
        common.globalShowHelp(Me, HelpNavigator.KeywordIndex, "Diagnostic: Sales Data Center connection")
    End Sub

    ''' <summary>
    ''' Looks up the post office record by name alone to find the postmaster's address in field 2,
    ''' then opens the compose dialog for that address. A reply without "^" is shown as an error. A
    ''' record too short to have field 2 leaves the address empty and gives the "no postmaster
    ''' email" message.
    ''' </summary>
    Private Sub btnHelp_EmailPostmaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp_EmailPostmaster.Click

        Dim MY_TITLE As String = "Notify Postmaster..."

        If Me.PostOffice_Summary.Name.Length = 0 Then
            MessageBox.Show("You must provide the post office name that you wish to contact", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim DC As DataCenter.DataCenter
        DC = New DataCenter.DataCenter()
        DC.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim passStatus As clsPassword
        passStatus = New clsPassword

        Dim POResponse As String

        '(1) Get an address for the Post Office postmaster
        Me.Cursor = Cursors.WaitCursor
        Try
            POResponse = DC.PO_Info(passStatus.Tergo("Get_PO_Info"), Me.PostOffice_Summary.Name)
        Catch
            MessageBox.Show("Unable to connect to through the Internet. A security program - like a personal or corporate firewall - may be preventing access.", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Cursor.Current = Cursors.Default
            DC = Nothing : GC.Collect()
            Exit Sub
        End Try
        If InStr(POResponse, "^") < 1 Then
            Me.Cursor = Cursors.Default
            MessageBox.Show(POResponse, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            DC = Nothing : GC.Collect()
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        DC = Nothing : GC.Collect()
        Dim strArr() As String
        strArr = Split(POResponse, delim)
        Dim PostmasterAddress As String = ""

        ' The index is guarded so a short record leaves PostmasterAddress as "" instead of ending
        ' the handler with an exception.
        Try
            PostmasterAddress = strArr(2)
        Catch ex As Exception
        End Try
        If PostmasterAddress.Length = 0 Then
            MessageBox.Show("The post office " & Me.PostOffice_Summary.Name & " does not have a postmaster email address", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        '(2) Send the message
        Dim MyEmailMessage As String
        MyEmailMessage = _PO_Email_Postmaster(PostmasterAddress)
        If MyEmailMessage.Length > 0 Then
            MessageBox.Show(MyEmailMessage, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Resets every loaded box locally after a warning confirmation. It loads the list first if
    ''' none is present, then redraws the tree. The reset reaches the server with the next save.
    ''' </summary>
    Private Sub btnMailbox_Reset_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMailbox_Reset_All.Click

        Dim MY_TITLE As String = "Reset Mailboxes..."

        If Me.PostOffice_Summary.Has_Name_and_Password = False Then
            MessageBox.Show("You must be a postmaster - with both post office name and password supplied - to reset the mailboxes", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If IsNothing(Mailboxes) Then
            Mailboxes_Load_Display()
        End If

        If MessageBox.Show("Resetting ALL mailboxes will remove all of the sales information from every mailbox. Are you sure you wish to continue?", MY_TITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub
        _Mailboxes_Reset()
        Me._Mailboxes_Display(0)

    End Sub

    ''' <summary>
    ''' Resets one mailbox on the server right away, optionally with all its descendant boxes. It
    ''' first uploads any pending local mailbox edits, so the server works on the current tree, and
    ''' aborts if that upload fails. Afterwards it shows the server reply and reloads the list.
    ''' </summary>
    Private Sub btnMailbox_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMailbox_Reset.Click

        Dim MY_TITLE As String = "Reset A Mailbox..."
        Dim ChildMailboxesToo As Boolean
        Dim ResetMessage As String
        If IsNothing(TreeView1.SelectedNode) Then
            MessageBox.Show("No mailbox is selected", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If MessageBox.Show("Resetting this mailbox will remove all of the sales information from it. Are you sure you wish to continue?", MY_TITLE, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub

        Dim targetMailbox As TreeNode
        Dim targetBox As Integer
        targetMailbox = TreeView1.SelectedNode
        ' The root node has no Tag, which CInt turns into 0. That is why the root check below
        ' comes after this line.
        targetBox = CInt(targetMailbox.Tag)
        If targetMailbox Is TreeView1.Nodes(0) Then
            MessageBox.Show("No mailbox is selected", MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim ChildMailboxCount As Integer
        ChildMailboxesToo = True
        ' Counts all descendants, not just direct children. Example: a box with one child that has
        ' two children of its own gives 3.
        ChildMailboxCount = targetMailbox.GetNodeCount(True)
        If ChildMailboxCount > 0 Then
            Dim myPrompt As String
            Dim Response As DialogResult
            myPrompt = "Do you wish to reset the " & ChildMailboxCount.ToString & " 'child' mailboxes as well?"
            If ChildMailboxCount = 1 Then myPrompt = "Do you wish to reset the 'child' mailbox as well?"
            Response = MessageBox.Show(myPrompt, MY_TITLE, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If Response = DialogResult.Cancel Then Exit Sub
            If Response = DialogResult.No Then ChildMailboxesToo = False
        End If


        If Me.Mailbox_Keystroked Then
            Mailbox_Synchronize_TextControls()
        End If

        Dim DC As DataCenter.DataCenter
        DC = New DataCenter.DataCenter()
        DC.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim passStatus As clsPassword
        passStatus = New clsPassword

        If Me.MailboxesChanged Then
            Dim Online_Save_Mailboxes_Success As Boolean
            Dim Mailboxes_Online_Message As String
            Online_Save_Mailboxes_Success = _Save_Mailboxes_Online(DC, passStatus, Me.PostOffice_Summary.Name, Me.PostOffice_Summary.Password, Me.Mailboxes)
            Mailboxes_Online_Message = Me.SaveMessage
            If Online_Save_Mailboxes_Success = False Then
                MessageBox.Show("You have made changes to mailboxes that could not be saved: " & Mailboxes_Online_Message, MY_TITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        Try
            ResetMessage = DC.Mailbox_Reset(passStatus.Tergo("Reset_Mailbox"), _
                      Me.PostOffice_Summary.Name, targetBox, ChildMailboxesToo)
        Catch
            DC = Nothing : passStatus = Nothing : GC.Collect()
            Exit Sub
        End Try

        MessageBox.Show(ResetMessage)
        Mailboxes_Load_Display()
        DC = Nothing : passStatus = Nothing : GC.Collect()

    End Sub

    ''' <summary>
    ''' Switching to the mailbox tab clears the manager's changed flag. Switching to the post office
    ''' tab shows the summary, selects the root and, if the manager control was edited, copies those
    ''' edits into the collection and redraws the tree.
    ''' </summary>
    Private Sub RibbonControl1_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonControl1.TabIndexChanged

        If IsNothing(RibbonControl1.SelectedRibbonTabItem) Then Exit Sub
        Dim SelectedTab As String = RibbonControl1.SelectedRibbonTabItem.Name

        If SelectedTab = "ribMailbox" Then
            Me.Mailbox_Keystroked = False
        ElseIf SelectedTab = "ribPostOffice" Then
            'Display the defaults...
            PropertyGrid1.SelectedObject = PostOffice_Summary
            Me.ActiveControl = Me.TreeView1
            TreeView1.SelectedNode = TreeView1.Nodes(0)
            If Me.Mailbox_Keystroked Then
                Mailbox_Synchronize_TextControls()
                _Mailboxes_Display(Me.ClsMailboxManager1.Mailbox_Number)
            End If
        End If
        ExplorerBar1.RecalcLayout()
    End Sub

#End Region

End Class
