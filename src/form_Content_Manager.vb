' Keeps named HTML snippets as ".content" files in the user's domain-scoped isolated store, and
' lets the user browse, edit, save and delete them. On load the list box is filled with the stored
' names, shown without the extension. Picking an entry copies its name into the name box and its
' HTML into the editor. Save and remove both act on whatever name is in the name box, then rebuild
' the list so it matches the store.
Imports System.IO
Imports System.IO.IsolatedStorage

Partial Public Class form_Content_Manager
    Inherits DevComponents.DotNetBar.Office2007Form

    '==========================================================================================
    ' WHEN THE FORM LOADS, CALL THE LOAD CONTENT LIST
    '==========================================================================================

#Region " W i n d o w s   F o r m   D e s i g n e r   G e n e r a t e d   C o d e "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "-- FILE IO ROUTINES ---------------------------------"
    ' LOAD THE AVAILABLE FILES
    Private Sub _Load_Content_List()
        ' Any failure is swallowed, so the list keeps its old entries if the store can't be
        ' opened, or stays partly filled if the failure comes later.
        Try
            Using MyIsoStore As IsolatedStorageFile = _
                IsolatedStorageFile.GetUserStoreForDomain()
            ' The pattern matches only ".content" files in the store's root, so "Welcome.content"
            ' is listed as "Welcome".
            Dim res() As String = MyIsoStore.GetFileNames("*.content")
            Dim item As String
            ' Clearing before refilling keeps entries from doubling each time a save or remove
            ' refreshes the list.
            list_Content.Items.Clear()
            For Each item In res
                list_Content.Items.Add( _
                System.IO.Path.GetFileNameWithoutExtension(item))
            Next
            End Using
        Catch ex As Exception
            'Catching any exception
        End Try
    End Sub
    ' DELETE A CONTENT FILE
    Public Function _Delete_Content(ByVal Filename_No_Extension As String) As Boolean
        ' The result is True unless DeleteFile throws, for instance when no file of that name
        ' exists.
        Dim rc As Boolean = True
        Dim filename = Filename_No_Extension & ".content"
        Try
            Using MyIsoStore As IsolatedStorageFile = _
                IsolatedStorageFile.GetUserStoreForDomain()
            MyIsoStore.DeleteFile(filename)
            End Using
        Catch ex As Exception
            rc = False
        End Try
        Return rc
    End Function
    ' SAVE-UPDATE THE CONTENT FILES
    Private Function _Save_Content_File(ByVal Filename_No_Extension As String, ByVal HTML As String) As Boolean
        Dim rc As Boolean = False
        Dim filename = Filename_No_Extension & ".content"
        ' DELETE FILE IF IT EXISTS
        Dim sw As StreamWriter
        Dim MyIsoStore As IsolatedStorageFile = _
            IsolatedStorageFile.GetUserStoreForDomain()
        Try
            ' Asking for the exact name works as an existence test, since a match gives an array
            ' of length one. If the delete fails, the store is closed and False is returned before
            ' any write is tried.
            If MyIsoStore.GetFileNames(filename).GetLength(0) <> 0 Then
                MyIsoStore.DeleteFile(filename)
            End If
        Catch ex As Exception
            MyIsoStore.Close()
            Return False
        End Try
        ' SAVE TO FILE
        Try
            Dim MyIsoStoreFileStream As New _
            IsolatedStorageFileStream(filename, _
                FileMode.Create, MyIsoStore)
            sw = New StreamWriter(MyIsoStoreFileStream)
            sw.Write(HTML)
            ' The flag is set only after Write returns, so any throw before it yields False, while
            ' Finally still closes the writer and the store.
            rc = True
        Catch ex As Exception
            Return False
        Finally
            ' Closing the writer flushes the buffered HTML to the underlying file stream and
            ' closes that stream as well.
            If sw IsNot Nothing Then sw.Close()
            MyIsoStore.Close()
        End Try
        Return rc
    End Function
    ' LOAD THE CONTENT TO MEMORY
    Private Function _Load_Contents_From_File(ByVal FileName_Without_Extension As String) As String
        Dim retval As String = ""
        Dim filename As String = FileName_Without_Extension & ".content"
        Dim MyIsoStore As IsolatedStorageFile = _
            IsolatedStorageFile.GetUserStoreForDomain()
        Try
            ' A missing file yields an empty string rather than an error, so selecting a name
            ' whose file is gone blanks the editor.
            If MyIsoStore.GetFileNames(filename).GetLength(0) <> 0 Then
                Dim sr As StreamReader
                Dim MyIsoStoreFileStream As New _
                IsolatedStorageFileStream(filename, _
                    FileMode.Open, MyIsoStore)
                Try
                    sr = New StreamReader(MyIsoStoreFileStream)
                    retval = sr.ReadToEnd()
                Catch ex As Exception
                    retval = ""
                Finally
                    sr.Close()
                    sr = Nothing
                End Try
            End If
        Catch ex As Exception
            retval = ""
        End Try
        ' The store is closed whether the file was found or not.
        MyIsoStore.Close()
        Return retval
    End Function
#End Region
#Region "-- EVENT HANDLING ----------------------------------"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btn_Create_Send_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Create_Send.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub form_Content_Manager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Load_Content_List()
    End Sub
    Private Sub list_Content_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles list_Content.SelectedValueChanged
        ' These guards skip the event when the selection is cleared, which happens when the list
        ' is emptied during a refresh.
        If list_Content.SelectedItem Is Nothing Then Exit Sub
        If list_Content.SelectedItem = "" Then Exit Sub
        Try
            ' The name box takes the selected name, so a later save or remove targets this same
            ' entry.
            txt_Name.Text = list_Content.SelectedItem
            Dim html As String = _Load_Contents_From_File(txt_Name.Text)
            editor.InnerHtml = html
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_Content_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Content_Update.Click
        If txt_Name.TextLength = 0 Then
            MessageBox.Show("You must provide a name for the content you wish to save", "Save Message Content...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Saving under an existing name replaces that file's contents, and a new name creates a
        ' file that the refresh below adds to the list.
        If _Save_Content_File(txt_Name.Text, Me.editor.InnerHtml) Then
            Beep()
        Else
            MessageBox.Show("Unable to save the contents " & txt_Name.Text)
        End If
        ' The list is rebuilt whether or not the save succeeded.
        _Load_Content_List()
    End Sub

    Private Sub btn_Content_Remove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Content_Remove.Click
        If txt_Name.TextLength = 0 Then
            MessageBox.Show("You must chose a content file to remove", "Remove Content File", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Me._Delete_Content(txt_Name.Text) Then Beep()
        ' The editor and name box are cleared even when the delete fails.
        editor.InnerHtml = ""
        txt_Name.Text = ""
        _Load_Content_List()
    End Sub

#End Region
End Class
