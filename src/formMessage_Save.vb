' A save dialog for choosing an HTML file name. On load it lists each .html file in the
' executable's folder with its creation time and size in bytes. Selecting a row copies that file's
' name into the name box. Save forces the name to end in .html and returns OK, or returns Cancel
' when the name is blank.
Imports System.IO

Public Class formMessage_Save

    Friend Sub Load_Messages()


        Dim dir_Current As New DirectoryInfo(Path.GetDirectoryName(Application.ExecutablePath))

        ' Only the executable's own folder is searched, not its subfolders.
        Dim files() As FileInfo = dir_Current.GetFiles("*.html")
        Dim file As FileInfo

        Dim itm As ListViewItem
        Dim bytes As Long
        Dim dateTime As DateTime

        For Each file In files

            itm = Me.ListView1.Items.Add(file.Name)

            dateTime = file.CreationTime
            itm.SubItems.Add(dateTime.ToString)

            bytes = file.Length
            itm.SubItems.Add(bytes.ToString)

        Next

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.txtFile_Name.Text = Me.txtFile_Name.Text.Trim

        ' A name that is blank after trimming returns Cancel, even though Save was clicked.
        If Me.txtFile_Name.TextLength = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Dim strExtension As String = Path.GetExtension(Me.txtFile_Name.Text)
            If strExtension.Length = 0 Then
                Me.txtFile_Name.Text += ".html"
            Else
                ' Any extension is replaced, so "notes.txt" becomes "notes.html" and "report"
                ' becomes "report.html".
                Me.txtFile_Name.Text = Me.txtFile_Name.Text.Substring(0, Me.txtFile_Name.Text.Length - strExtension.Length).Trim
                Me.txtFile_Name.Text += ".html"
            End If
        End If

        Me.Close()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub formMessage_Save_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Load_Messages()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If Me.ListView1.SelectedIndices Is Nothing Then Exit Sub
        If Me.ListView1.SelectedIndices.Count = 0 Then Exit Sub

        ' With several rows selected, only the first is used.
        Me.txtFile_Name.Text = _
        Me.ListView1.Items(Me.ListView1.SelectedIndices.Item(0)).Text
    End Sub
End Class
