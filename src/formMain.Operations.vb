Option Explicit On

Imports System.IO
Imports Desktop_Sales_Manager.Opportunity
Imports DevComponents.DotNetBar

'--------------------------
'	Main window: start, pipeline files and windows, filters, actions, options, help
'--------------------------

Partial Public Class formMain
  Inherits System.Windows.Forms.Form

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

#Region " Start and close "

  Private Sub formMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    frmSplash = New SplashForm
    frmSplash.Show()
    frmSplash.Refresh()

    ' The field list of Action > Update Selected Items: PickMe, fields 1 to 19, then the special
    ' updates at the indexes rbtn_Action_Updated_Selected_Click expects (19 Features, 21 Status,
    ' 22 Watch, 23 Sales Owner).
    PickMe = "Pick a field..."
    Field_List_Fill()

    IgnoreDateClicks = True
    dateBegin.Value = DateAdd(DateInterval.Day, globalSettings.Filter_Begin, Today)
    dateEnd.Value = DateAdd(DateInterval.Day, globalSettings.Filter_End, Today)
    IgnoreDateClicks = False
    SetDateIntervalLabel()
    rib_Filter_Dates.Text = "Filter By Date: " & globalSettings.Filter_Which_Date
    Search.TextBox.Text = globalSettings.FieldFilter_Text
    lblVersion.Text = Application.ProductVersion
    globalCanUsePocketPC = global_IsPocketPCSafe()

    If globalSettings.LastLocation.Length > 0 AndAlso File.Exists(globalSettings.LastLocation) Then
      PipelineOpenFile(globalSettings.LastLocation)
    End If

  End Sub

  Private Sub formMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    ' The main window is open: once its fade-in is done, the splash fades out and closes itself.
    Do While frmSplash.Opacity < 1
      Application.DoEvents()
    Loop
    frmSplash.fadeout(100, 0.1)

  End Sub

  Private Sub formMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    ' Each pipeline window asks to save its own changes as it closes (formPipeline.PipelineWindow_Closing).
    globalSettings.FieldFilter_Text = Search.TextBox.Text
    globalSettings.SaveSettings()

  End Sub

  Private Sub Field_List_Fill()

    Dim i As Integer

    cbo_Action_Field_List.Items.Clear()
    cbo_Action_Field_List.Items.Add(PickMe)
    For i = 1 To 19
      cbo_Action_Field_List.Items.Add(globalLabels.Label(i))
    Next i
    cbo_Action_Field_List.Items.Add(globalLabels.Label(20))
    cbo_Action_Field_List.Items.Add("-")
    cbo_Action_Field_List.Items.Add("Status")
    cbo_Action_Field_List.Items.Add("Watch")
    cbo_Action_Field_List.Items.Add("Sales Owner")
    cbo_Action_Field_List.SelectedIndex = 0

  End Sub

#End Region

