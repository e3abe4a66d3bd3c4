Public Class Status
    Friend CloneMe As Boolean = False

#Region "Public Enum"
    Public Enum ColumnSorting
        Ascending
        Descending
        None
    End Enum
#End Region

#Region "Private Variables"
    Private myOppSelected As Integer = 0
    Private myWindowOpen As Boolean = False
    Private myMDILayout As MdiLayout = MdiLayout.Cascade
    Private myClipboard As Boolean = False
    Private mySorting As ColumnSorting = ColumnSorting.Ascending
#End Region

#Region "Public Variables"
    Public SortColumn As Integer = 0

#End Region

#Region "Properties"

    Public Property TextColor() As System.Drawing.Color
        Get
            Return myTextColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            myTextColor = Value
        End Set
    End Property

    Public Property ColumnSort() As ColumnSorting
        Get
            Return mySorting
        End Get
        Set(ByVal Value As ColumnSorting)
            mySorting = Value
        End Set
    End Property

    Public Property ClipboardOpportunity() As Boolean
        Get
            Return myClipboard
        End Get
        Set(ByVal Value As Boolean)
            myClipboard = Value
        End Set
    End Property
    Public Property MDILayout() As MdiLayout
        Get
            Return myMDILayout
        End Get
        Set(ByVal Value As MdiLayout)
            myMDILayout = Value
        End Set
    End Property
    Public Property WindowOpen() As Boolean
        Get
            Return myWindowOpen
        End Get
        Set(ByVal Value As Boolean)
            myWindowOpen = Value
        End Set
    End Property

    Public Property OppSelected() As Integer
        Get
            Return myOppSelected
        End Get
        Set(ByVal Value As Integer)
            myOppSelected = Value
        End Set
    End Property
#End Region
    Private myTextColor As System.Drawing.Color
    Public fileLocation As String = ""

End Class
