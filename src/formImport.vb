Imports System.IO

Public Class formImport

#Region " User-defined Variables "

  Friend rawData As New DataSet
  Const Space As String = "{Space}"
  ''' <summary>
  ''' The marker indexes are negative so they never collide with a source column index, which starts
  ''' at 0.
  ''' </summary>
  Const SpaceIndex As Integer = -1
  Const Comma As String = "{Comma}"
  Const CommaIndex As Integer = -2
  Const NewLine As String = "{NewLine}"
  Const NewLineIndex As Integer = -3
  Const None As String = ""
  Const PreviewQty As Integer = 100
  Private m_AlertOnLoad As New clsAlert_Import_Data
  Private m_AlertOnPreview As New clsAlert_Import

  Dim dropX As Integer        'Represent the X-coordinate of Item Drop
  Dim dropY As Integer        'Represent the Y-coordinate of Item Drop
  Dim firstLine As String
  Dim Example() As Object
  Dim myFileName As String
  Dim sr As StreamReader
  Dim sr_EOF As Boolean = False
  Const DQ As Integer = 34
#End Region

#Region " Textfile Manipulation Code "


#Region " Load_Column_Names "

  '-------------------------------------------------------
  Private Sub _Load_Column_Names()
    '-------------------------------------------------------
    listColumns.Items.Clear()
    Dim i As Integer
    Dim lvItem As ListViewItem
    Dim lvIndex As Integer = 0
    ' Each column's Tag is its zero-based index as text. It becomes the token dragged into a
    ' mapping.
    For i = lvIndex To Example.GetLength(0) - 1
      lvItem = listColumns.Items.Add(i.ToString)
      lvItem.SubItems.Add(Example(i))
      lvItem.Tag = i.ToString
    Next i
  End Sub

  '-------------------------------------------------------
  Private Sub _Reset_Results_Labels()
    '-------------------------------------------------------
    Me.ListLabels.Items.Clear()

    Dim i As Object
    For i = 1 To 20
      With Me.ListLabels.Items.Add(i.ToString)
        .SubItems.Add(globalLabels.Label(i))
        .SubItems.Add("")
        .SubItems.Add("")
      End With
    Next

    With Me.ListLabels.Items.Add("21")
      .SubItems.Add("Journal")
      .SubItems.Add("")
      .SubItems.Add("")
    End With

    With Me.ListLabels.Items.Add("22")
      .SubItems.Add(globalLabels.Journal1Name)
      .SubItems.Add("")
      .SubItems.Add("")
    End With

    With Me.ListLabels.Items.Add("23")
      .SubItems.Add(globalLabels.Journal2Name)
      .SubItems.Add("")
      .SubItems.Add("")
    End With

    With Me.ListLabels.Items.Add("24")
      .SubItems.Add("SalesOwner")
      .SubItems.Add("")
      .SubItems.Add("")
    End With

    With Me.ListLabels.Items.Add("25")
      .SubItems.Add("Date Created")
      .SubItems.Add("")
      .SubItems.Add("")
    End With

  End Sub

  '----------------------------------------
  Private Sub _Column_Width_Initialize()
    '----------------------------------------
    'However WIDE (in pixels) you want the column to appear
    Dim w As Integer = CInt(Me.Width / (Me.rawData.Tables(0).Columns().Count))

    'Also you can specify a small enough width (in pixel) to keep it from looking dumb
    If w < 100 Then
      w = 100
    End If

    Dim i As Integer
    For i = 0 To Me.rawData.Tables(0).Columns.Count - 1
      dgContacts.TableStyles(0).GridColumnStyles(i).Width = w       '100 = 100 pixels
    Next
  End Sub
  '----------------------------------------
  Private Sub _FirstRow2Columns()
    '----------------------------------------
    Dim firstrow As DataRow = Me.rawData.Tables(0).Rows(0)

    ' AcceptChanges removes the deleted row from the table outright. Row 0 is now the first data
    ' row, and the grid no longer shows the header.
    Me.rawData.Tables(0).Rows(0).Delete()
    Me.rawData.Tables(0).AcceptChanges()

    dgContacts.DataSource = rawData
    dgContacts.DataMember() = Me.rawData.Tables(0).TableName
    dgContacts.Refresh()

  End Sub
  '--------------------------------------------------------
  Friend Sub Preview_TextFile_In_DataGrid(ByVal theFilename As String)
    '--------------------------------------------------------

    Dim r As Integer
    Dim c As Integer
    Dim fc As Integer
    Dim f As Integer
    Dim logFile As String
    Dim isCSVfile As Boolean = False
    If Path.GetExtension(theFilename).ToLower = ".csv" Then
      isCSVfile = True
    End If
    Dim i As Integer

    'For speed, we only allow this Proc to load the first 100 records,
    'to show the rows imported from the text file and to present these records
    'so the user can identify that the file selected is the correct file 
    'and select the First Row or not

    Dim strXmlFilename As String
    strXmlFilename = theFilename
    If Path.GetExtension(theFilename) <> "" Then strXmlFilename = Path.ChangeExtension(theFilename, ".xml")
    Me.Pipeline.Location = strXmlFilename

    myFileName = theFilename

    If Not File.Exists(theFilename) Then
      MessageBox.Show(theFilename & " does not exist", "Open Text File...", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Me.Close()
      Exit Sub
    End If

    c = 0
    f = FreeFile()
    ' The log goes to the desktop under the source file's name. It is deleted again once loading
    ' ends with no lost field.
    logFile = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & Path.GetFileNameWithoutExtension(theFilename) & ".log"
    FileOpen(f, logFile, OpenMode.Output, OpenAccess.Write)

    Me.Cursor = Cursors.WaitCursor
    If globalSettings.Show_Alerts Then
      Show_Preview_Alert()
    End If

    fc = 0

    'Load the File
    Dim dt As DataTable
    Dim strLine As String = ""

    'Let's get started: Load the data
    Try
      sr = New StreamReader(theFilename)
    Catch ex As Exception
      Me.Cursor = Cursors.Default
      MessageBox.Show(ex.Message, "Open Text File", MessageBoxButtons.OK, MessageBoxIcon.Error)
      FileClose(f)
      Me.Close()
      Exit Sub
    End Try
    strLine = LineInput_Field_Aware()
    ' An empty file reaches end of stream on the first read and stops here.
    If sr_EOF Then
      Me.Cursor = Cursors.Default
      MessageBox.Show("Unable to convert this text from " & Me.rawData.DataSetName & " into fields: " & vbCrLf & strLine, "Open Text File", MessageBoxButtons.OK, MessageBoxIcon.Error)
      sr.Close()
      FileClose(f)
      IO.File.Delete(logFile)
      Me.Close()
      Exit Sub
    End If

    firstLine = strLine
    If isCSVfile Then
      ' The column count comes from the first line only.
      fc = FieldCount_CSV(strLine)
    Else
      fc = FieldCountTab(strLine)
    End If
    ' Split returns no elements for an empty string, so a blank first line gives a field count of
    ' zero.
    If fc = 0 Then
      Me.Cursor = Cursors.Default
      MessageBox.Show("Unable to convert this text from " & Me.rawData.DataSetName & " into fields: " & vbCrLf & strLine, "Open Text File", MessageBoxButtons.OK, MessageBoxIcon.Error)
      sr.Close()
      FileClose(f)
      IO.File.Delete(logFile)
      Me.Close()
      Exit Sub
    End If

    Me.rawData.DataSetName = Path.GetFileNameWithoutExtension(theFilename)

    'The raw data is in the text file.
    'Because the ptential for number of fields varies by line
    'We use the above adhoc methods to count the fields
    dt = New DataTable
    dt.TableName = "Contacts"

    'Build up a table with as many columns as identified above
    For i = 0 To fc - 1
      dt.Columns.Add(i.ToString)
    Next i

    'Attach that table to the designated dataset
    Me.rawData.Tables.Add(dt)

    'Load that table with records up to the Preview Qty
    r = 0

    ' Reopens the file so the preview starts again at the first line, which was consumed above to
    ' count fields.
    sr = New StreamReader(theFilename)
    strLine = LineInput_Field_Aware()
    Dim row As DataRow
    Dim aryLine() As String

    ' Only the first PreviewQty (100) rows are loaded for the preview.
    While Not (sr_EOF) And (r < PreviewQty)

      If isCSVfile Then
        aryLine = csvText2Array(strLine)
      Else
        aryLine = tabText2Array(strLine)
      End If

      row = Me.rawData.Tables(0).NewRow

      For i = 0 To aryLine.Length - 1
        Try
          ' An index equal to fc is past the last column, so row(i) throws. Each such field adds
          ' one to c and writes the whole line to the log again.
          If i <= fc Then
            row(i) = aryLine(i)
          End If
        Catch
          c = c + 1
          m_AlertOnPreview.Lost(c, logFile)
          PrintLine(f, strLine)
        End Try
      Next i

      Me.rawData.Tables(0).Rows.Add(row)

      r = r + 1
      m_AlertOnPreview.Records(r)
      strLine = LineInput_Field_Aware()

    End While

    'All the raw data has been loaded
    Me.dgContacts.DataSource = Me.rawData
    Me.dgContacts.DataMember = "Contacts"
    Me.dgContacts.TableStyles(0).MappingName = "Contacts"
    ' The preview reader is closed here; Load_TextFile_Into_Dataset opens its own.
    sr.Close() 'This will save a minute everytime we do another preview! . . .

    '  I M P O R T A N T !!!   The dataset has now loaded and is ready to be manipulated

    If Me.rawData.Tables(0).Rows.Count > 0 Then
      Try
        Dim aRow As DataRow
        aRow = Me.rawData.Tables(0).NewRow
        aRow = Me.rawData.Tables(0).Rows(0)
        Example = aRow.ItemArray

        _Refresh_ListLabel_Example()
      Catch
      End Try

      _Column_Width_Initialize()
    End If

    _Load_Column_Names()
    _Reset_Results_Labels()

    Me.Cursor = Cursors.Default

    FileClose(f)
    If c = 0 Then IO.File.Delete(logFile)

    Me.Text = Me.Text & " [" & Path.GetFileNameWithoutExtension(theFilename) & "]"

    Me.dgContacts.CaptionText = Me.rawData.Tables(0).Rows.Count.ToString & " preview records. Click on the row to be used as an example..."

  End Sub

  '-------------------------------------------------------------------
  Private Function LineInput_Field_Aware() As String
    '-------------------------------------------------------------------

    Dim EndOfRow As Boolean
    Dim InsideQuotes As Boolean = False
    Dim ch As Integer
    Dim tf As String = ""

    EndOfRow = False
    Do Until EndOfRow

      ' Peek returns -1 once the stream is exhausted. sr_EOF is set only when nothing is left to
      ' return, so a last line without a line break is returned first.
      If sr.Peek > 0 Then
        ch = sr.Read
        Select Case ch
          Case DQ     '34 DoubleQuotes
            ' Quote characters toggle the in-field state and are kept in the returned text. A CR
            ' or LF between quotes stays part of the field instead of ending the row.
            InsideQuotes = Not InsideQuotes
            tf = tf & Chr(ch)
          Case 13, 10 'CRLF
            If InsideQuotes = True Then
              tf = tf & Chr(ch)
            Else
              EndOfRow = True
              ' Consumes the partner of a CR LF or LF CR pair so the next call does not start on
              ' it.
              If sr.Peek = 10 Then sr.Read()
              If sr.Peek = 13 Then sr.Read()
            End If
          Case Else
            tf = tf & Chr(ch)
        End Select
      Else
        EndOfRow = True
        If tf.Length = 0 Then sr_EOF = True
      End If
    Loop

    LineInput_Field_Aware = tf

  End Function

  '-----------------------------------------------------------------------
  Friend Sub Load_TextFile_Into_Dataset(ByVal theFilename As String)
    '-----------------------------------------------------------------------

    'Make sure there is a datagrid and dataset to go into
    Me.Cursor = Cursors.WaitCursor

    Dim NumberofColumns As Integer
    ' The column count is taken from the preview table, so the full load keeps the fields counted
    ' on the first line.
    NumberofColumns = Me.rawData.Tables(0).Columns.Count
    ' Preview rows are discarded and the whole file is read again in one pass.
    Me.rawData.Tables(0).Rows.Clear()

    Dim isCSVfile As Boolean = False
    Dim fc As Integer       'Field Count
    Dim f As Integer
    Dim logFile As String

    'The sr streamReader reads two sources of data from the 
    'text file:
    '   1.  per column names if they exist
    '   2.  the raw data

    '07/17/04
    'I reworked the algorighm to enabled ONE PASS through the input file
    Dim aryLine() As String
    Dim i As Integer
    Dim c As Integer
    Dim r As Integer
    Dim strLine As String = ""
    Dim row As DataRow

    'For CSV files, get the extension of the file submitted so the for/next or For Next Loop
    'will know how to split the input
    isCSVfile = False
    If Path.GetExtension(theFilename).ToLower = ".csv" Then
      isCSVfile = True
    End If

    c = 0
    f = FreeFile()
    logFile = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & Path.GetFileNameWithoutExtension(theFilename) & ".log"
    FileOpen(f, logFile, OpenMode.Output, OpenAccess.Write)

    fc = 0
    r = 0
    ' The preview left sr_EOF True. Without this reset the loop below would not run.
    sr_EOF = False
    sr = New StreamReader(theFilename)
    strLine = LineInput_Field_Aware()

    ' Skips the header line so it is not imported as an opportunity.
    If Me.chk_First_Row_Has_Col_Names.Checked Then
      If Not sr_EOF Then
        strLine = LineInput_Field_Aware()
      End If
    End If

    'sr now stands ready at the first row of data

    'sr now stands ready at the first row of data (or first dataline)
    While sr_EOF = False

      'From the Streamreader read one row of data and send it to the row aray
      If isCSVfile Then
        aryLine = csvText2Array(strLine)
      Else
        aryLine = tabText2Array(strLine)
      End If

      row = Me.rawData.Tables(0).NewRow

      For i = 0 To aryLine.Length - 1
        Try
          If i <= NumberofColumns Then
            row(i) = aryLine(i)
          End If
        Catch
          c = c + 1
          m_AlertOnPreview.Lost(c, logFile)
          PrintLine(f, strLine)
        End Try
      Next i

      Me.rawData.Tables(0).Rows.Add(row)

      r = r + 1
      If globalSettings.Show_Alerts Then
        m_AlertOnLoad.Records(r)
      End If
      strLine = LineInput_Field_Aware()

    End While
    Me.Cursor = Cursors.Default

    FileClose(f)
    If c = 0 Then IO.File.Delete(logFile)

  End Sub
#End Region

  '--------------------------------------------------------
  Private Sub Show_Load_Alert()
    '--------------------------------------------------------
    m_AlertOnLoad = New clsAlert_Import_Data

    'Get the working area of desktop
    Dim workingRectangle As System.Drawing.Rectangle = System.Windows.Forms.Screen.GetWorkingArea(Me)

    'Place the window in the bottom right corner of the desktop
    m_AlertOnLoad.Location = New System.Drawing.Point(workingRectangle.Right - m_AlertOnLoad.Width, workingRectangle.Bottom - m_AlertOnLoad.Height)

    'Set auto close with 15 seconds timeout
    m_AlertOnLoad.AutoClose = True
    m_AlertOnLoad.AutoCloseTimeOut = 15

    'Set window animation
    m_AlertOnLoad.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
    m_AlertOnLoad.AlertAnimationDuration = 300

    'Set Window Caption
    m_AlertOnLoad.CaptionText = "Importing..."

    'Make Form owned so it stays above the main window even if clicked
    DirectCast(m_AlertOnLoad, Form).Owner = Me

    m_AlertOnLoad.Show()

  End Sub

  '--------------------------------------------------------
  Private Sub Show_Preview_Alert()
    '--------------------------------------------------------
    m_AlertOnPreview = New clsAlert_Import

    'Get the working area of desktop
    Dim workingRectangle As System.Drawing.Rectangle = System.Windows.Forms.Screen.GetWorkingArea(Me)

    'Place the window in the bottom right corner of the desktop
    m_AlertOnPreview.Location = New System.Drawing.Point(workingRectangle.Right - m_AlertOnLoad.Width, workingRectangle.Bottom - m_AlertOnLoad.Height)

    'Set auto close with 15 seconds timeout
    m_AlertOnPreview.AutoClose = True
    m_AlertOnPreview.AutoCloseTimeOut = 15

    'Set window animation
    m_AlertOnPreview.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
    m_AlertOnPreview.AlertAnimationDuration = 300

    'Set Window Caption
    m_AlertOnPreview.CaptionText = "Importing..."

    'Make Form owned so it stays above the main window even if clicked
    DirectCast(m_AlertOnPreview, Form).Owner = Me

    m_AlertOnPreview.Show()

  End Sub

  '---------------------------------------------------
  Private Function FieldCountTab(ByVal theTextLine As String) As Integer
    '---------------------------------------------------
    Dim ary() As String

    'Split the Text by tab char
    ary = Split(theTextLine, Chr(9))
    'Return the number of fields in the text.
    Return ary.Length
  End Function

  '---------------------------------------------------
  Private Function tabText2Array(ByVal theLine As String) As System.Array
    '---------------------------------------------------
    Dim s1 As String
    Dim ary As Array

    ' Every double quote is removed before splitting, including a doubled quote inside a quoted
    ' field.
    s1 = Replace(theLine, Chr(34), "")
    ary = Split(s1, Chr(9))
    Return ary
  End Function

  '------------------------------------------------------------
  Private Function FieldCount_CSV(ByVal theTextLine As String) As Integer
    '------------------------------------------------------------
    Dim ary() As String
    Dim theText As String

    theText = CSV_2_Tabs(theTextLine)      'Convert Commas To Tabs
    ary = Split(theText, Chr(9))  'And then split the string by its rightful delimiter
    Return ary.Length
  End Function

  '-------------------------------------------------------------------
  Private Function csvText2Array(ByVal theLine As String) As System.Array
    '-------------------------------------------------------------------
    Dim t As String

    t = CSV_2_Tabs(theLine)       'Convert Commas To Tabs
    Return tabText2Array(t)   'And then invoke tabText2Array
  End Function
#End Region


  Private Function CSV_2_Tabs(ByVal theString As String) As String

    Dim i As Integer    'aChar interator
    Dim InsideDQ As Boolean   'Flag
    Dim aChars() As Char    'CharArray
    Dim aChar As Char     'Character
    Dim aQuote As Char    'Double Quote
    Dim aDelim As Char    'CSV Delimited - Comma


    With theString
      aChars = .ToCharArray  'Load the array
      aDelim = ","c   'The character CSV uses all over
      aQuote = ControlChars.Quote   'The  double quote character
      InsideDQ = False   'Start with outside the double quotes
      For i = 0 To aChars.Length - 1 'Loop through every character in the TextLine
        ' The delimiter test runs before the quote toggle, so only commas outside quotes become
        ' tabs. For a,"b,c",d the result is a<tab>"b,c"<tab>d, which tabText2Array then splits
        ' into a, b,c and d.
        If aChars(i) = aDelim And InsideDQ = False Then   'Once outside
          aChars(i) = ControlChars.Tab    'deliniate columns with tab
        End If
        If aChars(i) = aQuote Then
          InsideDQ = Not InsideDQ
        End If
      Next i
      theString = New String(aChars)
    End With

    Return theString
  End Function

#Region " Constructor - Init "
  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub
#End Region

  Private Sub listColumns_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles listColumns.ItemDrag
    'On Drag: We're getting the Item we are dragign which is represented by e.Item 
    'NOTE:  This can be any type of object listview, a listbox, a treeview..
    If IsNothing(e) Then Exit Sub

    Dim itmDrag As ListViewItem
    Dim dragResult As DragDropEffects
    Dim pointToCurrentItem As New Point()   'This represents the ITEM that will be dragged
    Dim lviItemCurrent As ListViewItem      'This is the item we are dropping the item we dragged

    'itmDrag represents the item we are dragging from listColumns
    itmDrag = CType(e.Item, ListViewItem)
    'Begining of the drag and drop.... 
    dragResult = Me.ListLabels.DoDragDrop(New DataObject(DataFormats.Serializable, e.Item), DragDropEffects.Copy)

    'At this stage, the mouse activity is OFF 
    'Convert the Screen coordinates of where the item was dropped to the client's coordinate system, 
    ' which is equivalent to ListView.PointToClient(Control.MousePosition), 
    ' which is practicaly the mousepointer, or in our case the location where the Item was dragged
    'We need to locate the Item (in our case ListLabels) at the coordinates represented bythe Mouse pointer
    pointToCurrentItem = Me.ListLabels.PointToClient(New Point(Me.dropX, Me.dropY))

    'We can use GetItemAt only if we know the X & Y Coordinates, 
    'X does not represent a vertical offset, so we can use zero "0" for X & the dropped Y for Y

    Try
      ' X is fixed at 0 because only the row matters. A drop below the last row returns Nothing,
      ' and the exception is swallowed.
      lviItemCurrent = Me.ListLabels.GetItemAt(0, pointToCurrentItem.Y)
      If lviItemCurrent.SubItems(2).Text = "" Then
        lviItemCurrent.SubItems(2).Text = ""
      End If
      lviItemCurrent.SubItems(2).Text = lviItemCurrent.SubItems(2).Text & "[" & itmDrag.Text & "]"

      ' The dragged item's Tag is its column index, so this appends a column token to the target's
      ' mapping.
      lviItemCurrent.Tag = lviItemCurrent.Tag & "^" & itmDrag.Tag
      _Refresh_ListLabel_Example()

      Me.ActiveControl = Me.ListLabels
      lviItemCurrent.Selected = True

    Catch
    End Try
  End Sub

  Private Sub ListLabels_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListLabels.DragEnter
    Dim itm As Object
    'e (DragEventArgs) has the X & Y coordinate and we'll need them in handling the "DragDrop" Event
    e.Effect = DragDropEffects.None
    'Assign to object itm whatever data is being dragged c AStream data
    If (e.Data.GetDataPresent(DataFormats.Serializable)) Then
      itm = e.Data.GetData((DataFormats.Serializable))
      'If the datatype of itm is a ListViewItem then allow it to Drop
      If itm.GetType Is GetType(ListViewItem) Then
        ' Only a ListViewItem payload enables the drop; anything else keeps the effect at None.
        e.Effect = DragDropEffects.Copy
      End If
    End If
  End Sub

  Private Sub Listlabels_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListLabels.DragDrop
    Me.dropX = e.X
    Me.dropY = e.Y
  End Sub

  Private Sub chk_First_Row_Has_Col_Names_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_First_Row_Has_Col_Names.CheckedChanged

    If chk_First_Row_Has_Col_Names.Checked Then

      ' Example is not changed here. If it still holds the header row, the column list shows the
      ' header texts as column names.
      _FirstRow2Columns()
      _Load_Column_Names()

    Else
      Dim firstrow As DataRow
      Dim i As Integer
      Dim c As Integer
      Dim SplitLine() As String

      ' Rebuilds the header row from firstLine, kept when the preview was read, and puts it back
      ' at index 0.
      firstrow = Me.rawData.Tables(0).NewRow()
      c = 0
      c = FieldCountTab(firstLine)
      SplitLine = tabText2Array(Me.firstLine)
      For i = 0 To SplitLine.Length - 1
        If i <= c Then
          firstrow(i) = SplitLine(i)
        End If
      Next

      Me.rawData.Tables(0).Rows.InsertAt(firstrow, 0)
      Me.rawData.Tables(0).AcceptChanges()
      Me.dgContacts.Refresh()

      Try
        Example = firstrow.ItemArray
        Me._Refresh_ListLabel_Example()
      Catch
      End Try

    End If
  End Sub

  Private Sub btn_Reset_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reset_All.Click
    _Reset_Results_Labels()
  End Sub

  Private Sub btn_Reset_Selected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reset_Selected.Click
    If Me.ListLabels.SelectedItems.Count = 0 Then Exit Sub
    ' Both the display text and the Tag are cleared. The Tag alone drives the example and the
    ' import.
    Me.ListLabels.SelectedItems(0).SubItems(2).Text = ""
    Me.ListLabels.SelectedItems(0).Tag = ""
    _Refresh_ListLabel_Example()
  End Sub

  Private Sub btn_Sapce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sapce.Click
    If Me.ListLabels.SelectedItems.Count = 0 Then Exit Sub
    If Me.ListLabels.SelectedItems(0).SubItems(2).Text = "" Then
      Me.ListLabels.SelectedItems(0).SubItems(2).Text = ""
    End If
    Me.ListLabels.SelectedItems(0).SubItems(2).Text = Me.ListLabels.SelectedItems(0).SubItems(2).Text & formImport.Space
    ' Markers are stored by their negative index, while the display text shows the named
    ' placeholder.
    Me.ListLabels.SelectedItems(0).Tag = Me.ListLabels.SelectedItems(0).Tag & "^" & formImport.SpaceIndex.ToString
    _Refresh_ListLabel_Example()
  End Sub

  Private Sub btn_Comma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Comma.Click
    If Me.ListLabels.SelectedItems.Count = 0 Then Exit Sub
    If Me.ListLabels.SelectedItems(0).SubItems(2).Text = "" Then
      Me.ListLabels.SelectedItems(0).SubItems(2).Text = ""
    End If
    Me.ListLabels.SelectedItems(0).SubItems(2).Text = Me.ListLabels.SelectedItems(0).SubItems(2).Text & formImport.Comma
    Me.ListLabels.SelectedItems(0).Tag = Me.ListLabels.SelectedItems(0).Tag & "^" & formImport.CommaIndex.ToString
    _Refresh_ListLabel_Example()
  End Sub

  Private Sub btn_Newline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Newline.Click
    If Me.ListLabels.SelectedItems.Count = 0 Then Exit Sub
    If Me.ListLabels.SelectedItems(0).SubItems(2).Text = "" Then
      Me.ListLabels.SelectedItems(0).SubItems(2).Text = ""
    End If
    Me.ListLabels.SelectedItems(0).SubItems(2).Text = Me.ListLabels.SelectedItems(0).SubItems(2).Text & formImport.NewLine
    Me.ListLabels.SelectedItems(0).Tag = Me.ListLabels.SelectedItems(0).Tag & "^" & formImport.NewLineIndex.ToString
    _Refresh_ListLabel_Example()
  End Sub

  Private Sub btn_Add_Constant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add_Constant.Click
    If Me.ListLabels.SelectedItems.Count = 0 Then Exit Sub
    ' An empty constant is ignored so it does not add an empty token.
    If Me.txtConstant.TextBox.TextLength = 0 Then Exit Sub
    If Me.ListLabels.SelectedItems(0).SubItems(2).Text = "" Then
      Me.ListLabels.SelectedItems(0).SubItems(2).Text = ""
    End If
    Me.ListLabels.SelectedItems(0).SubItems(2).Text = Me.ListLabels.SelectedItems(0).SubItems(2).Text & Me.txtConstant.TextBox.Text
    Me.ListLabels.SelectedItems(0).Tag = Me.ListLabels.SelectedItems(0).Tag & "^'" & Me.txtConstant.TextBox.Text
    Me.txtConstant.TextBox.Text = ""
    _Refresh_ListLabel_Example()
  End Sub

  Private Sub dgContacts_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgContacts.MouseUp
    Dim ht As DataGrid.HitTestInfo

    ht = dgContacts.HitTest(e.X, e.Y)  'This is an enumerated property 
    Try 'For some clicks, we wil get an exception raised for not having a row
      Dim aRow As DataRow
      aRow = Me.rawData.Tables(0).NewRow
      ' Clicks outside a data row give a row index of -1. Rows(-1) throws and the click is
      ' ignored.
      aRow = Me.rawData.Tables(0).Rows(ht.Row)
      Me.Example = aRow.ItemArray
      _Refresh_ListLabel_Example()
      _Load_Column_Names()
    Catch
    End Try
  End Sub

  Private Sub _Refresh_ListLabel_Example()
    'First condition, do we have a first row of column headers?
    Dim i As Integer
    Dim aa() As String
    Dim a As String
    Dim ai As Integer
    Dim strLine As String
    ' With no example row the Example column is only cleared. The loops here and in
    ' Create_Opportunity assume the 25 rows built by _Reset_Results_Labels.
    If Me.Example Is Nothing Then
      For i = 0 To 24
        Me.ListLabels.Items(i).SubItems(3).Text = ""
      Next
      Exit Sub
    End If

    For i = 0 To 24

      ' Tag holds the mapping as "^"-separated tokens. A number of 0 or more is a source column
      ' index; -1, -2 and -3 are the space, comma and newline markers; a constant follows a "'", so
      ' one made of digits is not read as a column. Tags start out empty, so the leading empty token
      ' adds nothing.
      aa = Split(ListLabels.Items(i).Tag, "^")
      strLine = ""
      If Not IsNothing(aa) Then
        For Each a In aa
          If IsNumeric(a) Then
            ai = CInt(a)
            Select Case ai
              Case SpaceIndex
                strLine = strLine & " "
              Case CommaIndex
                strLine = strLine & ","
              Case NewLineIndex
                ' The preview shows "[cr]" where the real import inserts ControlChars.NewLine, so
                ' the break stays visible in a single list cell.
                strLine = strLine & "[cr]"
              Case Else
                strLine = strLine & Me.Example(ai)
                ' The trim runs on the whole text built so far, right after each column value.
                ' With tag "^0^-1^1" and example values "John" and "Smith" this gives "John
                ' Smith". A space placed before the first column, as in "^-1^0", is trimmed away.
                strLine = strLine.Trim
            End Select
          Else
            strLine = strLine & Mid(a, 2)
          End If
        Next a
      End If

      ListLabels.Items(i).SubItems(3).Text = strLine
    Next
  End Sub

#Region " Transfer Data from Form to Pipeline "

  Private Sub Load_Data_2_Pipeline()

    Dim r As Integer = 0
    Dim oRow As DataRow
    Dim nOpportunity As Opportunity

    For Each oRow In Me.rawData.Tables(0).Rows
      nOpportunity = Create_Opportunity(oRow)
      Me.Pipeline.Opportunities.Add(nOpportunity, nOpportunity.Key, Nothing, Nothing)
      r = r + 1
      If globalSettings.Show_Alerts Then
        m_AlertOnLoad.Pipeline(r, Me.Pipeline.Location)
      End If

    Next oRow

  End Sub

  Private Function Create_Opportunity(ByVal TheRow As System.Data.DataRow) As Opportunity
    '********************************************************************
    'This routine will create one opportunity and populate its properties
    'with  info from the dataset
    '********************************************************************

    Dim p As Integer  'pointer into the properties bag
    Dim aa() As String
    Dim a As String = ""
    Dim ai As Integer
    Dim nOpportunity As Opportunity
    Dim strLine As String

    'Create the object
    nOpportunity = New Opportunity

    For p = 0 To 24
      'load properties and tags from the dataset 
      aa = Split(ListLabels.Items(p).Tag, "^")
      strLine = ""
      If Not IsNothing(aa) Then
        For Each a In aa
          If IsNumeric(a) Then
            ai = CInt(a)
            Select Case ai
              Case SpaceIndex
                strLine = strLine & " "
              Case CommaIndex
                strLine = strLine & ","
              Case NewLineIndex
                strLine = strLine & ControlChars.NewLine
              Case Else
                strLine = strLine & TheRow(ai)
                strLine = strLine.Trim
            End Select
          Else
            strLine = strLine & Mid(a, 2)
          End If

        Next a
      End If

      ' p follows the fixed row order built in _Reset_Results_Labels. Reordering those rows
      ' changes which property each mapping fills.
      Select Case p
        'WHATS YOUR TAG NUMBER? Look at the tags!
        Case 0 To 19
          ' Rows 0 to 19 fill Data(1) to Data(20), the same numbering used for globalLabels.Label.
          nOpportunity.Data(p + 1) = strLine
        Case 20
          nOpportunity.Journal = strLine
        Case 21
          nOpportunity.Journal1 = strLine
        Case 22
          nOpportunity.Journal2 = strLine
        Case 23
          nOpportunity.SalesOwner = strLine
        Case 24
          ' Text that IsDate rejects leaves DateCreated at its default instead of failing the row.
          If IsDate(strLine) Then
            nOpportunity.DateCreated = CDate(strLine)
          End If
      End Select

    Next p

    Return nOpportunity

  End Function

#End Region

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Close()

  End Sub

  Private Sub formImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    iAmPipelineWindow = False
  End Sub

  ''' <summary>
  ''' The full file is loaded before opportunities are built from its rows. The pipeline is handed
  ''' to the main window before this form closes.
  ''' </summary>
  Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
    If globalSettings.Show_Alerts Then
      Show_Load_Alert()
    End If
    Load_TextFile_Into_Dataset(myFileName)

    Load_Data_2_Pipeline()

    Me.Pipeline.Dirty = True

    Me.Cursor = Cursors.WaitCursor
    ' MdiParent must be a formMain for this cast.
    CType(Me.MdiParent, formMain).PipelineOpen(Me.Pipeline)
    Me.Cursor = Cursors.Default


    Me.Close()

  End Sub

End Class
