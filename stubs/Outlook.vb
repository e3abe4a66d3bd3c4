' Stand-in for Microsoft Outlook (a host program that can't be had here) and its interop enumerations. Outlook's
' folders are folders under the one named by the environment variable DSM_OUTLOOK_DIR (by default "Outlook" in the
' local application data folder); each item is a readable XML file in its folder. What the program saves, shows or
' sends lands there, and what lies there is what the program finds.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Xml

Namespace Microsoft.Office.Interop.Outlook
    Public Enum OlItemType : olMailItem = 0 : olAppointmentItem = 1 : olContactItem = 2 : olTaskItem = 3 : End Enum
    Public Enum OlDefaultFolders : olFolderOutbox = 4 : olFolderSentMail = 5 : olFolderInbox = 6 : olFolderCalendar = 9 : olFolderContacts = 10 : olFolderDrafts = 16 : olFolderTasks = 13 : End Enum
    Public Enum OlUserPropertyType : olText = 1 : End Enum

    <ProgId("Outlook.Application")>
    Public Class Application

        Public Function GetNamespace(ByVal type As String) As [NameSpace]
            Return New [NameSpace]
        End Function

        Public Function CreateItem(ByVal type As Integer) As OutlookItem
            Return New OutlookItem(CType(type, OlItemType), [NameSpace].DefaultFolder(If(type = OlItemType.olMailItem, OlDefaultFolders.olFolderDrafts, [NameSpace].FolderOf(CType(type, OlItemType)))))
        End Function

        Public Sub Logoff()
        End Sub
    End Class

    Public Class [NameSpace]

        Friend Shared ReadOnly Property Root() As String
            Get
                Dim folder As String = Environment.GetEnvironmentVariable("DSM_OUTLOOK_DIR")
                If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Outlook")
                Return folder
            End Get
        End Property

        Friend Shared Function FolderOf(ByVal type As OlItemType) As OlDefaultFolders
            Select Case type
                Case OlItemType.olAppointmentItem : Return OlDefaultFolders.olFolderCalendar
                Case OlItemType.olContactItem : Return OlDefaultFolders.olFolderContacts
                Case OlItemType.olTaskItem : Return OlDefaultFolders.olFolderTasks
                Case Else : Return OlDefaultFolders.olFolderInbox
            End Select
        End Function

        Friend Shared Function DefaultFolder(ByVal id As OlDefaultFolders) As MAPIFolder
            Dim names As New Dictionary(Of OlDefaultFolders, String) From {
                {OlDefaultFolders.olFolderOutbox, "Outbox"}, {OlDefaultFolders.olFolderSentMail, "Sent Items"}, {OlDefaultFolders.olFolderInbox, "Inbox"},
                {OlDefaultFolders.olFolderCalendar, "Calendar"}, {OlDefaultFolders.olFolderContacts, "Contacts"}, {OlDefaultFolders.olFolderDrafts, "Drafts"},
                {OlDefaultFolders.olFolderTasks, "Tasks"}}
            Return New MAPIFolder(Path.Combine(Root, names(id)))
        End Function

        Public Sub Logon(Optional ByVal profile As Object = Nothing, Optional ByVal password As Object = Nothing, Optional ByVal showDialog As Object = Nothing, Optional ByVal newSession As Object = Nothing)
            Directory.CreateDirectory(Root)
        End Sub

        Public Sub Logoff()
        End Sub

        Public Function GetDefaultFolder(ByVal id As Integer) As MAPIFolder
            Return DefaultFolder(CType(id, OlDefaultFolders))
        End Function

        Public Function GetFolderFromID(ByVal entryId As String, Optional ByVal storeId As Object = Nothing) As MAPIFolder
            Return New MAPIFolder(entryId)
        End Function

        Public Function GetItemFromID(ByVal entryId As String, Optional ByVal storeId As Object = Nothing) As OutlookItem
            Return OutlookItem.Load(entryId)
        End Function

        Public ReadOnly Property Folders() As FolderList
            Get
                Return New MAPIFolder(Root).Folders
            End Get
        End Property
    End Class

    ''' <summary>A folder of items: a directory.</summary>
    Public Class MAPIFolder
        Implements Redemption.MAPIFolder
        Private ReadOnly myPath As String

        Friend Sub New(ByVal folderPath As String)
            myPath = folderPath
            Directory.CreateDirectory(folderPath)
        End Sub

        Public ReadOnly Property Name() As String Implements Redemption.MAPIFolder.Name
            Get
                Return Path.GetFileName(myPath)
            End Get
        End Property

        Public ReadOnly Property EntryID() As String Implements Redemption.MAPIFolder.EntryID
            Get
                Return myPath
            End Get
        End Property

        Public ReadOnly Property StoreID() As String Implements Redemption.MAPIFolder.StoreID
            Get
                Return [NameSpace].Root
            End Get
        End Property

        Public ReadOnly Property DefaultItemType() As Integer Implements Redemption.MAPIFolder.DefaultItemType
            Get
                Select Case Name
                    Case "Contacts" : Return OlItemType.olContactItem
                    Case "Calendar" : Return OlItemType.olAppointmentItem
                    Case "Tasks" : Return OlItemType.olTaskItem
                    Case Else : Return OlItemType.olMailItem
                End Select
            End Get
        End Property

        Public ReadOnly Property Folders() As Object Implements Redemption.MAPIFolder.Folders
            Get
                Dim list As New FolderList
                For Each d As String In Directory.GetDirectories(myPath)
                    list.Add(New MAPIFolder(d))
                Next
                Return list
            End Get
        End Property

        Public ReadOnly Property Items() As Object Implements Redemption.MAPIFolder.Items
            Get
                Dim list As New ItemList
                For Each f As String In Directory.GetFiles(myPath, "*.xml")
                    list.Add(OutlookItem.Load(f))
                Next
                Return list
            End Get
        End Property

        ''' <summary>Shows the folder's items in a window.</summary>
        Public Sub Display()
            Dim view As New Form With {.Text = Name & " - Outlook", .Width = 500, .Height = 300}
            Dim box As New ListBox With {.Dock = DockStyle.Fill}
            For Each item As OutlookItem In CType(Items, ItemList)
                box.Items.Add(CStr(item.Field("Subject")))
            Next
            view.Controls.Add(box)
            view.Show()
        End Sub
    End Class

    ''' <summary>A 1-based list, as Outlook's collections are.</summary>
    Public Class OneBasedList(Of T)
        Inherits List(Of T)

        Public Shadows ReadOnly Property Count() As Integer
            Get
                Return MyBase.Count
            End Get
        End Property

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As T
            Get
                Return MyBase.Item(index - 1)
            End Get
        End Property
    End Class

    Public Class FolderList
        Inherits OneBasedList(Of MAPIFolder)
    End Class

    Public Class ItemList
        Inherits OneBasedList(Of OutlookItem)
        Private myNext As Integer

        ''' <summary>The items that meet every condition "[Field] =, &lt; or &gt; 'text'" of the filter.</summary>
        Public Function Restrict(ByVal filter As String) As ItemList
            Dim conditions As Text.RegularExpressions.MatchCollection = Text.RegularExpressions.Regex.Matches(filter, "\[(\w+)\]\s*([=<>])\s*'([^']*)'")
            Dim result As New ItemList
            For Each item As OutlookItem In Me
                Dim meets As Boolean = True
                For Each c As Text.RegularExpressions.Match In conditions
                    Dim order As Integer = String.Compare(CStr(item.Field(c.Groups(1).Value)), c.Groups(3).Value, StringComparison.OrdinalIgnoreCase)
                    meets = meets AndAlso (order = 0 AndAlso c.Groups(2).Value = "=" OrElse order < 0 AndAlso c.Groups(2).Value = "<" OrElse order > 0 AndAlso c.Groups(2).Value = ">")
                Next
                If meets Then result.Add(item)
            Next
            Return result
        End Function

        Public Function GetFirst() As OutlookItem
            myNext = 0
            Return GetNext()
        End Function

        Public Function GetNext() As OutlookItem
            myNext += 1
            If myNext > Count Then Return Nothing
            Return Item(myNext)
        End Function

        Public Sub Sort(ByVal field As String, Optional ByVal descending As Boolean = False)
        End Sub
    End Class

    Public Class Recipients
        Inherits OneBasedList(Of String)

        Public Shadows Function Add(ByVal name As String) As String
            MyBase.Add(name)
            Return name
        End Function

        Public Function ResolveAll() As Boolean
            Return True
        End Function
    End Class

    ''' <summary>A user-defined field of an item.</summary>
    Public Class UserProperty
        Private ReadOnly myItem As OutlookItem
        Public ReadOnly Name As String

        Friend Sub New(ByVal item As OutlookItem, ByVal propertyName As String)
            myItem = item
            Name = propertyName
        End Sub

        Public Property Value() As Object
            Get
                Return myItem.Field("User." & Name)
            End Get
            Set(ByVal v As Object)
                myItem.Field("User." & Name) = v
            End Set
        End Property
    End Class

    Public Class UserProperties
        Private ReadOnly myItem As OutlookItem

        Friend Sub New(ByVal item As OutlookItem)
            myItem = item
        End Sub

        Public Function Add(ByVal name As String, ByVal type As OlUserPropertyType) As UserProperty
            Return New UserProperty(myItem, name)
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As UserProperty
            Get
                Return Find(name)
            End Get
        End Property

        Public Function Find(ByVal name As String) As UserProperty
            If myItem.HasField("User." & name) Then Return New UserProperty(myItem, name)
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' An item (mail, contact, appointment or task) kept as an XML file of its fields. Any field the program
    ''' names (Subject, To, Email1Address, Start, ...) is kept; a field never set reads as "", but a contact's
    ''' FullName and LastNameAndFirstName, which are made from its FirstName and LastName.
    ''' </summary>
    Public Class OutlookItem
        Inherits System.Dynamic.DynamicObject
        Private ReadOnly myFields As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private myFolder As MAPIFolder
        Private myFile As String
        Public ReadOnly Recipients As New Recipients
        Public ReadOnly Attachments As New Attachments
        Public ReadOnly UserProperties As UserProperties

        Friend Sub New(ByVal type As OlItemType, ByVal folder As MAPIFolder)
            myFolder = folder
            UserProperties = New UserProperties(Me)
            myFields("MessageClass") = New String() {"IPM.Note", "IPM.Appointment", "IPM.Contact", "IPM.Task"}(type)
        End Sub

        Friend Shared Function Load(ByVal file As String) As OutlookItem
            Dim doc As New XmlDocument
            doc.Load(file)
            Dim item As New OutlookItem(OlItemType.olMailItem, New MAPIFolder(Path.GetDirectoryName(file)))
            item.myFile = file
            For Each e As XmlElement In doc.DocumentElement.ChildNodes.OfType(Of XmlElement)()
                If e.Name = "Attachment" Then
                    item.Attachments.Add(e.GetAttribute("name"), e.InnerText)
                Else
                    item.myFields(XmlConvert.DecodeName(e.Name)) = e.InnerText
                End If
            Next
            Return item
        End Function

        Friend Property Field(ByVal name As String) As Object
            Get
                Dim value As Object = Nothing
                If myFields.TryGetValue(name, value) Then Return value
                Select Case name.ToLowerInvariant
                    Case "fullname" : Return (Field("FirstName") & " " & Field("LastName")).Trim
                    Case "lastnameandfirstname" : Return String.Join(", ", New String() {Field("LastName"), Field("FirstName")}.Where(Function(n) n <> ""))
                End Select
                Return ""
            End Get
            Set(ByVal value As Object)
                myFields(name) = value
            End Set
        End Property

        Friend Function HasField(ByVal name As String) As Boolean
            Return myFields.ContainsKey(name)
        End Function

        Public Overrides Function TryGetMember(ByVal binder As System.Dynamic.GetMemberBinder, ByRef result As Object) As Boolean
            result = Field(binder.Name)
            Return True
        End Function

        Public Overrides Function TrySetMember(ByVal binder As System.Dynamic.SetMemberBinder, ByVal value As Object) As Boolean
            Field(binder.Name) = value
            Return True
        End Function

        Public ReadOnly Property EntryID() As String
            Get
                Return myFile
            End Get
        End Property

        ''' <summary>Writes the item into its folder.</summary>
        Public Sub Save()
            If myFile Is Nothing Then myFile = Path.Combine(myFolder.EntryID, Guid.NewGuid.ToString & ".xml")
            Using w As XmlWriter = XmlWriter.Create(myFile, New XmlWriterSettings With {.Indent = True})
                w.WriteStartElement("item")
                For Each f As KeyValuePair(Of String, Object) In myFields
                    w.WriteElementString(XmlConvert.EncodeName(f.Key), Convert.ToString(f.Value, Globalization.CultureInfo.CurrentCulture))
                Next
                If Recipients.Count > 0 Then w.WriteElementString("Recipients", String.Join(";", Recipients.ToArray))
                For Each a As KeyValuePair(Of String, String) In Attachments.Files
                    w.WriteStartElement("Attachment")
                    w.WriteAttributeString("name", a.Key)
                    w.WriteString(a.Value)
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub

        ''' <summary>A shown item waits in its folder (a new mail in Drafts) for the user.</summary>
        Public Sub Display()
            Save()
        End Sub

        ''' <summary>A sent mail lands in Sent Items.</summary>
        Public Sub Send()
            Delete()
            myFolder = [NameSpace].DefaultFolder(OlDefaultFolders.olFolderSentMail)
            Save()
        End Sub

        Public Sub Delete()
            If myFile IsNot Nothing AndAlso File.Exists(myFile) Then File.Delete(myFile)
            myFile = Nothing
        End Sub

        ''' <summary>Moves the item into another folder.</summary>
        Public Function Move(ByVal folder As MAPIFolder) As OutlookItem
            Delete()
            myFolder = folder
            Save()
            Return Me
        End Function
    End Class

    ''' <summary>The files attached to an item: each its name and its content as Base64.</summary>
    Public Class Attachments
        Implements IEnumerable
        Friend ReadOnly Files As New List(Of KeyValuePair(Of String, String))

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Files.ConvertAll(Function(f) New Attachment(f)).GetEnumerator
        End Function

        Public ReadOnly Property Count() As Integer
            Get
                Return Files.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Attachment
            Get
                Return New Attachment(Files(index - 1))
            End Get
        End Property

        Friend Sub Add(ByVal name As String, ByVal base64 As String)
            Files.Add(New KeyValuePair(Of String, String)(name, base64))
        End Sub

        ''' <summary>Attaches a file of this machine.</summary>
        Public Sub Add(ByVal source As String, Optional ByVal type As Object = Nothing, Optional ByVal position As Object = Nothing, Optional ByVal displayName As Object = Nothing)
            Add(Path.GetFileName(source), Convert.ToBase64String(File.ReadAllBytes(source)))
        End Sub
    End Class

    Public Class Attachment
        Private ReadOnly myFile As KeyValuePair(Of String, String)

        Friend Sub New(ByVal file As KeyValuePair(Of String, String))
            myFile = file
        End Sub

        Public ReadOnly Property FileName() As String
            Get
                Return myFile.Key
            End Get
        End Property

        Public Sub SaveAsFile(ByVal path As String)
            File.WriteAllBytes(path, Convert.FromBase64String(myFile.Value))
        End Sub
    End Class
End Namespace
