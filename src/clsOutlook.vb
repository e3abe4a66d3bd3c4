' Wraps a late-bound Outlook session, with Redemption safe wrappers, to send mail, open contacts
' and folders, show the inbox, and fill text templates from contact fields. Logon creates the
' Outlook application object and a MAPI namespace. Most actions check Connected and call Logon
' first when it is False, recording failures in ErrorMessage. The constructor fills a label table
' indexed 0 to FieldCount. TemplateField turns a label into a "<label>" tag, and
' OutlookMap2ContactInfo swaps each tag for the matching contact property. IsStringInContact is
' the default property and tests one contact against a search string.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Class clsOutlook
#Region "Access Redemption to avoid the dang MAPI popups"
    ''' <summary>
    ''' One wrapper is shared by every IsStringInContact call, and each call rebinds its Item, so
    ''' its contents only describe the contact from the latest call.
    ''' </summary>
    Private myContactItem As New Redemption.SafeContactItem
#End Region

#Region "clsOutlook : Declarations "
    ''' <summary>
    ''' Set only by Logon and Logoff; the action methods read it to decide whether to log on first.
    ''' </summary>
    Friend Connected As Boolean = False
    ''' <summary>
    ''' Holds the text of the last failure; successful calls never clear it, so it can hold an older
    ''' message.
    ''' </summary>
    Friend ErrorMessage As String = ""

    ''' <summary>
    ''' Late bound, so member calls on oApp and oNS are resolved at run time; this needs Option
    ''' Strict Off.
    ''' </summary>
    Friend oApp As Object
    Friend oNS As Object

    ''' <summary>
    ''' This is the highest index, not a count: each field array has FieldCount + 1 = 34 slots, 0
    ''' through 33, and slot 33 is "Email Address (2)".
    ''' </summary>
    Friend Const FieldCount As Integer = 33

    'Items types
    Friend Const olMailItem As Integer = 0
    ''' <summary>
    ''' Of these item kinds, only olMailItem and olContactItem are passed to CreateItem in this
    ''' class.
    ''' </summary>
    Friend Const olAppointmentItem As Integer = 1
    Friend Const olContactItem As Integer = 2
    Friend Const olTaskItem As Integer = 3
    Friend Const olJournalItem As Integer = 4
    Friend Const olNoteItem As Integer = 5
    Friend Const olPostItem As Integer = 6

    'Folder types
    Friend Const olFolderDeletedItems As Integer = 3
    ''' <summary>
    ''' Of these folder ids, only olFolderInbox is passed to GetDefaultFolder in this class.
    ''' </summary>
    Friend Const olFolderOutbox As Integer = 4
    Friend Const olFolderSentMail As Integer = 5
    Friend Const olFolderInbox As Integer = 6
    Friend Const olFolderCalendar As Integer = 9
    Friend Const olFolderContacts As Integer = 10
    Friend Const olFolderJournal As Integer = 11
    Friend Const olFolderNotes As Integer = 12
    Friend Const olFolderTasks As Integer = 13


#End Region

#Region "clsOutlook : Database"
#Region "clsOutlook : OutlookFields : Database"
    Private myOutlookLabels(FieldCount) As String    'FieldCount is index not count
    ''' <summary>
    ''' Reset blanks this array and myOutlookChecked, and the constructor calls Reset, so they start
    ''' empty and False.
    ''' </summary>
    Private myOutlookData(FieldCount) As String
    Private myOutlookChecked(FieldCount) As Boolean
    Private myTemplateStr As String = ""

