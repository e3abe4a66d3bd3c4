' Holds one folder's identifiers, counts and display flags, and formats the label shown for it.
Option Strict On
Option Explicit On 
Public Class clsFolderProfile
    Public Name As String
    Public EntryID As String
    Public StoreID As String
    Public OutlookFolder As String
    Public Count As Integer = 0
    Public FolderCount As Integer = 0
    Public ImageIndex As Integer = 0
    Public IsContactFolder As Boolean = False
    Friend DeleteMe As Boolean = False
    Public Overrides Function ToString() As String
        Dim Users As String
        ' Only a count of exactly 1 gets the singular wording; 0 reads as " (0 email items)".
        If Me.Count = 1 Then
            Users = " (1 item)"
        Else
            Users = " (" & Me.Count.ToString & " email items)"
        End If
        Return Me.Name & Users
    End Function
    Public ReadOnly Property HasChildFolders() As Boolean
        Get
            Dim retval As Object = False
            If Me.FolderCount > 0 Then retval = True
            Return CBool(retval)
        End Get
    End Property
    Public Sub Initialize()
        Me.OutlookFolder = ""
        Me.EntryID = ""
        Me.StoreID = ""
    End Sub
    ''' <summary>
    ''' Initialize leaves the three identifier strings empty, not Nothing; Name is not set and stays
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        Initialize()
    End Sub
End Class