#Region " Pipeline windows "

  ''' <summary>
  ''' The pipeline window the actions work on: the active one, else the last one opened.
  ''' </summary>
  Friend Function ActivePipelineWindow() As formPipeline

    If TypeOf ActiveMdiChild Is formPipeline Then Return CType(ActiveMdiChild, formPipeline)
    Dim i As Integer
    For i = MdiChildren.Length - 1 To 0 Step -1
      If TypeOf MdiChildren(i) Is formPipeline Then Return CType(MdiChildren(i), formPipeline)
    Next i
    Return Nothing

  End Function

  Friend Sub PipelineOpen(ByVal thePipeline As Pipeline)

    BabyPipe = New formPipeline
    BabyPipe.Pipeline = thePipeline
    BabyPipe.MdiParent = Me
    BabyPipe.Text = thePipeline.WindowName
    BabyPipe.Name = thePipeline.WindowName
    BabyPipe.Show()
    BabyPipe.Activate()
    Refresh_Child_Window(BabyPipe)

  End Sub

  Friend Function PipelineOpenFile(ByVal theFileName As String) As Boolean

    Dim myPipeline As New Pipeline

    If Not myPipeline.Load(theFileName) Then
      MessageBox.Show(myPipeline.ErrorMessage, "Open Sales Pipeline...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Return False
    End If
    PipelineOpen(myPipeline)
    Return True

  End Function

  Private Sub PipelineNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_File_Create.Click, rbtn_New.Click, rbtn_Pipeline_New.Click

    PipelineOpen(New Pipeline)

  End Sub

  Private Sub PipelineOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_File_Open_File.Click, rbtn_Pipeline_Open.Click

    OpenFileDialog1.Filter = "Sales Pipeline Files|*.xml|All files|*.*"
    OpenFileDialog1.Title = "Open sales pipeline..."
    OpenFileDialog1.InitialDirectory = globalPipelinePath
    OpenFileDialog1.FileName = ""
    OpenFileDialog1.Multiselect = True
    If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
      For Each myFile As String In OpenFileDialog1.FileNames
        PipelineOpenFile(myFile)
      Next
    End If

  End Sub

  ''' <summary>
  ''' Saves the active pipeline. Export writes it as CSV to a file the user picks; otherwise it
  ''' goes to theFileName, or to its own location when UseLocation is set and it has one, else to
  ''' a file the user picks.
  ''' </summary>
  Friend Function PipelineSave(ByVal Export As Boolean, ByVal theFileName As String, ByVal UseLocation As Boolean) As Boolean

    Dim myWindow As formPipeline = ActivePipelineWindow()
    If myWindow Is Nothing Then Return False

    If Export Then
      SaveFileDialog1.Filter = "Comma separated values|*.csv"
      SaveFileDialog1.Title = "Export sales pipeline..."
      SaveFileDialog1.FileName = myWindow.Pipeline.WindowName & ".csv"
      If theFileName.Length = 0 Then
        If SaveFileDialog1.ShowDialog(Me) <> DialogResult.OK Then Return False
        theFileName = SaveFileDialog1.FileName
      End If
      If Not myWindow.Pipeline.csvSave(theFileName) Then
        MessageBox.Show(myWindow.Pipeline.ErrorMessage, "Export Sales Pipeline...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return False
      End If
      Return True
    End If

    If theFileName.Length = 0 AndAlso UseLocation Then theFileName = myWindow.Pipeline.Location
    If theFileName.Length = 0 Then
      SaveFileDialog1.Filter = "Sales Pipeline Files|*.xml"
      SaveFileDialog1.Title = "Save sales pipeline as..."
      SaveFileDialog1.InitialDirectory = globalPipelinePath
      SaveFileDialog1.FileName = myWindow.Pipeline.WindowName & ".xml"
      If SaveFileDialog1.ShowDialog(Me) <> DialogResult.OK Then Return False
      theFileName = SaveFileDialog1.FileName
    End If

    If Not CBool(myWindow.SaveAtNewLocation(theFileName)) Then
      MessageBox.Show(myWindow.Pipeline.ErrorMessage, "Save Sales Pipeline...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Return False
    End If
    globalSettings.LastLocation = myWindow.Pipeline.Location
    Return True

  End Function

  Private Sub PipelineSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_Save.Click, rbtn_File_Save_File.Click, rbtn_Pipeline_Save.Click, rbtn_Pipeline_Save_File.Click

    PipelineSave(False, "", True)

  End Sub

  Private Sub PipelineSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_File_SaveAs.Click, rbtn_Pipeline_SaveAs.Click

    PipelineSave(False, "", False)

  End Sub

  Private Sub PipelineClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_File_Close.Click, rbtn_Pipeline_Close.Click

    Dim myWindow As formPipeline = ActivePipelineWindow()
    If Not myWindow Is Nothing Then myWindow.Close()

  End Sub

  Private Sub PipelineDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_File_Delete.Click, rbtn_Pipeline_Delete.Click

    Dim myWindow As formPipeline = ActivePipelineWindow()
    If myWindow Is Nothing Then Return
    Dim myFile As String = myWindow.Pipeline.Location
    If MessageBox.Show("Delete the sales pipeline " & myWindow.Pipeline.WindowName & "?", "Delete Sales Pipeline...", _
                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return

    myWindow.Pipeline.Dirty = False
    myWindow.Close()
    If myFile.Length > 0 AndAlso File.Exists(myFile) Then globalSafeDelete(myFile)
    If globalSettings.LastLocation = myFile Then globalSettings.LastLocation = ""

  End Sub

  Private Sub PipelineArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_File_OpenArchive.Click, rbtn_Pipeline_Archive.Click

    If Not File.Exists(globalSettings.HistoryFileName) Then
      MessageBox.Show("There is no archive yet: " & globalSettings.HistoryFileName, "Open Archive...", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If
    Dim myPipeline As New Pipeline
    If Not myPipeline.Load(globalSettings.HistoryFileName) Then
      MessageBox.Show(myPipeline.ErrorMessage, "Open Archive...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Return
    End If
    myPipeline.Is_Archive = True
    PipelineOpen(myPipeline)

  End Sub

  Friend Sub Pipeline_Import()

    openFile_Import.Filter = "Text files|*.csv;*.txt|All files|*.*"
    openFile_Import.Title = "Import opportunities..."
    openFile_Import.FileName = ""
    If openFile_Import.ShowDialog(Me) <> DialogResult.OK Then Return

    ' The preview binds the window's grid before the window shows: under Mono a grid without data
    ' throws when it loses the focus.
    Dim myImport As New formImport
    myImport.MdiParent = Me
    myImport.Preview_TextFile_In_DataGrid(openFile_Import.FileName)
    myImport.Show()

  End Sub

  Private Sub PipelineCombine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Pipeline_Combine.Click

    Dim myWindow As formPipeline = ActivePipelineWindow()
    Dim myCombine As New formOptionsCombine

    ' The dialog combines the chosen pipelines into its own; that one opens or goes into the active one.
    If myCombine.ShowDialog(Me) = DialogResult.OK Then
      If myWindow Is Nothing OrElse myCombine.CreateNewPipeline Then
        myCombine.MergedPipeline.Dirty = True
        PipelineOpen(myCombine.MergedPipeline)
      Else
        myWindow.Pipeline.Merge(myCombine.MergedPipeline, myCombine.Duplicates, myCombine.SalesOwnerStays)
        myWindow.Pipeline.Dirty = True
        Refresh_Child_Window(myWindow)
      End If
    End If
    myCombine.Dispose()

  End Sub

  Private Sub PipelineArrange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_Pipeline_Win_Horizontal.Click, rbtn_Pipeline_Win_Cascade.Click, rbtn_Pipeline_Win_Vertical.Click, rbtn_Pipeline_Win_CloseAll.Click

    If sender Is rbtn_Pipeline_Win_Horizontal Then
      LayoutMdi(MdiLayout.TileHorizontal)
    ElseIf sender Is rbtn_Pipeline_Win_Vertical Then
      LayoutMdi(MdiLayout.TileVertical)
    ElseIf sender Is rbtn_Pipeline_Win_Cascade Then
      LayoutMdi(MdiLayout.Cascade)
    Else
      For Each myChild As Form In MdiChildren
        myChild.Close()
      Next
    End If

  End Sub

  Private Sub File_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_File_Exit.Click

    Me.Close()

  End Sub

  Private Sub PocketOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_Pipeline_Pocket_Open.Click, rbtn_File_Open_Pocket.Click, rbtn_Pipeline_Open_PDA.Click

    If Not global_IsPocketPCSafe() Then
      MessageBox.Show(PocketMissing, "Open From Pocket PC...", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If
    Dim myDialog As New formPPCDialog
    If myDialog.ShowDialog(Me) = DialogResult.OK Then PipelineOpenCopies(myDialog.FileNames, myDialog.SavedFileNames)
    myDialog.Dispose()

  End Sub

  Private Sub OutlookOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_File_Open_Outlook.Click, rbtn_Pipeline_Open_Outlook.Click

    Dim myDialog As New formOutlookDialog
    If myDialog.ShowDialog(Me) = DialogResult.OK Then PipelineOpenCopies(myDialog.FileNames, myDialog.SavedFileNames)
    myDialog.Dispose()

  End Sub

  ''' <summary>
  ''' Opens the local copies of pipelines taken from elsewhere (a device, a mail); each is kept among
  ''' the user's pipelines under its own name, and the copy is deleted.
  ''' </summary>
  Private Sub PipelineOpenCopies(ByVal theNames As Array, ByVal theCopies As Array)
    If theCopies Is Nothing Then Return
    For i As Integer = 0 To theCopies.Length - 1
      Dim myPipeline As New Pipeline
      If myPipeline.Load(CStr(theCopies(i))) Then
        myPipeline.Location = Path.Combine(globalPipelinePath, CStr(theNames(i)))
        PipelineOpen(myPipeline)
      End If
      globalSafeDelete(CStr(theCopies(i)))
    Next
  End Sub

  ''' <summary>
  ''' Copies the active pipeline to the Pocket PC's My Documents folder, under its window name.
  ''' </summary>
  Private Sub PocketSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_Pipeline_Pocket_Save.Click, rbtn_File_Save_Pocket.Click, rbtn_Pipeline_Save_PDA.Click

    Dim myWindow As formPipeline = ActivePipelineWindow()
    If myWindow Is Nothing Then Return
    If Not global_IsPocketPCSafe() Then
      MessageBox.Show(PocketMissing, "Save To Pocket PC...", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If

    Dim myCopy As String = Path.GetTempFileName
    Dim myDevice As New OpenNETCF.Desktop.Communication.RAPI
    Try
      File.WriteAllText(myCopy, myWindow.Pipeline.xmlString())
      myDevice.Connect(True, 10)
      myDevice.CopyFileToDevice(myCopy, "My Documents\" & myWindow.Pipeline.WindowName & ".xml")
      MessageBox.Show(myWindow.Pipeline.WindowName & " has been copied to the Pocket PC.", "Save To Pocket PC...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    Catch ex As Exception
      MessageBox.Show("Unable to copy the pipeline to the Pocket PC: " & ex.Message, "Save To Pocket PC...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    Finally
      myDevice.Disconnect()
      myDevice.Dispose()
      globalSafeDelete(myCopy)
    End Try

  End Sub

  Private Const PocketMissing As String = "Microsoft ActiveSync is not installed on this computer, so no Pocket PC can be reached."

#End Region

#Region " Post office "

  Private Sub DataCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_Tools_DataCenter.Click, rbtn_Pipeline_DataCenter.Click

    Dim myManager As New formDataCenterManager
    myManager.ShowDialog(Me)
    myManager.Dispose()

  End Sub

  ''' <summary>
  ''' Opens the pipelines chosen in a mailbox of the post office.
  ''' </summary>
  Private Sub MailboxOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_File_Open_Mailbox.Click, rbtn_Pipeline_Mailbox_Open.Click, rbtn_Pipeline_Open_Mailbox.Click, rbtn_Tools_DataCenter_Mailbox_Open.Click

    Dim myDialog As New formMailboxOpen
    If myDialog.ShowDialog(Me) = DialogResult.OK Then
      Dim myCenter As New DataCenter.DataCenter
      Dim myPass As New clsPassword
      myCenter.Proxy = System.Net.WebProxy.GetDefaultProxy()
      With myDialog.ClsMailboxManager1
        For Each mySummary As clsPipelineSummary In .Selected_Pipeline_Summaries
          Dim myXml As String = myCenter.Mailbox_Pipeline_Get(myPass.Tergo("Pipeline_Get"), .Post_Office_Name, .Mailbox_Number, .Mailbox_Password, mySummary.PipelineGUID)
          If InStr(myXml, "not successful") > 0 Then
            MessageBox.Show(myXml, "Mailbox Open...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
          Else
            Dim myPipeline As New Pipeline
            myPipeline.xmlString(myXml)
            myPipeline.Location = Path.Combine(globalPipelinePath, mySummary.Name & ".xml")
            PipelineOpen(myPipeline)
          End If
        Next
      End With
    End If
    myDialog.Dispose()

  End Sub

  ''' <summary>
  ''' Posts the active pipeline into a mailbox of the post office, under the name and comment given.
  ''' </summary>
  Private Sub MailboxSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_File_Save_Mailbox.Click, rbtn_Pipeline_Mailbox_Save.Click, rbtn_Pipeline_Save_Mailbox1.Click, rbtn_Tools_DataCenter_Mailbox_Save.Click

    Dim myWindow As formPipeline = ActivePipelineWindow()
    If myWindow Is Nothing Then Return
    Dim myDialog As New formMailboxSave
    myDialog.txtPipelineName.TextBox.Text = myWindow.Pipeline.WindowName
    If myDialog.ShowDialog(Me) = DialogResult.OK Then
      Dim myCenter As New DataCenter.DataCenter
      Dim myPass As New clsPassword
      myCenter.Proxy = System.Net.WebProxy.GetDefaultProxy()
      With myDialog.ClsMailboxManager1
        Dim myReply As String = myCenter.Mailbox_Pipeline_Save(myPass.Tergo("Pipeline_Save"), .Post_Office_Name, .Mailbox_Number, .Mailbox_Password, _
                                                               myDialog.txtPipelineName.TextBox.Text, myDialog.txtComments.TextBox.Text, myWindow.Pipeline.xmlString())
        If InStr(myReply, "not successful") > 0 Then
          MessageBox.Show(myReply, "Mailbox Save...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
          MessageBox.Show(myWindow.Pipeline.WindowName & " has been saved in mailbox " & .Mailbox_Number.ToString & ".", "Mailbox Save...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
      End With
    End If
    myDialog.Dispose()

  End Sub

#End Region

#Region " Filters "

  ''' <summary>
  ''' Applies the filters (search text, status, dates) to every pipeline window and redraws it.
  ''' </summary>
  Friend Sub Refresh_All_Child_Windows()

    For Each myChild As Form In MdiChildren
      If TypeOf myChild Is formPipeline Then Refresh_Child_Window(CType(myChild, formPipeline))
    Next

  End Sub

  Private Sub Refresh_Child_Window(ByVal theWindow As formPipeline)

    Dim i As Integer
    Dim mySearch As String = Search.TextBox.Text

    With theWindow.Pipeline
      If Not theWindow.Filter_Ignore Then
        If mySearch.Length > 0 Then
          .Visibility_Of_All(False)
          For i = 0 To 19
            If globalSettings.FieldFilter(i) Then .Visibility_By_Text_In_Field(mySearch, i + 1)
          Next i
        Else
          .Visibility_Of_All(True)
        End If
        If Not chkStatusUnknown.Checked Then .Visibility_By_Status(OpportunityState.Unknown, False)
        If Not chkStatusEngaged.Checked Then .Visibility_By_Status(OpportunityState.Engaged, False)
        If Not chkStatusContract.Checked Then .Visibility_By_Status(OpportunityState.Contract, False)
        If Not chkStatusWon.Checked Then .Visibility_By_Status(OpportunityState.Won, False)
        If Not chkStatusLost.Checked Then .Visibility_By_Status(OpportunityState.Lost, False)
        If Not chkStatusPostponed.Checked Then .Visibility_By_Status(OpportunityState.Postponed, False)
        Select Case globalSettings.Filter_Which_Date
          Case "Order", "Booking"
            .Visibility_By_Booking_Dates(dateBegin.Value.Date, dateEnd.Value.Date)
          Case "Created"
            .Visibility_By_Creation_Dates(dateBegin.Value.Date, dateEnd.Value.Date)
          Case "Modified"
            .Visibility_By_Modified_Dates(dateBegin.Value.Date, dateEnd.Value.Date)
          Case "Closed"
            .Visibility_By_Closed_Dates(dateBegin.Value.Date, dateEnd.Value.Date)
          Case "Overdue"
            .Visibility_By_OverDue()
        End Select
      End If
    End With
    globalSetUpNavigation(theWindow.Navigator)
    theWindow.RefreshWindow()

  End Sub

  Friend Sub SetStatusCheckboxes(ByVal theUnknown As Boolean, ByVal theEngaged As Boolean, ByVal theContract As Boolean, _
                                 ByVal theWon As Boolean, ByVal theLost As Boolean, ByVal thePostponed As Boolean)

    IgnoreStatusChecks = True
    chkStatusUnknown.Checked = theUnknown
    chkStatusEngaged.Checked = theEngaged
    chkStatusContract.Checked = theContract
    chkStatusWon.Checked = theWon
    chkStatusLost.Checked = theLost
    chkStatusPostponed.Checked = thePostponed
    IgnoreStatusChecks = False

  End Sub

  ''' <summary>
  ''' Shows the search text on the field filter's bar and keeps it for the next start.
  ''' </summary>
  Friend Sub panelUpdate()

    globalSettings.FieldFilter_Text = Search.TextBox.Text
    If Search.TextBox.TextLength > 0 Then
      rib_Filter_Fields.Text = "Filter By Fields: " & Search.TextBox.Text
    Else
      rib_Filter_Fields.Text = "Filter By Fields"
    End If

  End Sub

#End Region

#Region " Opportunity actions "

  ''' <summary>
  ''' Hands an action on the selected opportunities to the active pipeline window.
  ''' </summary>
  Friend Sub OpportunityAction(ByVal theAction As String, ByVal theValue As String)

    Dim myWindow As formPipeline = ActivePipelineWindow()
    If myWindow Is Nothing Then Return

    Select Case theAction
      Case "New"
        myWindow.OpportunityNew()
      Case "Edit"
        myWindow.OpportunityEdit()
      Case "Delete"
        myWindow.OpportunityDelete()
      Case "Archive"
        myWindow.OpportunityArchive()
      Case "Cut", "Cut Opportunity"
        myWindow.OpportunityCut()
      Case "Copy", "Copy Opportunity"
        myWindow.OpportunityCopy()
      Case "Paste"
        myWindow.OpportunityPaste()
      Case "Show_All"
        myWindow.Show_All()
      Case "Show_Selected"
        myWindow.Show_Selected(True)
      Case "Hide_Selected"
        myWindow.Show_Selected(False)
      Case "Email"
        myWindow.Opportunity_EmailGroup(False)
      Case "Email Bcc"
        myWindow.Opportunity_EmailGroup(True)
      Case "GroupEmail_Journal"
        myWindow.OpportunityEmailGroup_Journal(False)
      Case "GroupEmailBcc_Journal"
        myWindow.OpportunityEmailGroup_Journal(True)
      Case "MailMerge"
        myWindow.Opportunity_MailMerge_Contacts(False)
      Case "MailMerge_Save"
        myWindow.Opportunity_MailMerge_Contacts(True)
      Case "Field_Update"
        myWindow.Group_Update_Field(cbo_Action_Field_List.SelectedIndex + 1, theValue)
      Case "Feature_Update"
        myWindow.Group_Update_Field20(theValue)
      Case "Status_Update"
        myWindow.Group_Update_Status(theValue)
      Case "Watch_Update"
        myWindow.Group_Update_Watch(theValue)
      Case "Sales Owner"
        myWindow.Group_Update_Sales_Owner(theValue)
      Case "Update_Journal"
        myWindow.Group_Update_Journal(theValue)
      Case "Timeline"
        myWindow.Timeline()
    End Select

  End Sub

  Private Sub OpportunityButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_Opp_New.Click, rbtn_Opp_Edit.Click, rbtn_Opp_Delete.Click, rbtn_Opp_Archive.Click, _
              rbtn_Action_Opp_Delete.Click, rbtn_Action_Opp_Archive.Click

    If sender Is rbtn_Opp_New Then
      OpportunityAction("New", "")
    ElseIf sender Is rbtn_Opp_Edit Then
      OpportunityAction("Edit", "")
    ElseIf sender Is rbtn_Opp_Delete OrElse sender Is rbtn_Action_Opp_Delete Then
      OpportunityAction("Delete", "")
    Else
      OpportunityAction("Archive", "")
    End If

  End Sub

#End Region

#Region " Categories, templates, columns, options "

  Private Sub Category_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_Opp_Cat_Dashboard.Click, rbtn_Tools_Cat_Dashboard.Click, rbtn_Opp_Cat_Pipeline.Click, rbtn_Tools_Cat_Pipeline.Click, _
              rbtn_Opp_Cat_Sales.Click, rbtn_Tools_Cat_Sales.Click, rbtn_Opp_Cat_BookingMonth.Click, rbtn_Tools_Cat_Month.Click, _
              rbtn_Tools_Cat_Week.Click, rbtn_Tools_Cat_Quarter.Click, rbtn_Tools_Cat_Status.Click, _
              rbtn_Opp_Cat_Stage.Click, rbtn_Tools_Cat_Stage.Click, rbtn_Opp_Cat_Probability.Click, rbtn_Tools_Cat_Probability.Click

    Dim myGroup As Integer

    ' -1 is the Dashboard, 0 the Pipeline, any other number the label of the category.
    If sender Is rbtn_Opp_Cat_Dashboard OrElse sender Is rbtn_Tools_Cat_Dashboard Then
      myGroup = -1
    ElseIf sender Is rbtn_Opp_Cat_Pipeline OrElse sender Is rbtn_Tools_Cat_Pipeline Then
      myGroup = 0
    ElseIf sender Is rbtn_Opp_Cat_Sales OrElse sender Is rbtn_Tools_Cat_Sales Then
      myGroup = 36
    ElseIf sender Is rbtn_Tools_Cat_Week Then
      myGroup = 23
    ElseIf sender Is rbtn_Opp_Cat_BookingMonth OrElse sender Is rbtn_Tools_Cat_Month Then
      myGroup = 24
    ElseIf sender Is rbtn_Tools_Cat_Quarter Then
      myGroup = 25
    ElseIf sender Is rbtn_Tools_Cat_Status Then
      myGroup = 55
    ElseIf sender Is rbtn_Opp_Cat_Stage OrElse sender Is rbtn_Tools_Cat_Stage Then
      myGroup = globalLabels.StageIndex
    Else
      myGroup = globalLabels.ProbabilityIndex
    End If

    globalSettings.NavigationGroup_ToggleVisiblity(myGroup)
    globalSettings.SaveSettings()
    Refresh_All_Child_Windows()

  End Sub

  Private Sub Template_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles rbtn_Tools_Template_B2b.Click, rbtn_Tools_Template_B2b_1.Click, rbtn_Tools_Template_B2B_Profit.Click, _
              rbtn_Tools_Template_B2c.Click, rbtn_Tools_Template_B2c_1.Click, rbtn_Tools_Template_RealEstate.Click, _
              rbtn_Tools_Template_RealEstate_1.Click, rbtn_Tools_Template_Consulting.Click, rbtn_Tools_Template_Standard.Click

    Dim myTemplate As String = ""

    If sender Is rbtn_Tools_Template_B2b OrElse sender Is rbtn_Tools_Template_B2b_1 Then
      myTemplate = "B2B"
    ElseIf sender Is rbtn_Tools_Template_B2B_Profit Then
      myTemplate = "B2B Profit"
    ElseIf sender Is rbtn_Tools_Template_B2c OrElse sender Is rbtn_Tools_Template_B2c_1 Then
      myTemplate = "B2C"
    ElseIf sender Is rbtn_Tools_Template_RealEstate OrElse sender Is rbtn_Tools_Template_RealEstate_1 Then
      myTemplate = "Real Estate"
    ElseIf sender Is rbtn_Tools_Template_Consulting Then
      myTemplate = "IT Consulting"
    End If
    Template_Apply(myTemplate)

  End Sub

  ''' <summary>
  ''' Makes a template the one in use: its file becomes template.sos beside the program (none for
  ''' the Standard labels) and the labels, columns and categories start again from it.
  ''' </summary>
  Friend Sub Template_Apply(ByVal theTemplate As String)

    Dim myTarget As String = Path.Combine(Application.StartupPath, myTemplateFilename)

    If theTemplate.Length > 0 Then
      Dim mySource As String = Path.Combine(globalTemplatePath, theTemplate & ".sos")
      If Not File.Exists(mySource) Then
        MessageBox.Show("The template " & mySource & " could not be found.", "Template...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return
      End If
      File.Copy(mySource, myTarget, True)
    ElseIf File.Exists(myTarget) Then
      File.Delete(myTarget)
    End If

    globalSettings.UseCustomTemplate = theTemplate.Length > 0
    globalLabels.Load()
    globalSettings.ColumnReset()
    globalSettings.NavigationSettingsReset()
    globalSettings.SaveSettings()
    Field_List_Fill()
    Refresh_All_Child_Windows()

  End Sub

  Private Sub Categories_LaunchDialog(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles rib_Opp_Categories.LaunchDialog, rib_Tools_Categories.LaunchDialog

    OptionsNavigation()

  End Sub

  Private Sub Columns_LaunchDialog(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles rib_Opp_Columns.LaunchDialog, rib_Tools_Columns.LaunchDialog

    OptionsColumns()

  End Sub

  Friend Sub OptionsNavigation()

    Dim myOptions As New formNavigationOptions
    If myOptions.ShowDialog(Me) = DialogResult.OK Then
      globalSettings.SaveSettings()
      Refresh_All_Child_Windows()
    End If
    myOptions.Dispose()

  End Sub

  Friend Sub OptionsColumns()

    Dim myOptions As New formColumnOptions
    If myOptions.ShowDialog(Me) = DialogResult.OK Then
      globalSettings.SaveSettings()
      Refresh_All_Child_Windows()
    End If
    myOptions.Dispose()

  End Sub

  Private Sub Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Tools_Config_Options.Click

    Dim myOptions As New formOptions
    myOptions.LoadConfig(globalSettings.UserInfo, globalSettings.HistoryKept, globalSettings.HistoryFileName, globalSettings.Show_Alerts)
    If myOptions.ShowDialog(Me) = DialogResult.OK Then
      With myOptions.User
        globalSettings.UserInfo.SalesOwner(.Name, .Company, .SalesOrganization, .Email, .Telephone)
      End With
      globalSettings.HistoryKept = myOptions.CheckBox1.Checked
      globalSettings.HistoryFileName = myOptions.txtHistoryFileName.Text
      globalSettings.FY_Start_Month = myOptions.FY_Month
      globalSettings.FY_Start_Day = myOptions.FY_DayOfMonth
      globalSettings.FY_Start_Of_Year = globalSettings.FY_Year.SetFYStart(myOptions.FY_Month, myOptions.FY_DayOfMonth)
      globalSettings.Show_Alerts = myOptions.chkAlertsAllowed.Checked
      globalSettings.SaveSettings()
      Refresh_All_Child_Windows()
    End If
    myOptions.Dispose()

  End Sub

#End Region

#Region " Dashboard "

  ''' <summary>
  ''' Fills the deal lists of the dashboard bar from the active pipeline.
  ''' </summary>
  Friend Sub DashboardRefresh()

    Dim myWindow As formPipeline = ActivePipelineWindow()
    If mydlistWatched Is Nothing Then DashboardBuild()
    globalPipeline = If(myWindow Is Nothing, New Pipeline, myWindow.Pipeline)

    DashboardList(mydlistWatched, DealList.dealListFillMethod.DashWatched)
    DashboardList(mydlistOverAmt, DealList.dealListFillMethod.DashOverAmount)
    DashboardList(mydlistThisMonth, DealList.dealListFillMethod.DashThisMonth)
    DashboardList(mydlistAdvantage, DealList.dealListFillMethod.DashAdvantage)
    DashboardList(mydlistDisadvantage, DealList.dealListFillMethod.DashDisadvantage)
    DashboardList(mydlistOverdue, DealList.dealListFillMethod.DashOverDue)
    DashboardList(mydlistNoActivity, DealList.dealListFillMethod.DashNoActivity)
    DashboardList(mydlistWon, DealList.dealListFillMethod.DashWon)
    DashboardList(mydlistLost, DealList.dealListFillMethod.DashLost)

  End Sub

  Private Sub DashboardList(ByVal theList As DealList, ByVal theMethod As DealList.dealListFillMethod)

    theList.ListClear()
    theList.List(theMethod)

  End Sub

  ''' <summary>
  ''' Puts the nine deal lists into the dashboard bar, each behind a button that customizes it.
  ''' </summary>
  Private Sub DashboardBuild()

    myBarDashboard = barMgr.Bars("dockDashboard")
    mydlistWatched = DashboardAdd("cmnuWatched", "Watched")
    mydlistOverAmt = DashboardAdd("cmnuOverAmt", "Key deals")
    mydlistThisMonth = DashboardAdd("cmnuThisMonth", "This month")
    mydlistAdvantage = DashboardAdd("cmnuAdvantage", "Advantage")
    mydlistDisadvantage = DashboardAdd("cmnuDisadvantage", "Disadvantage")
    mydlistOverdue = DashboardAdd("cmnuOverdue", "Overdue")
    mydlistNoActivity = DashboardAdd("cmnuNoActivity", "No activity")
    mydlistWon = DashboardAdd("cmnuWon", "Won")
    mydlistLost = DashboardAdd("cmnuLost", "Lost")

  End Sub

  Private Function DashboardAdd(ByVal theName As String, ByVal theText As String) As DealList

    Dim myList As New DealList
    myList.Size = New Size(260, 110)
    myBarDashboard.Items.Add(New ButtonItem(theName, theText))
    myBarDashboard.Items.Add(New ControlContainerItem(theName & "_List", "") With {.Control = myList})
    Return myList

  End Function

  ''' <summary>
  ''' Shows the summary of the deal list behind a dashboard button.
  ''' </summary>
  Friend Sub DashPanelCustomize(ByVal theItem As BaseItem)

    Dim myList As DealList = Nothing
    Select Case theItem.Name
      Case "cmnuWatched" : myList = mydlistWatched
      Case "cmnuOverAmt" : myList = mydlistOverAmt
      Case "cmnuThisMonth" : myList = mydlistThisMonth
      Case "cmnuAdvantage" : myList = mydlistAdvantage
      Case "cmnuDisadvantage" : myList = mydlistDisadvantage
      Case "cmnuOverdue" : myList = mydlistOverdue
      Case "cmnuNoActivity" : myList = mydlistNoActivity
      Case "cmnuWon" : myList = mydlistWon
      Case "cmnuLost" : myList = mydlistLost
    End Select
    If Not myList Is Nothing Then
      MessageBox.Show(myList.Summary, theItem.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End If

  End Sub

#End Region

#Region " Reports "

  ''' <summary>
  ''' Opens the report of a report button for the active pipeline: Reports/group/question.rpt
  ''' beside the program.
  ''' </summary>
  Friend Sub ShowReport(ByVal theItem As BaseItem, ByVal theGroup As String)

    Dim myWindow As formPipeline = ActivePipelineWindow()
    If myWindow Is Nothing Then
      MessageBox.Show("Open a sales pipeline first.", "Reports...", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If

    Dim myReportFile As String = Path.Combine(Path.Combine(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Reports"), theGroup), _
                                              theItem.Text.Replace("?", "").Trim & ".rpt")
    Dim myReport As New formReport
    myReport.Pipeline = myWindow.Pipeline
    myReport.MdiParent = Me
    myReport.Text = theItem.Text
    myReport.Show()
    If Not myReport.InitializeReport(myReportFile) Then
      MessageBox.Show(myReport.ReportErrorMessage, "Reports...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      myReport.Close()
    End If

  End Sub

#End Region

#Region " Help "

  Friend Sub Help_About()

    MessageBox.Show(Application.ProductName & vbCrLf & "Version " & Application.ProductVersion, "About...", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)

  End Sub

  ''' <summary>
  ''' Shows the state of the licence and the days left of the trial, and takes a licence key,
  ''' which is accepted only when Licenser.ValidateKey (and with it the registration service)
  ''' confirms it.
  ''' </summary>
  Friend Shared Function Help_License() As Boolean

    Dim myLicense As Licenser = globalSettings.License
    Dim myPrompt As String = "Licence: " & myLicense.State.ToString & vbCrLf
    If myLicense.State <> Licenser.LicenseStatus.Licensed Then
      myPrompt &= "Trial time left: " & myLicense.EvalDaysHoursMinutesLeft() & vbCrLf & vbCrLf & "Enter your licence key:"
    End If

    Dim myKey As String = InputBox(myPrompt, "Licence...").Trim
    If myKey.Length = 0 Then Return False

    If Not myLicense.ValidateKey(myKey) Then
      MessageBox.Show(myLicense.ValidateKeyErrrorMessage, "Licence...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Return False
    End If

    myLicense.Key = myKey
    myLicense.Unique_ID = myLicense.Generate_Unique_ID()
    myLicense.State = Licenser.LicenseStatus.Licensed
    globalSettings.SaveSettings()
    Return True

  End Function

#End Region

End Class
