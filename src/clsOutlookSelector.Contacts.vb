' Lets the user pick an Outlook contact inside this user control: a tree of Outlook folders is
' built, the selected folder's items are filtered by the alphabet tab and search box and listed,
' and the chosen contact's values fill the form fields and the template rows.
' OutlookContactRefresh fills listContacts, whose item tags hold each contact's EntryID so
' SelectByEntryID can reselect one later. CurrentContact and CurrentContactMappedFields are shared
' state: RefreshTemplateFields reads the first and writes the second, while
' FieldsIntoCurrentContact copies the edited form text back into CurrentContact. Prepare does its
' setup only once, guarded by IsPrepared.
Partial Public Class clsOutlookSelector
    Inherits System.Windows.Forms.UserControl
    'Use windows design studio to amend this form and fill with grids/ fields etc

    Private Function SelectByEntryID(ByVal EntryID As String) As Boolean
        ' Stays False unless some list item's tag matches; every matching item is marked Selected
        ' and scrolled into view, not just the first.
        Dim EntryIDExists As Boolean = False
        'once and Oulook address book loads you can set the contact name to be selected
        For Each myListItem In listContacts.Items
            ' Tags hold the EntryID strings written by OutlookContactRefresh, so the match is on
            ' Outlook's item identifier, not on the displayed name.
            If myListItem.Tag = EntryID Then
                EntryIDExists = True
                myListItem.Selected = True
                myListItem.EnsureVisible()
            End If
        Next
        Return EntryIDExists
    End Function

    ''' <summary>
    ''' Resets the selection state: template rows are refreshed, the contact list is deselected, the
    ''' prompt labels are reset and the form fields are blanked.
    ''' </summary>
    Private Sub ClearCurrrentContact()
        ' True only rewrites rows that already exist, so with an empty list nothing would appear;
        ' False rebuilds the rows from the label map.
        If lstContactInformation.Items.Count > 0 Then
            RefreshTemplateFields(True)
        Else
            RefreshTemplateFields(False)
        End If
        For Each myListItem In listContacts.SelectedItems
            myListItem.Selected = False
        Next

        ' The prompt is only shown when there is at least one contact to pick.
        If listContacts.Items.Count > 0 Then
            lblWhoGotSelected.Text = "Select the contact to insert in your sales opportunity"
        Else
            lblWhoGotSelected.Text = ""
        End If
        lblWhatsBeenDone.Text = ""

        FormFieldsClear()

    End Sub

    ''' <summary>
    ''' Overwrites nineteen properties of CurrentContact with the form text and returns that same
    ''' object, so edits in the form reach the Outlook item; nothing is saved here.
    ''' </summary>
    Public Function FieldsIntoCurrentContact()


        'Only called when recording History. so field from current contact must be put into templates
        CurrentContact.BusinessAddress = conAddressBusiness.Text
        CurrentContact.HomeAddress = conAddressHome.Text
        CurrentContact.CompanyName = conCompany.Text
        CurrentContact.Email1Address = conEmail1.Text
        CurrentContact.Email2Address = conEmail2.Text
        CurrentContact.FirstName = conNameFirst.Text
        CurrentContact.LastName = conNameLast.Text
        CurrentContact.BusinessTelephoneNumber = conPhoneBusiness.Text
        CurrentContact.BusinessFaxNumber = conPhoneBusinessFax.Text
        CurrentContact.HomeTelephoneNumber = conPhoneHome.Text
        CurrentContact.MobileTelephoneNumber = conPhoneMobile.Text
        CurrentContact.JobTitle = conTitle.Text
        CurrentContact.AssistantName = conAssistant.Text
        CurrentContact.Spouse = conSpouse.Text
        CurrentContact.WebPage = conWebsite.Text
        CurrentContact.PagerNumber = conPager.Text
        CurrentContact.HomeFaxNumber = conHomeFax.Text
        CurrentContact.Department = conDept.Text
        CurrentContact.MiddleName = conMiddle.Text

        Return CurrentContact
    End Function

    ''' <summary>
    ''' Blanks the same nineteen fields that FillOutContact fills and FieldsIntoCurrentContact
    ''' reads.
    ''' </summary>
    Private Sub FormFieldsClear()
        conNameFirst.Text = ""
        conNameLast.Text = ""
        conTitle.Text = ""
        conAddressBusiness.Text = ""
        conAddressHome.Text = ""
        conCompany.Text = ""
        conEmail1.Text = ""
        conEmail2.Text = ""
        conPhoneBusiness.Text = ""
        conPhoneBusinessFax.Text = ""
        conPhoneHome.Text = ""
        conPhoneMobile.Text = ""
        conAssistant.Text = ""
        conSpouse.Text = ""
        conWebsite.Text = ""
        conPager.Text = ""
        conHomeFax.Text = ""
        conDept.Text = ""
        conMiddle.Text = ""
    End Sub

    ' translate the Outlook mapped fields into the 'Current Contact' screen fields
    Private Sub FillOutContact(ByVal myContact As Object)
        ' A missing contact leaves the form as it was.
        If myContact Is Nothing Then
            Exit Sub
        End If
        ' Properties are read late-bound; if one read fails, the fields already assigned keep
        ' their new values and the ones after it keep their old text.
        Try
            conNameFirst.Text = myContact.FirstName
            conNameLast.Text = myContact.LastName
            conTitle.Text = myContact.JobTitle
            conAddressBusiness.Text = myContact.BusinessAddress
            conAddressHome.Text = myContact.HomeAddress
            conCompany.Text = myContact.CompanyName
            conEmail1.Text = myContact.Email1Address
            conEmail2.Text = myContact.Email2Address
            conPhoneBusiness.Text = myContact.BusinessTelephoneNumber
            conPhoneBusinessFax.Text = myContact.BusinessFaxNumber
            conPhoneHome.Text = myContact.HomeTelephoneNumber
            conPhoneMobile.Text = myContact.MobileTelephoneNumber
            conAssistant.Text = myContact.AssistantName
            conSpouse.Text = myContact.Spouse
            conWebsite.Text = myContact.WebPage
            conPager.Text = myContact.PagerNumber
            conHomeFax.Text = myContact.HomeFaxNumber
            conDept.Text = myContact.Department
            conMiddle.Text = myContact.MiddleName
        Catch ex As Exception
            'skip missing property settings

        End Try

    End Sub

    Friend Sub Prepare()

        ' Later calls do nothing, so the tab selection, tree and sort state are reset only the
        ' first time.
        If IsPrepared Then
            Exit Sub
        End If

        TabControl1.SelectedTabIndex = 0
        TabStrip1.SelectedTabIndex = 0

        ' The folder tree is loaded only when it has no nodes yet.
        If TreeView1.GetNodeCount(False) = 0 Then
            LoadFolderTreeTop()
        End If

        ClearCurrrentContact()

        IsPrepared = True
        TabSentMe = False

        ' Sorting starts on the first column in ascending order.
        sortAscending = True
        sortColumn = 0

    End Sub

    'make sure template contact details assigned

    Private Sub RefreshTemplateFields(ByVal refreshContactOnly As Boolean)
        'translate outlook contacts into the template fields
        Dim appliedMap As String
        Dim i As Integer

        Dim myListItem As System.Windows.Forms.ListViewItem


        ' False clears and rebuilds all rows; True only rewrites the value column of rows already
        ' present, matched by label text.
        If Not refreshContactOnly Then
            lstContactInformation.Items.Clear()
        End If

        Dim ValidCurrentContact As Boolean = True
        If IsNothing(CurrentContact) Then
            ValidCurrentContact = False
        End If

        ' Walks label slots 1 to 20; slots with no map get an empty mapped field so a value from
        ' an earlier contact does not remain.
        For i = 1 To 20
            If common.globalLabels.OutlookMapExists(i) Then
                appliedMap = ""
                If ValidCurrentContact Then
                    ' The stored mapped value keeps its line breaks for the template; only the
                    ' displayed copy is flattened, e.g. "12 High St" & vbCrLf & "Town" shows as
                    ' "12 High St Town".
                    appliedMap = common.globalOutlook.OutlookMap2ContactInfo(CurrentContact, common.globalLabels.OutlookMap(i))
                    CurrentContactMappedFields(i) = appliedMap
                    'remove any carriage returns form outlook name fields
                    appliedMap = appliedMap.Replace(vbCrLf, " ")
                End If
                Dim tt As String = common.globalLabels.Label(i)
                If refreshContactOnly Then

                    For Each myListItem In lstContactInformation.Items
                        ' Every row whose text equals the label is updated; when that row is
                        ' unchecked, the stored mapped value is blanked so the field is left out
                        ' of the template.
                        If tt = myListItem.Text Then
                            myListItem.SubItems(1).Text = appliedMap
                            If Not myListItem.Checked Then
                                CurrentContactMappedFields(i) = ""
                            End If

                        End If
                    Next
                Else

                    ' New rows start checked, and the Tag keeps the unflattened mapped value; with
                    ' no current contact the shown value is empty.
                    myListItem = lstContactInformation.Items.Add(common.globalLabels.Label(i))
                    myListItem.Tag = common.globalOutlook.OutlookMap2ContactInfo(CurrentContact, common.globalLabels.OutlookMap(i))
                    myListItem.SubItems.Add(appliedMap)
                    myListItem.Checked = True
                End If
            Else
                CurrentContactMappedFields(i) = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds one node for an Outlook folder, captioned like "Name (3 folders)" when it has
    ''' subfolders, and records a clsFolderProfile for it in myfolders keyed by EntryID; nothing is
    ''' returned.
    ''' </summary>
    Private Function AddNode(ByVal parentNode As System.Windows.Forms.TreeNode, ByVal theFolder As Object, ByVal AsRoot As Boolean)
        Try
            Dim subNodeText As String
            Dim subNode As System.Windows.Forms.TreeNode

            subNodeText = theFolder.name

            If theFolder.folders.count > 0 Then
                subNodeText = subNodeText & " (" & theFolder.Folders.Count.ToString & " folders)"
            End If

            If AsRoot Then
                subNode = TreeView1.Nodes.Add(subNodeText)
            Else
                subNode = parentNode.Nodes.Add(subNodeText)
            End If

            ' The node icon is picked from the folder's DefaultItemType; unlisted values fall back
            ' to image 0.
            Select Case theFolder.DefaultItemType
                Case 1
                    subNode.ImageIndex = 3
                Case 2
                    subNode.ImageIndex = 2
                Case 4
                    subNode.ImageIndex = 0
                Case 0
                    subNode.ImageIndex = 5
                Case 5
                    subNode.ImageIndex = 0
                Case 6
                    subNode.ImageIndex = 0
                Case 3
                    subNode.ImageIndex = 4
                Case Else
                    subNode.ImageIndex = 0
            End Select
            ' OutlookContactRefresh later passes this EntryID to GetFolder to reopen the folder.
            subNode.Tag = theFolder.EntryID

            Dim myFolderProfile As New clsFolderProfile
            myFolderProfile.OutlookFolder = theFolder.Name
            myFolderProfile.StoreID = theFolder.StoreID
            myFolderProfile.EntryID = theFolder.EntryID
            myFolderProfile.ImageIndex = subNode.ImageIndex
            myFolderProfile.FolderCount = theFolder.Folders.Count

            ' Any exception in the steps above is swallowed by the empty Catch, so a node can
            ' exist without a matching profile.
            myfolders.Add(myFolderProfile, theFolder.EntryID)

        Catch
        End Try

        ' Runs whether or not the Try succeeded.
        parentNode.Expand()
    End Function

    ''' <summary>
    ''' Logs on if needed, lists the selected folder's items that pass the tab filter and search
    ''' box, sorted by last name, then refreshes the template rows and labels.
    ''' </summary>
    Friend Sub OutlookContactRefresh(ByVal ClearCurrentContact As Boolean)
        Dim myFolder As Object
        Dim myContacts As Object
        Dim x As Object

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' With no folder selected nothing is loaded and the wait cursor is left set.
        If TreeView1.SelectedNode Is Nothing Then
            Exit Sub
        End If

        Dim ContactCount As Integer = 0

        ' Logon happens on demand; a failure is reported through ErrorStatus and ErrorMessage and
        ' the list is left untouched.
        If Not common.globalOutlook.Connected Then
            If Not common.globalOutlook.Logon() Then
                ErrorStatus = True
                ErrorMessage = common.globalOutlook.ErrorMessage
                Exit Sub
            End If
        End If

        listContacts.Items.Clear()
        ' This placeholder row stays visible when the folder's DefaultItemType is not 2 or the
        ' filter matches nothing.
        Dim noContactsItem As System.Windows.Forms.ListViewItem = listContacts.Items.Add("No Contacts Found")
        noContactsItem.ForeColor = Color.Crimson
        noContactsItem.SubItems.Add(TreeView1.SelectedNode.Text)

        myFolder = common.globalOutlook.GetFolder(CType(TreeView1.SelectedNode.Tag, String))
        If myFolder.DefaultItemType = 2 Then

            myContacts = myFolder.Items

            ' Restrict narrows the items to the selected letter range, and Sort orders them so
            ' GetFirst and GetNext walk them by last name.
            myContacts = myContacts.Restrict(TabFilterString)
            myContacts.Sort("[LastName]")

            ' Leaving here keeps the placeholder row and skips the status and label reset at the
            ' end of the method.
            If myContacts.count = 0 Then
                Exit Sub
            End If
            listContacts.Items.Clear()
            Dim deb As String

            ProgressBar1.Maximum = myContacts.Count

            x = myContacts.GetFirst()
            Dim searchApproved As Boolean

            Do Until x Is Nothing
                'filter by search criteria
                searchApproved = True
                ' The search test runs only when the search box has text, so an empty box lets
                ' every item through.
                If txtSearch.TextLength > 0 Then
                    searchApproved = common.globalOutlook.IsStringInContact(x, txtSearch.Text)
                End If

                If searchApproved Then

                    Try
                        ' A missing or empty name shows as "<No Name>"; if any property read
                        ' throws, that item is skipped and not counted.
                        deb = x.LastNameAndFirstName
                        If deb Is Nothing Then deb = "<No Name>"
                        If deb.Length = 0 Then deb = "<No Name>"
                        myListItem = listContacts.Items.Add(deb)
                        myListItem.Tag = (x.EntryID).ToString
                        deb = x.CompanyName
                        If deb Is Nothing Then deb = "<No Company>"
                        If deb.Length = 0 Then deb = "<No Company>"

                        myListItem.SubItems.Add(deb)
                        myListItem.SubItems.Add(x.FirstName)
                        myListItem.SubItems.Add(x.lastname)
                        ContactCount += 1
                        ' ContactCount counts only listed items, so with a search the bar can stop
                        ' below Maximum; the guard keeps Value within range.
                        If ProgressBar1.Value < ContactCount AndAlso ContactCount <= ProgressBar1.Maximum Then
                            ProgressBar1.Value = ContactCount
                        End If
                    Catch ex As Exception
                        'incases contact card is named but no name is found within the contact
                    End Try

                End If
                x = myContacts.GetNext
            Loop

            ' One item gives "Contact [1 item]", three give "Contact [3 items]".
            If listContacts.Items.Count = 1 Then
                listContacts.Columns(0).Text = "Contact [1 item]"
            Else
                listContacts.Columns(0).Text = "Contact [" & _
                    listContacts.Items.Count.ToString & _
                    " items]"
            End If

        End If

        ErrorStatus = False
        ErrorMessage = ""
        ' Rows are updated in place rather than rebuilt, so the checkbox choices made by the user
        ' survive a folder reload.
        RefreshTemplateFields(True)
        lblWhatsBeenDone.Text = ""
        If listContacts.Items.Count > 0 Then
            lblWhoGotSelected.Text = "Select the contact to insert into your sales opportunity"
        Else
            lblWhoGotSelected.Text = ""
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' The bar returns to its minimum so the next load starts from empty.
        ProgressBar1.Value = ProgressBar1.Minimum

    End Sub


    ''' <summary>
    ''' Builds the Outlook Restrict filter from the selected tab caption. Each range takes last
    ''' names above the previous letter followed by "ZZZ" and below the next tab's first letter;
    ''' e.g. on "E-H", "Evans" passes because it sorts above "DZZZ" and below "I". Any other caption
    ''' keeps every item whose MessageClass is IPM.Contact.
    ''' </summary>
    Private Function TabFilterString() As String

        Dim strMyFilter As String = ""
        Select Case TabStrip1.SelectedTab.Text

            Case "A-D"
                strMyFilter = "[MessageClass] = 'IPM.Contact' and [LastName] < 'E'"
            Case "E-H"
                strMyFilter = "[MessageClass] = 'IPM.Contact' and [LastName] > 'DZZZ' And [LastName] < 'I'"
            Case "I-L"
                strMyFilter = "[MessageClass] = 'IPM.Contact' and [LastName] > 'HZZZ' And [LastName] < 'M'"
            Case "M-P"
                strMyFilter = "[MessageClass] = 'IPM.Contact' and [LastName] > 'LZZZ' And [LastName] < 'Q'"
            Case "Q-T"
                strMyFilter = "[MessageClass] = 'IPM.Contact' and [LastName] > 'PZZZ' And [LastName] < 'U'"
            Case "U-Z"
                strMyFilter = "[MessageClass] = 'IPM.Contact' and [LastName] > 'TZZZ'"
            Case Else
                strMyFilter = "[MessageClass] = 'IPM.Contact'"

        End Select
        Return strMyFilter

    End Function
End Class
