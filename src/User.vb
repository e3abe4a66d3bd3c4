Public Class User


#Region "Private Variables."
    Private Const myFieldCount As Integer = 5
    Private myFields() As String
#End Region

#Region "Default Property."
    Default Public Property Value(ByVal index As Integer) As String
        Get
            Return myFields(index)
        End Get
        Set(ByVal value As String)
            If index < 1 Then
                index = 1
            End If
            If index > myFieldCount Then
                index = myFieldCount
            End If
            myFields(index) = value
        End Set
    End Property
#End Region

#Region "Properties."

    Public ReadOnly Property Name() As String
        Get
            Return myFields(1)
        End Get
    End Property
    Public ReadOnly Property Company() As String
        Get
            Return myFields(2)
        End Get
    End Property
    Public ReadOnly Property SalesOrganization() As String
        Get
            Return myFields(3)
        End Get
    End Property
    Public ReadOnly Property Email() As String
        Get
            Return myFields(4)
        End Get
    End Property
    Public ReadOnly Property Telephone() As String
        Get
            Return myFields(5)
        End Get
    End Property

#End Region

#Region "Methods."

    Public Sub SalesOwner(ByVal name As String, ByVal company As String, ByVal SalesOrganization As String, ByVal email As String, ByVal telephone As String)
        myFields(1) = name
        myFields(2) = company
        myFields(3) = SalesOrganization
        myFields(4) = email
        myFields(5) = telephone
    End Sub

    Public Function HasMemberGotPhoneNumber(ByVal name As String, ByVal telephone As String) As Boolean
        Return myFields(1) = name AndAlso myFields(5) = telephone
    End Function

    Public Function HasEmail(ByVal email As String) As Boolean
        Return String.Equals(myFields(4), email, StringComparison.OrdinalIgnoreCase)
    End Function

#End Region

#Region "Constructor."
    Public Sub New()
        ReDim myFields(myFieldCount)
        myFields(1) = Environment.UserName
        myFields(2) = ""
        myFields(3) = ""
        myFields(4) = ""
        myFields(5) = ""
    End Sub
#End Region

End Class
