' form used to edit a field value
Public Class clsAlert_Field_Value

    '*************************************************************
    ' Purpose: formats a multifeld control for a specific field
    '*************************************************************
    Friend Sub Set_Field(ByVal index As Integer)
        MultiField1.Style = globalLabels.Style(index)
        MultiField1.mLabel = globalLabels.Label(index)
        MultiField1.Values = globalLabels.Record(index)
        MultiField1.DefaultValue = globalLabels.DefaultValue(index)
        MultiField1.Validation = globalLabels.Validation(index)
        MultiField1.Index = index
        ' The balloon can be reused for another field, so any error icon left from the
        ' previous value is cleared.
        Validator.SetError(MultiField1, "")
        MultiField1.SplitterPosition = globalSettings.FieldWidth(index)
    End Sub

    '*************************************************************
    ' Purpose: formats a multifeld control for watch
    '*************************************************************
    Friend Sub Set_Watch()
        ' The validation and any error icon are cleared here, while Index and
        ' SplitterPosition keep whatever an earlier Set_Field gave them.
        MultiField1.Style = multiField.ControlStyle.FixedComboBox
        MultiField1.Validation = multiField.ValidationType.TextType
        Validator.SetError(MultiField1, "")
        MultiField1.mLabel = "Watch"
        ' The choices are passed as one string separated by ^.
        MultiField1.Values = "Watched^Not Watched"
    End Sub

    '*************************************************************
    ' Purpose: formats a multifeld control for status
    '*************************************************************
    Friend Sub Set_Status()
        MultiField1.Style = multiField.ControlStyle.FixedComboBox
        MultiField1.Validation = multiField.ValidationType.TextType
        Validator.SetError(MultiField1, "")
        MultiField1.mLabel = "Status"
        MultiField1.Values = "Unknown^Engaged^Contract^Won^Lost^Postponed"
    End Sub

    '*************************************************************
    ' Purpose: formats a multifeld control for features
    '*************************************************************
    Friend Sub Set_Features()
        MultiField1.Style = multiField.ControlStyle.FixedComboBox
        ' Features use entry 20 of globalLabels, the same entry Set_Field(20) would read.
        MultiField1.mLabel = globalLabels.Label(20)
        MultiField1.Values = globalLabels.Record(20)
        MultiField1.Validation = globalLabels.Validation(20)
        Validator.SetError(MultiField1, "")
    End Sub

    '*************************************************************
    ' Purpose: formats a multifeld control for Sales Owner
    '*************************************************************
    Friend Sub Set_Sales_Owner()
        MultiField1.Style = multiField.ControlStyle.TextControl
        MultiField1.Validation = multiField.ValidationType.TextType
        Validator.SetError(MultiField1, "")
        MultiField1.mLabel = "Sales Owner"
        ' TextControl allows any name to be typed, and the current user's name is filled in to
        ' start.
        MultiField1.Text = globalSettings.UserInfo.Name
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub OK_Hover_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Normal.MouseEnter
        ' The value is checked on both hover in and hover out so the error icon is current
        ' before a click. The click checks it again before closing.
        CheckFormat(MultiField1, Validator, ToolTip1)

        ' Both icons sit at the same spot, and swapping their visibility shows the hover
        ' state.
        OK_Hover.Visible = True
        OK_Normal.Visible = False
    End Sub

    Private Sub OK_Hover_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Hover.MouseLeave
        CheckFormat(MultiField1, Validator, ToolTip1)

        OK_Hover.Visible = False
        OK_Normal.Visible = True
    End Sub

    Private Sub OK_Hover_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Hover.Click, OK_Normal.Click
        If Not CheckFormat(MultiField1, Validator, ToolTip1) Then Exit Sub

        ' Setting DialogResult lets the caller tell an OK from any other close.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub
End Class
