Imports PureComponents.Navigator

''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
''''''''''''''''''''''''''''''' Class used to build/display the generated reports '''''''''''''''''''''''''''''''''''''''''''''
''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
Public Class formReport
    Inherits formMDIMaster

    Public Event sendStatus(ByVal mystatus As Status) 'let our parent take action when this event is called

    Dim myError As Boolean = False 'is an error present
    Dim myErrorMessage As String = "" 'Error message

#Region " Declarations "

    Friend myReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument 'our report
    Friend myXMLdataset As New datasetReport 'our dataset
    Private myReportName As String = "" 'name of our report
    Private NavMouseOverGroup As String = "" 'when mouse over, name of current group
    Private WithEvents myPageViewTabs As TabControl 'tabs of the report viewer's page view

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''' Returns True to indicate been an error''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public ReadOnly Property ReportError() As Boolean
        Get
            Return myError
        End Get
    End Property

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''' Returns the name of the error ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public ReadOnly Property ReportErrorMessage() As String
        Get
            Return myErrorMessage
        End Get
    End Property

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        iAmPipelineWindow = False
        ' A report window starts with no opportunity selected.
        myStatus.OppSelected = 0

    End Sub

#End Region

#Region " Routines/Subs "

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''' Update and Refresh the report, it is assumed that data is updated already '''''''''''''''''''
    ''''''''''''''''''''''''''''''''                    May be executed several times                 ''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub RefreshReport()

        Dim mypageView As Object 'needed to get to the underlying group structure
        Dim myPageViewItems As Object 'needed to get to the underlying group structure

        ' The cursor is reset after the Try, so it is restored even when the refresh fails.
        Cursor = Cursors.WaitCursor 'set cursor to wait

        Try

            ' Sent to pipeline2DataSet to choose the grouping of the data.
            Dim NavString As String = "None" 'this is default nav group if not configured in report(s)

            ' Fixed reports hide the navigator, so they get the default "None" grouping.
            If Navigator.Visible = True Then ' We are working with a variable groups report so get the groups
                NavString = Navigator.SelectedGroup.Text 'save the text of the nav group
            End If

            'Get current data into a typed dataset (without any sub-totals since Crystal figures those out for us)
            myXMLdataset = Pipeline.pipeline2DataSet(NavString, True) 'convert our pipeline to our typed dataset

            'Give the crystal report some strings that are a flat file extraction
            Try
                ' XO(0) is the single flat row of report strings. If there is no row, or no group
                ' is selected, the exception is swallowed and the report shows without these
                ' strings.
                myXMLdataset.XO(0).ReportName = common.globalReportName2Question(myReportName, True)
                myXMLdataset.XO(0).GroupedByString = Navigator.SelectedGroup.Text
            Catch ex As Exception
                'do nothing if something failed, not a fatal error
            End Try

            'Load data in crystal report and display
            myReport.SetDataSource(myXMLdataset)
            cr2.ReportSource = myReport
            ' The zoom is set again on each refresh, so every grouping opens at 100%.
            cr2.Zoom(1) 'zoom to 100%
            cr2.RefreshReport()
            Display()

            'Get a pointer to the CR sheets (tabs)
            For Each mypageView In cr2.Controls
                ' Look for the TabControl inside the viewer's PageView. Assigning it to the
                ' WithEvents field wires up myPageViewTabs_ControlAdded, which relabels new tabs.
                ' If more than one is found, the last one wins.
                If TypeOf mypageView Is CrystalDecisions.Windows.Forms.PageView Then
                    For Each myPageViewItems In mypageView.controls
                        If TypeOf myPageViewItems Is TabControl Then
                            myPageViewTabs = myPageViewItems
                        End If
                    Next
                End If
            Next

        Catch ex As Exception
            'do nothing if there is a problem....
        End Try

        'manage the UI (Panel and Nav) for the selected Nav Group
        If Not Navigator.SelectedGroup Is Nothing Then
            ' Runs outside the Try, so the panel is updated even when loading the report failed.
            ' The style must run before the summary because the summary writes into Controls(0),
            ' (1) and (2), which are only created here.
            NavGroupPanelStyle(Navigator.SelectedGroup)
            NavGroupSummary(Navigator.SelectedGroup)
        End If

        menuManagerReport()

        Cursor = Cursors.Default

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''' Manage the functional state of the menu '''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''' Note: menu will only be shown if nav will be shown ''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub menuManagerReport()

        ' If there is only one Nav Group then do not allow user to hide it
        If Navigator.Groups.Count <= 1 Then
            ' With one group or none, Hide is disabled, so hiding can never empty the navigator.
            cmnuNavHide.Enabled = False
        Else
            cmnuNavHide.Enabled = True
        End If

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''' Designate the Nav Group Panel '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''' (only built once per group) ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub NavGroupPanelStyle(ByRef theGroup As Group)

        ' A panel is built only once per group. Its three labels are added in the order 0, 1, 2,
        ' and NavGroupSummary addresses them by that position.
        If Not theGroup.Panel Is Nothing Then Exit Sub 'exit routine if the panel has already been added

        Cursor = Cursors.WaitCursor

        Dim mylabel1 As Label ' First Label
        Dim mylabel2 As Label 'second label
        Dim mylabel3 As Label 'third label
        Dim myGroupStyle As GroupStyle 'Group Style
        Dim myGroupPanel As New GroupPanel ' Our panel

        ' A height of 48 fits the three labels placed at y = 2, 18 and 32.
        myGroupPanel.Height = 48
        theGroup.Panel = myGroupPanel

        myGroupStyle = theGroup.GetGroupStyle
        theGroup.Panel.ForeColor = myGroupStyle.SelectedForeColor
        theGroup.Panel.BackFadeColor = myGroupStyle.SelectedBackFadeColor
        theGroup.Panel.BackColor = myGroupStyle.SelectedBackColor
        theGroup.Panel.FillStyle = Navigator.Style.FillStyle

        mylabel1 = New Label
        mylabel1.Location = New System.Drawing.Point(18, 2)
        mylabel1.AutoSize = True
        mylabel1.TextAlign = ContentAlignment.MiddleCenter
        mylabel1.BackColor = Color.Transparent
        mylabel1.Font = common.globalFontBold
        mylabel1.ForeColor = common.globalFontBoldColor

        mylabel2 = New Label
        mylabel2.Location = New System.Drawing.Point(18, 18)
        mylabel2.AutoSize = True
        mylabel2.TextAlign = ContentAlignment.MiddleCenter
        mylabel2.BackColor = Color.Transparent
        mylabel2.Font = common.globalFontNormal
        mylabel2.ForeColor = common.globalFontNormalColor

        mylabel3 = New Label
        mylabel3.Location = New System.Drawing.Point(18, 32)
        mylabel3.AutoSize = True
        mylabel3.TextAlign = ContentAlignment.MiddleCenter
        mylabel3.BackColor = Color.Transparent
        mylabel3.Font = common.globalFontNormal
        mylabel3.ForeColor = common.globalFontNormalColor

        'put label in panel
        theGroup.Panel.Controls.Add(mylabel1)
        theGroup.Panel.Controls.Add(mylabel2)
        theGroup.Panel.Controls.Add(mylabel3)

        Cursor = Cursors.Default

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''' Designate the Nav Group Data summary in the panel ''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''' (always called) ''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub NavGroupSummary(ByRef theGroup As Group)

        Cursor = Cursors.WaitCursor

        'Put Labels in the panel Items
        theGroup.Panel.Controls(0).Text = common.globalReportName2Question(myReportName, True)
        ' Revenue is recomputed on every call because the dataset changes with the selected
        ' grouping.
        theGroup.Panel.Controls(1).Text = "Revenue is " & FormatCurrency(Pipeline(common.globalLabels.AmountIndex, common.globalLabels.QuantityIndex, common.globalLabels.DiscountIndex))

        Dim opmessage1 As String = "There are " 'init message
        Dim opmessage2 As String = " opportunities" ' init message
        Dim oppcount As Integer = Pipeline.Opportunities.Count 'get count of opportunities 
        ' Only a count of exactly 1 is singular, so 0 reads "There are 0 opportunities".
        If oppcount = 1 Then 'check if only one....
            opmessage1 = "There is "
            opmessage2 = " opportunity"
        End If
        theGroup.Panel.Controls(2).Text = opmessage1 & Pipeline.Opportunities.Count.ToString & opmessage2

        Cursor = Cursors.Default

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''' Init the report '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''' Must have a primary Data Pipeline in place '''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''' Must provide a page label for TABS or GROUPS '''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function InitializeReport(ByVal theReportPath_and_Name As String) As Boolean


        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor 'Set to the Wait Cursor

        myStatus.WindowOpen = True
        myStatus.OppSelected = 0
        ' Raised before any check, so the parent sees the window as open even when this function
        ' returns False.
        RaiseEvent sendStatus(myStatus) 'tell our parent that we are open for business

        ' Without a pipeline there is no data to fill the report, so it is not opened at all.
        If Pipeline Is Nothing Then
            myError = True
            myErrorMessage = "No sales pipeline is available for this report."
            Return False ' this error cannot be fixed during this session so do not try to open
        End If

        Dim ReturnMe As Boolean = True

        myReportName = theReportPath_and_Name

        'if the report file can't be found then return and show next requester
        If System.IO.File.Exists(myReportName) = False Then
            myError = True
            myErrorMessage = "Could not find the report " & myReportName
            Return False
        End If

        'Try to load the report, if it fails then remember the error
        Try
            myReport.Load(myReportName)

            Dim rptNumber As String = "variable" 'asume the groups will be variable
            Dim rptObject As CrystalDecisions.CrystalReports.Engine.TextObject 'object variable

            ' Set up the navigator and add variable navigators
            Try
                ' The text object named TextSequence in the report decides the navigation: "fixed"
                ' hides the navigator, "variable" uses the user's configured groupings, and
                ' anything else is read as a comma list of label indexes, such as "3,5,7". If the
                ' object is missing, the error is swallowed and the navigator keeps the groups it
                ' already has.
                rptObject = CType(myReport.ReportDefinition.ReportObjects("TextSequence"), CrystalDecisions.CrystalReports.Engine.TextObject)
                ' Lowercased so that "Fixed" or "VARIABLE" in the report still match the cases
                ' below.
                rptNumber = rptObject.Text.ToLower 'set rptNumber with object's caption
                'Use the text of the object to get our variable outline numbers (if present)
                Select Case rptNumber
                    Case "fixed" 'No tabs needed for this report"
                        Navigator.Visible = False
                    Case "variable"
                        common.globalSetUpNavigation(Navigator) 'show whatever navigator the User is configured for
                    Case Else
                        SetUpNavigation(rptNumber) 'use the text of the object to get our outline numbers
                End Select
            Catch ex As Exception
                'Do nothing, we are simply continuing if this bombs....
            End Try

        Catch ex As Exception
            ' A load failure leaves ReturnMe False, so RefreshReport is skipped and the caller
            ' reads ReportErrorMessage.
            myError = True
            myErrorMessage = ex.Message
            ReturnMe = False
        End Try

        Try
            If Navigator.Visible = True Then
                If common.globalSettings.NavigationDashboard And Navigator.Groups.Count > 1 Then Navigator.Groups.RemoveAt(0) 'this accomidates for the Dashboard grouping
                If Navigator.Groups.Count > 0 Then
                    ' The Dashboard group at index 0 is dropped before the first group left is
                    ' selected. The Dashboard group is kept when it is the only group.
                    Navigator.SelectedGroup = Navigator.Groups(0)
                End If
            End If
        Catch ex As Exception
            'Do nothing....
        End Try

        Cursor = Cursors.Default

        If ReturnMe = True Then RefreshReport()

        Return ReturnMe

    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''' Manage the Navigator Tabs ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''' Take the value of internal estimate ''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''' numbers and make them into tabs''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Sub SetUpNavigation(ByVal theNumberString As String)

        Dim myArrayOfNumbers() As String 'create the array
        myArrayOfNumbers = Split(theNumberString, ",") 'get array of numbers

        'get out if there is nothing
        If myArrayOfNumbers.Length = 0 Then Exit Sub

        'check, is the first entry numeric, if it is not numeric, then exit
        Dim ChkIsNumeric As Boolean = False
        Dim myLoop As Integer
        ' Only the first entry is tested, because both branches exit on the first pass. Later
        ' non-numeric entries are skipped at the Add step, so "2,x,5" yields groups for labels 2
        ' and 5.
        For myLoop = 0 To myArrayOfNumbers.Length - 1
            If IsNumeric(myArrayOfNumbers(myLoop)) = False Then
                Exit For
            Else
                ChkIsNumeric = True
                Exit For
            End If
        Next
        If ChkIsNumeric = False Then
            Exit Sub
        End If

        'Remove existing groups
        Dim myGroup As Group 'group pointer
        ' Panels are detached before the groups are cleared. The new groups start with no panel
        ' and get one from NavGroupPanelStyle on the next refresh.
        Dim myGroupEnum As GroupEnumerator = Navigator.Groups.GetEnumerator()
        While myGroupEnum.MoveNext
            myGroup = myGroupEnum.Current
            myGroup.RemovePanel()
        End While
        Navigator.Groups.Clear()

        'If Global Setting "Pipeline" then add "Pipeline"
        If common.globalSettings.NavigationPipeline Then
            ' Added before the numbered groups, so Pipeline always sits at index 0 when it is
            ' enabled.
            myGroup = Navigator.Groups.Add("Pipeline")
        End If

        'Add a group for each tab we have
        Dim thisNumberAsString As String
        Dim theNumber As Integer
        Dim thisTextString As String
        Dim myLoop1 As Integer

        ' Now, Set the Navigator Tabs
        For myLoop1 = 0 To myArrayOfNumbers.Length - 1
            thisNumberAsString = myArrayOfNumbers(myLoop1)
            'Get the text for the number on the list
            If IsNumeric(thisNumberAsString) = True Then 'A valid number takes up a record so continue
                ' CInt rounds numeric text, so "2.6" becomes label 3.
                theNumber = CInt(thisNumberAsString) 'convert number string to an integer
                thisTextString = common.globalLabels.Label(theNumber) 'Get the report's label for this field
                myGroup = Navigator.Groups.Add(thisTextString)
                ' See if this was the clicked on grouping
                If thisTextString = common.globalSettings.NavigationSelectedGroup Then
                    myGroup.IsSelected = True
                End If
            End If
        Next myLoop1

    End Sub


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''' Set the Nav Group Icon ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''' Note: 0 = Pipeline  '''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''-1 = Dashboard '''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub NavGroupIcon(ByVal theIndex As Integer, ByRef theGroup As Group, ByVal theImgList As ImageList)

        ' Icon mapping: 0 (Pipeline) uses image 0, -1 (Dashboard) uses image 1, and field n uses
        ' image n + 1, so field 1 uses image 2.
        If theIndex = 0 Then 'Pipeline
            theGroup.ImageIndex = 0
            Exit Sub
        End If

        If theIndex = -1 Then 'Dashboard
            theGroup.ImageIndex = 1
            Exit Sub
        End If

        'Other fields must come from the Image List
        If theIndex <= theImgList.Images.Count Then
            theGroup.ImageIndex = theIndex + 1
        End If

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''' Set the Report Label = Field Label ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''' use when designing reports. ONLY when addressing one label at a time 'If error then do nothing '''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub SetRptLabel(ByVal theLabel As String, ByVal theIndex As Integer)
        Dim myObject As CrystalDecisions.CrystalReports.Engine.TextObject
        'Put pipeline or data array label into report
        Try 'Try to define and set it
            'First we widen our label space to its maximum so our label can fit
            myReport.ReportDefinition.ReportObjects(theLabel).Width = 6000
            'Declare the object 
            myObject = myReport.ReportDefinition.ReportObjects(theLabel)
            'Set the object's caption
            myObject.Text = common.globalLabels.Label(theIndex)
        Catch
            'We do nothing and just keep going if it fails
        End Try
        'Destroy our object pointer variables
        myObject = Nothing
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''' Primary Pipeline sort criteria'''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''' This table was constructed based on analyzing Crystal 8.5 navigator ''''''''''''''''''''''''''''''''''''''
    '''''''''  groups. These values may change in different patches or releases from Crystal ''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function LookUpReportFieldIndex(ByVal theNavigatorGroupName As String) As Integer
        ' Find the corresponding index value for this index label in the pipeline
        Dim F As Integer = common.globalLabels.IndexFromLabel(theNavigatorGroupName)
        ' Must increment F so that OurIndex >= 2 b/c RevenueOpt1 = 1, RevenueOpt2 = 2, and these already occupy the first two bindings
        LookUpReportFieldIndex = F + 2
    End Function

