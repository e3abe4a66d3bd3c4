' Stand-in for Microsoft.Office.Interop.Outlook (Outlook is a host program that can't be had here): the enumerations
' the program names and the Application type.
Namespace Microsoft.Office.Interop.Outlook
    Public Enum OlItemType : olMailItem = 0 : olAppointmentItem = 1 : olContactItem = 2 : olTaskItem = 3 : End Enum
    Public Enum OlDefaultFolders : olFolderOutbox = 4 : olFolderSentMail = 5 : olFolderInbox = 6 : olFolderCalendar = 9 : olFolderContacts = 10 : olFolderTasks = 13 : End Enum
    Public Enum OlUserPropertyType : olText = 1 : End Enum

    Public Class Application
    End Class
End Namespace
