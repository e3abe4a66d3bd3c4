' Stand-in for Redemption (a library of "safe" wrappers around Outlook items; Outlook can't be had here): each Safe
' item reads and writes the Outlook item given to its Item property, any field of it.
Namespace Redemption

    Public Interface MAPIFolder
        ReadOnly Property Name() As String
        ReadOnly Property EntryID() As String
        ReadOnly Property StoreID() As String
        ReadOnly Property DefaultItemType() As Integer
        ReadOnly Property Folders() As Object
        ReadOnly Property Items() As Object
    End Interface

    Public Class SafeItem
        Inherits System.Dynamic.DynamicObject
        Public Item As Object

        ''' <summary>Any other field of the item is read and written through as it is.</summary>
        Public Overrides Function TryGetMember(ByVal binder As System.Dynamic.GetMemberBinder, ByRef result As Object) As Boolean
            result = GetValue(binder.Name)
            Return True
        End Function

        Public Overrides Function TrySetMember(ByVal binder As System.Dynamic.SetMemberBinder, ByVal value As Object) As Boolean
            SetValue(binder.Name, value)
            Return True
        End Function

        Protected Function GetValue(ByVal name As String) As Object
            Return CallByName(Item, name, CallType.Get)
        End Function

        Protected Sub SetValue(ByVal name As String, ByVal value As Object)
            CallByName(Item, name, CallType.Let, value)
        End Sub

        Public Property Subject() As Object
            Get
                Return GetValue("Subject")
            End Get
            Set(ByVal value As Object)
                SetValue("Subject", value)
            End Set
        End Property

        Public Property Body() As Object
            Get
                Return GetValue("Body")
            End Get
            Set(ByVal value As Object)
                SetValue("Body", value)
            End Set
        End Property

        Public Property Importance() As Object
            Get
                Return GetValue("Importance")
            End Get
            Set(ByVal value As Object)
                SetValue("Importance", value)
            End Set
        End Property

        Public Property ReminderSet() As Object
            Get
                Return GetValue("ReminderSet")
            End Get
            Set(ByVal value As Object)
                SetValue("ReminderSet", value)
            End Set
        End Property

        Public ReadOnly Property EntryID() As Object
            Get
                Return GetValue("EntryID")
            End Get
        End Property

        Public Property [To]() As Object
            Get
                Return GetValue("To")
            End Get
            Set(ByVal value As Object)
                SetValue("To", value)
            End Set
        End Property

        Public Property CC() As Object
            Get
                Return GetValue("CC")
            End Get
            Set(ByVal value As Object)
                SetValue("CC", value)
            End Set
        End Property

        Public Property BCC() As Object
            Get
                Return GetValue("BCC")
            End Get
            Set(ByVal value As Object)
                SetValue("BCC", value)
            End Set
        End Property

        Public Property HTMLBody() As Object
            Get
                Return GetValue("HTMLBody")
            End Get
            Set(ByVal value As Object)
                SetValue("HTMLBody", value)
            End Set
        End Property

        Public ReadOnly Property Recipients() As Object
            Get
                Return GetValue("Recipients")
            End Get
        End Property

        Public Sub Send()
            Item.Send()
        End Sub

        Public Sub Save()
            Item.Save()
        End Sub

        Public Sub Display()
            Item.Display()
        End Sub
    End Class

    Public Class SafeContactItem
        Inherits SafeItem

        ''' <summary>The contact's full name and its company.</summary>
        Public ReadOnly Property FullNameAndCompany() As Object
            Get
                Return (CStr(GetValue("FullName")) & " " & CStr(GetValue("CompanyName"))).Trim
            End Get
        End Property

        Public ReadOnly Property Email1Address() As Object
            Get
                Return GetValue("Email1Address")
            End Get
        End Property

        Public ReadOnly Property Email2Address() As Object
            Get
                Return GetValue("Email2Address")
            End Get
        End Property
    End Class

    Public Class SafeMailItem
        Inherits SafeItem

        Public ReadOnly Property SentOn() As Object
            Get
                Return GetValue("SentOn")
            End Get
        End Property

        Public ReadOnly Property SenderName() As Object
            Get
                Return GetValue("SenderName")
            End Get
        End Property

        Public ReadOnly Property UnRead() As Object
            Get
                Return GetValue("UnRead")
            End Get
        End Property

        Public ReadOnly Property Attachments() As Object
            Get
                Return GetValue("Attachments")
            End Get
        End Property
    End Class

    Public Class SafeAppointmentItem
        Inherits SafeItem

        Public Property Location() As Object
            Get
                Return GetValue("Location")
            End Get
            Set(ByVal value As Object)
                SetValue("Location", value)
            End Set
        End Property

        Public Property Start() As Object
            Get
                Return GetValue("Start")
            End Get
            Set(ByVal value As Object)
                SetValue("Start", value)
            End Set
        End Property

        Public Property [End]() As Object
            Get
                Return GetValue("End")
            End Get
            Set(ByVal value As Object)
                SetValue("End", value)
            End Set
        End Property

        Public Property AllDayEvent() As Object
            Get
                Return GetValue("AllDayEvent")
            End Get
            Set(ByVal value As Object)
                SetValue("AllDayEvent", value)
            End Set
        End Property

        Public Property ReminderMinutesBeforeStart() As Object
            Get
                Return GetValue("ReminderMinutesBeforeStart")
            End Get
            Set(ByVal value As Object)
                SetValue("ReminderMinutesBeforeStart", value)
            End Set
        End Property

        Public ReadOnly Property Fields(ByVal tag As Object) As Object
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class SafeTaskItem
        Inherits SafeItem

        Public Property StartDate() As Object
            Get
                Return GetValue("StartDate")
            End Get
            Set(ByVal value As Object)
                SetValue("StartDate", value)
            End Set
        End Property

        Public Property DueDate() As Object
            Get
                Return GetValue("DueDate")
            End Get
            Set(ByVal value As Object)
                SetValue("DueDate", value)
            End Set
        End Property

        Public Property ReminderTime() As Object
            Get
                Return GetValue("ReminderTime")
            End Get
            Set(ByVal value As Object)
                SetValue("ReminderTime", value)
            End Set
        End Property
    End Class

End Namespace
