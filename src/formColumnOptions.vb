Imports Desktop_Sales_Manager.common
Public Class formColumnOptions

    Private myOppNamelable As String = ""

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load order follows globalLabels.Column from 1 to FieldCount. Each label takes its check
    ''' state from ColumnVisible at the same 1-based slot.
    ''' </summary>
    Private Sub formColumnManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Show  the columns  in order selected  on the  checkboxes 
        Dim LabelName As String
        For i As Integer = 1 To globalLabels.FieldCount
            LabelName = globalLabels.Column(i)
            ' Empty labels and labels containing "Not Used" are skipped. A repeated label is added
            ' once, with the check state of its first slot.
            If IsNotInList(LabelName) And LabelName.Length > 0 And InStr(LabelName, "Not Used") = 0 Then
                Me.CheckedListBox1.Items.Add(LabelName, globalSettings.ColumnVisible(i))
            End If
        Next i
    End Sub

    ''' <summary>
    ''' An empty list returns True. Items are compared as strings, so the match is on the label
    ''' text.
    ''' </summary>
    Private Function IsNotInList(ByVal theLabel As Object) As Boolean
        ' return true if theLabel is not in list
        Dim retValue As Boolean = True
        Dim S As String
        For i As Integer = 0 To Me.CheckedListBox1.Items.Count - 1
            s = Me.CheckedListBox1.Items.Item(i)
            If s = theLabel Then
                retValue = False
                Exit For
            End If
        Next i
        Return retValue
    End Function

    ''' <summary>
    ''' List position i is written to slot i + 1. For example, the third row goes to Column(3) and
    ''' ColumnVisible(3). Only slots 1 to Items.Count are written after ColumnClear.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' clear columns
        globalSettings.ColumnClear()
        ' set  the visibility  lists 
        Dim j As Integer
        For i As Integer = 0 To Me.CheckedListBox1.Items.Count - 1
            j = i + 1
            globalSettings.ColumnVisible(j) = Me.CheckedListBox1.GetItemChecked(i)
            globalLabels.Column(j) = Me.CheckedListBox1.Items.Item(i)
        Next i
        ' close
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnDisplayAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayAll.Click
        ' Check all 

        For i As Integer = 0 To Me.CheckedListBox1.Items.Count - 1
            Me.CheckedListBox1.SetItemChecked(i, True)
        Next i

    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click

        ' Moves the currently selected objects up one slot

        If Me.CheckedListBox1.SelectedItem Is Nothing Then Return

        ' The currently selected index
        Dim SelectedIndex As Integer = CheckedListBox1.SelectedIndex

        ' Return if the currently selected index is the topmost
        If SelectedIndex = 0 Then Return

        ' Save various attributes of the selected object
        Dim SelectedObject As String = CheckedListBox1.SelectedItem
        ' The check state must be read before RemoveAt, because removing an item drops its state.
        ' CheckState is converted to Boolean here: Unchecked gives False and any other state gives
        ' True.
        Dim SelectedObjectCheckState As Boolean = CheckedListBox1.GetItemCheckState(CheckedListBox1.SelectedIndex)

        ' The index we want to relocate the seleted object to
        Dim NewIndex As Integer = SelectedIndex - 1

        ' Remove the selected item from the list box

        CheckedListBox1.Items.RemoveAt(CheckedListBox1.SelectedIndex)

        ' Insert the selected item to the new location

        CheckedListBox1.Items.Insert(NewIndex, SelectedObject)

        ' Modify the check state for our newly inserted item to match its previous state

        CheckedListBox1.SetItemChecked(NewIndex, SelectedObjectCheckState)

        ' Reset focus to our newly moved selected object

        CheckedListBox1.SelectedIndex = NewIndex
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click

        ' Moves the currently selected objects down one slot

        If Me.CheckedListBox1.SelectedItem Is Nothing Then Return

        ' The currently selected index
        Dim SelectedIndex As Integer = CheckedListBox1.SelectedIndex

        ' Return if the currently selected index is the bottom-most
        If SelectedIndex = CheckedListBox1.Items.Count - 1 Then Return

        ' Save various attributes of the selected object
        Dim SelectedObject As String = CheckedListBox1.SelectedItem
        ' NewIndex is taken before removal. After RemoveAt, the row that was below shifts up into
        ' SelectedIndex, so inserting at SelectedIndex + 1 puts the item after it.
        Dim SelectedObjectCheckState As Boolean = CheckedListBox1.GetItemCheckState(CheckedListBox1.SelectedIndex)

        ' The index we want to relocate the seleted object to
        Dim NewIndex As Integer = SelectedIndex + 1

        ' Remove the selected item from the list box

        CheckedListBox1.Items.RemoveAt(CheckedListBox1.SelectedIndex)

        ' Insert the selected item to the new location

        CheckedListBox1.Items.Insert(NewIndex, SelectedObject)

        ' Modify the check state for our newly inserted item to match its previous state

        CheckedListBox1.SetItemChecked(NewIndex, SelectedObjectCheckState)

        ' Reset focus to our newly moved selected object

        CheckedListBox1.SelectedIndex = NewIndex
    End Sub


    Private Sub btnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTop.Click

        ' Moves the currently selected objects up to the top 

        If Me.CheckedListBox1.SelectedItem Is Nothing Then Return

        ' The currently selected index
        Dim SelectedIndex As Integer = CheckedListBox1.SelectedIndex

        ' Return if the currently selected index is the topmost
        If SelectedIndex = 0 Then Return

        ' Save various attributes of the selected object
        Dim SelectedObject As String = CheckedListBox1.SelectedItem
        Dim SelectedObjectCheckState As Boolean = CheckedListBox1.GetItemCheckState(CheckedListBox1.SelectedIndex)

        ' The index we want to relocate the seleted object to
        Dim NewIndex As Integer = 0

        ' Remove the selected item from the list box

        CheckedListBox1.Items.RemoveAt(CheckedListBox1.SelectedIndex)

        ' Insert the selected item to the new location

        CheckedListBox1.Items.Insert(NewIndex, SelectedObject)

        ' Modify the check state for our newly inserted item to match its previous state

        CheckedListBox1.SetItemChecked(NewIndex, SelectedObjectCheckState)

        ' Reset focus to our newly moved selected object

        CheckedListBox1.SelectedIndex = NewIndex
    End Sub

    Private Sub btnBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottom.Click

        ' Moves the currently selected objects down to the bottom 

        If Me.CheckedListBox1.SelectedItem Is Nothing Then Return

        ' The currently selected index
        Dim SelectedIndex As Integer = CheckedListBox1.SelectedIndex

        ' Return if the currently selected index is the bottom-most
        If SelectedIndex = CheckedListBox1.Items.Count - 1 Then Return

        ' Save various attributes of the selected object
        Dim SelectedObject As String = CheckedListBox1.SelectedItem
        Dim SelectedObjectCheckState As Boolean = CheckedListBox1.GetItemCheckState(CheckedListBox1.SelectedIndex)

        ' The index we want to relocate the seleted object to
        Dim NewIndex As Integer = CheckedListBox1.Items.Count - 1

        ' Remove the selected item from the list box

        CheckedListBox1.Items.RemoveAt(CheckedListBox1.SelectedIndex)

        ' Insert the selected item to the new location

        CheckedListBox1.Items.Insert(NewIndex, SelectedObject)

        ' Modify the check state for our newly inserted item to match its previous state

        CheckedListBox1.SetItemChecked(NewIndex, SelectedObjectCheckState)

        ' Reset focus to our newly moved selected object

        CheckedListBox1.SelectedIndex = NewIndex
    End Sub


    ''' <summary>
    ''' Every slot up to FieldCount is reset to visible, with ColumnOrder(i) = i.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' reset the key fields to be visible in the correct order

        ' reset the arrays 
        Dim i As Integer
        For i = 1 To globalLabels.FieldCount
            globalSettings.ColumnOrder(i) = i
            globalSettings.ColumnVisible(i) = True
        Next i
        ' remove  the items from the  listbox 
        Me.CheckedListBox1.Items.Clear()
        ' reload the listbox 
        Call formColumnManager_Load(Me, e)

    End Sub

    Private Sub btnFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFields.Click
        ' display only data fields
        Dim I As Integer
        Dim colNum As Integer
        For I = 0 To Me.CheckedListBox1.Items.Count - 1
            colNum = globalLabels.Name2Index(CheckedListBox1.Items(I))
            ' Column numbers up to and including 20 count as data fields. btnSpecial checks
            ' exactly the rows this leaves unchecked.
            If colNum <= 20 Then
                CheckedListBox1.SetItemChecked(I, True)
            Else
                CheckedListBox1.SetItemChecked(I, False)
            End If
        Next
    End Sub

    Private Sub btnSpecial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpecial.Click
        ' display only the special fields
        Dim I As Integer
        Dim colNum As Integer
        For I = 0 To Me.CheckedListBox1.Items.Count - 1
            colNum = globalLabels.Name2Index(CheckedListBox1.Items(I))
            If colNum > 20 Then
                CheckedListBox1.SetItemChecked(I, True)
            Else
                CheckedListBox1.SetItemChecked(I, False)
            End If
        Next
    End Sub

    Private Sub btnHideAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideAll.Click
        Dim state As Boolean = True
        Dim I As Integer
        ' Check wether to set or reset the check state
        If sender.name = "btnHideAll" Then state = False
        For I = 0 To Me.CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(I, state)
        Next
    End Sub
End Class