#Region "clsOutlook : OutlookFields : Database : Labels"
    ''' <summary>
    ''' The index must lie in 0 to FieldCount; any other value throws IndexOutOfRangeException.
    ''' </summary>
    ReadOnly Property Label(ByVal theIndex As Integer) As String
        Get
            Return myOutlookLabels(theIndex)
        End Get
    End Property

    ReadOnly Property LabelChecked(ByVal theIndex As Integer) As Boolean
        Get
            Return myOutlookChecked(theIndex)
        End Get
    End Property
#End Region
#Region "clsOutlook : OutlookFields : Database : OutlookMap2ContactInfo"

    ''' <summary>
    ''' Replaces each tag from TemplateField in the template with a property of the late-bound
    ''' contact. For example, "&lt;First Name&gt; &lt;Last Name&gt;" with FirstName "Ann" and
    ''' LastName "Lee" becomes "Ann Lee". Tags 28 to 32 insert a newline, space, period, comma or
    ''' dash, and index 0 is never substituted. If reading a property throws, the Catch keeps the
    ''' replacements already made and leaves the later tags as literal text.
    ''' </summary>
    Friend ReadOnly Property OutlookMap2ContactInfo(ByVal theContact As Object, ByVal theMAPString As String) As String
        Get
            If IsNothing(theContact) = True Then
                Return "" 'Lack of contact is invalid.
            End If
            Dim theOriginalString As String = theMAPString
            Try
                'theMAPString = associated field
                theMAPString = theMAPString.Replace(Me.TemplateField(1), theContact.LastName)
                theMAPString = theMAPString.Replace(Me.TemplateField(2), theContact.MiddleName)
                theMAPString = theMAPString.Replace(Me.TemplateField(3), theContact.FirstName)
                theMAPString = theMAPString.Replace(Me.TemplateField(4), theContact.JobTitle)
                theMAPString = theMAPString.Replace(Me.TemplateField(5), theContact.MobileTelephoneNumber)
                theMAPString = theMAPString.Replace(Me.TemplateField(6), theContact.HomeTelephoneNumber)
                theMAPString = theMAPString.Replace(Me.TemplateField(7), theContact.BusinessTelephoneNumber)
                theMAPString = theMAPString.Replace(Me.TemplateField(8), theContact.CompanyName)
                theMAPString = theMAPString.Replace(Me.TemplateField(9), theContact.BusinessAddressStreet)
                theMAPString = theMAPString.Replace(Me.TemplateField(10), theContact.BusinessAddressCity)
                theMAPString = theMAPString.Replace(Me.TemplateField(11), theContact.BusinessAddressState)
                theMAPString = theMAPString.Replace(Me.TemplateField(12), theContact.BusinessAddressPostalCode)
                theMAPString = theMAPString.Replace(Me.TemplateField(13), theContact.BusinessAddressCountry)
                theMAPString = theMAPString.Replace(Me.TemplateField(14), theContact.BusinessFaxNumber)
                theMAPString = theMAPString.Replace(Me.TemplateField(15), theContact.AssistantName)
                theMAPString = theMAPString.Replace(Me.TemplateField(16), theContact.Department)
                theMAPString = theMAPString.Replace(Me.TemplateField(17), theContact.Email1Address)
                theMAPString = theMAPString.Replace(Me.TemplateField(18), theContact.HomeAddressStreet)
                theMAPString = theMAPString.Replace(Me.TemplateField(19), theContact.HomeAddressCity)
                theMAPString = theMAPString.Replace(Me.TemplateField(20), theContact.HomeAddressState)
                theMAPString = theMAPString.Replace(Me.TemplateField(21), theContact.HomeAddressPostalCode)
                theMAPString = theMAPString.Replace(Me.TemplateField(22), theContact.HomeAddressCountry)
                theMAPString = theMAPString.Replace(Me.TemplateField(23), theContact.HomeFaxNumber)
                theMAPString = theMAPString.Replace(Me.TemplateField(24), theContact.PagerNumber)
                theMAPString = theMAPString.Replace(Me.TemplateField(25), theContact.Spouse)
                theMAPString = theMAPString.Replace(Me.TemplateField(26), theContact.WebPage)
                theMAPString = theMAPString.Replace(Me.TemplateField(27), theContact.Categories)
                theMAPString = theMAPString.Replace(Me.TemplateField(28), ControlChars.NewLine)
                theMAPString = theMAPString.Replace(Me.TemplateField(29), " ")
                theMAPString = theMAPString.Replace(Me.TemplateField(30), ".")
                theMAPString = theMAPString.Replace(Me.TemplateField(31), ",")
                theMAPString = theMAPString.Replace(Me.TemplateField(32), "-")
                theMAPString = theMAPString.Replace(Me.TemplateField(clsOutlook.FieldCount), theContact.Email2Address)
            Catch exc As Exception
            End Try
            ' short circuit of empty string
            Dim blankStr As String = theMAPString
            ' If only separators remain after substitution, return "" instead. For example,
            ' "<First Name> <Last Name>" with both names blank becomes " ", which strips to empty,
            ' so the result is "".
            blankStr = blankStr.Replace(" ", "")
            blankStr = blankStr.Replace(".", "")
            blankStr = blankStr.Replace("-", "")
            blankStr = blankStr.Replace(",", "")
            blankStr = blankStr.Replace(ControlChars.NewLine, "")
            If blankStr.Length = 0 Then
                theMAPString = ""
            End If
            Return theMAPString
        End Get

    End Property
