Option Strict On
Option Explicit On 

''' <summary>
''' Modal editor for a note's text. The caller reads TextBox1 after ShowDialog returns, which is why
''' the buttons hide the form rather than dispose it.
''' </summary>
Public Class formTextEditor
    Inherits System.Windows.Forms.Form


    Private myJournalizer As New clsJournalizer()

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The result starts as Cancel, so only btnOK reports OK.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Define the defualt dialog box result

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult ends a modal ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub btnDateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeStamp.Click
        Dim newInsert As String
        ' The stamp gets its own line and goes above the existing text.
        newInsert = myJournalizer.DateTimeStamp(globalSettings.DateTimeStampName, globalSettings.DateStampFormat, globalSettings.TimeStampFormat) & ControlChars.CrLf

        Me.TextBox1.Text = newInsert & Me.TextBox1.Text

        Me.TextBox1.Focus()
        ' This puts the caret at the end of the stamp, before its CrLf. A 20-character stamp plus
        ' CrLf gives a length of 22, so the caret lands at 20.
        Me.TextBox1.SelectionStart = newInsert.Length - 2
        Me.TextBox1.SelectionLength = 0
    End Sub

    Private Sub formTextEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TextBox1.Focus()
        Me.TextBox1.SelectionLength = 0
        ' The caret is placed after the existing text so typing appends.
        Me.TextBox1.SelectionStart = Me.TextBox1.Text.Length
    End Sub

    Private Sub TextBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles TextBox1.DragDrop
        If e.Data.GetDataPresent(DataFormats.Text, True) = False Then Exit Sub
        ' A drop replaces the whole contents rather than inserting at the caret.
        TextBox1.Text = e.Data.GetData(DataFormats.Text).ToString
    End Sub
    Private Sub TextBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles TextBox1.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    ''' <summary>
    ''' A drag starts only while a button is held, text is selected, and the pointer has left the
    ''' box. Inside the box the normal selection behaviour applies.
    ''' </summary>
    Private Sub TextBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles TextBox1.MouseMove

        'In MouseMove handler, test whether left button is pressed
        'and the mouse is not in the textbox, Then start the drag

        If e.Button = MouseButtons.None Then Exit Sub
        If Me.TextBox1.SelectionLength = 0 Then Exit Sub
        If e.X >= 0 And _
        e.X < TextBox1.Width And _
        e.Y >= 0 And _
        e.Y < TextBox1.Height _
        Then Exit Sub

        'Start the drag and drop process

        Dim objData As New DataObject
        Dim objResult As DragDropEffects
        Dim defaultEffect As DragDropEffects = DragDropEffects.Copy Or DragDropEffects.Move

        If Me.TextBox1.SelectionLength > 0 Then
            'If the text box has selected text, Then drag 
            'the selected text, otherwise drag the entire 
            'text box contents.
            objData.SetData(DataFormats.Text, Me.TextBox1.SelectedText)
        Else
            objData.SetData(DataFormats.Text, Me.TextBox1.Text)
        End If

        ' This blocks until the drop ends and returns the effect the target chose.
        objResult = Me.TextBox1.DoDragDrop(objData, defaultEffect)

        If objResult = DragDropEffects.Move Then
            'If OK/move then delete the original text
            If Me.TextBox1.SelectionLength > 0 Then
                Me.TextBox1.SelectedText = ""
            Else
                TextBox1.Text = ""
            End If
        End If
    End Sub

End Class
