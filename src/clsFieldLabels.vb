' Holds the definitions of up to 80 record fields: their labels, control styles, validation kinds,
' pick-list values, defaults and mapping strings, plus template metadata, group names, journal
' text and sales-analysis labels and weights. The constructor calls Load, which clears the
' per-field arrays and reads template.sos from the startup folder into the dataTemplate dataset.
' If the file is absent or any read step throws, Load falls back to a built-in layout for fields 1
' to 20. Load then fills fields 21 to 80 with fixed or derived labels, several copied from the
' fields named by the index settings, and finally NoDupGroups marks which fields can be grouped.
' Lookups translate between 1-based field numbers, labels and display columns; Value depends on
' ValueCount having split a field's list first.
Option Explicit On 
Public Class clsfieldLabels

#Region "Private Fields"
    ''' <summary>
    ''' Per-field arrays are declared 0 to 80, but Load only uses slots 1 to 80; slot 0 stays unset.
    ''' Every array indexed by field number shares this layout, so field n lives at index n in each
    ''' of them.
    ''' </summary>
    Private myLabels(80) As String
    Private myValueStrings(80) As String
    ''' <summary>
    ''' Scratch array holding the split pick-list of whichever field ValueCount was last asked
    ''' about; Value reads from it, so the two calls share this state.
    ''' </summary>
    Private myValues() As String
    Private myDefaultValue(80) As String
    Private myCtrlStyle(80) As multiField.ControlStyle
    ''' <summary>
    ''' Mapping strings built from angle-bracket placeholders; OutlookMap and OutlookMapExists only
    ''' expose slots 1 to 20.
    ''' </summary>
    Private myOutlookMap(80) As String
    ''' <summary>
    ''' Reset to True for fields 1 to 80 by each Load, then cleared by NoDupGroups for fields whose
    ''' label repeats among fields 60 to 80.
    ''' </summary>
    Friend myLabelIsGroupAble(80) As Boolean
    ''' <summary>
    ''' Upper bound for every field loop and clamp below; raising it also requires changing the
    ''' array sizes above and the 80 labels that Load assigns.
    ''' </summary>
    Private Const myLabelCount As Integer = 80
#End Region

#Region "Public Read/Write From Template"
    ''' <summary>
    ''' False until Load has read the template without any exception; Load and the constructor use
    ''' it to decide whether built-in defaults apply.
    ''' </summary>
    Public XMLReadWasGood As Boolean = False
    Public helpFileName As String = Application.StartupPath & "\StandardTemplate.chm"
    Public GroupName1 As String = ""
    Public GroupName2 As String = ""
    Public GroupName3 As String = ""
    Public GroupName4 As String = ""
    Public Foreground As Color = Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
    Public Background As Color = Color.FromKnownColor(System.Drawing.KnownColor.Control)
    Public authorURL As String = "http://www.vendor.example"
    Public templateAuthor As String = "Example Vendor"
    Public templateCopyright As String = "Copyright 2004, Example Vendor. All rights reserved."
    Public templateRevision As Integer = 1
    Public templateName As String = "Standard"
    Public templateDate As Date = CDate("August 7, 2004")
    ''' <summary>
    ''' Field numbers of fields that other code treats specially. The defaults match the built-in
    ''' layout, where field 9 is Discount, 10 Quantity, 11 Price, 12 Stage and 13 Probability. A
    ''' template may replace them, and Load copies the labels at these numbers into field 21 and
    ''' several of fields 46 to 62.
    ''' </summary>
    Public DiscountIndex As Integer = 9
    Public QuantityIndex As Integer = 10
    Public AmountIndex As Integer = 11
    Public StageIndex As Integer = 12
    Public ProbabilityIndex As Integer = 13
    Friend ProductIndex As Integer = 8
    Friend TerritoryIndex As Integer = 28
    Friend TypeIndex As Integer = 17
    Friend BookDateIndex As Integer = 18
    ''' <summary>
    ''' Declared as Object and assigned straight from the template row, so Load converts it with
    ''' CInt before use.
    ''' </summary>
    Friend CompanyIndex As Object = 2
    Friend ContactIndex As Integer = 3
    Friend EmailIndex As Integer = 5
    Friend PhoneIndex As Integer = 6
    Friend AddressIndex As Integer = 7
    Friend TitleRoleIndex As Integer = 4
    ''' <summary>
    ''' Validation kind per field number 1 to 80, set from the template's Validation strings or from
    ''' the built-in layout.
    ''' </summary>
    Public Validation(80) As ValidationType
    ''' <summary>
    ''' Weights for the 15 analysis items, used at indices 0 to 14; index 15 is never assigned here.
    ''' </summary>
    Friend AnalysisWeight(15) As Double
    Public AnalysisLabel(15) As String
    Public Journal1Name As String = "Research"
    Public Journal2Name As String = "Sales Plan"
    ''' <summary>
    ''' Starting text for the two journals; Load replaces each one only when its template column is
    ''' not null.
    ''' </summary>
    Public Journal1 As String = "News: " & vbNewLine & vbNewLine & "Financial: " & vbNewLine & vbNewLine & "Markets & Products: " & vbNewLine & vbNewLine & "Key Executives: " & vbNewLine & vbNewLine & "Other: "
    Public Journal2 As String = "Situation: " & vbNewLine & vbNewLine & "Objective: " & vbNewLine & vbNewLine & "Strategy: "