#End Region
#Region "clsOutlook : OutlookFields : Database : IsStringInContact"
    ''' <summary>
    ''' Being the default property, it can be called as instance(contact, text). It matches
    ''' case-insensitively against full name and company, then Email1, then Email2, and any hit
    ''' returns True. InStr gives a 1-based position or 0, and an empty search string returns 1, so
    ''' "" matches any field that can be read.
    ''' </summary>
    Default Friend ReadOnly Property IsStringInContact(ByVal theContact As Object, ByVal theString As String) As Boolean
        Get
            Dim theReturnValue As Boolean = False
            Try ' Wrap it all in a try block since this will get executed on a bunch of contacts and we can't halt the loop.
                ' Binding fails for objects that are not contacts, and those give False rather
                ' than an exception.
                myContactItem.Item = theContact
            Catch exc As Exception
                Return theReturnValue
            End Try
            Dim theCurrentMatch As String

            ' Each field gets its own Try, so a field that is Nothing (ToLower then throws) skips
            ' only that comparison.
            Try
                theCurrentMatch = myContactItem.FullNameAndCompany.ToLower
                If InStr(theCurrentMatch, theString.ToLower) > 0 Then
                    theReturnValue = True
                End If
            Catch exc As Exception
            End Try

            Try
                theCurrentMatch = myContactItem.Email1Address.ToLower
                If InStr(theCurrentMatch, theString.ToLower) > 0 Then
                    theReturnValue = True
                End If
            Catch exc As Exception
            End Try

            Try
                theCurrentMatch = myContactItem.Email2Address.ToLower
                If InStr(theCurrentMatch, theString.ToLower) > 0 Then
                    theReturnValue = True
                End If
            Catch exc As Exception
            End Try

            Return theReturnValue
        End Get

    End Property
