' Partial form code that keeps an opportunity's status, close date and contact fields in step with
' the user's choices. StateChanged reads the status combo and, for Lost, Won or Postponed, opens a
' close dialog that fixes the final state and close date. SetStatusListFromStatus moves the combo
' back when that dialog is cancelled, and JournalStringStateChanged turns a transition into a
' journal line. The constructor wires the Outlook selector's GotContact event to ContactSelected,
' which copies mapped contact values into the nineteen multifields. AddNode recursively builds a
' folder tree and records each folder in myfolders.
Option Explicit On

Partial Public Class formOpportunity
    Inherits formMDIMaster

#Region " additional variable code need for window to work "
    Private myParentMDIRestore As Boolean = False
    ''' <summary>
    ''' Takes the clock time at the moment the form object is constructed.
    ''' </summary>
    Private myModifiedDate As Date = Date.Now
    Private myIsNew As Boolean = True
    Private myIsWatched As Boolean = False
    Private myOppStatus As Opportunity.OpportunityState = Opportunity.OpportunityState.Unknown
    ''' <summary>
    ''' VB bounds are inclusive, so each analysis array holds 16 entries, indices 0 through 15.
    ''' </summary>
    Private myAnalysisItem(15) As Integer
    Private myAnalysisCompetitiveItem(15) As Integer
    ''' <summary>
    ''' Keyed by folder EntryID through AddNode; adding a second profile with the same key makes
    ''' Collection.Add raise an error.
    ''' </summary>
    Private myfolders As New Collection
    ''' <summary>
    ''' Held True while code sets controls itself, marking that window apart from user clicks.
    ''' </summary>
    Private IgnoreClick As Boolean = False
    Private myJournalizer As New clsJournalizer

#Region " methods required for when certain windows fire as expected "
    ''' <summary>
    ''' Maps myOppStatus, not theStatus, to a fixed combo position, so callers set myOppStatus
    ''' first. Any state without a case leaves the selection as it was. The combo order must stay
    ''' Unknown, Engaged, Contract, Won, Lost, Postponed.
    ''' </summary>
    Private Sub SetStatusListFromStatus(ByVal theStatus As Desktop_Sales_Manager.Opportunity.OpportunityState)
        ' Setting SelectedIndex raises the combo's selection events, so the flag is raised for
        ' exactly that span.
        IgnoreClick = True
        Select Case myOppStatus
            Case Desktop_Sales_Manager.Opportunity.OpportunityState.Unknown
                cboStatus.SelectedIndex = 0
            Case Desktop_Sales_Manager.Opportunity.OpportunityState.Engaged
                cboStatus.SelectedIndex = 1
            Case Desktop_Sales_Manager.Opportunity.OpportunityState.Contract
                cboStatus.SelectedIndex = 2
            Case Desktop_Sales_Manager.Opportunity.OpportunityState.Won
                cboStatus.SelectedIndex = 3
            Case Desktop_Sales_Manager.Opportunity.OpportunityState.Lost
                cboStatus.SelectedIndex = 4
            Case Desktop_Sales_Manager.Opportunity.OpportunityState.Postponed
                cboStatus.SelectedIndex = 5
        End Select
        IgnoreClick = False
    End Sub

    ''' <summary>
    ''' Exits when nothing is selected. Closing states go through the close dialog; any other state
    ''' clears the close date by setting it equal to myDate. Both outcomes end in SetProperties,
    ''' except a cancel, which restores the original state and returns early.
    ''' </summary>
    Private Sub StateChanged()
        If cboStatus.SelectedItem Is Nothing Then
            Return
        End If
        Dim cmbiThisStatus As DevComponents.Editors.ComboItem = _
            CType(cboStatus.SelectedItem, DevComponents.Editors.ComboItem)
        ' The combo item's display text is turned into the enum, so item text must be a string
        ' globalStateFromString recognises.
        myOppStatus = common.globalStateFromString(cmbiThisStatus.Text)
        If myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Lost _
            Or myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Won _
                Or myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Postponed Then
            Dim frmOpportunityClose As formOpportunityClose = New formOpportunityClose


            Try
                ' myClosedDate equal to myDate stands for no close date yet, so today's date is
                ' offered instead.
                If myClosedDate = myDate Then
                    frmOpportunityClose.dateClosing.Value = System.DateTime.Now()
                Else
                    frmOpportunityClose.dateClosing.Value = myClosedDate
                End If
            Catch ex As Exception

            End Try

            frmOpportunityClose.SetCreationDate(myDate)


            'determine how we hit the close screen
            Select Case myOppStatus
                Case Desktop_Sales_Manager.Opportunity.OpportunityState.Unknown
                Case Desktop_Sales_Manager.Opportunity.OpportunityState.Engaged
                Case Desktop_Sales_Manager.Opportunity.OpportunityState.Contract
                ' Won sets neither radio button, so the dialog shows whatever default it starts
                ' with.
                Case Desktop_Sales_Manager.Opportunity.OpportunityState.Won
                Case Desktop_Sales_Manager.Opportunity.OpportunityState.Lost
                    frmOpportunityClose.rdoLost.Checked = True
                Case Desktop_Sales_Manager.Opportunity.OpportunityState.Postponed
                    frmOpportunityClose.rdoPostponed.Checked = True
            End Select
            Dim theResult As Windows.Forms.DialogResult = _
                frmOpportunityClose.ShowDialog()
            Select Case theResult
                Case Windows.Forms.DialogResult.Cancel
                    'need to reset the status of everything back to the original and return
                    'we do not want to alter the state of this opportunity to the the state
                    'we were on the screen we originally clicked (the previous status)
                    myOppStatus = MyOriginalState
                    ' Re-selects the original entry while IgnoreClick is set, so the combo again
                    ' matches the restored state.
                    SetStatusListFromStatus(MyOriginalState)
                    Me.SetProperties()
                    frmOpportunityClose.Dispose()
                    ' Returning here skips the SetProperties call at the end; the cancel branch
                    ' has already made it.
                    Return

                Case Else
                    'we are either lost, won or postponed and we want to set the closed date
                    myClosedDate = frmOpportunityClose.dateClosing.Value

                    ' The dialog's radios decide the final state, not the combo: Won unless Lost
                    ' or Postponed is checked. Postponed is tested last, so it takes precedence.
                    myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Won
                    If frmOpportunityClose.rdoLost.Checked = True Then
                        myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Lost
                    End If
                    If frmOpportunityClose.rdoPostponed.Checked = True Then
                        myOppStatus = Desktop_Sales_Manager.Opportunity.OpportunityState.Postponed
                    End If
            End Select
            frmOpportunityClose.Dispose()
        Else
            'we are not closing this opportunity so we have no close date
            myClosedDate = myDate
        End If
        SetProperties()
    End Sub

    ''' <summary>
    ''' Returns an empty string unless DateTimeStampStateChange is on. For Engaged to Won it yields
    ''' the configured stamp, then " Status change from Engaged to Won with a closed date of " plus
    ''' the short date, ending in CRLF. It reads myClosedDate, so call it after StateChanged has
    ''' stored the new date.
    ''' </summary>
    Private Function JournalStringStateChanged(ByVal PreviousState As Desktop_Sales_Manager.Opportunity.OpportunityState, _
                                               ByVal NewState As Desktop_Sales_Manager.Opportunity.OpportunityState)
        Dim strState As String
        Dim newStateSt As String
        strState = ""

        If common.globalSettings.DateTimeStampStateChange = True Then

            ' Enum ToString gives the member name, which is the text that appears in the journal.
            Dim strFrom As String = PreviousState.ToString
            newStateSt = NewState.ToString
            strState = myJournalizer.DateTimeStamp(common.globalSettings.DateTimeStampName, _
                        common.globalSettings.DateStampFormat, _
                        common.globalSettings.TimeStampFormat)
            strState = strState & " Status change from " & strFrom & " to " & newStateSt

            If NewState = Desktop_Sales_Manager.Opportunity.OpportunityState.Lost _
                Or NewState = Desktop_Sales_Manager.Opportunity.OpportunityState.Postponed _
                Or NewState = Desktop_Sales_Manager.Opportunity.OpportunityState.Won Then
                strState = strState & " with a closed date of " & _
                    FormatDateTime(myClosedDate, DateFormat.ShortDate)
            End If
            strState = strState & vbCrLf
        End If
        Return strState

    End Function


    ''' <summary>
    ''' Each of the 19 positions is copied only when a mapping exists for it. Unmapped multifields
    ''' keep their current text, so a new contact can leave values from the previous one in place.
    ''' </summary>
    Private Sub ContactSelected(ByVal theSelector As clsOutlookSelector)
        'need to map the new contact values from the selection class to the multifields here
        If common.globalLabels.OutlookMapExists(1) = True Then
            MultiField1.Text = theSelector.CurrentContactMappedFields(1)
        End If
        If common.globalLabels.OutlookMapExists(2) = True Then
            MultiField2.Text = theSelector.CurrentContactMappedFields(2)
        End If
        If common.globalLabels.OutlookMapExists(3) = True Then
            MultiField3.Text = theSelector.CurrentContactMappedFields(3)
        End If
        If common.globalLabels.OutlookMapExists(4) = True Then
            MultiField4.Text = theSelector.CurrentContactMappedFields(4)
        End If
        If common.globalLabels.OutlookMapExists(5) = True Then
            MultiField5.Text = theSelector.CurrentContactMappedFields(5)
        End If
        If common.globalLabels.OutlookMapExists(6) = True Then
            MultiField6.Text = theSelector.CurrentContactMappedFields(6)
        End If
        If common.globalLabels.OutlookMapExists(7) = True Then
            MultiField7.Text = theSelector.CurrentContactMappedFields(7)
        End If
        If common.globalLabels.OutlookMapExists(8) = True Then
            MultiField8.Text = theSelector.CurrentContactMappedFields(8)
        End If
        If common.globalLabels.OutlookMapExists(9) = True Then
            MultiField9.Text = theSelector.CurrentContactMappedFields(9)
        End If
        If common.globalLabels.OutlookMapExists(10) = True Then
            MultiField10.Text = theSelector.CurrentContactMappedFields(10)
        End If
        If common.globalLabels.OutlookMapExists(11) = True Then
            MultiField11.Text = theSelector.CurrentContactMappedFields(11)
        End If
        If common.globalLabels.OutlookMapExists(12) = True Then
            MultiField12.Text = theSelector.CurrentContactMappedFields(12)
        End If
        If common.globalLabels.OutlookMapExists(13) = True Then
            MultiField13.Text = theSelector.CurrentContactMappedFields(13)
        End If
        If common.globalLabels.OutlookMapExists(14) = True Then
            MultiField14.Text = theSelector.CurrentContactMappedFields(14)
        End If
        If common.globalLabels.OutlookMapExists(15) = True Then
            MultiField15.Text = theSelector.CurrentContactMappedFields(15)
        End If
        If common.globalLabels.OutlookMapExists(16) = True Then
            MultiField16.Text = theSelector.CurrentContactMappedFields(16)
        End If
        If common.globalLabels.OutlookMapExists(17) = True Then
            MultiField17.Text = theSelector.CurrentContactMappedFields(17)
        End If
        If common.globalLabels.OutlookMapExists(18) = True Then
            MultiField18.Text = theSelector.CurrentContactMappedFields(18)
        End If
        If common.globalLabels.OutlookMapExists(19) = True Then
            MultiField19.Text = theSelector.CurrentContactMappedFields(19)
        End If

    End Sub

    ''' <summary>
    ''' Sets the node's icon from the folder's DefaultItemType; types not listed fall back to image
    ''' 0. It then stores the EntryID in Tag and a profile in myfolders, and recurses depth-first
    ''' into every subfolder.
    ''' </summary>
    Private Function AddNode(ByVal theNode As TreeNode, ByVal theFolder As Redemption.MAPIFolder)
        Select Case theFolder.DefaultItemType
            Case 1
                theNode.ImageIndex = 3
            Case 2
                theNode.ImageIndex = 2
            Case 4
                theNode.ImageIndex = 0
            Case 0
                theNode.ImageIndex = 0
            Case 5
                theNode.ImageIndex = 0
            Case 6
                theNode.ImageIndex = 0
            Case 3
                theNode.ImageIndex = 4
            Case Else
                theNode.ImageIndex = 0
        End Select
        ' The node Tag and the myfolders key are both the EntryID, so a tree node finds its
        ' profile by looking up its Tag.
        theNode.Tag = theFolder.EntryID
        Dim theProfile As New clsFolderProfile()
        theProfile.OutlookFolder = CStr(theFolder.Name)
        theProfile.StoreID = CStr(theFolder.StoreID)
        theProfile.EntryID = CStr(theFolder.EntryID)
        theProfile.ImageIndex = theNode.ImageIndex
        myfolders.Add(theProfile, theFolder.EntryID)
        'cycle through folders for subfolders
        Dim theSubNode As TreeNode
        ' The loop runs from 1 to Count, matching the 1-based Folders collection, and does nothing
        ' when a folder has no subfolders.
        For intFolderCtr As Integer = 1 To theFolder.Folders.Count
            objSubFolder = theFolder.Folders.Item(intFolderCtr)
            theSubNode = theNode.Nodes.Add(objSubFolder.Name)
            ' Each subfolder is handled in full before the next one, so objSubFolder is reassigned
            ' at the top of every pass.
            AddNode(theSubNode, objSubFolder)
        Next
        theProfile = Nothing

    End Function
    ''' <summary>
    ''' Chooses the multifield whose position equals AddressIndex, from 1 to 19. It loads that
    ''' field's text into a formAddress, shows it, then disposes the form.
    ''' </summary>
    Private Function AddressEdit() As String
        'we need to get the index of this particular multifield
        Dim theMultiField As New multiField
        Select Case common.globalLabels.AddressIndex
            Case 1
                theMultiField = MultiField1
            Case 2
                theMultiField = MultiField2
            Case 3
                theMultiField = MultiField3
            Case 4
                theMultiField = MultiField4
            Case 5
                theMultiField = MultiField5
            Case 6
                theMultiField = MultiField6
            Case 7
                theMultiField = MultiField7
            Case 8
                theMultiField = MultiField8
            Case 9
                theMultiField = MultiField9
            Case 10
                theMultiField = MultiField10
            Case 11
                theMultiField = MultiField11
            Case 12
                theMultiField = MultiField12
            Case 13
                theMultiField = MultiField13
            Case 14
                theMultiField = MultiField14
            Case 15
                theMultiField = MultiField15
            Case 16
                theMultiField = MultiField16
            Case 17
                theMultiField = MultiField17
            Case 18
                theMultiField = MultiField18
            Case 19
                theMultiField = MultiField19
        End Select
        Dim theAddy As String = theMultiField.Text
        Dim frmedit As New formAddress
        ' LoadAddress receives the raw multifield text, so the address has to be stored in
        ' whatever format LoadAddress parses.
        frmedit.Address.LoadAddress(theAddy)
        frmedit.ShowAddress()
        frmedit.Dispose()
        
    End Function
#End Region
#End Region

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' SetFields runs with IgnoreClick raised, so controls being filled in the constructor are
        ' treated as programmatic changes.
        IgnoreClick = True
        SetFields()
        ' Attached after InitializeComponent has built the form's components; from then on each
        ' GotContact raised by the selector runs ContactSelected.
        AddHandler ClsOutlookSelector1.GotContact, AddressOf ContactSelected
        IgnoreClick = False
    End Sub

    ''' <summary>
    ''' Disposes the designer components only on an explicit dispose, then always hands off to the
    ''' base form.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