#End Region

#Region " Navigator Events"

    Private Sub Navigator1_AfterGroupExpand(ByVal oGroup As Group) Handles Navigator.AfterGroupExpand

        ' Refresh the report when group changes
        RefreshReport()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''' When mouse hovers over a group button then change the text of mnuNavHide '''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Navigator1_GroupMouseEnter(ByVal oGroup As Group) Handles Navigator.GroupMouseEnter

        ' The hovered group's text is remembered because the context menu click does not say which
        ' group it was opened on. It stays empty until the first hover, which makes the Hide
        ' command a no-op.
        NavMouseOverGroup = oGroup.Text
        cmnuNavHide.Text = "Hide " & oGroup.Text

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''' Handle the hide option via right mouse menu click''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''' (uses NavMouseOverGroup) '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub cmnuNavHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuNavHide.Click

        'First of all, If mouse is not on a nav button then get out of here
        Dim mytext As String = NavMouseOverGroup 'get the text of the Navigator Group we are dealing with
        If mytext.Length = 0 Then Exit Sub

        ' Handle cases where literal navigation groups are clicked on
        If mytext = "Dashboard" Then
            common.globalSettings.NavigationDashboard = False
        End If
        If mytext = "Pipeline" Then
            common.globalSettings.NavigationPipeline = False
        End If

        'Other fields must come from the labels
        Dim myLabelIndex As Integer = common.globalNavigationIndex(mytext)
        common.globalSettings.NavigationVisible(myLabelIndex) = False

        ' The settings are saved first, then the navigator is rebuilt from them. The menu state is
        ' then recomputed because the group count may have dropped to one.
        common.globalSettings.SaveSettings()
        common.globalSetUpNavigation(Navigator)
        menuManagerReport()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''' Handle the edit options via right mouse menu click''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub mnuNavOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNavOptions.Click

        Dim opt As New formNavigationOptions

        opt.ShowDialog()

        ' The navigator is rebuilt whether the dialog was accepted or cancelled. A form shown with
        ' ShowDialog is not disposed on close, so it is disposed explicitly afterwards.
        common.globalSetUpNavigation(Navigator)

        opt.Dispose()

        menuManagerReport()

    End Sub

#End Region

#Region " Form Events"

    Private Sub formReport_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        ' The status is re-sent on activation so the parent reflects this window's state.
        RaiseEvent sendStatus(myStatus)
    End Sub

    Private Sub formReport_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Pipeline = Nothing 'restore the full pipeline

        'Clean ourselves up a bit
        myXMLdataset.Dispose()

        myReport.Dispose()

        cr2.Dispose()

    End Sub

    Private Sub formReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cr2.Zoom(1) 'Set to 100% Zoom
    End Sub

    Private Sub myPageViewTabs_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles myPageViewTabs.ControlAdded
        'Get the tab text and convert it
        If myPageViewTabs.TabPages.Count > 1 Then ' sometimes this is 1 anyways and we do not want to update it....
            Dim myTabText As String = myPageViewTabs.TabPages(myPageViewTabs.TabPages.Count - 1).Text
            myPageViewTabs.TabPages(myPageViewTabs.TabPages.Count - 1).Text = Sort2String(myTabText)
        End If
    End Sub

    ''' <summary>
    ''' Maps a group's sort string to its display label through the SO table. The first match wins,
    ''' and the text is returned unchanged when no row matches.
    ''' </summary>
    Private Function Sort2String(ByVal theSortdata As String) As String
        Dim myReturnString As String = theSortdata 'init return variable with text passed
        Dim myRow As datasetReport.SORow
        For Each myRow In myXMLdataset.SO.Rows
            If myRow.GroupSortString = theSortdata Then
                myReturnString = myRow.GroupLabelString
                Exit For
            End If
        Next
        Return myReturnString
    End Function

#End Region

End Class
