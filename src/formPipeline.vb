' A partial MDI child form that works on the sales opportunities of one pipeline, acting on the
' items selected in ListView1. Each list item's Tag holds the key into Pipeline.Opportunities.
' Each command looks the opportunity up, keeps it in the shared myLocalOpp field and changes or
' reads it. Commands that change data then set Pipeline.Dirty and call Display so the list is
' redrawn. The commands build a journal timeline, show or hide rows, mail-merge to a file or the
' clipboard, send group email with or without journal entries, add an opportunity, bulk-update a
' field and pop up an overdue alert.
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports System.IO

Partial Public Class formPipeline
    Inherits Desktop_Sales_Manager.formMDIMaster
    ' 1111111111111111111111111111111111111111111111111111111111111111
    '
    '   File:  formPipeline.frm
    '
    '   Description:
    '
    '       The forms user interface for the pipeline module.
    '
    ' 1111111111111111111111111111111111111111111111111111111111111111

    Friend WithEvents cmnuNavCopy As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavCut As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuArchive As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavOptionsMain As System.Windows.Forms.MenuItem
    Public Event sendStatus As sendStatusEventHandler
    Friend WithEvents cmnuNavHide As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavEdit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavNew As System.Windows.Forms.MenuItem
    Friend WithEvents contextNavigator As System.Windows.Forms.ContextMenu
    Friend WithEvents imgNavNodes As System.Windows.Forms.ImageList
    Friend WithEvents cmnuNavOptions As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNew As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuArchivelst As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavPaste As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    '++++++++++++++++++++++++++++++++
#Region " --  Structures and ENUMS --"

#End Region

    '++++++++++++++++++++++++++++++++
#Region " --  MEMBER VARIABLES --"

    ' ++ PARENT/CHILD ++

    ' When maximizing and restoring forms in an MDI interface, it
    ' is neccessary to disable repainting until all the forms have been
    ' reconfigured.  Otherwise they "flash".  This is not pretty.  The
    ' myParentMDIRestore variable is used to make the MDI parent repaint
    ' the children only once.

    ' ++ ALERTS ++

    ' m_AlertOnload is a type of alert that appears only
    ' when the form is opened
    Private m_AlertOnLoad As clsAlert_Pipeline_Overdue

    ' END ALERTS

#End Region

    '++++++++++++++++++++++++++++++++
#Region " --  NEW COMPONENTS --"

#End Region

    Private components As System.ComponentModel.IContainer

    '++++++++++++++++++++++++++++++++
#Region " --  NEW EVENTS  --"

    ''' <summary>
    ''' Stores the layout in myStatus and resets myParentMDIRestore to -1, which is not one of the
    ''' defined MdiLayout values, so the next restore pass is handled afresh.
    ''' </summary>
    Public WriteOnly Property MDILayoutState() As MdiLayout
        Set(ByVal Value As MdiLayout)
            myStatus.MDILayout = Value
            myParentMDIRestore = CType(-1, MdiLayout)
        End Set
    End Property


#End Region


