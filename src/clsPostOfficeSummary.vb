''' <summary>
''' Holds a post office's name, postmaster password and email address, plus a mailbox count and a
''' status, for display and editing. The Category and Description attributes group and caption the
''' public properties in a property grid. Count is read-only there and changes only through
''' SetMailboxCount, while Reset and Remove_Apostrophe_All_Fields rewrite several fields at once.
''' </summary>
Friend Class clsPostOfficeSummary
    Private myName As String = ""
    Private myPassword As String = ""
    Private myEmailAddress As String = ""
    Private myStatus As String = "Unknown"
    Private myBoxCount As Integer = 0
    ''' <summary>
    ''' A second password string beside Password. Reset clears it, and the apostrophe stripping
    ''' cleans it along with the other fields.
    ''' </summary>
    Friend Password_Original As String = ""
    Friend HasChanged As Boolean = False
    Private delim As String = "^"

    <System.ComponentModel.DescriptionAttribute("Enter a unique descriptive name like 'Wilson Manufacturing 001' or 'Acme Central Region'"), _
    System.ComponentModel.CategoryAttribute("Identification")> _
    Public Property Name() As String
        Get
            Return myName
        End Get
        Set(ByVal Value As String)
            myName = Value
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Identification"), _
    System.ComponentModel.DescriptionAttribute("Enter the password for the postmaster for this post office")> _
    Public Property Password() As String
        Get
            Return myPassword
        End Get
        Set(ByVal Value As String)
            myPassword = Value
        End Set
    End Property

    <System.ComponentModel.CategoryAttribute("Status"), _
    System.ComponentModel.DescriptionAttribute("The post office status")> _
    Private ReadOnly Property StatusString() As String
        Get
            Return myStatus.ToString
        End Get
    End Property

    <System.ComponentModel.CategoryAttribute("Postmaster Communication"), _
    System.ComponentModel.DescriptionAttribute("Enter the email address of the postmaster")> _
    Public Property EmailAddress() As String
        Get
            Return myEmailAddress
        End Get
        Set(ByVal Value As String)
            myEmailAddress = Value
        End Set
    End Property

    <System.ComponentModel.DescriptionAttribute("The number of mailboxes in this post office - read only"), _
    System.ComponentModel.CategoryAttribute("Mailboxes")> _
    Public ReadOnly Property Count() As Integer
        Get
            Return myBoxCount
        End Get
    End Property

    Friend ReadOnly Property Has_Name_and_Password() As Boolean
        Get
            Dim myResults As Boolean = False
            ' True only when both the name and the password are non-empty; an empty email address
            ' does not affect the result.
            If myPassword.Length > 0 And myName.Length > 0 Then
                myResults = True
            End If
            Return myResults
        End Get
    End Property

    ''' <summary>
    ''' Clears the editable fields, the box count and HasChanged, but leaves the status text
    ''' unchanged.
    ''' </summary>
    Friend Sub Reset()
        Me.Name = ""
        Me.Password = ""
        Me.EmailAddress = ""
        Password_Original = ""
        myBoxCount = 0
        HasChanged = False
    End Sub

    Friend Sub SetMailboxCount(ByVal BoxCount As Integer)
        myBoxCount = BoxCount
    End Sub

    ''' <summary>
    ''' Removes every single quote, so a name such as O'Brien becomes OBrien. The name is changed
    ''' through its field and the others through their properties, whose setters here simply assign
    ''' the value.
    ''' </summary>
    Friend Sub Remove_Apostrophe_All_Fields()
        myName = myName.Replace("'", "")
        Me.Password = Me.Password.Replace("'", "")
        Me.EmailAddress = Me.EmailAddress.Replace("'", "")
        Password_Original = Password_Original.Replace("'", "")
    End Sub
End Class
