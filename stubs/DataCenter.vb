' Stand-in for the Data Center web service (its server can't be had here): a working replacement that keeps the
' post offices, their numbered mailboxes and the pipelines posted to them in an XML file on this machine, named by
' the environment variable DSM_DATACENTER_FILE (by default DataCenter.xml in the local application data folder).
' Replies are the service's: fields joined by "^", records by "|", failures as text containing "not successful".
Imports System.IO
Imports System.Xml

Namespace DataCenter

    Public Class DataCenter
        Public Proxy As Net.IWebProxy
        Private ReadOnly myData As New DataSet("DataCenter")

        Public Sub New()
            With myData.Tables.Add("PostOffice").Columns
                .Add("Name") : .Add("Password") : .Add("Email")
            End With
            With myData.Tables.Add("Mailbox").Columns
                .Add("PO") : .Add("Number", GetType(Integer)) : .Add("Name") : .Add("Email") : .Add("Password")
                .Add("Parent", GetType(Integer)) : .Add("Message") : .Add("ID") : .Add("Region")
            End With
            With myData.Tables.Add("Pipeline").Columns
                .Add("PO") : .Add("Number", GetType(Integer)) : .Add("Name") : .Add("Comment") : .Add("Timestamp", GetType(Date))
                .Add("Count", GetType(Integer)) : .Add("PipelineGUID") : .Add("PipelineID") : .Add("Created", GetType(Date)) : .Add("Xml")
            End With
            If File.Exists(FileName) Then myData.ReadXml(FileName)
        End Sub

        Public Shared ReadOnly Property FileName() As String
            Get
                Dim name As String = Environment.GetEnvironmentVariable("DSM_DATACENTER_FILE")
                If String.IsNullOrEmpty(name) Then name = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "DataCenter.xml")
                Return name
            End Get
        End Property

        Private Sub Store()
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(FileName)))
            myData.WriteXml(FileName)
        End Sub

        Private Function Rows(ByVal table As String, ByVal filter As String, ByVal ParamArray values() As Object) As DataRow()
            Return myData.Tables(table).Select(String.Format(filter, Array.ConvertAll(values, Function(v) If(TypeOf v Is String, "'" & CStr(v).Replace("'", "''") & "'", v))))
        End Function

        Private Function PostOffice(ByVal po As String) As DataRow
            Dim found() As DataRow = Rows("PostOffice", "Name = {0}", po)
            Return If(found.Length = 0, Nothing, found(0))
        End Function

        Private Function Mailbox(ByVal po As String, ByVal box As Integer) As DataRow
            Dim found() As DataRow = Rows("Mailbox", "PO = {0} AND Number = {1}", po, box)
            Return If(found.Length = 0, Nothing, found(0))
        End Function

        Private Shared Function Failed(ByVal why As String) As String
            Return "The request was not successful: " & why
        End Function

        ''' <summary>The post office, or Nothing with the reason in why when it is missing or the password is wrong.</summary>
        Private Function PostOfficeChecked(ByVal po As String, ByVal password As String, ByRef why As String) As DataRow
            Dim row As DataRow = PostOffice(po)
            If row Is Nothing Then
                why = Failed("the post office " & po & " does not exist.")
            ElseIf CStr(row("Password")) <> password Then
                why = Failed("the post office password is not correct.")
                row = Nothing
            End If
            Return row
        End Function

        Private Function MailboxChecked(ByVal po As String, ByVal box As Integer, ByVal password As String, ByRef why As String) As DataRow
            Dim row As DataRow = Mailbox(po, box)
            If row Is Nothing Then
                why = Failed("mailbox " & box & " does not exist in the post office " & po & ".")
            ElseIf CStr(row("Password")) <> password Then
                why = Failed("the mailbox password is not correct.")
                row = Nothing
            End If
            Return row
        End Function

        Private Shared Function MailboxString(ByVal row As DataRow) As String
            Return String.Join("^", New String() {row("Number").ToString, CStr(row("Name")), CStr(row("Email")), CStr(row("Password")), _
                                                  row("Parent").ToString, CStr(row("Message")), CStr(row("ID")), CStr(row("Region"))})
        End Function

        ''' <summary>A new mailbox starts with the post office's password, which the postmaster hands on.</summary>
        Private Sub AddMailbox(ByVal po As String, ByVal box As Integer)
            myData.Tables("Mailbox").Rows.Add(po, box, "Mailbox " & box, "", PostOffice(po)("Password"), 0, "", Guid.NewGuid.ToString, "United_States")
        End Sub

        Public Function DataCenter_Verify() As String
            Return "The Data Center is available and keeps " & myData.Tables("PostOffice").Rows.Count & " post offices."
        End Function

        Public Function PO_Verify(ByVal po As String) As String
            If PostOffice(po) Is Nothing Then Return Failed("the post office " & po & " does not exist.")
            Return "The post office " & po & " exists."
        End Function

        Public Function Mailbox_Verify(ByVal po As String, ByVal box As Integer) As String
            If Mailbox(po, box) Is Nothing Then Return Failed("mailbox " & box & " does not exist in the post office " & po & ".")
            Return "Mailbox " & box & " exists in the post office " & po & "."
        End Function

        Public Function PO_Create(ByVal token As String, ByVal po As String, ByVal password As String, ByVal email As String, ByVal mailboxCount As Integer) As String
            If String.IsNullOrEmpty(po) Then Return Failed("a post office needs a name.")
            If PostOffice(po) IsNot Nothing Then Return Failed("the post office " & po & " already exists.")
            myData.Tables("PostOffice").Rows.Add(po, password, email)
            For box As Integer = 1 To mailboxCount
                AddMailbox(po, box)
            Next
            Store()
            Return "The post office " & po & " was created with " & mailboxCount & " mailboxes."
        End Function

        Public Function PO_Delete(ByVal token As String, ByVal po As String, ByVal password As String) As String
            Dim why As String = ""
            Dim row As DataRow = PostOfficeChecked(po, password, why)
            If row Is Nothing Then Return why
            For Each r As DataRow In Rows("Mailbox", "PO = {0}", po).Concat(Rows("Pipeline", "PO = {0}", po))
                r.Delete()
            Next
            row.Delete()
            Store()
            Return "The post office " & po & " was deleted."
        End Function

        Public Function PO_Info(ByVal token As String, ByVal po As String) As String
            Dim row As DataRow = PostOffice(po)
            If row Is Nothing Then Return Failed("the post office " & po & " does not exist.")
            Return String.Join("^", New String() {po, CStr(row("Password")), CStr(row("Email")), Rows("Mailbox", "PO = {0}", po).Length.ToString})
        End Function

        Public Function PO_Modify(ByVal token As String, ByVal po As String, ByVal oldPassword As String, ByVal newPassword As String, ByVal email As String) As String
            Dim why As String = ""
            Dim row As DataRow = PostOfficeChecked(po, oldPassword, why)
            If row Is Nothing Then Return why
            row("Password") = newPassword
            row("Email") = email
            Store()
            Return "The post office " & po & " was changed."
        End Function

        Public Function PO_Mailboxes_List(ByVal token As String, ByVal po As String, ByVal password As String) As String
            Dim why As String = ""
            If PostOfficeChecked(po, password, why) Is Nothing Then Return why
            Return String.Join("|", Array.ConvertAll(Rows("Mailbox", "PO = {0}", po), AddressOf MailboxString))
        End Function

        ''' <summary>Replaces the mailboxes of a post office with those of the list ("|" records of "^" fields).</summary>
        Public Function PO_Mailboxes_Update(ByVal token As String, ByVal po As String, ByVal password As String, ByVal allMailboxes As String) As String
            Dim why As String = ""
            If PostOfficeChecked(po, password, why) Is Nothing Then Return why
            For Each record As String In allMailboxes.Split("|"c)
                Dim f() As String = record.Split("^"c)
                If f.Length < 8 Then Continue For
                Dim row As DataRow = Mailbox(po, CInt(f(0)))
                If row Is Nothing Then
                    AddMailbox(po, CInt(f(0)))
                    row = Mailbox(po, CInt(f(0)))
                End If
                row.ItemArray = New Object() {po, CInt(f(0)), f(1), f(2), f(3), CInt(f(4)), f(5), f(6), f(7)}
            Next
            Store()
            Return "The mailboxes of the post office " & po & " were saved."
        End Function

        Public Function Mailbox_Info(ByVal token As String, ByVal po As String, ByVal box As Integer) As String
            Dim row As DataRow = Mailbox(po, box)
            If row Is Nothing Then Return Failed("mailbox " & box & " does not exist in the post office " & po & ".")
            Return MailboxString(row)
        End Function

        Public Function Mailbox_Update(ByVal token As String, ByVal po As String, ByVal name As String, ByVal box As Integer, ByVal oldPassword As String, ByVal newPassword As String, ByVal email As String) As String
            Dim why As String = ""
            Dim row As DataRow = MailboxChecked(po, box, oldPassword, why)
            If row Is Nothing Then Return why
            row("Name") = name
            row("Password") = newPassword
            row("Email") = email
            Store()
            Return "Mailbox " & box & " was changed."
        End Function

        ''' <summary>Empties a mailbox (and, when asked, the mailboxes under it) as it was new: no name, e-mail or pipelines.</summary>
        Public Function Mailbox_Reset(ByVal token As String, ByVal po As String, ByVal box As Integer, ByVal children As Boolean) As String
            Dim row As DataRow = Mailbox(po, box)
            If row Is Nothing Then Return Failed("mailbox " & box & " does not exist in the post office " & po & ".")
            Dim boxes As New List(Of DataRow) From {row}
            If children Then boxes.AddRange(Rows("Mailbox", "PO = {0} AND [Parent] = {1}", po, box))
            For Each b As DataRow In boxes
                b("Name") = "Mailbox " & b("Number").ToString : b("Email") = "" : b("Password") = PostOffice(po)("Password") : b("Message") = ""
                For Each p As DataRow In Rows("Pipeline", "PO = {0} AND Number = {1}", po, b("Number"))
                    p.Delete()
                Next
            Next
            Store()
            Return boxes.Count & " mailboxes were reset."
        End Function

        ''' <summary>
        ''' The pipelines of a mailbox: "|" records of name^PO^mailbox^comment^time^count^GUID^ID^created^mailbox
        ''' name^number. A mailbox that is not there, or whose password is wrong, shows nothing ("").
        ''' </summary>
        Public Function Mailbox_Get_Pipeline_List(ByVal token As String, ByVal po As String, ByVal box As Integer, ByVal password As String) As String
            Dim why As String = ""
            Dim mbox As DataRow = MailboxChecked(po, box, password, why)
            If mbox Is Nothing Then Return ""
            Return String.Join("|", Array.ConvertAll(Rows("Pipeline", "PO = {0} AND Number = {1}", po, box), _
                Function(p) String.Join("^", New String() {CStr(p("Name")), po, CStr(mbox("ID")), CStr(p("Comment")), CDate(p("Timestamp")).ToString, _
                    p("Count").ToString, CStr(p("PipelineGUID")), CStr(p("PipelineID")), CDate(p("Created")).ToString, CStr(mbox("Name")), box.ToString})))
        End Function

        Public Function Mailbox_Pipeline_Delete(ByVal token As String, ByVal po As String, ByVal box As Integer, ByVal password As String, ByVal pipelineGuids As String) As String
            Dim why As String = ""
            If MailboxChecked(po, box, password, why) Is Nothing Then Return why
            Dim count As Integer = 0
            For Each id As String In pipelineGuids.Split("^"c)
                For Each p As DataRow In Rows("Pipeline", "PO = {0} AND Number = {1} AND PipelineGUID = {2}", po, box, id)
                    p.Delete()
                    count += 1
                Next
            Next
            Store()
            Return count & " pipelines were deleted."
        End Function

        ''' <summary>Posts a pipeline (its XML) into a mailbox; the reply is the new pipeline's GUID.</summary>
        Public Function Mailbox_Pipeline_Save(ByVal token As String, ByVal po As String, ByVal box As Integer, ByVal password As String, ByVal name As String, ByVal comment As String, ByVal pipelineXml As String) As String
            Dim why As String = ""
            If MailboxChecked(po, box, password, why) Is Nothing Then Return why
            Dim doc As New XmlDocument
            Try
                doc.LoadXml(pipelineXml)
            Catch ex As XmlException
                Return Failed("the pipeline could not be read.")
            End Try
            Dim id As String = Guid.NewGuid.ToString
            Dim pipelineId As XmlNode = doc.SelectSingleNode("//*[local-name()='Pipeline']/*[local-name()='Value1']")
            myData.Tables("Pipeline").Rows.Add(po, box, name, comment, Now, doc.SelectNodes("//*[local-name()='SO']").Count, id, _
                                               If(pipelineId Is Nothing, "", pipelineId.InnerText), Now, pipelineXml)
            Store()
            Return id
        End Function

        ''' <summary>The XML of a pipeline posted to a mailbox.</summary>
        Public Function Mailbox_Pipeline_Get(ByVal token As String, ByVal po As String, ByVal box As Integer, ByVal password As String, ByVal pipelineGuid As String) As String
            Dim why As String = ""
            If MailboxChecked(po, box, password, why) Is Nothing Then Return why
            Dim found() As DataRow = Rows("Pipeline", "PO = {0} AND Number = {1} AND PipelineGUID = {2}", po, box, pipelineGuid)
            If found.Length = 0 Then Return Failed("the pipeline is not in mailbox " & box & ".")
            Return CStr(found(0)("Xml"))
        End Function
    End Class

End Namespace