#End Region
#End Region 'clsOutlook : OutlookFields : Database 
#End Region 'clsOutlook : Database
#Region "clsOutlook : EmailCreate"
    ''' <summary>
    ''' Logs on if needed, wraps a new mail item in a Redemption SafeMailItem, resolves the single
    ''' recipient, and sends. It returns True only when Send returns without throwing; otherwise the
    ''' exception text goes to ErrorMessage.
    ''' </summary>
    Friend Function EmailCreate(ByVal theAddress As String, ByVal theSubject As String, ByVal theBody As String) As Boolean
        If Me.Connected = False Then
            If Me.Logon() = False Then
                Return False
            End If
        End If

        Cursor.Current = Cursors.Default

        Dim oMsg As Object
        Dim myReturn As Boolean = False
        Dim oMail As Object

        Try
            ' The Redemption wrapper does the recipient, body and Send work instead of the Outlook
            ' item, which is the popup the region name refers to.
            oMsg = CreateObject("Redemption.SafeMailItem")
            oMail = oApp.CreateItem(olMailItem)
            oMsg.Item = oMail
            oMsg.Recipients.Add(theAddress)
            oMsg.Recipients.ResolveAll()
            oMsg.Subject = theSubject
            oMsg.Body = theBody
            oMsg.Send()
            myReturn = True

        Catch exc As Exception
            ErrorMessage = exc.Message
            myReturn = False
        End Try

        oMsg = Nothing
        oMail = Nothing
        Cursor.Current = Cursors.Default
        Return myReturn

    End Function
#End Region
#Region "clsOutlook : FUNCTIONS"
    ''' <summary>
    ''' Opens a new contact form for the user to fill in and returns once it is displayed. It checks
    ''' and logs on globalOutlook, not this instance, then uses this instance's oNS and oApp. When
    ''' logon fails, Return Nothing in a Boolean function yields False.
    ''' </summary>
    Friend Function ContactCreate(ByVal theFolder As Object) As Boolean
        Cursor.Current = Cursors.WaitCursor
        Dim oCon As Object
        Dim myReturn As Boolean = False

        If globalOutlook.Connected = False Then
            If globalOutlook.Logon() = False Then
                Return Nothing
            End If
        End If

        Try
            ' Arguments: no profile or password, no logon dialog, and no new session. The
            ' namespace is logged off again straight after Display, not when the form closes.
            oNS.Logon(, , False, False) 'Forces the contact to be created in the default mapi store Contacts folder 
            oCon = oApp.CreateItem(olContactItem)
            oCon.Display()
            oNS.Logoff()
            oCon = Nothing
            oCon = Nothing
            myReturn = True
        Catch
            ErrorMessage = "Could not create an Outlook contact." 'Note this may be logged off so alert the user.
            myReturn = False
        End Try
        Cursor.Current = Cursors.Default
        Return myReturn
    End Function

    ''' <summary>
    ''' Returns a SafeContactItem wrapping the item with this entry ID. If logon fails, Exit
    ''' Function returns Nothing. Errors from GetItemFromID, such as an unknown ID, are not caught
    ''' and reach the caller.
    ''' </summary>
    Friend Function ContactGet(ByVal theEntryID As String) As Object
        If Me.Connected = False Then
            If Me.Logon() = False Then
                Exit Function
            End If
        End If
        Dim myObject As Object
        myObject = CreateObject("Redemption.SafeContactItem")

        Dim myItem As Object
        myItem = oNS.GetItemFromID(theEntryID)
        myObject.Item = myItem
        Return myObject
    End Function

    ''' <summary>
    ''' Checks this instance's connection but looks the folder up through globalOutlook.oNS. It
    ''' returns Nothing when logon fails, and lookup errors reach the caller.
    ''' </summary>
    Friend Function GetFolder(ByVal theEntryID As String) As Object
        If Me.Connected = False Then
            If Me.Logon() = False Then
                Exit Function
            End If
        End If

        Dim myFolder As Object
        myFolder = globalOutlook.oNS.GetFolderFromID(theEntryID)
        Return myFolder

    End Function
#End Region
#Region "clsOutlook : Show"
    ''' <summary>
    ''' Opens the default Inbox in an Outlook window, returning False with ErrorMessage set if that
    ''' throws.
    ''' </summary>
    Friend Function Show() As Boolean
        If Connected = False Then
            If Logon() = False Then
                Return False
            End If
        End If

        Dim oInbox As Object
        Try
            oInbox = oNS.GetDefaultFolder(olFolderInbox)
            oInbox.Display()
        Catch exc As Exception
            ErrorMessage = exc.Message
            Return False
        End Try
        Return True
    End Function
#End Region
#Region "clsOutlook : OutlookFields : CONNECTION"
    ''' <summary>
    ''' Reuses an existing oApp but fetches the namespace and logs on again on every call. Any
    ''' exception, from CreateObject or Logon, leaves Connected False with a fixed message in place
    ''' of the exception text.
    ''' </summary>
    Friend Function Logon() As Boolean
        Try
            If oApp Is Nothing Then
                oApp = CreateObject("Outlook.Application")
            End If
            oNS = oApp.GetNamespace("mapi")
            oNS.Logon()
            Connected = True
        Catch
            Connected = False
            ErrorMessage = "Outlook logon failed."
        End Try
        Return Connected
    End Function

    ''' <summary>
    ''' Does nothing unless connected. Errors are swallowed and Connected always ends False. If
    ''' oNS.Logoff throws, oApp is kept, and the next Logon reuses it.
    ''' </summary>
    Friend Sub Logoff()
        If Connected = True Then
            Try
                oNS.Logoff()
                oNS = Nothing
                oApp = Nothing
            Catch
            End Try
            Connected = False
        End If
    End Sub
