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
                box.Items.Add(CStr(item.Subject))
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

        Public Function Restrict(ByVal filter As String) As ItemList
            Return Me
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

    ''' <summary>An item (mail, contact, appointment or task) kept as an XML file of its fields.</summary>
    Public Class OutlookItem
        Private ReadOnly myFields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private myFolder As MAPIFolder
        Private myFile As String
        Public ReadOnly Recipients As New Recipients
        Public ReadOnly Attachments As New OneBasedList(Of String)

        Friend Sub New(ByVal type As OlItemType, ByVal folder As MAPIFolder)
            myFolder = folder
            myFields("Type") = CInt(type).ToString
        End Sub

        Friend Shared Function Load(ByVal file As String) As OutlookItem
            Dim doc As New XmlDocument
            doc.Load(file)
            Dim item As New OutlookItem(OlItemType.olMailItem, New MAPIFolder(Path.GetDirectoryName(file)))
            item.myFile = file
            For Each e As XmlElement In doc.DocumentElement.ChildNodes.OfType(Of XmlElement)()
                item.myFields(e.Name) = e.InnerText
            Next
            Return item
        End Function

        Private Property Field(ByVal name As String) As String
            Get
                Dim value As String = ""
                myFields.TryGetValue(name, value)
                Return value
            End Get
            Set(ByVal value As String)
                myFields(name) = If(value, "")
            End Set
        End Property

        Public Property Subject() As String
            Get
                Return Field("Subject")
            End Get
            Set(ByVal value As String)
                Field("Subject") = value
            End Set
        End Property

        Public Property Body() As String
            Get
                Return Field("Body")
            End Get
            Set(ByVal value As String)
                Field("Body") = value
            End Set
        End Property

        Public Property HTMLBody() As String
            Get
                Return Field("HTMLBody")
            End Get
            Set(ByVal value As String)
                Field("HTMLBody") = value
            End Set
        End Property

        Public Property [To]() As String
            Get
                Return Field("To")
            End Get
            Set(ByVal value As String)
                Field("To") = value
            End Set
        End Property

        Public Property CC() As String
            Get
                Return Field("CC")
            End Get
            Set(ByVal value As String)
                Field("CC") = value
            End Set
        End Property

        Public Property BCC() As String
            Get
                Return Field("BCC")
            End Get
            Set(ByVal value As String)
                Field("BCC") = value
            End Set
        End Property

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
                For Each f As KeyValuePair(Of String, String) In myFields
                    w.WriteElementString(f.Key, f.Value)
                Next
                If Recipients.Count > 0 Then w.WriteElementString("Recipients", String.Join(";", Recipients.ToArray))
                w.WriteEndElement()
            End Using
        End Sub

        ''' <summary>A shown item waits in its folder (a new mail in Drafts) for the user.</summary>
        Public Sub Display()
            Save()
        End Sub

        ''' <summary>A sent mail lands in Sent Items.</summary>
        Public Sub Send()
            If myFile IsNot Nothing Then File.Delete(myFile)
            myFile = Nothing
            myFolder = [NameSpace].DefaultFolder(OlDefaultFolders.olFolderSentMail)
            Save()
        End Sub
    End Class
End Namespace
