Imports System.ComponentModel
Imports System.IO
Imports OpenNETCF.Desktop.Communication

Public Class formPPCDialog
    Inherits System.Windows.Forms.Form

#Region "My Variables"
    Private Enum ppcFolders
        MyDocuments = 0
        Personal
        Business
        Templates
    End Enum

    'Store the filenames & paths that we are going to copy
    Friend myFileNames() As String
    'Store the filenames that we just finished copying
    Friend mySavedAsNames() As String
    'The source of the file --> Pocket PC
    Friend mySource() As String
    'The pathname and extension that we are searching for
    Dim myPathname As String = "My Documents\"

    Private WithEvents myRAPI As New RAPI
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns Nothing until Open has been pressed.
    ''' </summary>
    Public ReadOnly Property FileNames() As Array
        'Property to return array of the files selected
        Get
            If Not (myFileNames Is Nothing) Then
                FileNames = myFileNames
            End If
        End Get
    End Property
    Public ReadOnly Property SavedFileNames() As Array
        'Property to return array any files actually copied
        Get
            If Not (mySavedAsNames Is Nothing) Then
                SavedFileNames = mySavedAsNames
            End If
        End Get
    End Property
    Public ReadOnly Property Source() As Array
        'Property to return array of the files source
        Get
            If Not (mySource Is Nothing) Then
                Source = mySource
            End If
        End Get
    End Property

#End Region

#Region "Subs"
    Private Sub Connect()
        'Looks for Handheld devices connected via usb or serial cradle
        Try
            ' An exception from DevicePresent is treated the same as no device, so the form stays
            ' usable without a handheld.
            If myRAPI.DevicePresent = False Then
                listPPCItems.Items.Clear()
                explore_Status.Text = "Not Connected"
                explorePocketPC.Expanded = False
                Exit Sub
            End If
        Catch ex As Exception
            listPPCItems.Items.Clear()
            explore_Status.Text = "Not Connected"
            explorePocketPC.Expanded = False
            Exit Sub
        End Try

        Try
            myRAPI.Connect(True, 10)
            ExplorerBar1.Enabled = True
            explore_Status.Text = "Connected"
            explorePocketPC.Expanded = True
            lblDirectory.Text = myPathname
            ListFolders(ppcFolders.MyDocuments)
            ' The timer is stopped only after connecting and listing succeed. If either throws,
            ' polling goes on and the next tick tries again.
            Timer1.Stop()
        Catch ex As Exception
            listPPCItems.Items.Clear()
            explore_Status.Text = "Not Connected"
            explorePocketPC.Expanded = False
            lblDirectory.Text = "No Directory Selected"
        End Try
    End Sub
    Private Sub DeviceDisconnected()
        'Something happened which breaks connection to Handheld device
        explore_Status.Text = "Not Connected"
        explorePocketPC.Expanded = False
        listPPCItems.Items.Clear()
        ExplorerBar1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    Private Sub ListFolders(ByVal theFolder As ppcFolders)
        'List XML files from a particular directory or sub-folders of current directory
        If myRAPI.Connected = False Then
            DeviceDisconnected()
            Exit Sub
        End If

        Dim i As Integer
        Dim myDir As FileList = Nothing
        Dim theDirectory As String = ""

        'Which folder did we choose to view
        Select Case theFolder
            Case ppcFolders.MyDocuments
                'We get all XML files from the main library
                myDir = myRAPI.EnumFiles("My Documents\*.xml")
                theDirectory = "My Documents\"
            Case ppcFolders.Personal
                'We get all XML files from a sub-folder library
                myDir = myRAPI.EnumFiles("My Documents\Personal\*.xml")
                theDirectory = "My Documents\Personal\"
            Case ppcFolders.Business
                'We get all XML files from a sub-folder library
                myDir = myRAPI.EnumFiles("My Documents\Business\*.xml")
                theDirectory = "My Documents\Business\"
            Case ppcFolders.Templates
                'We get all XML files from a sub-folder library
                myDir = myRAPI.EnumFiles("My Documents\Templates\*.xml")
                theDirectory = "My Documents\Templates\"
        End Select

        lblDirectory.Text = theDirectory

        Dim i2 As ListViewItem

        listPPCItems.Items.Clear()

        'If we found a library Is there anything in it
        If myDir Is Nothing Then Exit Sub

        For i = 0 To myDir.Count - 1
            With myDir
                i2 = listPPCItems.Items.Add(.Item(i).FileName)
                i2.ImageIndex = 0
                i2.SubItems.Add(.Item(i).FileSize.ToString)
                i2.SubItems.Add(Format(.Item(i).CreateTime, "f"))
                ' Tag keeps the full device path, e.g. "My Documents\Business\" plus the file
                ' name. The Open button copies from this path.
                i2.Tag = theDirectory & .Item(i).FileName
                i2.ImageIndex = 6
            End With
        Next
    End Sub
    Private Sub ListItemClicked()
        'File Type was selected in list --> Enable/Disable appropriate info for user
        MyBase.Cursor = Cursors.WaitCursor
        TXTFileNameBox.Text = ""
        TXTFileNameBox.Enabled = True
        btnOpen.Enabled = False
        If listPPCItems.CheckedItems.Count > 0 Then
            ' One checked file shows its name. Several show a count, e.g. "3 attachments are
            ' selected", and lock the box.
            If listPPCItems.CheckedItems.Count = 1 Then
                TXTFileNameBox.Text = listPPCItems.CheckedItems.Item(0).Text
                btnOpen.Enabled = True
            ElseIf listPPCItems.CheckedItems.Count > 1 Then
                TXTFileNameBox.Text = listPPCItems.CheckedItems.Count.ToString & " attachments are selected"
                TXTFileNameBox.Enabled = False
                btnOpen.Enabled = True
            End If
        End If
        MyBase.Cursor = Cursors.Default
    End Sub
#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Form B"

    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' The three arrays share one index per checked item, in CheckedItems order. With nothing
        ' checked, Count - 1 is -1 and all three are empty.
        ReDim myFileNames(listPPCItems.CheckedItems.Count - 1)
        ReDim mySavedAsNames(listPPCItems.CheckedItems.Count - 1)
        ReDim mySource(listPPCItems.CheckedItems.Count - 1)

        'Copy each checked file from the PPC directory to a temporary file on the PC
        'We will store this information into our myFileNames array
        Dim x As Integer
        Dim strFileName As String
        Dim myTempNames As New Collection
        Try
            For x = 0 To listPPCItems.CheckedItems.Count - 1
                'Use the directory path as file as a tag
                myFileNames(x) = listPPCItems.CheckedItems.Item(x).Tag
                strFileName = Path.GetTempFileName
                myTempNames.Add(strFileName)
                ' Example: a temp path ending in "tmp3F.tmp" becomes "tmp3F.xml", and the device file
                ' is copied to that .xml path.
                mySavedAsNames(x) = strFileName.Replace(".tmp", ".xml")
                'Create a file on the PC
                myRAPI.CopyFileFromDevice(mySavedAsNames(x), listPPCItems.CheckedItems.Item(x).Tag)
                ' FileNames ends up holding the name shown in the list. The device path stays in the
                ' item's Tag, which is the copy source.
                myFileNames(x) = listPPCItems.CheckedItems.Item(x).Text
                mySource(x) = "Pocket PC: " & listPPCItems.CheckedItems.Item(x).Text
            Next
        Catch ex As Exception
            For Each strSaved As String In mySavedAsNames
                If Not (strSaved Is Nothing) AndAlso IO.File.Exists(strSaved) Then common.globalSafeDelete(strSaved)
            Next
            myFileNames = Nothing
            mySavedAsNames = Nothing
            mySource = Nothing
            MessageBox.Show(ex.Message, Me.Text)
            Exit Sub
        Finally
            For Each strTemp As String In myTempNames
                common.globalSafeDelete(strTemp)
            Next
        End Try
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub QuitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Do not copy any files --> Exit Form
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub formOutlookDialog_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The timer is stopped before the RAPI object is disposed, so a tick cannot call Connect
        ' on it.
        Timer1.Stop()
        Timer1.Enabled = False

        myRAPI.Disconnect()
        myRAPI.Dispose()

        ' Temporary copies are deleted only when the dialog ends as Cancel. On OK the caller takes
        ' the files in SavedFileNames and must remove them itself.
        If Not (mySavedAsNames Is Nothing) AndAlso (mySavedAsNames.Length > 0 And Me.DialogResult = Windows.Forms.DialogResult.Cancel) Then
            For i As Integer = 0 To mySavedAsNames.Length - 1
                If IO.File.Exists(mySavedAsNames(i)) = True Then common.globalSafeDelete(mySavedAsNames(i))
            Next
        End If
    End Sub

#End Region

    Private Sub formPPCDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' RAPIDisconnected resets the UI and restarts the timer, so the dialog keeps polling until
        ' the device is back.
        AddHandler myRAPI.RAPIDisconnected, New RAPIConnectedHandler(AddressOf DeviceDisconnected)
        Connect()
        If myRAPI.Connected = False Then Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Connect()
    End Sub

    Private Sub ExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExplorerBar1.ItemClick
        Try
            Dim myButton As DevComponents.DotNetBar.ButtonItem = CType(sender, DevComponents.DotNetBar.ButtonItem)
            ' These strings must match the designer's button names, or the click is ignored. A
            ' sender that is not a ButtonItem fails the cast and is swallowed.
            Select Case myButton.Name
                Case "btnMyDocuments"
                    ListFolders(ppcFolders.MyDocuments)
                Case "btnBusiness"
                    ListFolders(ppcFolders.Business)
                Case "btnPersonal"
                    ListFolders(ppcFolders.Personal)
                Case "btnTemplates"
                    ListFolders(ppcFolders.Templates)
            End Select
        Catch ex As Exception
            If TypeOf sender Is DevComponents.DotNetBar.ButtonItem Then
                listPPCItems.Items.Clear()
                lblDirectory.Text = "No Directory Selected"
                TXTFileNameBox.Text = ""
                TXTFileNameBox.Enabled = True
                btnOpen.Enabled = False
            End If
        End Try
    End Sub

    Private Sub listPPCItems_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listPPCItems.MouseUp
        MyBase.Cursor = Cursors.WaitCursor
        ' With no checks left, the name box and Open button go back to the state ListItemClicked
        ' starts from.
        If listPPCItems.CheckedItems.Count > 0 Then ListItemClicked() Else TXTFileNameBox.Text = "" : TXTFileNameBox.Enabled = True : btnOpen.Enabled = False
        MyBase.Cursor = Cursors.Default
    End Sub
End Class