#End Region
#Region "clsOutlook : RESET"
    ''' <summary>
    ''' Clears only the data and checked arrays; the labels from New stay.
    ''' </summary>
    Friend Sub Reset()
        Dim i As Integer
        For i = 0 To FieldCount
            myOutlookData(i) = ""
            myOutlookChecked(i) = False
        Next
    End Sub
#End Region
#Region "clsOutlook : CONSTRUCTORS"
    ''' <summary>
    ''' Label order must match the index-to-property order in OutlookMap2ContactInfo. Renaming a
    ''' label changes the tag that templates must contain, for example "&lt;First Name&gt;".
    ''' </summary>
    Sub New()
        myOutlookLabels(0) = "OutlookID"
        myOutlookLabels(1) = "Last Name"
        myOutlookLabels(2) = "Middle Name"
        myOutlookLabels(3) = "First Name"
        myOutlookLabels(4) = "Job Title"
        myOutlookLabels(5) = "Mobile Phone"
        myOutlookLabels(6) = "Home Phone"
        myOutlookLabels(7) = "Business Phone"
        myOutlookLabels(8) = "Company Name"
        myOutlookLabels(9) = "Business Address Street"
        myOutlookLabels(10) = "Business Address City"
        myOutlookLabels(11) = "Business Address State"
        myOutlookLabels(12) = "Business Address Zip Code"
        myOutlookLabels(13) = "Business Address Country"
        myOutlookLabels(14) = "Business FAX Number"
        myOutlookLabels(15) = "Assistant Name"
        myOutlookLabels(16) = "Department"
        myOutlookLabels(17) = "Email Address (1)"
        myOutlookLabels(18) = "Home Address Street"
        myOutlookLabels(19) = "Home Address City"
        myOutlookLabels(20) = "Home Address State"
        myOutlookLabels(21) = "Home Address Zip Code"
        myOutlookLabels(22) = "Home Address Country"
        myOutlookLabels(23) = "Home FAX Number"
        myOutlookLabels(24) = "Pager Number"
        myOutlookLabels(25) = "Spouse"
        myOutlookLabels(26) = "Website address"
        myOutlookLabels(27) = "Category"
        myOutlookLabels(28) = "Newline"
        myOutlookLabels(29) = "Space"
        myOutlookLabels(30) = "Period"
        myOutlookLabels(31) = "Comma"
        myOutlookLabels(32) = "Dash"
        myOutlookLabels(FieldCount) = "Email Address (2)"
        Reset()
    End Sub
#End Region
#Region "clsOutlook : PROPERTIES"
#Region "clsOutlook : TemplateField"
    ''' <summary>
    ''' Builds a tag by wrapping the label in angle brackets, so index 3 gives "&lt;First Name&gt;".
    ''' Indexes outside 0 to FieldCount throw.
    ''' </summary>
    ReadOnly Property TemplateField(ByVal theIndex As Integer) As String
        Get
            Dim myRET As String
            myRET = ("<" & myOutlookLabels(theIndex)) & ">"
            Return myRET
        End Get
    End Property
#End Region 'clsOutlook : PROPERTIES : TemplateField 
#End Region 'clsOutlook : PROPERTIES
End Class
