' A dialog for composing an email with To, Cc and Bcc boxes, a subject, an HTML editor and a
' plain-text body. It closes with a DialogResult: OK to send, Yes for the Outlook button, Cancel
' to abandon. Set_Style, Set_Message and Is_GroupEmail prepare the form, and the Journal property
' turns its contents into a text record of the message. Snippets saved as ".content" files in the
' user's isolated storage appear as buttons at load and again after the content manager closes,
' and clicking one inserts that file's HTML into the editor. On every close the two checkbox
' choices are written back to the global settings.
Option Explicit On

Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.ComponentModel

Public Class form_Message
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Used only by the date/time stamp button.
    ''' </summary>
    Private myJournalizer As New clsJournalizer

    ''' <summary>
    ''' Returns an empty string unless chkJournal_Me is checked. With To "a@b" and subject "Hi" the
    ''' first line reads "Email sent to a@b with the subject - Hi". The journal text follows, then
    ''' the editor text between two delimiter lines. Only the To box is named; Cc and Bcc are left
    ''' out.
    ''' </summary>
    Public ReadOnly Property Journal() As String
        Get
            Dim myJournal As String = ""

            If Me.chkJournal_Me.Checked Then
                Dim myMessage As String
                Dim myMoreText As String

                Dim mySendToEmail As String = ""
                If Me.Email.TextLength > 0 Then mySendToEmail = "to " & Me.Email.Text & " "

                Dim myInbox As String = ""

                If Me.Subject.TextLength > 0 Then
                    myInbox = myInbox & "Email sent " & mySendToEmail & "with the subject - " & Me.Subject.Text
                Else
                    myInbox = myInbox & "Email sent " & mySendToEmail & "with no subject given."
                End If

                myMoreText = Me.txt_Journal.Text
                myMessage = ""
                If chkIncludeMessage.Checked And Not IsNothing(Me.editor.InnerText) Then
                    myMessage = Me.editor.InnerText
                End If

                myJournal = myInbox & vbCrLf

                If myMoreText.Length > 0 Then
                    myJournal = myJournal & myMoreText & vbCrLf
                End If

                ' The message block appears only when chkIncludeMessage was checked and the editor
                ' held some text.
                If myMessage.Length > 0 Then
                    myJournal = myJournal & "------------Message------------" & vbCrLf & myMessage & vbCrLf & "------------Message------------" & vbCrLf
                End If

            End If

            Return myJournal
        End Get
    End Property

    ''' <summary>
    ''' One flag shows or hides the journal controls, the preview button and the Outlook send button
    ''' together.
    ''' </summary>
    Friend Sub Set_Style(ByVal Journaled As Boolean)
        Me.chkIncludeMessage.Visible = Journaled
        Me.chkJournal_Me.Visible = Journaled
        Me.tab_Journal_Entry.Visible = Journaled
        Me.btn_Preview.Visible = Journaled
        Me.rbtn_Send_Via_Outlook.Visible = Journaled
    End Sub

    ''' <summary>
    ''' The HTML always replaces the editor content, but the plain text is replaced only when it is
    ''' non-empty, so passing nothing keeps the current Text_Message text.
    ''' </summary>
    Friend Sub Set_Message(ByVal Html_Message As String, Optional ByVal Plain_Text_Message As String = "")
        Me.editor.InnerHtml = Html_Message
        If Plain_Text_Message.Length > 0 Then Me.Text_Message.Text = Plain_Text_Message
    End Sub

#Region "Messages"
    ''' <summary>
    ''' Appends ".content" and reads the file from the domain-scoped user store. It returns "" when
    ''' the file is absent or reading fails, and _insert_Content treats "" as nothing to insert.
    ''' </summary>
    Private Function _Load_Contents_From_File(ByVal FileName_Without_Extension As String) As String

        Dim oStreamReader As System.IO.StreamReader = Nothing
        Dim myMessages As System.IO.IsolatedStorage.IsolatedStorageFile
        Dim myFileName As String
        Dim myContent As String = ""

        myFileName = FileName_Without_Extension & ".content"

        myMessages = System.IO.IsolatedStorage.IsolatedStorageFile.GetUserStoreForDomain()

        Try

            ' The exact file name is used as the search pattern. No match jumps past the reader,
            ' so the store is still closed and "" is returned.
            If myMessages.GetFileNames(myFileName).GetLength(0) = 0 Then Exit Try

            Dim oFileStream As New System.IO.IsolatedStorage.IsolatedStorageFileStream(myFileName, System.IO.FileMode.Open, myMessages)

            Try
                oStreamReader = New System.IO.StreamReader(oFileStream)

                myContent = oStreamReader.ReadToEnd()

            Catch ex As Exception

                myContent = ""

            Finally

                oStreamReader.Close()
                oStreamReader = Nothing

            End Try

        Catch ex As Exception

            myContent = ""

        End Try
        ' Runs after the Try on both the found and not-found paths.
        myMessages.Close()

        Return myContent

    End Function

    ''' <summary>
    ''' Clears the container before adding, so repeated calls rebuild the list rather than duplicate
    ''' it. Each button's text is the file name without extension, and _insert_Content uses that
    ''' text as the key to reload the file.
    ''' </summary>
    Private Sub _Load_Content_Buttons()

        Dim ContentFile As String
        Dim ContentFiles() As String = Nothing

        Try
            Dim Contents As System.IO.IsolatedStorage.IsolatedStorageFile
            Contents = System.IO.IsolatedStorage.IsolatedStorageFile.GetUserStoreForDomain
            ContentFiles = Contents.GetFileNames("*.content")
            Contents.Close()

        Catch ex As Exception
        End Try


        Me.container_Content.SubItems.Clear()

        Dim i As DevComponents.DotNetBar.ButtonItem

        For Each ContentFile In ContentFiles

            i = New DevComponents.DotNetBar.ButtonItem
            AddHandler i.Click, AddressOf _insert_Content
            i.Text = System.IO.Path.GetFileNameWithoutExtension(ContentFile)
            i.ImageIndex = 0
            i.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText

            Me.container_Content.SubItems.Add(i)
        Next

    End Sub

    ''' <summary>
    ''' A Click handler shared by every content button. It exits without touching the editor when
    ''' the button text or the loaded content is empty; otherwise it assigns the HTML to the
    ''' editor's SelectedHtml.
    ''' </summary>
    Private Sub _insert_Content(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender Is Nothing Then Exit Sub

        Dim myMessageName As String = ""
        If TypeOf sender Is DevComponents.DotNetBar.ButtonItem Then
            Try
                Dim myb As DevComponents.DotNetBar.ButtonItem = CType(sender, DevComponents.DotNetBar.ButtonItem)
                myMessageName = myb.Text
            Catch ex As Exception
                myMessageName = ""
            End Try
        End If

        If myMessageName.Length = 0 Then Exit Sub

        Dim myMessage As String = Me._Load_Contents_From_File(myMessageName)

        If myMessage.Length = 0 Then Exit Sub

        Me.editor.SelectedHtml = myMessage

    End Sub

#End Region

#Region "Control Code to manage the form"

    ''' <summary>
    ''' Fills only one box: Bcc when useBcc is set, otherwise To.
    ''' </summary>
    Friend Sub Is_GroupEmail(ByVal useBcc As Boolean, ByVal Show_As_AdressList As String)

        If useBcc Then
            Me.Bcc.Text = Show_As_AdressList
        Else
            Me.Email.Text = Show_As_AdressList
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Create_Send.Click
        ' At least one of To, Cc or Bcc must be non-empty; a message with only Bcc filled passes.
        ' If the check fails, the dialog stays open with no result set.
        If (Me.Email.TextLength = 0 And Me.Bcc.TextLength = 0 And Me.CC.TextLength = 0) Then
            MessageBox.Show("There must be at least one name in the To, Cc, or Bcc box", "Send Email Message...")
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub rbtn_Send_Via_Outlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Send_Via_Outlook.Click
        ' Yes separates the Outlook path from the normal OK send.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btn_DateTimeStamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DateTimeStamp.Click
        ' The new stamp is placed above the existing journal text, so the newest entry ends up on
        ' top.
        Me.txt_Journal.Text = myJournalizer.DateTimeStamp(True, _
                                                 common.globalSettings.DateStampFormat, _
                                                 common.globalSettings.TimeStampFormat) & vbCrLf & Me.txt_Journal.Text
    End Sub

    ''' <summary>
    ''' Asks for a preview address, prefilled with the user's own email, and sends the subject, the
    ''' plain text and the full editor document to that one address. A confirmation appears only
    ''' when CreateEmail returns True.
    ''' </summary>
    Private Sub btn_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Preview.Click
        Dim result As Windows.Forms.DialogResult
        Dim Email_Addr_Value As String

        Dim alerts As New clsEmailAddress_Alert

        Dim myLocation As New Point
        myLocation.X = Me.Email.Left
        myLocation.Y = Me.Email.Top

        ' Adds the form's position to the Email box's in-form offsets. With the box at (100,30),
        ' the form at (200,300) and a height of 500, the result is (100+200-50, 30+300+500-140) =
        ' (250, 690).
        myLocation.Offset(Me.Left - 50, Me.Top + Me.Height - 140)
        alerts.Location = myLocation

        alerts.txt_Email.Text = common.globalSettings.UserInfo.Email

        result = alerts.ShowDialog()

        ' Any result other than OK disposes the alert and sends nothing.
        If Not result = Windows.Forms.DialogResult.OK Then
            alerts.Dispose()
            Exit Sub
        End If

        Email_Addr_Value = alerts.txt_Email.Text
        alerts.Dispose()
        alerts = Nothing

        Dim result_bool As Boolean
        result_bool = common.CreateEmail(Email_Addr_Value, "", "", Me.Subject.Text, Me.Text_Message.Text, Me.editor.DocumentHtml, True)

        If result_bool = True Then
            MessageBox.Show("A message has been sent to " & Email_Addr_Value, "Send Preview Email...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub form_Journal_Message_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Saved on every close, including Cancel and the Outlook path.
        common.globalSettings.Email_Prefers_Include_Message = Me.chkIncludeMessage.Checked
        common.globalSettings.Prefers_Journal = Me.chkJournal_Me.Checked
    End Sub

    Private Sub form_Journal_Message_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me._Load_Content_Buttons()
    End Sub

    Private Sub btn_CopyHTML_Text_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CopyHTML_Text.Click
        ' Overwrites the plain-text body with the editor's visible text.
        Me.Text_Message.Text = Me.editor.InnerText
    End Sub

    Private Sub btn_Content_Manage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Content_Manage.Click
        Dim form As New form_Content_Manager
        form.ShowDialog()
        form.Dispose()
        form = Nothing

        ' Rebuilds the buttons so the list matches the ".content" files now in the store.
        Me._Load_Content_Buttons()

    End Sub
#End Region

End Class
