' user control that is the basis for the form construction
' it has two parts: label and control
Public Class multiField

    ''' <summary>
    ''' Chooses which single input control the field shows. The Style setter hides every input and
    ''' then re-enables the matching one, and the Text getter and setter branch on this value to
    ''' choose where the string is read from or written to.
    ''' </summary>
    Public Enum ControlStyle
        TextControl
        ComboBoxControl
        DatePickControl
        CheckBoxControl
        CheckedListBoxControl
        FixedComboBox
    End Enum

    ''' <summary>
    ''' Within this class, only two kinds change behaviour: CurrencyType reformats the text box when
    ''' Text is read, and FormulaType disables the text box.
    ''' </summary>
    Public Enum ValidationType
        TextType
        NumericType
        CurrencyType
        PercentageType
        DateType
        LogicalType
        EMailType
        PhoneNumberType
        IntlPhoneNumberType
        LogicalYesNoType
        LinkFileType
        LinkWebAddressType
        FormulaType
    End Enum

#Region "Private Variables"
    Public myValidation As ValidationType
    Private myStyle As ControlStyle
    ''' <summary>
    ''' Holds the label panel's width as laid out by the designer, captured in the constructor;
    ''' SplitterPosition is measured as an offset from it.
    ''' </summary>
    Private mylabelWidth As Integer
    Friend Index As Integer = 0
#End Region

    Public Event rightClick(ByVal sender As Object, ByVal e As MouseEventArgs)
    ''' <summary>
    ''' Extra width added to the label panel beyond its initial width. For example, with an initial
    ''' width of 100, setting 50 makes the panel 150 wide, and reading it back gives 150 - 100 = 50.
    ''' </summary>
    Public Property SplitterPosition() As Integer
        Get
            Return Me.panLabelContainer.Size.Width - mylabelWidth
        End Get
        Set(ByVal Value As Integer)
            Me.panLabelContainer.Width = mylabelWidth + Value
        End Set
    End Property

    Public Property Validation() As ValidationType
        Get
            Return myValidation
        End Get
        Set(ByVal Value As ValidationType)
            myValidation = Value
            ' Nothing in this setter re-enables the box. Only setting Style to TextControl turns
            ' it back on.
            If myValidation = ValidationType.FormulaType Then Me.myTextbox.Enabled = False
        End Set
    End Property


    ''' <summary>
    ''' Converts between one string and whichever control the current Style shows, so callers can
    ''' load and save every field type the same way.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Dim myReturn As String = ""
            Select Case Me.myStyle

                Case ControlStyle.CheckBoxControl
                    If Me.myCheckBox.Checked Then
                        myReturn = Boolean.TrueString
                    Else
                        myReturn = Boolean.FalseString
                    End If

                ' Reading a currency field also rewrites the box. Numeric input such as 1234.5 is
                ' replaced by the FormatCurrency text, which depends on the current culture, and
                ' that same text is returned. Non-numeric text is returned as typed.
                Case ControlStyle.TextControl
                    If myValidation = ValidationType.CurrencyType Then
                        Dim myTemp As String
                        Dim currency As Decimal
                        myTemp = Me.myTextbox.Text
                        Try
                            If IsNumeric(myTemp) Then
                                currency = CDec(myTemp)
                                Me.myTextbox.Text = FormatCurrency(currency)
                                myTemp = FormatCurrency(currency)
                            End If
                        Catch ex As Exception
                            myReturn = myTemp
                        End Try
                        myReturn = myTemp
                    Else
                        myReturn = Me.myTextbox.Text
                    End If

                Case ControlStyle.ComboBoxControl, ControlStyle.FixedComboBox
                    myReturn = Me.myComboBox.Text

                Case ControlStyle.DatePickControl
                    ' The "/" in this custom format is the culture's date separator, so the text
                    ' may not contain a literal slash.
                    myReturn = Me.myDater.Value.ToString("yyyy/MM/dd")
            End Select
            Return myReturn
        End Get
        Set(ByVal Value As String)
            Select Case Me.myStyle
                Case ControlStyle.CheckBoxControl
                    ' Only the exact strings "True" (Boolean.TrueString) or "Yes" check the box;
                    ' any other text unchecks it.
                    If Value = True.ToString Or Value = "Yes" Then
                        Me.myCheckBox.Checked = True
                    Else
                        Me.myCheckBox.Checked = False
                    End If

                Case ControlStyle.DatePickControl
                    ' Empty or unparsable text leaves the picker as it was. A date outside the
                    ' picker's range, which the constructor sets to five years either side of
                    ' today, is clamped to the nearest limit. Without the clamp, DateTimePicker
                    ' would throw on an out-of-range value.
                    If Value.Length > 0 Then
                        If IsDate(Value) Then
                            If CDate(Value) < myDater.MinDate Then
                                Value = myDater.MinDate.ToShortDateString
                            End If
                            If CDate(Value) > myDater.MaxDate Then
                                Value = myDater.MaxDate.ToShortDateString
                            End If
                            myDater.Value = CDate(Value)
                        End If
                    End If

                Case ControlStyle.TextControl
                    Me.myTextbox.Text = Value
                    ' Long values get a grey background when loaded. Typing uses TextCheck
                    ' instead, which applies a different colour.
                    If Me.myTextbox.TextLength > 30 Then
                        Me.myTextbox.BackColor = Color.Gainsboro
                    Else
                        Me.myTextbox.BackColor = Color.White
                    End If

                Case ControlStyle.ComboBoxControl
                    ' Clears the selection first so that Value is shown as free text even when it
                    ' matches no list item.
                    Me.myComboBox.SelectedItem = Nothing
                    Me.myComboBox.Text = Value

                Case ControlStyle.FixedComboBox
                    ' FindString returns the first item that begins with Value, ignoring case, or
                    ' -1 if none does. An unmatched value therefore leaves nothing selected.
                    Me.myComboBox.SelectedIndex = Me.myComboBox.FindString(Value)

            End Select
        End Set
    End Property

    Public WriteOnly Property DefaultValue() As String
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property

    Public WriteOnly Property Values() As String
        Set(ByVal Value As String)
            ' Items are separated by "^" and each one is trimmed. For example, "Red ^ Green^Blue"
            ' gives the three items Red, Green and Blue.
            Dim myStrings() As String = Split(Value, "^", -1, CompareMethod.Text)
            Dim I As Integer
            Me.myComboBox.Items.Clear()
            With Me.myComboBox
                .BeginUpdate()
                For I = 0 To myStrings.GetUpperBound(0)
                    Me.myComboBox.Items.Add(Trim(myStrings(I)))
                Next
                .EndUpdate()
                ' After the list is reloaded, no item is selected.
                .SelectedIndex = -1
            End With
        End Set
    End Property

    Public Property mLabel() As String
        Get
            Return Me.Label1.Text
        End Get
        Set(ByVal Value As String)
            ' The caption also controls the whole field's visibility. An empty caption hides the
            ' control, and any other caption shows it.
            Me.Visible = True
            With Me.Label1
                .Text = Value
                .Visible = True
            End With
            If Value = "" Then Me.Visible = False
        End Set
    End Property

    Public Property Style() As ControlStyle
        Get
            Return Me.myStyle
        End Get
        Set(ByVal Value As ControlStyle)
            ' First every input is hidden, disabled and taken out of the tab order, and the picker
            ' is reset to now. Then the Select below turns on just the control for the new style.
            Me.myTextbox.Visible = False
            Me.myTextbox.Enabled = False
            Me.myTextbox.TabStop = False
            Me.myDater.Visible = False
            Me.myDater.Enabled = False
            Me.myDater.TabStop = False
            Me.myDater.Value = Now
            Me.myComboBox.Visible = False
            Me.myComboBox.Enabled = False
            Me.myComboBox.TabStop = False
            Me.myCheckBox.Visible = False
            Me.myCheckBox.Enabled = False
            Me.myCheckBox.TabStop = False
            Me.myStyle = Value
            Select Case Value
                Case ControlStyle.TextControl
                    Me.myTextbox.Visible = True
                    Me.myTextbox.Enabled = True
                    Me.myTextbox.TabStop = True
                    Me.myTextbox.Text = ""
                Case ControlStyle.ComboBoxControl, ControlStyle.FixedComboBox
                    Me.myComboBox.Visible = True
                    Me.myComboBox.Enabled = True
                    Me.myComboBox.TabStop = True
                    Me.myComboBox.Dock = DockStyle.Fill
                    Me.myComboBox.Text = ""
                    If Value = ControlStyle.ComboBoxControl Then
                        Me.myComboBox.DropDownStyle = ComboBoxStyle.DropDown
                    Else
                        Me.myComboBox.DropDownStyle = ComboBoxStyle.DropDownList
                    End If
                Case ControlStyle.CheckBoxControl
                    Me.myCheckBox.Visible = True
                    Me.myCheckBox.Enabled = True
                    Me.myCheckBox.Checked = False
                    Me.myCheckBox.TabStop = True
                    myCheckBox.Dock = DockStyle.Fill
                Case ControlStyle.DatePickControl
                    Me.myDater.Visible = True
                    Me.myDater.Enabled = True
                    Me.myDater.TabStop = True
                    Me.myDater.Dock = DockStyle.Fill
                    Me.myDater.Value = Now
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Handles MouseDown on the user control itself and, through the handlers added in the
    ''' constructor, on all four inputs. Only the right button raises rightClick.
    ''' </summary>
    Private Sub clickMe(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Right Then
            ' pass the mouse event out so that an application
            ' can pop up a context menu
            RaiseEvent rightClick(sender, e)
        End If
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        AddHandler Me.myTextbox.MouseDown, AddressOf clickMe
        AddHandler Me.myComboBox.MouseDown, AddressOf clickMe
        AddHandler Me.myCheckBox.MouseDown, AddressOf clickMe
        AddHandler Me.myDater.MouseDown, AddressOf clickMe
        ' The picker's range is fixed once, at construction, relative to today. The Text setter
        ' clamps incoming dates to these limits.
        myDater.MinDate = DateAdd(DateInterval.Year, -5, Today())
        myDater.MaxDate = DateAdd(DateInterval.Year, 5, Today())
        ' This must come after InitializeComponent so that the designer-set width is the base for
        ' SplitterPosition.
        mylabelWidth = Me.panLabelContainer.Width
    End Sub

    ''' <summary>
    ''' Only text-style fields take focus here; calling this on any other style has no effect.
    ''' </summary>
    Public Sub SelectMe()
        Select Case Me.Style
            Case ControlStyle.TextControl
                Me.myTextbox.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' KeyPress fires before the typed character is inserted, so the colour reflects the text as it
    ''' was before this keystroke.
    ''' </summary>
    Private Sub myTextbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles myTextbox.KeyPress
        TextCheck()
    End Sub

    Friend Sub TextCheck()
        ' Highlights text that is longer than 30 characters or contains a line break, either of
        ' which will not show fully in the box.
        If (Me.myTextbox.TextLength > 30) Or InStr(Me.myTextbox.Text, ControlChars.CrLf, CompareMethod.Text) > 0 Then
            Me.myTextbox.BackColor = Color.LightGoldenrodYellow
        Else
            Me.myTextbox.BackColor = Color.White
        End If
    End Sub


    Private Sub myTextbox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles myTextbox.DragDrop
        ' The dropped text replaces the current selection, or is inserted at the caret if nothing
        ' is selected.
        If e.Data.GetDataPresent(DataFormats.Text, True) Then
            myTextbox.SelectedText = CStr(e.Data.GetData(DataFormats.Text))
        End If
    End Sub

    Private Sub myTextbox_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles myTextbox.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub myTextbox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles myTextbox.MouseMove
        Dim myDragDropEffects As System.Windows.Forms.DragDropEffects
        If e.Button = MouseButtons.None Then Exit Sub
        If myTextbox.SelectionLength = 0 Then Exit Sub
        ' A drag starts only when a button is held, text is selected, and the pointer has left the
        ' box's bounds. Movement inside the box stays ordinary text selection.
        If (e.X >= 0 And e.X < myTextbox.Width) And (e.Y >= 0 And e.Y < myTextbox.Height) Then Exit Sub

        Dim DragDropData As New DataObject
        If Me.myTextbox.SelectionLength > 0 Then
            DragDropData.SetData(DataFormats.Text, Me.myTextbox.SelectedText)
        Else
            DragDropData.SetData(DataFormats.Text, Me.myTextbox.Text)
        End If

        myDragDropEffects = myTextbox.DoDragDrop(DragDropData, DragDropEffects.Copy Or DragDropEffects.Move)

        ' If the drop target accepted a Move, the dragged text is removed from this box. A Copy
        ' leaves it in place.
        If (myDragDropEffects = DragDropEffects.Move) Then
            If Me.myTextbox.SelectionLength > 0 Then
                Me.myTextbox.SelectedText = ""
            Else
                Me.myTextbox.Text = ""
            End If
        End If
    End Sub

End Class
