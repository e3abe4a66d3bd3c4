Option Strict On
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Data.SqlClient

''' <summary>
''' Holds one mailbox's settings and its pipeline summaries for the desktop manager. Public
''' properties carry Category and Description attributes so they can be grouped and explained in a
''' property grid. Number and Parent_Mailbox are read-only there and change only through the SetBox_
''' methods. ToString and FromString turn the core fields into a caret-separated line and back.
''' </summary>
<Category("Appearance"), _
 Description("The image associated with the control")> _
Friend Class clsMailbox
    'this class holds current mailbox data for the desktop manager

    Enum Mailbox_Region
        ''' <summary>
        ''' Members with a leading underscore are broad areas and the rest are countries. Values
        ''' count up from 0 in declaration order. ToString and FromString store a region by name, so
        ''' renaming a member breaks saved lines, while adding members only at the end keeps
        ''' existing numeric values.
        ''' </summary>
        _North_America
        _South_America
        _Central_America
        _Europe
        _Africa
        _Asia
        _PacificRim
        _Middle_East
        _Far_East
        Afghanistan
        Albania
        Algeria
        Andorra
        Angola
        Antigua_Barbuda
        Argentina
        Armenia
        Australia
        Austria
        Azerbaijan
        Bahamas
        Bahrain
        Bangladesh
        Barbados
        Belarus
        Belgium
        Belize
        Benin
        Bhutan
        Bolivia
        Bosnia_Herzegovina
        Botswana
        Brazil
        Brunei
        Bulgaria
        Burkina_Faso
        Burma
        Burundi
        Cambodia
        Cameroon
        Canada
        Cape_Verde
        Central
        African_Republic
        Chad
        Chile
        China
        Colombia
        Comoros
        Congo_Brazzaville
        Congo_Kinshasa
        Costa_Rica
        Côte_d_Ivoire
        Croatia
        Cuba
        Cyprus
        Czech_Republic
        Denmark
        Djibouti
        Dominica
        Dominican_Republic
        Ecuador
        Egypt
        El_Salvador
        Equatorial_Guinea
        Eritrea
        Estonia
        Ethiopia
        Fiji
        Finland
        France
        Gabon
        Gambia
        Georgia
        Germany
        Ghana
        Greece
        Grenada
        Guatemala
        Guinea
        Guinea_Bissau
        Guyana
        Haiti
        Holy_See
        Honduras
        Hungary
        Iceland
        India
        Indonesia
        Iran
        Iraq
        Ireland
        Israel
        Italy
        Jamaica
        Japan
        Jordan
        Kazakhstan
        Kenya
        Kiribati
        Korea_North
        Korea_South
        Kuwait
        Kyrgyzstan
        Laos
        Latvia
        Lebanon
        Lesotho
        Liberia
        Libya
        Liechtenstein
        Lithuania
        Luxembourg
        Macedonia
        Madagascar
        Malawi
        Malaysia
        Maldives
        Mali
        Malta
        Marshall_Islands
        Mauritania
        Mauritius
        Mexico
        Micronesia
        Moldova
        Monaco
        Mongolia
        Morocco
        Mozambique
        Namibia
        Nauru
        Nepal
        Netherlands
        New_Zealand
        Nicaragua
        Niger
        Nigeria
        Norway
        Oman
        Pakistan
        Palau
        Panama
        Papua_New_Guinea
        Paraguay
        Peru
        Philippines
        Poland
        Portugal
        Qatar
        Romania
        Russia
        Rwanda
        Saint_Kitts_Nevis
        Saint_Lucia
        Saint_Vincent_Grenadines
        Samoa
        San_Marino
        Sao_Tome_Principe
        Saudi_Arabia
        Senegal
        Seychelles
        Sierra_Leone
        Singapore
        Slovakia
        Slovenia
        Solomon_Islands
        Somalia
        South_Africa
        Spain
        Sri_Lanka
        Sudan
        Suriname
        Swaziland
        Sweden
        Switzerland
        Syria
        Tajikistan
        Tanzania
        Thailand
        Togo
        Tonga
        Trinidad_Tobago
        Tunisia
        Turkey
        Turkmenistan
        Tuvalu
        Uganda
        Ukraine
        United_Arab_Emirates
        United_Kingdom
        United_States
        Uruguay
        Uzbekistan
        Vanuatu
        Venezuela
        Vietnam
        Yemen
        Yugoslavia
        Zambia
        Zimbabwe
        Taiwan
    End Enum
    ''' <summary>
    ''' Unknown is 0, which matches the field default, so a mailbox reports Unknown until
    ''' SetBox_Status or Mailbox_Reset sets it.
    ''' </summary>
    Enum MailboxStatus
        Unknown
        Open
        Closed
        OnHold
    End Enum
    ''' <summary>
    ''' Yes is 0 and No is 1, so a default YesNo value is Yes.
    ''' </summary>
    Enum YesNo
        Yes
        No
    End Enum

    Private myPassword As String = ""
    Private myStatus As MailboxStatus = MailboxStatus.Unknown
    Friend HasNewMail As Boolean = False
    Private myName As String = ""
    ''' <summary>
    ''' Number of the mailbox this one is indented under; 0 means it has no parent, which is what
    ''' Mailbox_Reset sets.
    ''' </summary>
    Private myParentMailbox As Integer = 0
    Friend MailboxGUIDList As String = "" 'all mailbox GUIDS that have
    'pocket to desktop installed
    Friend DateActivated, DateClosed As Date
    Friend Message As String = ""
    Friend HasNewMessage As Boolean = False
    Private myBoxNumber As Integer = 0
    Friend ID As String = ""
    Friend PostOfficeID As String = ""
    Private myEmailAddress As String = ""
    ''' <summary>
    ''' Filled by Pipelines_Summary_Load with clsPipelineSummary items keyed by PipelineGUID.
    ''' DeleteCount and Pipelines_Delete read the DeleteMe flag from these items.
    ''' </summary>
    Friend Pipelines As New Collection
    ''' <summary>
    ''' DeleteCount and Pipelines_Delete also use this field as their loop variable. After either
    ''' runs over a non-empty collection, it refers to the last item visited rather than a separate
    ''' summary.
    ''' </summary>
    Friend Pipe_Summary As New clsPipelineSummary
    Private myRegion As Mailbox_Region = Mailbox_Region.United_States
    Friend IsExpanded As Boolean = False, IsSelected As Boolean = False
    Friend Password_Original As String = ""

    Friend ReadOnly Property ToString() As String
        Get
            ' Builds eight caret-separated fields in the order FromString reads them back: number,
            ' name, email, password, parent, message, ID, region name. For example, box 12 named
            ' Bill with password 12, parent 0, empty message, ID A1 and region United_States gives
            ' 12^Bill^b@x^12^0^^A1^United_States. A caret inside any text field would shift every
            ' later field when parsed.
            Dim Separator As String = "^"
            Dim Description As String = ""
            Description = myBoxNumber.ToString _
            & Separator & myName _
            & Separator & myEmailAddress _
            & Separator & myPassword _
            & Separator

            Description = Description & myParentMailbox.ToString _
             & Separator & Message _
             & Separator

            Description &= ID & Separator

            Description &= Region.ToString 'since v4.3
            Return Description
        End Get
    End Property

    <Category("Mailbox"), _
       Description("The mailbox number - cannot be changed")> Public ReadOnly Property Number() As Integer
        Get
            Return myBoxNumber
        End Get
    End Property

    <Category("Mailbox Owner"), _
      Description("Enter a descriptive name like 'Bill Jones' or 'Southwest Region'")> Public Property Name() As String
        Get
            Return myName
        End Get
        Set(ByVal Value As String)
            myName = Value
        End Set
    End Property

    <Category("Location"), _
     Description("The country or geography where this territory is located")> Public Property Region() As Mailbox_Region
        Get
            Return myRegion
        End Get
        Set(ByVal Value As Mailbox_Region)
            myRegion = Value
        End Set
    End Property

    <Category("Mailbox"), _
     Description("Use the left/right arrows to indent or un-indent this mailbox")> Public ReadOnly Property Parent_Mailbox() As Integer
        Get
            Return myParentMailbox
        End Get
    End Property


    <Category("Mailbox Owner"), _
      Description("Enter the password for this mailbox")> Public Property Password() As String
        Get
            Return myPassword
        End Get
        Set(ByVal Value As String)
            myPassword = Value
        End Set
    End Property

    Private ReadOnly Property StatusString() As String
        Get
            Return myStatus.ToString
        End Get
    End Property

    <Category("Mailbox Owner"), _
      Description("Enter the email address of the mailbox owner")> Public Property EmailAddress() As String
        Get
            Return myEmailAddress
        End Get
        Set(ByVal Value As String)
            myEmailAddress = Value
        End Set
    End Property

    Private ReadOnly Property DeleteCount() As Integer
        Get
            'returns the number of pipeline summary items marked for deletion
            Dim TheCount As Integer = 0
            ' Walks every item and counts those with DeleteMe set. Pipelines_Delete uses a zero
            ' result to skip opening a database connection.
            If Not IsNothing(Pipelines) Then
                For Each Pipe_Summary In Pipelines
                    If Pipe_Summary.DeleteMe Then
                        TheCount += 1
                    End If
                Next Pipe_Summary
            End If
            Return TheCount
        End Get
    End Property

    Friend Sub Remove_Apostrophe_All_Fields()
        ' Only the name, password, email and original password lose single quotes. Message and ID
        ' keep theirs.
        myName = myName.Replace("'", "")
        Password = Password.Replace("'", "")
        myEmailAddress = myEmailAddress.Replace("'", "")
        Password_Original = Password_Original.Replace("'", "")
    End Sub


    Friend Sub FromString(ByVal MailboxDescription As String)

        Dim Pieces() As String

        ' Binary comparison splits on the exact caret character. Pieces are then assigned in
        ' order, so the string must follow the layout ToString produces.
        Pieces = Split(MailboxDescription, "^", , _
                CompareMethod.Binary)
        Try
            ' A failure at any step is swallowed by the empty Catch, and the fields assigned
            ' before it keep their new values. A seven-piece line with no region fails at
            ' Pieces(7) and leaves Region unchanged. A non-numeric number or an unknown region
            ' name, which Enum.Parse matches case-sensitively, stops at that field in the same
            ' way.
            myBoxNumber = CInt(Pieces(0))
            myName = Pieces(1)
            myEmailAddress = Pieces(2)
            myPassword = Pieces(3)
            myParentMailbox = CInt(Pieces(4))
            Message = Pieces(5)
            ID = Pieces(6)
            Region = CType([Enum].Parse(GetType(Mailbox_Region), Pieces(7)), Mailbox_Region)
        Catch err As Exception
        End Try
    End Sub

    Friend Sub SetBox_Number(ByVal value As Integer)
        myBoxNumber = value
    End Sub

    Friend Function BoxNumberLabel() As String

        ' Pads the number to at least four digits and appends a colon and space: box 12 gives
        ' "0012: ", and box 12345 gives "12345: ".
        BoxNumberLabel = Format(myBoxNumber, "0000: ")
    End Function


    Friend Sub SetBox_ParentNumber(ByVal BoxNumber As Integer)
        myParentMailbox = BoxNumber
    End Sub

    Friend Sub SetBox_Status(ByVal theStatus As MailboxStatus)
        myStatus = theStatus
    End Sub


    Friend Function CheckPassword(ByVal Password As String) As Boolean

        'returns true if the password is the same as this mailbox

        Dim myPassword, theirPassword As String
        ' The parameter shadows the Password property, so Me.Password is needed to read the stored
        ' value. Both sides are lower-cased and trimmed of surrounding spaces: stored " Abc "
        ' matches "abc". A Nothing argument throws at ToLower instead of returning False.
        CheckPassword = False

        myPassword = Trim(Me.Password.ToLower)
        theirPassword = Trim(Password.ToLower)

        If myPassword = theirPassword Then
            'passwords are the same
            CheckPassword = True
        End If

    End Function

    Friend Function Notify_Email_Body(ByVal Prefix As String, _
                                      ByVal Your_PostOffice_Is As String) As String

        'returns the body of an email for a user
        'prefix is added to the greeting at the beginning of the message
        'your_postoffice_is is the code for this post office

        Dim rtn, Line As String

        Line = "================================"

        rtn = ""

        ' Only Nothing skips the prefix. An empty string still adds a blank first line.
        If Not IsNothing(Prefix) Then
            rtn = Prefix + vbCrLf
        End If

        ' The body is four text lines followed by a 32-character rule. The password is included as
        ' plain text.
        rtn &= "=========Mailbox Information=========" + vbCrLf
        rtn &= "Your post office is: " & Your_PostOffice_Is + vbCrLf
        rtn &= "Your mailbox number is " & Number.ToString + vbCrLf
        rtn &= "Your password is " & Password + vbCrLf & Line + vbCrLf

        Return rtn

    End Function

    ''' <summary>
    ''' Restores defaults derived from the box number: box 7 becomes "Mailbox #7" with password "7".
    ''' The parent is cleared, status set to Open, region set to United_States and the email
    ''' cleared. Message, ID, Password_Original and Pipelines are left as they were.
    ''' </summary>
    Public Sub Mailbox_Reset(ByVal theBoxNumber As Integer)

        'resets the current data in this mailbox

        Name = "Mailbox #" + theBoxNumber.ToString

        SetBox_Number(theBoxNumber)
        SetBox_ParentNumber(0)

        Password = theBoxNumber.ToString

        EmailAddress = ""

        SetBox_Status(MailboxStatus.Open)
        Region = Mailbox_Region.United_States

    End Sub

    Friend Function Pipelines_Summary_Load(ByVal WHEREStr As String, _
                ByVal MailboxConnectionStr As String) As Integer

        'loads the pipelines collection from the database
        'returns the count of pipelines in the collection

        Pipelines = New Collection

        Dim SQLStr As String
        Dim MyCmd As SqlCommand
        Dim MyConn As SqlConnection
        Dim MyReader As SqlDataReader = Nothing

        ' The caller passes the condition text without the WHERE keyword, and it is inserted into
        ' the statement as given.
        SQLStr = "SELECT * FROM Pipelines " _
                & "WHERE " & WHEREStr

        MyConn = New SqlConnection(MailboxConnectionStr)
        Try
            MyConn.Open()
            MyCmd = New SqlCommand(SQLStr, MyConn)

            ' CloseConnection makes closing the reader also close the connection. The explicit
            ' Close in Finally covers the case where the reader was never created.
            MyReader = MyCmd.ExecuteReader(CommandBehavior.CloseConnection)

            While MyReader.Read()
                Dim aPipelineSummary As New clsPipelineSummary
                ' PostOfficeGUID, MailboxGUID and PipelineGUID are cast without a DBNull check, so
                ' a null in any of them throws and ends the load. The other columns are optional
                ' and keep the summary's own defaults when null.
                aPipelineSummary.PostOfficeGUID = Trim(CType(MyReader("PostOfficeGUID"), String))
                If Not IsDBNull(MyReader("DateTimeUploaded")) Then
                    aPipelineSummary.Timestamp = CType(MyReader("DateTimeUploaded"), Date)
                End If

                aPipelineSummary.MailboxGUID = Trim(CType(MyReader("MailboxGUID"), String))
                aPipelineSummary.PipelineGUID = Trim(CType(MyReader("PipelineGUID"), String))
                If Not IsDBNull(MyReader("Name")) Then
                    aPipelineSummary.Name = Trim(CType(MyReader("Name"), String))
                End If
                If Not IsDBNull(MyReader("Comment")) Then
                    aPipelineSummary.Comment = Trim(CType(MyReader("Comment"), String))
                End If
                If Not IsDBNull(MyReader("OppCount")) Then
                    aPipelineSummary.Count = CType(MyReader("OppCount"), Integer)
                End If

                ' The PipelineGUID key lets items be looked up by GUID. Collection keys are
                ' compared case-insensitively, and a duplicate key throws ArgumentException, which
                ' stops the load after the connection is closed.
                Pipelines.Add(aPipelineSummary, aPipelineSummary.PipelineGUID)

            End While

        Finally
            If MyReader IsNot Nothing Then MyReader.Close()
            MyConn.Close()
        End Try

        MyConn = Nothing
        Return Pipelines.Count
    End Function

    Friend Function Pipelines_Delete(ByVal MailboxGUID As String, _
            ByVal ConnectionStr As String) As Integer

        'deletes all pipelines from the database
        'marked for delete for this mailbox
        'returns the count of pipelines deleted

        Dim SQLStr As String
        Dim MyCmd As SqlCommand
        Dim MyConn As SqlConnection

        Dim TheCount As Integer = 0
        ' Returns early without touching the database when nothing is marked.
        If DeleteCount = 0 Then
            Return 0
        End If

        MyConn = New SqlConnection(ConnectionStr)
        Try
            MyConn.Open()

            SQLStr = ""

            MyCmd = New SqlCommand
            MyCmd.Connection = MyConn

            ' Deletes one row per marked item, reusing the same command with its parameter cleared
            ' each time. Only deletes that report exactly one affected row are counted, so a GUID
            ' already gone from the table is not counted. Items stay in Pipelines with DeleteMe
            ' still set, so a second call issues the same deletes again.
            For Each Pipe_Summary In Pipelines
                If Pipe_Summary.DeleteMe = True Then
                    SQLStr = "DELETE FROM Pipelines" _
                            & " WHERE PipelineGUID=@PipelineGUID"

                    'delete the selected pipeline
                    MyCmd.CommandText = SQLStr
                    MyCmd.Parameters.Clear()
                    MyCmd.Parameters.AddWithValue("@PipelineGUID", Pipe_Summary.PipelineGUID)
                    If MyCmd.ExecuteNonQuery = 1 Then
                        TheCount = TheCount + 1
                    End If

                End If
            Next Pipe_Summary
        Finally
            ' Closes the connection even if a delete throws. The exception still propagates, and
            ' the partial count is lost.
            MyConn.Close()
        End Try

        MyConn = Nothing
        MyCmd = Nothing
        Return TheCount
    End Function


End Class
