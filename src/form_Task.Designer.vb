<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Task
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rib_Header As Desktop_Sales_Manager.clsRibbonBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Subject As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_Create_Send As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Details As System.Windows.Forms.TextBox
    Friend WithEvents end_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents start_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkReminder As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Duration As DevComponents.DotNetBar.LabelItem
    Friend WithEvents listItems As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_Importance_Low As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbtn_Importance_Normal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Importance_High As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Link_Connect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Link_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cboReminder As System.Windows.Forms.ComboBox
    Friend WithEvents dateReminder As System.Windows.Forms.DateTimePicker
    Friend WithEvents Include_ItemDetails As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_Task))
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.lbl_Duration = New DevComponents.DotNetBar.LabelItem
        Me.btn_Create_Send = New DevComponents.DotNetBar.ButtonItem
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Header = New Desktop_Sales_Manager.clsRibbonBox
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.cboReminder = New System.Windows.Forms.ComboBox
        Me.dateReminder = New System.Windows.Forms.DateTimePicker
        Me.chkReminder = New System.Windows.Forms.CheckBox
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.listItems = New System.Windows.Forms.ListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.rbtn_Importance_High = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Importance_Normal = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Importance_Low = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Link_Connect = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Link_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.Label2 = New System.Windows.Forms.Label
        Me.end_Date = New System.Windows.Forms.DateTimePicker
        Me.start_Date = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Subject = New System.Windows.Forms.TextBox
        Me.Include_ItemDetails = New System.Windows.Forms.CheckBox
        Me.Details = New System.Windows.Forms.TextBox
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rib_Header.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl_Duration, Me.btn_Create_Send, Me.btnCancel})
        Me.Bar1.Location = New System.Drawing.Point(0, 483)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(617, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 34
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'lbl_Duration
        '
        Me.lbl_Duration.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.lbl_Duration.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_Duration.Name = "lbl_Duration"
        Me.lbl_Duration.PaddingLeft = 5
        Me.lbl_Duration.PaddingRight = 5
        Me.lbl_Duration.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.lbl_Duration.Text = "0 minutes"
        '
        'btn_Create_Send
        '
        Me.btn_Create_Send.BeginGroup = True
        Me.btn_Create_Send.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Create_Send.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btn_Create_Send.HoverImage = CType(resources.GetObject("btn_Create_Send.HoverImage"), System.Drawing.Image)
        Me.btn_Create_Send.Image = CType(resources.GetObject("btn_Create_Send.Image"), System.Drawing.Image)
        Me.btn_Create_Send.ImageIndex = 0
        Me.btn_Create_Send.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_Create_Send.Name = "btn_Create_Send"
        '
        'btnCancel
        '
        Me.btnCancel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCancel.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnCancel.HoverImage = CType(resources.GetObject("btnCancel.HoverImage"), System.Drawing.Image)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnCancel.Name = "btnCancel"
        '
        'rib_Header
        '
        Me.rib_Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.rib_Header.Controls.Add(Me.PanelEx3)
        Me.rib_Header.Controls.Add(Me.PanelEx2)
        Me.rib_Header.Controls.Add(Me.Panel1)
        Me.rib_Header.Controls.Add(Me.Label2)
        Me.rib_Header.Controls.Add(Me.end_Date)
        Me.rib_Header.Controls.Add(Me.start_Date)
        Me.rib_Header.Controls.Add(Me.Label4)
        Me.rib_Header.Controls.Add(Me.Label3)
        Me.rib_Header.Controls.Add(Me.Label1)
        Me.rib_Header.Controls.Add(Me.Subject)
        Me.rib_Header.Controls.Add(Me.Include_ItemDetails)
        Me.rib_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.rib_Header.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rib_Header.Location = New System.Drawing.Point(0, 0)
        Me.rib_Header.Name = "rib_Header"
        Me.rib_Header.Size = New System.Drawing.Size(617, 138)
        Me.rib_Header.TabIndex = 36
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.cboReminder)
        Me.PanelEx3.Controls.Add(Me.dateReminder)
        Me.PanelEx3.Controls.Add(Me.chkReminder)
        Me.PanelEx3.Location = New System.Drawing.Point(4, 101)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(308, 34)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.Sunken
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.CornerDiameter = 4
        Me.PanelEx3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 48
        '
        'cboReminder
        '
        Me.cboReminder.Location = New System.Drawing.Point(207, 6)
        Me.cboReminder.MaxDropDownItems = 24
        Me.cboReminder.Name = "cboReminder"
        Me.cboReminder.Size = New System.Drawing.Size(95, 21)
        Me.cboReminder.TabIndex = 2
        '
        'dateReminder
        '
        Me.dateReminder.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dateReminder.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.dateReminder.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.dateReminder.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateReminder.Location = New System.Drawing.Point(85, 6)
        Me.dateReminder.Name = "dateReminder"
        Me.dateReminder.Size = New System.Drawing.Size(119, 21)
        Me.dateReminder.TabIndex = 1
        '
        'chkReminder
        '
        Me.chkReminder.Checked = True
        Me.chkReminder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReminder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkReminder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.chkReminder.Location = New System.Drawing.Point(4, 4)
        Me.chkReminder.Name = "chkReminder"
        Me.chkReminder.Size = New System.Drawing.Size(78, 24)
        Me.chkReminder.TabIndex = 0
        Me.chkReminder.Text = "Reminder"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.listItems)
        Me.PanelEx2.Location = New System.Drawing.Point(387, 66)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(192, 69)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.SystemColors.Window
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.SystemColors.Window
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.Sunken
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.CornerDiameter = 4
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 47
        '
        'listItems
        '
        Me.listItems.BackColor = System.Drawing.SystemColors.Window
        Me.listItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listItems.ForeColor = System.Drawing.SystemColors.ControlText
        Me.listItems.IntegralHeight = False
        Me.listItems.Location = New System.Drawing.Point(5, 4)
        Me.listItems.Name = "listItems"
        Me.listItems.Size = New System.Drawing.Size(182, 61)
        Me.listItems.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Bar2)
        Me.Panel1.Location = New System.Drawing.Point(585, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(32, 113)
        Me.Panel1.TabIndex = 46
        '
        'Bar2
        '
        Me.Bar2.AccessibleDescription = "Bar2 (Bar2)"
        Me.Bar2.AccessibleName = "Bar2"
        Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar2.AntiAlias = True
        Me.Bar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bar2.DockOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.Bar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Importance_High, Me.rbtn_Importance_Normal, Me.rbtn_Importance_Low, Me.rbtn_Link_Connect, Me.rbtn_Link_Delete})
        Me.Bar2.Location = New System.Drawing.Point(0, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.PaddingTop = 0
        Me.Bar2.Size = New System.Drawing.Size(32, 113)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar2.TabIndex = 45
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar2"
        '
        'rbtn_Importance_High
        '
        Me.rbtn_Importance_High.Image = CType(resources.GetObject("rbtn_Importance_High.Image"), System.Drawing.Image)
        Me.rbtn_Importance_High.Name = "rbtn_Importance_High"
        Me.rbtn_Importance_High.Text = "ButtonItem3"
        Me.rbtn_Importance_High.Tooltip = "High Importance"
        '
        'rbtn_Importance_Normal
        '
        Me.rbtn_Importance_Normal.Checked = True
        Me.rbtn_Importance_Normal.Image = CType(resources.GetObject("rbtn_Importance_Normal.Image"), System.Drawing.Image)
        Me.rbtn_Importance_Normal.Name = "rbtn_Importance_Normal"
        Me.rbtn_Importance_Normal.Text = "ButtonItem2"
        Me.rbtn_Importance_Normal.Tooltip = "Normal Importance"
        '
        'rbtn_Importance_Low
        '
        Me.rbtn_Importance_Low.Image = CType(resources.GetObject("rbtn_Importance_Low.Image"), System.Drawing.Image)
        Me.rbtn_Importance_Low.Name = "rbtn_Importance_Low"
        Me.rbtn_Importance_Low.Text = "ButtonItem1"
        Me.rbtn_Importance_Low.Tooltip = "Low Importance"
        '
        'rbtn_Link_Connect
        '
        Me.rbtn_Link_Connect.BeginGroup = True
        Me.rbtn_Link_Connect.Enabled = False
        Me.rbtn_Link_Connect.Image = CType(resources.GetObject("rbtn_Link_Connect.Image"), System.Drawing.Image)
        Me.rbtn_Link_Connect.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_Link_Connect.Name = "rbtn_Link_Connect"
        Me.rbtn_Link_Connect.Text = "rbtn_Link_Open"
        Me.rbtn_Link_Connect.Tooltip = "Open the linked item"
        '
        'rbtn_Link_Delete
        '
        Me.rbtn_Link_Delete.Enabled = False
        Me.rbtn_Link_Delete.Image = CType(resources.GetObject("rbtn_Link_Delete.Image"), System.Drawing.Image)
        Me.rbtn_Link_Delete.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_Link_Delete.Name = "rbtn_Link_Delete"
        Me.rbtn_Link_Delete.Text = "rbtn_Link_Remove"
        Me.rbtn_Link_Delete.Tooltip = "Remove the link to an item"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(328, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Linked to"
        '
        'end_Date
        '
        Me.end_Date.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.end_Date.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.end_Date.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.end_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.end_Date.Location = New System.Drawing.Point(85, 70)
        Me.end_Date.Name = "end_Date"
        Me.end_Date.Size = New System.Drawing.Size(119, 21)
        Me.end_Date.TabIndex = 2
        '
        'start_Date
        '
        Me.start_Date.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.start_Date.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.start_Date.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.start_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.start_Date.Location = New System.Drawing.Point(85, 45)
        Me.start_Date.Name = "start_Date"
        Me.start_Date.Size = New System.Drawing.Size(119, 21)
        Me.start_Date.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Due Date"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(3, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Start Date"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Subject"
        '
        'Subject
        '
        Me.Subject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Subject.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subject.Location = New System.Drawing.Point(85, 27)
        Me.Subject.Name = "Subject"
        Me.Subject.Size = New System.Drawing.Size(495, 14)
        Me.Subject.TabIndex = 0
        Me.Subject.Text = ""
        '
        'Include_ItemDetails
        '
        Me.Include_ItemDetails.Checked = True
        Me.Include_ItemDetails.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Include_ItemDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Include_ItemDetails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Include_ItemDetails.Location = New System.Drawing.Point(330, 46)
        Me.Include_ItemDetails.Name = "Include_ItemDetails"
        Me.Include_ItemDetails.Size = New System.Drawing.Size(145, 13)
        Me.Include_ItemDetails.TabIndex = 3
        Me.Include_ItemDetails.Text = "Include Item Details"
        '
        'Details
        '
        Me.Details.AcceptsReturn = True
        Me.Details.AcceptsTab = True
        Me.Details.AllowDrop = True
        Me.Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Details.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Details.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Details.Location = New System.Drawing.Point(0, 161)
        Me.Details.Multiline = True
        Me.Details.Name = "Details"
        Me.Details.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Details.Size = New System.Drawing.Size(617, 322)
        Me.Details.TabIndex = 0
        Me.Details.Text = ""
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 138)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(617, 23)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Sunken
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.CornerDiameter = 4
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 39
        Me.PanelEx1.Text = "Appointment Details"
        '
        'form_Task
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(617, 515)
        Me.Controls.Add(Me.Details)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.rib_Header)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_Task"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "T a s k"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rib_Header.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