#End Region
    Friend Calculation As New clsCalculation

    ''' <summary>
    ''' Load matches template Validation strings against these member names; a string it does not
    ''' recognise leaves the field's previous value.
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


    ''' <summary>
    ''' Default property, so an instance can be indexed directly as obj(n). There is no clamping:
    ''' indices outside 0 to 80 throw, and index 0 is never set by Load, so it reads False.
    ''' </summary>
    Default ReadOnly Property LabelIsGroupAble(ByVal Index As Integer) As Boolean
        Get
            LabelIsGroupAble = myLabelIsGroupAble(Index)
        End Get
    End Property

    ''' <summary>
    ''' The parameter is untyped, so comparisons and indexing are late bound. Any index outside 1 to
    ''' 20 yields an empty string rather than an error.
    ''' </summary>
    Public ReadOnly Property [OutlookMap](ByVal theIndex) As String
        Get
            OutlookMap = ""
            If theIndex > 0 And theIndex <= 20 Then
                OutlookMap = myOutlookMap(theIndex)
            End If
        End Get
    End Property

    ''' <summary>
    ''' True only for fields 1 to 20 whose mapping string is non-empty; Load sets every slot to an
    ''' empty string first, so the Length call does not meet Nothing after a Load.
    ''' </summary>
    Public ReadOnly Property [OutlookMapExists](ByVal theIndex As Integer) As Boolean
        Get
            OutlookMapExists = False
            If theIndex > 0 And theIndex <= 20 Then
                If myOutlookMap(theIndex).Length > 0 Then
                    OutlookMapExists = True
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Translates a display column into a field: the getter looks up the field number in
    ''' common.globalSettings.ColumnOrder and returns that field's label from common.globalLabels,
    ''' not from this instance.
    ''' </summary>
    Public Property [Column](ByVal theColumnNumber As Integer) As String
        Get
            Dim tempIndex As Integer
            tempIndex = common.globalSettings.ColumnOrder(theColumnNumber)
            Return common.globalLabels.Label(tempIndex)
        End Get
        Set(ByVal Value As String)
            ' The setter scans fields 1 to 80 for the first label exactly equal to Value and
            ' stores that field number in ColumnOrder; if no label matches, ColumnOrder keeps its
            ' old entry. Labels go through Label, so field 20 matches the current GroupName4.
            Dim MapColumn As Integer = 1
            Do While MapColumn <= myLabelCount
                If Value = Me.Label(MapColumn) Then
                    common.globalSettings.ColumnOrder(theColumnNumber) = MapColumn
                    Exit Do
                Else
                    MapColumn += 1
                End If
            Loop
        End Set
    End Property
    ''' <summary>
    ''' Scans from field 80 down to 1, so when a label appears twice the higher field number wins.
    ''' For example, with the built-in layout 'Address' is both field 7 and field 60, and this
    ''' returns 60. Returns 0 when nothing matches.
    ''' </summary>
    Friend Function Name2Index(ByVal theColumnName As String) As Integer
        Dim I As Integer = myLabelCount
        Do While I >= 1
            If theColumnName = Label(I) Then
                Return I
            Else
                I = I - 1
            End If
        Loop
        Return 0
    End Function

    ''' <summary>
    ''' Built-in weights for the 15 analysis items, used when no template was read.
    ''' </summary>
    Friend Sub AnalysisWeightDefault()
        AnalysisWeight(0) = 0.2
        AnalysisWeight(1) = 0.2
        AnalysisWeight(2) = 0.3
        AnalysisWeight(3) = 0.2
        AnalysisWeight(4) = 0.2
        AnalysisWeight(5) = 0.4
        AnalysisWeight(6) = 0.4
        AnalysisWeight(7) = 0.25
        AnalysisWeight(8) = 0.4
        AnalysisWeight(9) = 0.3
        AnalysisWeight(10) = 0.3
        AnalysisWeight(11) = 0.3
        AnalysisWeight(12) = 0.3
        AnalysisWeight(13) = 0.4
        AnalysisWeight(14) = 0.4
    End Sub

    ''' <summary>
    ''' Weighted average of analysis scores over indices thestartIndex to theEndIndex, both
    ''' inclusive; item i is paired with AnalysisWeight(i), so the array must use the same 0 to 14
    ''' positions. The result is on the scores' own scale: values 50 and 100 with weights 0.2 and
    ''' 0.3 give 10 + 30 = 40 over 20 + 30 = 50, times 100, which is 80.
    ''' </summary>
    Public Function AnalysisValue(ByVal theAnalysisItemArray As System.Array, ByVal thestartIndex As Integer, ByVal theEndIndex As Integer) As Double
        Dim runningValue As Double = 0
        Dim runningWeight As Double = 0
        For i = thestartIndex To theEndIndex
            runningValue = runningValue + (theAnalysisItemArray(i) * AnalysisWeight(i))
            runningWeight = runningWeight + (100 * AnalysisWeight(i))
        Next
        ' If the range is empty or every weight in it is zero, runningWeight is 0 and the Double
        ' division gives NaN instead of throwing.
        Return runningValue / runningWeight * 100
    End Function

    ''' <summary>
    ''' Clamps the index into 1 to 80, so 0 reads field 1 and 95 reads field 80, then returns the
    ''' enum member's name, such as TextControl.
    ''' </summary>
    ReadOnly Property GetControlTypeAsString(ByVal Index As Integer) As String
        Get
            Dim MapColumn As Integer = Index
            If MapColumn < 1 Then MapColumn = 1
            If MapColumn > myLabelCount Then MapColumn = myLabelCount
            Return myCtrlStyle(MapColumn).ToString
        End Get
    End Property

    ''' <summary>
    ''' Returns the raw caret-separated pick-list text with no clamping; the property has no
    ''' declared type, so it returns Object.
    ''' </summary>
    ReadOnly Property [Record](ByVal Index As Integer)
        Get
            Return myValueStrings(Index)
        End Get
    End Property

    ReadOnly Property FieldCount() As Integer
        Get
            FieldCount = myLabelCount
        End Get
    End Property

    Public ReadOnly Property [DefaultValue](ByVal index As Integer) As String
        Get
            Return myDefaultValue(index)
        End Get
    End Property

    ''' <summary>
    ''' Scans the stored labels upward from field 1 and returns the first exact match, or 0. It
    ''' reads myLabels directly, so field 20 is compared with its stored text rather than
    ''' GroupName4, and duplicates resolve to the lower number, the opposite of Name2Index.
    ''' </summary>
    Public ReadOnly Property [IndexFromLabel](ByVal findLabel As String) As Integer
        Get
            Dim returnIndex As Integer = 0
            Dim myIndex As Integer
            For myIndex = 1 To myLabels.GetUpperBound(0)
                If myLabels(myIndex) = findLabel Then
                    returnIndex = myIndex
                    Exit For
                End If
            Next
            If returnIndex = 0 Then
                IndexFromLabel = 0
            Else IndexFromLabel = returnIndex
            End If
        End Get
    End Property

    ''' <summary>
    ''' A label is there when it is not empty.
    ''' </summary>
    Public ReadOnly Property Label_There(ByVal Index As Integer) As Boolean
        Get
            ' Goes through Label, so an out-of-range index is clamped, and field 20 counts as
            ' there when GroupName4 is non-empty.
            Return Label(Index).Length > 0
        End Get
    End Property

    ''' <summary>
    ''' Clamps into 1 to 80 like GetControlTypeAsString. Field 20 always reports GroupName4 in place
    ''' of its stored label, so callers see the group name set by the template or the built-in
    ''' 'Features'.
    ''' </summary>
    Public ReadOnly Property [Label](ByVal Index As Integer) As String
        Get
            Dim MapColumn As Integer = Index
            If MapColumn < 1 Then MapColumn = 1
            If MapColumn > myLabelCount Then MapColumn = myLabelCount
            Label = myLabels(MapColumn)
            If MapColumn = 20 Then
                Label = GroupName4
            End If
        End Get
    End Property

    Public ReadOnly Property [ValueCount](ByVal index) As Integer
        Get
            ' Replaces the shared myValues with the field's list split at each caret. Items keep
            ' their spaces, so '0%^ 5%' splits into '0%' and ' 5%'. The result is the upper bound,
            ' one less than the item count: 'A^B^C' returns 2. The index is not clamped.
            ReDim myValues(0)
            myValues = Split(myValueStrings(index), "^", , CompareMethod.Text)
            Return myValues.GetUpperBound(0)
        End Get
    End Property

    Public ReadOnly Property [Value](ByVal Index As Integer) As String
        Get
            ' Positions are 1-based: Value(1) reads myValues(0). Only the lower end is clamped, so
            ' callers must stay within the count from the most recent ValueCount call, which also
            ' decides which field's list is read.
            Dim MapColumn As Integer = Index
            If MapColumn < 1 Then MapColumn = 1
            Value = myValues(MapColumn - 1)
        End Get
    End Property

    Public ReadOnly Property [Style](ByVal Index As Integer) As multiField.ControlStyle
        Get
            Style = myCtrlStyle(Index)
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds all field definitions. The order matters: the derived labels for fields 21 to 80
    ''' read the index settings and the labels of fields 1 to 20 set before them, and NoDupGroups
    ''' must run after every label is in place.
    ''' </summary>
    Public Sub Load()
        Dim I As Integer
        ' Clears labels, lists, defaults and mapping strings, so fields the template omits end up
        ' empty instead of keeping a previous Load's values.
        For I = 1 To myLabelCount
            myLabels(I) = ""
            myValueStrings(I) = ""
            myDefaultValue(I) = ""
            myOutlookMap(I) = ""
            myLabelIsGroupAble(I) = True
        Next
        Dim templatePath As String = Application.StartupPath & "\template.sos"
        XMLReadWasGood = False
        ' When the file is missing, the Try is skipped and XMLReadWasGood stays False, which leads
        ' to the built-in layout below.
        If IO.File.Exists(templatePath) Then
            Try
                Dim tmpTemplate As New dataTemplate()
                tmpTemplate.ReadXml(templatePath)
                Dim tmpCleanLabelDefinitionsRow As dataTemplate.LabelDefinitionsRow = Nothing
                Dim tmpindex As Integer
                Dim tmpItem As Object
                Dim tmpControl As Object
                For Each tmpCleanLabelDefinitionsRow In tmpTemplate.LabelDefinitions
                    ' Each definition row places its data at the field number in its Index column;
                    ' a number outside 0 to 80 throws and sends the whole read to the Catch.
                    ' Unrecognised Control or Validation strings leave that field's style or
                    ' validation unchanged.
                    tmpindex = CInt(tmpCleanLabelDefinitionsRow("Index"))
                    tmpControl = tmpCleanLabelDefinitionsRow("Control")
                    If (tmpControl = "TextControl") Then
                        myCtrlStyle(tmpindex) = multiField.ControlStyle.TextControl
                    ElseIf (tmpControl = "ComboBoxControl") Then
                        myCtrlStyle(tmpindex) = multiField.ControlStyle.ComboBoxControl
                    ElseIf (tmpControl = "FixedComboBoxControl") Then
                        myCtrlStyle(tmpindex) = multiField.ControlStyle.FixedComboBox
                    ElseIf (tmpControl = "DatePickControl") Then
                        myCtrlStyle(tmpindex) = multiField.ControlStyle.DatePickControl
                    ElseIf (tmpControl = "CheckBoxControl") Then
                        myCtrlStyle(tmpindex) = multiField.ControlStyle.CheckBoxControl
                    End If
                    tmpItem = tmpCleanLabelDefinitionsRow("Validation")
                    If (tmpItem = "TextType") Then
                        Validation(tmpindex) = ValidationType.TextType
                    ElseIf (tmpItem = "NumericType") Then
                        Validation(tmpindex) = ValidationType.NumericType
                    ElseIf (tmpItem = "CurrencyType") Then
                        Validation(tmpindex) = ValidationType.CurrencyType
                    ElseIf (tmpItem = "DateType") Then
                        Validation(tmpindex) = ValidationType.DateType
                    ElseIf (tmpItem = "PercentageType") Then
                        Validation(tmpindex) = ValidationType.PercentageType
                    ElseIf (tmpItem = "LogicalType") Then
                        Validation(tmpindex) = ValidationType.LogicalType
                    ElseIf (tmpItem = "EMailType") Then
                        Validation(tmpindex) = ValidationType.EMailType
                    ElseIf (tmpItem = "PhoneNumberType") Then
                        Validation(tmpindex) = ValidationType.PhoneNumberType
                    ElseIf (tmpItem = "IntlPhoneNumberType") Then
                        Validation(tmpindex) = ValidationType.IntlPhoneNumberType
                    ElseIf (tmpItem = "LogicalYesNoType") Then
                        Validation(tmpindex) = ValidationType.LogicalYesNoType
                    ElseIf (tmpItem = "FormulaType") Then
                        Validation(tmpindex) = ValidationType.FormulaType
                    End If
                    ' CStr on a null column throws, so a row missing Label, Values or DefaultValue
                    ' also ends the read as a failure.
                    myLabels(tmpindex) = CStr(tmpCleanLabelDefinitionsRow("Label"))
                    myValueStrings(tmpindex) = CStr(tmpCleanLabelDefinitionsRow("Values"))
                    myDefaultValue(tmpindex) = CStr(tmpCleanLabelDefinitionsRow("DefaultValue"))
                    myOutlookMap(tmpindex) = tmpCleanLabelDefinitionsRow.OutlookMap

                Next

                ' Load the template environment from the template
                Dim tmpCleanEnvironmentRow As dataTemplate.EnvironmentRow = Nothing
                ' Every Environment row overwrites the same settings, so with several rows the
                ' last one wins. Only the four journal columns are null-checked; the others use
                ' typed accessors that throw on null, which ends the read as a failure.
                For Each tmpCleanEnvironmentRow In tmpTemplate.Environment
                    ' Load the environment from the template
                    helpFileName = Application.StartupPath & "\" & tmpCleanEnvironmentRow.HelpFileName
                    GroupName1 = tmpCleanEnvironmentRow.GroupName1
                    GroupName2 = tmpCleanEnvironmentRow.GroupName2
                    GroupName3 = tmpCleanEnvironmentRow.GroupName3
                    GroupName4 = tmpCleanEnvironmentRow.GroupName4
                    If Not tmpCleanEnvironmentRow.IsJournal1NameNull Then Journal1Name = tmpCleanEnvironmentRow.Journal1Name
                    If Not tmpCleanEnvironmentRow.IsJournal2NameNull Then Journal2Name = tmpCleanEnvironmentRow.Journal2Name
                    If Not tmpCleanEnvironmentRow.IsJournal1Null Then Journal1 = tmpCleanEnvironmentRow.Journal1
                    If Not tmpCleanEnvironmentRow.IsJournal2Null Then Journal2 = tmpCleanEnvironmentRow.Journal2
                    ' These replace the field numbers used later for the derived labels; a value
                    ' of 0 or less makes DynamicLabel fall back to its '(Not Used)' text.
                    DiscountIndex = CInt(tmpCleanEnvironmentRow.DiscountIndex)
                    QuantityIndex = CInt(tmpCleanEnvironmentRow.QuantityIndex)
                    AmountIndex = CInt(tmpCleanEnvironmentRow.AmountIndex)
                    BookDateIndex = CInt(tmpCleanEnvironmentRow.BookDateIndex)
                    ProductIndex = CInt(tmpCleanEnvironmentRow.ProductIndex)
                    StageIndex = CInt(tmpCleanEnvironmentRow.StageIndex)
                    ProbabilityIndex = CInt(tmpCleanEnvironmentRow.ProbabilityIndex)
                    TypeIndex = CInt(tmpCleanEnvironmentRow.TypeIndex)
                    TerritoryIndex = CInt(tmpCleanEnvironmentRow.TerritoryIndex)
                    EmailIndex = CInt(tmpCleanEnvironmentRow.EmailIndex)
                    CompanyIndex = tmpCleanEnvironmentRow.CompanyIndex
                    ProductIndex = CInt(tmpCleanEnvironmentRow.ProductIndex)
                    PhoneIndex = CInt(tmpCleanEnvironmentRow.PhoneIndex)
                    AddressIndex = CInt(tmpCleanEnvironmentRow.AddressIndex)
                    TitleRoleIndex = CInt(tmpCleanEnvironmentRow.RoleIndex)
                    ContactIndex = CInt(tmpCleanEnvironmentRow.ContactIndex)

                    AnalysisLabel(0) = tmpCleanEnvironmentRow.SalesAnalysis1
                    AnalysisLabel(1) = tmpCleanEnvironmentRow.SalesAnalysis2
                    AnalysisLabel(2) = tmpCleanEnvironmentRow.SalesAnalysis3
                    AnalysisLabel(3) = tmpCleanEnvironmentRow.SalesAnalysis4
                    AnalysisLabel(4) = tmpCleanEnvironmentRow.SalesAnalysis5
                    AnalysisLabel(5) = tmpCleanEnvironmentRow.SalesAnalysis6
                    AnalysisLabel(6) = tmpCleanEnvironmentRow.SalesAnalysis7
                    AnalysisLabel(7) = tmpCleanEnvironmentRow.SalesAnalysis8
                    AnalysisLabel(8) = tmpCleanEnvironmentRow.SalesAnalysis9
                    AnalysisLabel(9) = tmpCleanEnvironmentRow.SalesAnalysis10
                    AnalysisLabel(10) = tmpCleanEnvironmentRow.SalesAnalysis11
                    AnalysisLabel(11) = tmpCleanEnvironmentRow.SalesAnalysis12
                    AnalysisLabel(12) = tmpCleanEnvironmentRow.SalesAnalysis13
                    AnalysisLabel(13) = tmpCleanEnvironmentRow.SalesAnalysis14
                    AnalysisLabel(14) = tmpCleanEnvironmentRow.SalesAnalysis15
                    AnalysisWeight(0) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight1)
                    AnalysisWeight(1) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight2)
                    AnalysisWeight(2) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight3)
                    AnalysisWeight(3) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight4)
                    AnalysisWeight(4) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight5)
                    AnalysisWeight(5) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight6)
                    AnalysisWeight(6) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight7)
                    AnalysisWeight(7) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight8)
                    AnalysisWeight(8) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight9)
                    AnalysisWeight(9) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight10)
                    AnalysisWeight(10) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight11)
                    AnalysisWeight(11) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight12)
                    AnalysisWeight(12) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight13)
                    AnalysisWeight(13) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight14)
                    AnalysisWeight(14) = CDbl(tmpCleanEnvironmentRow.SalesAnalysisWeight15)
                Next

                Dim tmpCleanAuthorRow As dataTemplate.AuthorRow = Nothing
                ' As with Environment, the last Author row wins.
                For Each tmpCleanAuthorRow In tmpTemplate.Author
                    ' Load the template description information from the template
                    templateAuthor = tmpCleanAuthorRow.AuthorName
                    templateName = tmpCleanAuthorRow.TemplateTitle
                    templateDate = tmpCleanAuthorRow.RevisionDate
                    templateRevision = CInt(tmpCleanAuthorRow.Version)
                    templateCopyright = tmpCleanAuthorRow.Copyright
                    authorURL = tmpCleanAuthorRow.AuthorURL
                Next
                ' Reached only when every row was read without an exception.
                XMLReadWasGood = True
            Catch
                XMLReadWasGood = False
            End Try
        End If
        ' Built-in layout for fields 1 to 20, used when there is no readable template. List items
        ' are caret-separated, and defaults are stored exactly as written, so field 13's default
        ' keeps the leading space its list item has.
        If XMLReadWasGood = False Then
            myCtrlStyle(1) = multiField.ControlStyle.TextControl
            myLabels(1) = "Opportunity Name"
            myDefaultValue(1) = "New Opportunity"
            Validation(1) = ValidationType.TextType
            myCtrlStyle(2) = multiField.ControlStyle.TextControl
            myLabels(2) = "Company Name"
            Validation(2) = ValidationType.TextType
            myOutlookMap(2) = "<Company Name>"
            myCtrlStyle(3) = multiField.ControlStyle.TextControl
            myLabels(3) = "Contact"
            Validation(3) = ValidationType.TextType
            myOutlookMap(3) = "<Last Name>, <First Name> <Middle Name>"
            myCtrlStyle(4) = multiField.ControlStyle.ComboBoxControl
            myLabels(4) = "Role"
            myValueStrings(4) = "Business User^Decision Maker^Economic Buyer^Economic Decision Maker^Evaluator^Executive Sponsor^Influencer^Not Yet Known^Technical Buyer^Other"
            Validation(4) = ValidationType.TextType
            myCtrlStyle(5) = multiField.ControlStyle.TextControl
            myLabels(5) = "Email"
            Validation(5) = ValidationType.EMailType
            myOutlookMap(5) = "<Email Address (1)>"
            myCtrlStyle(6) = multiField.ControlStyle.TextControl
            myLabels(6) = "Phone"
            Validation(6) = ValidationType.PhoneNumberType
            myOutlookMap(6) = "<Business Phone>"
            myCtrlStyle(7) = multiField.ControlStyle.TextControl
            myLabels(7) = "Address"
            Validation(7) = ValidationType.TextType
            myOutlookMap(7) = "<Business Address Street><Newline><Business Address City>, <Business Address State> <Business Address Zip Code>"
            myCtrlStyle(8) = multiField.ControlStyle.TextControl
            myLabels(8) = "Product"
            Validation(8) = ValidationType.TextType
            myCtrlStyle(9) = multiField.ControlStyle.ComboBoxControl
            myLabels(9) = "Discount"
            myDefaultValue(9) = "0%"
            myValueStrings(9) = "0%^ 5%^ 10%^ 15%^ 20%^ 25%^ 30%^ 35%^ 40%^ 45%^ 50%"
            Validation(9) = ValidationType.PercentageType
            myCtrlStyle(10) = multiField.ControlStyle.TextControl
            myLabels(10) = "Quantity"
            myDefaultValue(10) = "1"
            Validation(10) = ValidationType.NumericType
            myCtrlStyle(11) = multiField.ControlStyle.TextControl
            myLabels(11) = "Price"
            Validation(11) = ValidationType.CurrencyType
            myCtrlStyle(12) = multiField.ControlStyle.ComboBoxControl
            myLabels(12) = "Stage"
            myValueStrings(12) = "Lead^ Assess Business^ Develop Solution^ Present/Propose^ Gain Commitment^ Implement/Confirm"
            myDefaultValue(12) = "Lead"
            Validation(12) = ValidationType.TextType
            myCtrlStyle(13) = multiField.ControlStyle.ComboBoxControl
            myLabels(13) = "Probability"
            myValueStrings(13) = "0% - Lost^ 25% - Long Shot^ 50% - Competitive^ 75% - Favored^ 90% - Verbal Commitment^ 100% - Won"
            myDefaultValue(13) = " 25% - Long Shot"
            Validation(13) = ValidationType.TextType
            myCtrlStyle(14) = multiField.ControlStyle.ComboBoxControl
            myLabels(14) = "Next Step"
            myValueStrings(14) = "Not Determined Yet^Cold Call^Telephone Call^Visit^Meeting^Demonstration^Evaluation^Letter^Email^Proposal^Quote^Close^Installation^Implementation"
            myDefaultValue(14) = "Not Determined Yet"
            Validation(14) = ValidationType.TextType
            myCtrlStyle(15) = multiField.ControlStyle.TextControl
            myLabels(15) = "Competition"
            Validation(15) = ValidationType.TextType
            myCtrlStyle(16) = multiField.ControlStyle.ComboBoxControl
            myLabels(16) = "Lead Source"
            myValueStrings(16) = "Advertisement^ Internet^ Campaign^ Trade Show^ Call In^ Prospecting^ Cold Call^ Reference"
            Validation(16) = ValidationType.TextType
            myCtrlStyle(17) = multiField.ControlStyle.ComboBoxControl
            myLabels(17) = "Type of Client"
            myValueStrings(17) = "Not Yet Known^Direct^Indirect^Federal Government^Fortune 100^ Fortune 500^Public^ Private^Small Business^State and Local Government^Partner^ Reseller"
            myDefaultValue(17) = "Not Yet Known"
            Validation(17) = ValidationType.TextType
            myCtrlStyle(18) = multiField.ControlStyle.DatePickControl
            myLabels(18) = "Order Date"
            myDefaultValue(18) = ""
            Validation(18) = ValidationType.DateType
            myCtrlStyle(19) = multiField.ControlStyle.ComboBoxControl
            myLabels(19) = "Conclusion"
            Validation(19) = ValidationType.TextType
            myValueStrings(19) = "Won - Price^Won - Cost of Ownership^Won - Financing^Won - Delivery^Won - Product Features^Won - Service/Support^Won - Relationship^Won - Brand^No Decision^Lost - Price^Lost - Cost of Ownership^Lost - Financing^Lost - Delivery^Lost - Product Features^Lost - Service/Support^Lost - Relationship^Lost - Brand"
            ' Field 20 gets a label and list but no style or validation here; Label reports
            ' GroupName4 for it, which is set to the same 'Features' further down.
            myLabels(20) = "Features"
            myValueStrings(20) = "Price^ Cost of Ownership^ Financing^ Delivery^ Product features^ Service/Support^ Relationship^Brand"
            myDefaultValue(20) = ""
            AnalysisLabel(0) = "Location"
            AnalysisLabel(1) = "Financial Condition"
            AnalysisLabel(2) = "Funding"
            AnalysisLabel(3) = "Timeframe"
            AnalysisLabel(4) = "Compelling Reason"
            AnalysisLabel(5) = "Features"
            AnalysisLabel(6) = "Pricing"
            AnalysisLabel(7) = "Compatible"
            AnalysisLabel(8) = "Buzz"
            AnalysisLabel(9) = "References"
            AnalysisLabel(10) = "Relationship"
            AnalysisLabel(11) = "Momentum"
            AnalysisLabel(12) = "Alignment"
            AnalysisLabel(13) = "Dominance"
            AnalysisLabel(14) = "Politics"
            Foreground = Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
            Background = Color.FromKnownColor(System.Drawing.KnownColor.Control)
            GroupName1 = "Identification"
            GroupName2 = "Product"
            GroupName3 = "Environment"
            GroupName4 = "Features"
            ' Only four of the index settings are restored here; the others keep whatever value
            ' they held.
            DiscountIndex = 9
            QuantityIndex = 10
            AmountIndex = 11
            BookDateIndex = 18
            templateAuthor = "Example Vendor"
            templateName = "Standard"
            templateDate = CDate("October 29, 2004")
            templateRevision = 2
            templateCopyright = "Copyright 2004, Example Vendor. All rights reserved."
            authorURL = "http://www.vendor.example"
        End If
        ' Fields 21 to 80 are filled whether or not the template was read. DynamicLabel copies the
        ' label of a configured field: with the built-in AmountIndex of 11, fields 21 and 50 both
        ' become 'Price'; with an index of 0 they get the fallback text.
        myLabels(21) = DynamicLabel(AmountIndex, "Revenue (Not Used)")
        myLabels(22) = "Weighted Revenue"
        myLabels(23) = "Booking Week"
        myLabels(24) = "Booking Month"
        myLabels(25) = "Booking Quarter"
        myLabels(26) = "Booking Year"
        myLabels(27) = "Age In Days"
        myLabels(28) = "User Name"
        myLabels(29) = "User Company"
        myLabels(30) = "User Identification"
        myLabels(31) = "User Email"
        myLabels(32) = "User Phone"
        myLabels(33) = "Overdue"
        myLabels(34) = "Date/Time Created"
        myLabels(35) = "Date/Time Last Modified"
        myLabels(36) = "Sales Owner"
        myLabels(37) = "Rating"
        myLabels(38) = "Solution Impact"
        myLabels(39) = "Sales Impact"
        myLabels(40) = "Position"
        myLabels(41) = "Competitive Solution Impact"
        myLabels(42) = "Competitive Sales Impact"
        myLabels(43) = "Competitive Position"
        myLabels(44) = "Advantage"
        myLabels(45) = "Watched / Not Watched"
        myLabels(46) = DynamicLabel(ProductIndex, "Product (Not Used)")
        myLabels(47) = DynamicLabel(BookDateIndex, "Booking Date (Not Used)")
        myLabels(48) = DynamicLabel(QuantityIndex, "Quantity (Not Used)")
        myLabels(49) = DynamicLabel(DiscountIndex, "Discount (Not Used)")
        myLabels(50) = DynamicLabel(AmountIndex, "Amount (Not Used)")
        myLabels(51) = DynamicLabel(StageIndex, "Stage (Not Used)")
        myLabels(52) = DynamicLabel(ProbabilityIndex, "Probability (Not Used)")
        myLabels(53) = "Territory"
        myLabels(54) = DynamicLabel(TypeIndex, "Type (Not Used)")
        myLabels(55) = "Status"
        ' CompanyIndex holds the template value as Object, so it is converted here.
        myLabels(56) = DynamicLabel(CInt(CompanyIndex), "Company (Not Used)")
        myLabels(57) = DynamicLabel(ContactIndex, "Contact (Not Used)")
        myLabels(58) = DynamicLabel(EmailIndex, "Email (Not Used)")
        myLabels(59) = DynamicLabel(PhoneIndex, "Phone (Not Used)")
        myLabels(60) = DynamicLabel(AddressIndex, "Address (Not Used)")
        myLabels(61) = "Journal"
        myLabels(62) = DynamicLabel(TitleRoleIndex, "Role (Not Used)")
        myLabels(63) = "Closed Date"
        myLabels(64) = "Sales Cycle Days"
        myLabels(65) = "Active"
        myLabels(66) = "FY Booking Day"
        myLabels(67) = "FY Booking Month"
        myLabels(68) = "FY Booking Quarter"
        myLabels(69) = "FY Closed Day"
        myLabels(70) = "FY Closed Month"
        myLabels(71) = "FY Closed Quarter"
        myLabels(72) = "First_Name"
        myLabels(73) = "Last_Name"
        ' Fields 74 to 79 take their labels from GlobalAddress.Label(0) to Label(5).
        myLabels(74) = GlobalAddress.Label(0)
        myLabels(75) = GlobalAddress.Label(1)
        myLabels(76) = GlobalAddress.Label(2)
        myLabels(77) = GlobalAddress.Label(3)
        myLabels(78) = GlobalAddress.Label(4)
        myLabels(79) = GlobalAddress.Label(5)
        myLabels(80) = "Index"
        ' Weights come from the template when it was read; otherwise the built-in weights apply.
        If XMLReadWasGood = False Then AnalysisWeightDefault()
        ' Runs last, after all 80 labels exist, since it compares them.
        NoDupGroups()
    End Sub

    ''' <summary>
    ''' Marks as not groupable every field 1 to 20 whose label equals the label of any field 60 to
    ''' 80. With the built-in layout, field 60 is 'Address' and field 62 is 'Role', so fields 7 and
    ''' 4 lose groupability. Labels go through Label, so field 20 is compared as GroupName4. Flags
    ''' are only ever cleared here; Load resets them to True first.
    ''' </summary>
    Sub NoDupGroups()
        Dim myIndex As Integer
        For myIndex = 60 To myLabelCount
            Dim tempString As String = Label(myIndex)
            Dim labelIndex As Integer
            For labelIndex = 1 To 20 'all group names
                Dim labelstring As String = Label(labelIndex)
                If labelstring = tempString Then
                    myLabelIsGroupAble(labelIndex) = False
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns the stored label of field theIndex when it is above 0, otherwise defaultString. It
    ''' reads myLabels directly, so index 20 gives the stored text, not GroupName4, and an index
    ''' above 80 throws.
    ''' </summary>
    Private Function DynamicLabel(ByVal theIndex As Integer, ByVal defaultString As String) As String
        DynamicLabel = defaultString
        If theIndex > 0 Then
            DynamicLabel = myLabels(theIndex)
        End If
    End Function

    ''' <summary>
    ''' Load runs during construction, so every property can be read as soon as the object exists.
    ''' </summary>
    Public Sub New()
        Call Load()
        If XMLReadWasGood = False Then AnalysisWeightDefault()
    End Sub

End Class