#Region "Audit List"


    ''' <summary>
    ''' Builds one text line per journal date of each selected opportunity, then shows them all in a
    ''' single message box. With nothing selected, or no journal dates, the box is empty.
    ''' </summary>
    Friend Sub Timeline()
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '
        ' Description:
        '
        '       Get the list of journalized dates of the selected
        '       opportunities.
        '
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Dim myJournalized_Dates As New Collection
        Dim myListItem As ListViewItem
        Dim myJournalizer As New clsJournalizer
        Dim J As Integer
        Dim myTimeline As New List(Of String)

        For Each myListItem In ListView1.SelectedItems

            myJournalized_Dates = New Collection
            ' The Tag of each list item is the key into Pipeline.Opportunities. The opportunity is
            ' kept in the shared myLocalOpp field.
            myLocalOpp = CType(Pipeline.Opportunities(myListItem.Tag), Opportunity)

            myJournalized_Dates = myJournalizer.Get_Dates(myLocalOpp.Journal)

            If myJournalized_Dates.Count > 0 Then
                ' Collection indices start at 1, so the loop runs from 1 to Count rather than from
                ' 0.
                For J = 1 To myJournalized_Dates.Count
                    ' Each line is the date in yyyy-MM-dd form, two spaces, then field 1 of the
                    ' opportunity. Lines from different opportunities interleave once sorted.
                    myTimeline.Add(Format(myJournalized_Dates(J), "yyyy-MM-dd") & "  " & myLocalOpp.Data(1))
                Next
            End If

        Next

        ' The ISO dates sort as text, so the list reads in date order.
        myTimeline.Sort()
        MessageBox.Show(String.Join(vbNewLine, myTimeline.ToArray), "Timeline", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region


    ''' <summary>
    ''' Applies Is_Visible to the selected rows and its opposite to every other row. True keeps only
    ''' the selection visible, and False hides the selection and shows the rest.
    ''' </summary>
    Friend Sub Show_Selected(ByVal Is_Visible As Boolean)

        Dim myListItem As ListViewItem

        For Each myListItem In ListView1.Items
            ' A row whose key lookup or cast fails is skipped silently and keeps its old
            ' visibility flag.
            Try

                myLocalOpp = CType(Pipeline.Opportunities(myListItem.Tag), Opportunity)

                If myListItem.Selected Then
                    myLocalOpp.IsVisibleInList = Is_Visible
                Else
                    myLocalOpp.IsVisibleInList = (Is_Visible = False)
                End If

            Catch ex As Exception
            End Try

        Next


        ' The list is redrawn once after all flags are set, not once per row.
        Display()

    End Sub


    ''' <summary>
    ''' Creates a fresh alert window each time it is called and shows it in the lower-right corner
    ''' of the screen holding this form.
    ''' </summary>
    Private Sub _ShowOverDueAlert()

        Dim myScreenRect As Rectangle
        Dim myOverDueText As String
        Dim myOverdueCount As Integer

        m_AlertOnLoad = New clsAlert_Pipeline_Overdue

        ' Set the location and owner of the window
        myScreenRect = Screen.GetWorkingArea(Me)
        ' Screen.GetWorkingArea excludes the taskbar. Subtracting the alert's width and height
        ' from the right and bottom edges puts its lower-right corner at the corner of the usable
        ' area.
        m_AlertOnLoad.Location = New Point(myScreenRect.Right - m_AlertOnLoad.Width, myScreenRect.Bottom - m_AlertOnLoad.Height)

        ' Set the animation properties
        m_AlertOnLoad.AutoClose = True
        m_AlertOnLoad.AutoCloseTimeOut = 15
        m_AlertOnLoad.AlertAnimation = eAlertAnimation.BottomToTop
        m_AlertOnLoad.AlertAnimationDuration = 300

        ' Write the contents of the alert
        m_AlertOnLoad.CaptionText = "Pipeline " & Pipeline.WindowName
        myOverdueCount = Pipeline.OverDueCount
        ' The plural text is built first and replaced only when the count is exactly 1. A count of
        ' 0 therefore reads "0 sales opportunities are overdue".
        myOverDueText = Pipeline.OverDueCount.ToString & " sales opportunities are overdue"
        If myOverdueCount = 1 Then myOverDueText = "One sales opportunity is overdue"

        m_AlertOnLoad.Overdue_Count.Text = myOverDueText

        ' Making this form the owner ties the alert to it, so the alert is minimized and closed
        ' with the form.
        m_AlertOnLoad.Owner = Me
        m_AlertOnLoad.Show()

    End Sub

#Region " -- SAVE COMMANDS --"

#Region "Group"


    ''' <summary>
    ''' Save True writes the merge rows to a file the user picks, and False copies them to the
    ''' clipboard. In both cases the optional note from the journal dialog is added to each selected
    ''' opportunity. The steps run in order: check the selection, get the note, choose the
    ''' delimiter, build the buffer, write the journals, then output.
    ''' </summary>
    Friend Sub Opportunity_MailMerge_Contacts(ByVal Save As Boolean)
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '
        ' Description:
        '
        '       Send this e-mail to  list of addresses.  The text in the NewMessage field
        '       will be added to the journals of the contacts.
        '
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Const spanTITLE As String = "Mail Merge..."

        Dim FileName As String

        Dim NewNotes As String = ""
        Dim OverWriteJournals As Boolean = False

        Dim ListItem As ListViewItem
        Dim strKey As String
        Dim UseDelimiter As String

        ' Make sure that some items are actually selected.
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("No sales opportunities are selected", spanTITLE, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim myNewMail As formJournalEntry = New formJournalEntry

        ' Cancelling here leaves every journal and file untouched.
        If myNewMail.ShowDialog = DialogResult.Cancel Then
            myNewMail.Dispose()
            Exit Sub
        End If

        ' If DocumentText is Nothing, NewNotes stays empty. No journal entry is then written and
        ' the pipeline is not marked dirty.
        If Not myNewMail.html.DocumentText Is Nothing Then
            NewNotes = myNewMail.html.DocumentText
        End If

        ' The checkbox is read before Dispose, because the dialog's controls are gone afterwards.
        OverWriteJournals = myNewMail.CheckBox1.Checked
        myNewMail.Dispose()
        myNewMail = Nothing

        UseDelimiter = ","

        FileName = ""
        If Save Then

            Dim SaveFile As New SaveFileDialog

            SaveFile.Filter = "Comma Separated Values (*.CSV)|*.csv|Tab Delimited (*.TXT)|*.txt|Tab Delimited Text (*.TAB)|*.tab"
            SaveFile.AddExtension = True
            SaveFile.DefaultExt = ".csv"
            SaveFile.OverwritePrompt = True
            SaveFile.ValidateNames = True
            SaveFile.RestoreDirectory = True
            SaveFile.FileName = Pipeline.WindowName
            ' Cancelling the file dialog exits after the note was entered but before any journal
            ' is written, so the note is discarded.
            If SaveFile.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If



            FileName = SaveFile.FileName

            SaveFile.Dispose()
            SaveFile = Nothing

            ' The comparison ignores case, so "list.CSV" keeps the comma. Any other extension,
            ' such as .txt or .tab, switches to tabs.
            If Path.GetExtension(FileName).ToLower <> ".csv" Then
                UseDelimiter = vbTab
            End If
        End If

        Dim myBuffer As String

        myBuffer = ""
        ' The first row of the buffer comes from Mailmerge_Contact_Labels with the chosen
        ' delimiter. Each selected opportunity then adds one row after a CRLF.
        myBuffer = myLocalOpp.Mailmerge_Contact_Labels(UseDelimiter)

        For Each ListItem In ListView1.SelectedItems
            strKey = CType(ListItem.Tag, String)
            myLocalOpp = CType(Pipeline.Opportunities(strKey), Opportunity)

            ' The opportunity's default property, given the delimiter, returns that opportunity's
            ' row of merge fields.
            myBuffer = myBuffer & vbCrLf & myLocalOpp(UseDelimiter)

            If NewNotes.Length > 0 Then
                ' Journals are updated inside the loop, before the file is written. A later save
                ' failure does not undo these entries.
                myLocalOpp.Journal_Add_Entry(NewNotes, OverWriteJournals)
            End If
        Next

        If NewNotes.Length > 0 Then
            Pipeline.Dirty = True
        End If

        If Save Then

            Dim mySaveFile As Integer
            ' FreeFile returns a file number not yet in use, as the VB FileOpen, Print and
            ' FileClose calls require.
            mySaveFile = FreeFile()

            Try

                FileOpen(mySaveFile, FileName, OpenMode.Output, OpenAccess.Write)
                ' Print writes the buffer as it is, so no extra line break is added after the last
                ' row.
                Print(mySaveFile, myBuffer)
                FileClose(mySaveFile)
                MessageBox.Show("Saved to " & FileName, spanTITLE, MessageBoxButtons.OK, MessageBoxIcon.Information)


            Catch ex As Exception
                MessageBox.Show("Unable to save to the file " & FileName & vbCr & ex.Message, spanTITLE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                FileClose(mySaveFile)

            End Try

        Else
            ' The clipboard copy has no message box; the beep is its only confirmation.
            Clipboard.SetDataObject(myBuffer)
            Beep()

        End If


    End Sub
    ''' <summary>
    ''' Gathers the email field of every selected opportunity and hands the list to the mail helper,
    ''' with UseBcc choosing how it is addressed.
    ''' </summary>
    Friend Sub Opportunity_EmailGroup(ByVal UseBcc As Boolean)
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '
        ' Description:
        '
        '       Send this e-mail to  list of addresses
        '
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        ' Make sure that some items are actually selected.
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("No sales opportunities are selected", "Send Email...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim UserEMail As String

        Dim EmailIndex As Integer = globalLabels.EmailIndex

        ' An EmailIndex of 0 means the current template has no email field, so nothing can be
        ' sent.
        If EmailIndex = 0 Then
            MessageBox.Show("This template does not have an email address field", "Send Email...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        UserEMail = ""

        Dim ListItem As ListViewItem
        Dim strTemp As String
        Dim strKey As String

        For Each ListItem In ListView1.SelectedItems
            strKey = CType(ListItem.Tag, String)
            myLocalOpp = CType(Pipeline.Opportunities(strKey), Opportunity)

            strTemp = myLocalOpp.Data(EmailIndex)
            ' Empty addresses are skipped, so opportunities without an email do not produce stray
            ' separators.
            If strTemp.Length > 0 Then
                UserEMail = UserEMail & strTemp & ";"
            End If


        Next

        If UserEMail.Length = 0 Then
            MessageBox.Show("No address were found among " & ListView1.SelectedItems.Count & " sales opportunities", "Send Email...", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If

        ' Drops the trailing semicolon, so "A;B;" becomes "A;B".
        UserEMail = Strings.Left(UserEMail, UserEMail.Length - 1)

        common.CreateEmail(UserEMail, UseBcc)

    End Sub
    ''' <summary>
    ''' Sends one message to all selected opportunities that have an email address, then puts the
    ''' dialog's journal text at the top of each of their journals. Journals change only after
    ''' CreateEmail reports success.
    ''' </summary>
    Friend Sub OpportunityEmailGroup_Journal(ByVal UseBcc As Boolean)
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '
        ' Description:
        '
        '       Send this e-mail to  list of addresses.  The text in the NewMessage field
        '       will be added to the journals of the contacts.
        '
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        ' Make sure that some items are actually selected.
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("No sales opportunities are selected", "Send Email...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim EmailIndex As Integer = globalLabels.EmailIndex

        If EmailIndex = 0 Then
            MessageBox.Show("This template does not have an email address field", "Send Email...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If


        Dim UserEMail As String

        Dim ListItem As ListViewItem
        Dim strKey As String
        Dim strTemp As String

        UserEMail = ""

        For Each ListItem In ListView1.SelectedItems
            strKey = CType(ListItem.Tag, String)
            myLocalOpp = CType(Pipeline.Opportunities(strKey), Opportunity)

            strTemp = myLocalOpp.Data(EmailIndex)
            If strTemp.Length > 0 Then
                UserEMail = UserEMail & strTemp & ";"
            End If


        Next

        If UserEMail.Length = 0 Then
            MessageBox.Show("No address were found among " & ListView1.SelectedItems.Count & " sales opportunities", "Send Email...", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If

        UserEMail = Strings.Left(UserEMail, UserEMail.Length - 1)

        Dim myResponse As DialogResult
        Dim myJournalCount As Integer

        ' Send the message
        Using myNewMail As New form_JournalMessage

            ' The dialog is prepared for a group send before it is shown.
            myNewMail.Is_GroupEmail(UseBcc, UserEMail)
            myResponse = myNewMail.ShowDialog(Me)

            If myResponse = DialogResult.Cancel Then
                ' Leaving from inside Using still disposes the dialog.
                Exit Sub
            End If

            Dim SendInBackground As Boolean = True

            ' A No result sends in the foreground. Any other non-cancel result sends in the
            ' background.
            If myResponse = DialogResult.No Then
                SendInBackground = False
            End If

            Dim myEmailCreate As Boolean

            ' Delivery
            If UseBcc Then
                ' In Bcc mode the user's own address is the To recipient and the gathered list
                ' goes in Bcc, so recipients do not see each other.
                myEmailCreate = common.CreateEmail(globalSettings.UserInfo.Email, "", UserEMail, myNewMail.Subject.Text, myNewMail.Message.Text, myNewMail.html.DocumentHTML, SendInBackground)
            Else
                myEmailCreate = common.CreateEmail(UserEMail, "", "", myNewMail.Subject.Text, myNewMail.Message.Text, myNewMail.html.DocumentHTML, SendInBackground)
            End If


            ' If the email could not be created, the method returns before any journal is touched.
            If Not myEmailCreate Then
                Exit Sub
            End If

            Dim myResponseText As String
            Dim myContactKey As String
            Dim myJournalAddress As String


            myJournalCount = 0

            For Each ListItem In ListView1.SelectedItems
                myContactKey = CType(ListItem.Tag, String)
                myLocalOpp = CType(Pipeline.Opportunities(myContactKey), Opportunity)
                ' The address is read again so that only opportunities that received the message
                ' get a journal entry.
                myJournalAddress = myLocalOpp.Data(EmailIndex)

                If myJournalAddress.Length > 0 Then

                    ' The new text goes in front of the old journal, separated by CRLF, so the
                    ' newest entry comes first.
                    myLocalOpp.Journal = myNewMail.Journal.Text & vbCrLf & myLocalOpp.Journal
                    myLocalOpp.TimeStamp()

                    myJournalCount = myJournalCount + 1
                End If


            Next

            If myJournalCount > 0 Then
                Pipeline.Dirty = True
            End If

            ' The confirmation text switches to the singular wording when exactly one journal was
            ' updated.
            If myJournalCount = 1 Then
                myResponseText = "The message was sent to one contact and the journal was updated"
            Else
                myResponseText = "The message was sent to " & myJournalCount.ToString & " contacts and each journal was updated"
            End If

            MessageBox.Show(myResponseText, "Send Email With Journal Entry...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Using

    End Sub


    ''' <summary>
    ''' Returns a Boolean boxed as Object. On a failed save it returns False and leaves the window
    ''' title and name unchanged.
    ''' </summary>
    Friend Function SaveAtNewLocation(ByVal theLocation As String) As Object

        If Not Pipeline.Save(theLocation) Then
            Return False
        End If

        ' Text and Name both follow the pipeline's new window name, which now reflects the new
        ' location.
        Me.Text = Pipeline.WindowName
        Me.Name = Pipeline.WindowName

        ' The list panel is refreshed only after the save has succeeded.
        ListPanelUpdate()

        Return True

    End Function

#End Region

#Region "Opportunity"


    ''' <summary>
    ''' Shows the shared opportunity dialog. On OK it adds the entered opportunity to the pipeline
    ''' under its Key, with the current user as sales owner.
    ''' </summary>
    Friend Sub OpportunityNew()
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '
        '   Description:
        '
        '       Invoke the new opportunity dialog.  If the user clicks OK,
        '       the pipeline changes.
        '
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        globalOpportunity.Clear()


        ' globalOpportunity is one dialog reused for every new opportunity, so it is cleared first
        ' to drop values from the previous use.
        Dim myAnswer As DialogResult = globalOpportunity.ShowDialog(Me)

        If myAnswer = Windows.Forms.DialogResult.OK Then

            Dim mySuccess As Boolean
            Dim myOpp As New Opportunity

            myOpp = globalOpportunity.Opportunity

            ' The sales owner is taken from field 1 of the current user's settings, not from the
            ' dialog.
            myOpp.SalesOwner = globalSettings.UserInfo(1)

            mySuccess = True
            Try
                ' If Add throws, the opportunity is not kept and the pipeline's error message is
                ' shown instead.
                Pipeline.Opportunities.Add(myOpp, myOpp.Key)
            Catch ex As Exception
                mySuccess = False
            End Try

            If mySuccess Then
                Pipeline.Dirty = True
                Display()
            Else
                MessageBox.Show(Pipeline.ErrorMessage, "Add Opportunity...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If


        ' The list is redrawn whatever the answer, so after a successful add Display runs twice.
        Display()
    End Sub


    ''' <summary>
    ''' Writes NewValue into field Field_Number of every selected opportunity and timestamps each
    ''' one. Each failure is counted instead of stopping the loop, and one summary message is shown
    ''' at the end.
    ''' </summary>
    Friend Sub Group_Update_Field(ByVal Field_Number As Integer, ByVal NewValue As String)
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '
        '   Description:
        '
        '       Set a field to a new value in each selected
        '       opportunity.
        '
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Const spanTITLE As String = "Update Items..."

        Dim SelectedItems As ListViewItem

        ' Make sure that some items are actually selected.
        If ListView1.SelectedItems.Count < 1 Then
            MessageBox.Show("No items are selected in " & _
                            "the list area and actions are performed on the " & _
                            "items selected in the list area.  Use Shift, Ctrl, " & _
                            "and Select All to select items.", _
                            spanTITLE, MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim mySuccess As Integer = 0
        Dim myFailure As Integer = 0
        Dim myFailureText As String

        For Each SelectedItems In ListView1.SelectedItems
            ' An exception on one item, such as a failed lookup or field write, counts it as a
            ' failure and moves on to the next item.
            Try
                myLocalOpp = CType(Pipeline.Opportunities(CType(SelectedItems.Tag, String)), Opportunity)
                myLocalOpp.Data(Field_Number) = NewValue
                myLocalOpp.TimeStamp()
                mySuccess = mySuccess + 1
            Catch ex As Exception
                myFailure = myFailure + 1

            End Try

        Next

        ' The pipeline is marked dirty and the list is redrawn only if at least one item changed.
        If mySuccess > 0 Then
            Pipeline.Dirty = True

            ListView1.Tag = ""
            Display()
        End If

        Dim myMessage As String = ""

        ' The message is built from both counts. For example, 3 successes and 1 failure give "3
        ' items were updated. Unable to update one item."
        Select Case mySuccess
            Case 0
                myMessage = "No items were updated."
            Case 1
                myMessage = "One item was updated."
            Case Else
                myMessage = mySuccess.ToString & " items were updated."

        End Select

        Select Case myFailure
            Case 0
                myFailureText = ""
            Case 1
                myFailureText = "Unable to update one item."
            Case Else
                myFailureText = "Unable to update " & myFailure.ToString & " items."
        End Select

        ' The failure sentence is appended only when at least one item failed.
        If myFailureText.Length > 0 Then myMessage = myMessage & " " & myFailureText

        MessageBox.Show(myMessage, spanTITLE, _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Information)


    End Sub


#End Region

#End Region


End Class
