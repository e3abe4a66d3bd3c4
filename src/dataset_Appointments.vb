''' <summary>
''' The appointments kept on this computer.
''' </summary>
Partial Public Class dataset_Appointments
    Inherits Global.System.Data.DataSet

    Public ReadOnly Appointment As New AppointmentDataTable

    Public Sub New()
        Me.DataSetName = "dataset_Appointments"
        Me.Namespace = "http://tempuri.org/dataset_Appointments.xsd"
        Me.Tables.Add(Me.Appointment)
    End Sub

    Public Class AppointmentDataTable
        Inherits TypedDataTable(Of AppointmentRow)

        Public Sub New()
            MyBase.New("Appointment")
            Me.Columns.Add("AllDayEvent", GetType(Boolean))
            Me.Columns.Add("Body", GetType(String))
            Me.Columns.Add("CreationTime", GetType(Date))
            Me.Columns.Add("DueBy", GetType(Date))
            Me.Columns.Add("Duration", GetType(Long))
            Me.Columns.Add("EndTime", GetType(Date))
            Me.Columns.Add("ID", GetType(String))
            Me.Columns.Add("ID_Storage", GetType(String))
            Me.Columns.Add("ID_Parent_Appointment", GetType(String))
            Me.Columns.Add("Importance", GetType(String))
            Me.Columns.Add("Location", GetType(String))
            Me.Columns.Add("Mileage", GetType(Double))
            Me.Columns.Add("Progress", GetType(Double))
            Me.Columns.Add("ReminderDate", GetType(Date))
            Me.Columns.Add("ReminderMinutesBeforeStart", GetType(Long))
            Me.Columns.Add("ReminderSet", GetType(Boolean))
            Me.Columns.Add("Start", GetType(Date))
            Me.Columns.Add("Subject", GetType(String))
            Me.Columns.Add("Type", GetType(Integer))
            Me.Columns.Add("Linked_Opp_IDs", GetType(String))
            Me.Columns.Add("IsChild", GetType(Boolean))
            Me.Columns.Add("IsRecurring", GetType(Boolean))
            Me.Columns.Add("LastModificationTime", GetType(Date))
        End Sub

        Public Function NewAppointmentRow() As AppointmentRow
            Return CType(Me.NewRow, AppointmentRow)
        End Function

        Public Sub AddAppointmentRow(ByVal row As AppointmentRow)
            Me.Rows.Add(row)
        End Sub
    End Class

    Public Class AppointmentRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property AllDayEvent() As Boolean
            Get
                Return CType(Me("AllDayEvent"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AllDayEvent") = value
            End Set
        End Property

        Public Function IsAllDayEventNull() As Boolean
            Return Me.IsNull("AllDayEvent")
        End Function

        Public Property Body() As String
            Get
                Return CType(Me("Body"), String)
            End Get
            Set(ByVal value As String)
                Me("Body") = value
            End Set
        End Property

        Public Function IsBodyNull() As Boolean
            Return Me.IsNull("Body")
        End Function

        Public Property CreationTime() As Date
            Get
                Return CType(Me("CreationTime"), Date)
            End Get
            Set(ByVal value As Date)
                Me("CreationTime") = value
            End Set
        End Property

        Public Function IsCreationTimeNull() As Boolean
            Return Me.IsNull("CreationTime")
        End Function

        Public Property DueBy() As Date
            Get
                Return CType(Me("DueBy"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DueBy") = value
            End Set
        End Property

        Public Function IsDueByNull() As Boolean
            Return Me.IsNull("DueBy")
        End Function

        Public Property Duration() As Long
            Get
                Return CType(Me("Duration"), Long)
            End Get
            Set(ByVal value As Long)
                Me("Duration") = value
            End Set
        End Property

        Public Function IsDurationNull() As Boolean
            Return Me.IsNull("Duration")
        End Function

        Public Property EndTime() As Date
            Get
                Return CType(Me("EndTime"), Date)
            End Get
            Set(ByVal value As Date)
                Me("EndTime") = value
            End Set
        End Property

        Public Function IsEndTimeNull() As Boolean
            Return Me.IsNull("EndTime")
        End Function

        Public Property ID() As String
            Get
                Return CType(Me("ID"), String)
            End Get
            Set(ByVal value As String)
                Me("ID") = value
            End Set
        End Property

        Public Function IsIDNull() As Boolean
            Return Me.IsNull("ID")
        End Function

        Public Property ID_Storage() As String
            Get
                Return CType(Me("ID_Storage"), String)
            End Get
            Set(ByVal value As String)
                Me("ID_Storage") = value
            End Set
        End Property

        Public Function IsID_StorageNull() As Boolean
            Return Me.IsNull("ID_Storage")
        End Function

        Public Property ID_Parent_Appointment() As String
            Get
                Return CType(Me("ID_Parent_Appointment"), String)
            End Get
            Set(ByVal value As String)
                Me("ID_Parent_Appointment") = value
            End Set
        End Property

        Public Function IsID_Parent_AppointmentNull() As Boolean
            Return Me.IsNull("ID_Parent_Appointment")
        End Function

        Public Property Importance() As String
            Get
                Return CType(Me("Importance"), String)
            End Get
            Set(ByVal value As String)
                Me("Importance") = value
            End Set
        End Property

        Public Function IsImportanceNull() As Boolean
            Return Me.IsNull("Importance")
        End Function

        Public Property Location() As String
            Get
                Return CType(Me("Location"), String)
            End Get
            Set(ByVal value As String)
                Me("Location") = value
            End Set
        End Property

        Public Function IsLocationNull() As Boolean
            Return Me.IsNull("Location")
        End Function

        Public Property Mileage() As Double
            Get
                Return CType(Me("Mileage"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Mileage") = value
            End Set
        End Property

        Public Function IsMileageNull() As Boolean
            Return Me.IsNull("Mileage")
        End Function

        Public Property Progress() As Double
            Get
                Return CType(Me("Progress"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Progress") = value
            End Set
        End Property

        Public Function IsProgressNull() As Boolean
            Return Me.IsNull("Progress")
        End Function

        Public Property ReminderDate() As Date
            Get
                Return CType(Me("ReminderDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ReminderDate") = value
            End Set
        End Property

        Public Function IsReminderDateNull() As Boolean
            Return Me.IsNull("ReminderDate")
        End Function

        Public Property ReminderMinutesBeforeStart() As Long
            Get
                Return CType(Me("ReminderMinutesBeforeStart"), Long)
            End Get
            Set(ByVal value As Long)
                Me("ReminderMinutesBeforeStart") = value
            End Set
        End Property

        Public Function IsReminderMinutesBeforeStartNull() As Boolean
            Return Me.IsNull("ReminderMinutesBeforeStart")
        End Function

        Public Property ReminderSet() As Boolean
            Get
                Return CType(Me("ReminderSet"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ReminderSet") = value
            End Set
        End Property

        Public Function IsReminderSetNull() As Boolean
            Return Me.IsNull("ReminderSet")
        End Function

        Public Property Start() As Date
            Get
                Return CType(Me("Start"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Start") = value
            End Set
        End Property

        Public Function IsStartNull() As Boolean
            Return Me.IsNull("Start")
        End Function

        Public Property Subject() As String
            Get
                Return CType(Me("Subject"), String)
            End Get
            Set(ByVal value As String)
                Me("Subject") = value
            End Set
        End Property

        Public Function IsSubjectNull() As Boolean
            Return Me.IsNull("Subject")
        End Function

        Public Property Type() As Integer
            Get
                Return CType(Me("Type"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Type") = value
            End Set
        End Property

        Public Function IsTypeNull() As Boolean
            Return Me.IsNull("Type")
        End Function

        Public Property Linked_Opp_IDs() As String
            Get
                Return CType(Me("Linked_Opp_IDs"), String)
            End Get
            Set(ByVal value As String)
                Me("Linked_Opp_IDs") = value
            End Set
        End Property

        Public Function IsLinked_Opp_IDsNull() As Boolean
            Return Me.IsNull("Linked_Opp_IDs")
        End Function

        Public Property IsChild() As Boolean
            Get
                Return CType(Me("IsChild"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsChild") = value
            End Set
        End Property

        Public Function IsIsChildNull() As Boolean
            Return Me.IsNull("IsChild")
        End Function

        Public Property IsRecurring() As Boolean
            Get
                Return CType(Me("IsRecurring"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IsRecurring") = value
            End Set
        End Property

        Public Function IsIsRecurringNull() As Boolean
            Return Me.IsNull("IsRecurring")
        End Function

        Public Property LastModificationTime() As Date
            Get
                Return CType(Me("LastModificationTime"), Date)
            End Get
            Set(ByVal value As Date)
                Me("LastModificationTime") = value
            End Set
        End Property

        Public Function IsLastModificationTimeNull() As Boolean
            Return Me.IsNull("LastModificationTime")
        End Function
    End Class
End Class
