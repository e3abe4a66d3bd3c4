Imports System.IO

Public Class form_JournalMessage

    Private myJournalizer As New clsJournalizer

    Friend Sub Load_Messages()

        Dim fileList As DirectoryInfo = New DirectoryInfo(Path.GetDirectoryName(Application.ExecutablePath))
        Dim FileNames As FileInfo() = fileList.GetFiles("*.html")
        Dim aFile As FileInfo

        'Reset list of available message files...
        cboMessage.Items.Clear()

        'Find all HTML files...
        For Each aFile In FileNames
            ' Names are listed without ".html", so "Welcome.html" shows as "Welcome".
            ' cboMessage_Click adds the folder and extension back, so the two must stay in step.
            cboMessage.Items.Add(Path.GetFileNameWithoutExtension(aFile.Name))

        Next aFile

    End Sub

    ''' <summary>
    ''' Only one box is set. The other keeps whatever it already held.
    ''' </summary>
    Friend Sub Is_GroupEmail(ByVal useBcc As Boolean, ByVal Show_As_AdressList As String)

        '**************************************************************************
        'Purpose:
        'This will set either the Bcc or the To box to the Show_As_AdressList
        '\---------------------------------------------------------------------


        If useBcc = True Then
            'USE Bcc FOR SHOWING AN ADDRESS LIST...
            Bcc.Text = Show_As_AdressList

        Else
            'USE To FOR SHOWING AN ADDRESS LIST...
            Email.Text = Show_As_AdressList

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'Send back a cancel result...
        Me.DialogResult = DialogResult.Cancel

        Me.Close()

    End Sub

    ''' <summary>
    ''' This handler sends nothing itself. It only closes the dialog with OK.
    ''' </summary>
    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Create_Send.Click

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btn_Copy_Text_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CopyHTML_Text.Click

        ' The extracted text goes before the existing plain-text body, so every click adds another
        ' copy.
        Me.Message.Text = Me.html.DOM.body.innerText + ControlChars.NewLine & Me.Message.Text

    End Sub

    Private Sub btn_CopyHTML_Journal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CopyHTML_Journal.Click

        Me.Journal.Text = Me.html.DOM.body.innerText + ControlChars.NewLine & Me.Journal.Text

    End Sub

    Private Sub btn_DateTimeStamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DateTimeStamp.Click

        ' The newest stamp goes on top, so the journal reads newest first.
        Journal.Text = myJournalizer.DateTimeStamp(True, Desktop_Sales_Manager.common.globalSettings.DateStampFormat, Desktop_Sales_Manager.common.globalSettings.TimeStampFormat) + vbNewLine + Journal.Text

    End Sub

    Private Sub btn_Paste_2HTML_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iData As IDataObject = Clipboard.GetDataObject()

        ' Does the data in the clipboard match up with our DataType?
        If (iData.GetDataPresent(DataFormats.Html)) Then

            ' Paste the data
            html.DocumentHTML = iData.GetData(DataFormats.Html)

        ElseIf (iData.GetDataPresent(DataFormats.Text)) Then

            ' paste the data
            html.DocumentHTML = iData.GetData(DataFormats.Text)

        End If

    End Sub

    Private Sub form_JournalMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Provide a license for the HTML editor
        Me.html.setLicenceKey("XXXX-XXXX-XXXX")

        'Fetch all the available HTML message files...
        Load_Messages()

        'Make sure we focus the subject when loaded...
        Me.ActiveControl = Me.Subject

        'Make sure we default the journal status based on the user's preference...
        Me.chkJournal_Me.Checked = Desktop_Sales_Manager.common.globalSettings.Prefers_Journal

    End Sub

#Region "DotNETBarBar support..."

    Private Sub chkJournal_Me_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkJournal_Me.CheckStateChanged

        ' Load also sets Checked from this setting, which writes the same value back and sets the
        ' Journal tab to match.
        Desktop_Sales_Manager.common.globalSettings.Prefers_Journal = CType((Me).chkJournal_Me, CheckBox).Checked

        ' While unchecked, the Journal tab cannot be opened.
        Me.rib_Journal.Enabled = CType((Me).chkJournal_Me, CheckBox).Checked

    End Sub

    Private Sub btn_Message_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Message_Save.Click

        ' 1. Prompt for a name of the file to save...
        Dim fileName_Prompt As New formMessage_Save

        ' On cancel, nothing is saved and the list is not reloaded.
        If fileName_Prompt.ShowDialog() = DialogResult.Cancel Then Exit Sub

        ' 2. Invoke the HTML control to save the message...
        Me.html.Save_document(fileName_Prompt.txtFile_Name.Text, True)

        ' 3. Refresh the list of messages for later access...
        Me.Load_Messages()

    End Sub

    Private Sub btn_Message_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Message_Delete.Click

        ' Simply present the user an open file dialog to allow them to remove an undesirable message file...
        Me.OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(Application.ExecutablePath)

        If Me.OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub

        ' Delete the file...
        If File.Exists(Me.OpenFileDialog1.FileName) Then

            ' If the delete fails, the user is warned and the list is left as it was.
            Try

                File.Delete(Me.OpenFileDialog1.FileName)

            Catch ex As Exception

                MessageBox.Show("Unable to delete the message file " + Me.OpenFileDialog1.FileName + ": " + ex.Message, "Delete Message...", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End Try

        End If

        ' Refresh the list of available messages...
        Me.Load_Messages()

    End Sub

    Private Sub cboMessage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMessage.Click

        ' Look for the HTML message file when cboMessage is selected...
        Dim messagelocation As String = Path.GetDirectoryName(Application.ExecutablePath) + "\" & cboMessage.SelectedItem & ".html"

        ' The file may have been removed since the list was loaded.
        If File.Exists(messagelocation) Then

            Me.html.Open_document(messagelocation, True)

        Else

            MessageBox.Show("Could not find " + messagelocation, "Open message...", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

#End Region

    Private Sub btn_Preview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Preview.Click

        'Preview the message in HTML without logging it or sending it out...
        Dim Addr_List As clsEmailAddress_Alert
        Addr_List = New clsEmailAddress_Alert()

        Dim LocationMgr As Point
        LocationMgr = New Point()
        LocationMgr.X = Me.Email.Left
        LocationMgr.Y = Me.Email.Top
        ' Worked example: with Email at (64, 22) and the form at Left 200, Top 100, Height 542,
        ' the dialog opens at (214, 524), which is near the bottom of the form.
        LocationMgr.Offset((Me.Left - 50), (((Me.Top + Me.Height - 140))))
        Addr_List.Location = LocationMgr

        ' default to the user's own email address...
        Addr_List.txt_Email.Text = common.globalSettings.UserInfo.Email

        ' Show the form...
        If Addr_List.ShowDialog() <> DialogResult.OK Then
            Addr_List.Dispose()
            Exit Sub
        End If

        ' Pull out the address...
        Dim address As String
        address = Addr_List.txt_Email.Text

        ' The address is read before the dialog is disposed, because the text box goes with it.
        Addr_List.Dispose()
        Addr_List = Nothing

        'Compose and send an email
        Dim retVal As Boolean
        ' The preview goes only to the chosen address, with Cc and Bcc left empty.
        retVal = common.CreateEmail(address, "", "", Me.Subject.Text, Me.Message.Text, Me.html.DocumentHTML, True)

        ' Nothing is shown when CreateEmail returns False.
        If retVal Then MessageBox.Show("a message has been sent to " + address, "Send Preview Email...", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
End Class
