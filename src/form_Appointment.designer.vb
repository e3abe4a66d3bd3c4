Partial Class form_Appointment
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Subject As System.Windows.Forms.TextBox
    Friend WithEvents Include_In_Journal As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Place As System.Windows.Forms.TextBox
    Friend WithEvents Details As System.Windows.Forms.TextBox
    Friend WithEvents end_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents start_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents cboStart As System.Windows.Forms.ComboBox
    Friend WithEvents chkReminder As System.Windows.Forms.CheckBox
    Friend WithEvents cboReminder As System.Windows.Forms.ComboBox
    Friend WithEvents chk_AllDayEvent As System.Windows.Forms.CheckBox
    Friend WithEvents listItems As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_Importance_Low As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Importance_Normal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Importance_High As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Link_Connect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Link_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cboEnd As System.Windows.Forms.ComboBox
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Mileage As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rdo_Store_Desktop As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Store_Outlook As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Store_Google As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Duration As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btn_Create_Send As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_Appointment))
        Me.Subject = New System.Windows.Forms.TextBox
        Me.Mileage = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.rdo_Store_Google = New System.Windows.Forms.RadioButton
        Me.rdo_Store_Outlook = New System.Windows.Forms.RadioButton
        Me.rdo_Store_Desktop = New System.Windows.Forms.RadioButton
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.listItems = New System.Windows.Forms.ListBox
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.rbtn_Importance_High = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Importance_Normal = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Importance_Low = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Link_Connect = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Link_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.Place = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboReminder = New System.Windows.Forms.ComboBox
        Me.chkReminder = New System.Windows.Forms.CheckBox
        Me.cboEnd = New System.Windows.Forms.ComboBox
        Me.cboStart = New System.Windows.Forms.ComboBox
        Me.end_Date = New System.Windows.Forms.DateTimePicker
        Me.start_Date = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblLocation = New System.Windows.Forms.Label
        Me.Include_In_Journal = New System.Windows.Forms.CheckBox
        Me.chk_AllDayEvent = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Details = New System.Windows.Forms.TextBox
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_Duration = New DevComponents.DotNetBar.LabelItem
        Me.btn_Create_Send = New DevComponents.DotNetBar.ButtonItem
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Subject
        '
        Me.Subject.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subject.Location = New System.Drawing.Point(74, 10)
        Me.Subject.Name = "Subject"
        Me.Subject.Size = New System.Drawing.Size(486, 14)
        Me.Subject.TabIndex = 0
        Me.Subject.Text = ""
        '
        'Mileage
        '
        Me.Mileage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Mileage.Location = New System.Drawing.Point(64, 25)
        Me.Mileage.Name = "Mileage"
        Me.Mileage.Size = New System.Drawing.Size(196, 14)
        Me.Mileage.TabIndex = 53
        Me.Mileage.Text = ""
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(7, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 15)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Mileage"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.rdo_Store_Google)
        Me.PanelEx3.Controls.Add(Me.rdo_Store_Outlook)
        Me.PanelEx3.Controls.Add(Me.rdo_Store_Desktop)
        Me.PanelEx3.Location = New System.Drawing.Point(365, 146)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(197, 65)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 51
        Me.PanelEx3.Visible = False
        '
        'rdo_Store_Google
        '
        Me.rdo_Store_Google.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdo_Store_Google.Location = New System.Drawing.Point(7, 41)
        Me.rdo_Store_Google.Name = "rdo_Store_Google"
        Me.rdo_Store_Google.Size = New System.Drawing.Size(161, 16)
        Me.rdo_Store_Google.TabIndex = 2
        Me.rdo_Store_Google.Text = "Google Calendar"
        '
        'rdo_Store_Outlook
        '
        Me.rdo_Store_Outlook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdo_Store_Outlook.Location = New System.Drawing.Point(7, 24)
        Me.rdo_Store_Outlook.Name = "rdo_Store_Outlook"
        Me.rdo_Store_Outlook.Size = New System.Drawing.Size(161, 16)
        Me.rdo_Store_Outlook.TabIndex = 1
        Me.rdo_Store_Outlook.Text = "Microsoft Outlook"
        '
        'rdo_Store_Desktop
        '
        Me.rdo_Store_Desktop.Checked = True
        Me.rdo_Store_Desktop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdo_Store_Desktop.Location = New System.Drawing.Point(7, 7)
        Me.rdo_Store_Desktop.Name = "rdo_Store_Desktop"
        Me.rdo_Store_Desktop.Size = New System.Drawing.Size(161, 16)
        Me.rdo_Store_Desktop.TabIndex = 0
        Me.rdo_Store_Desktop.TabStop = True
        Me.rdo_Store_Desktop.Text = "Desktop Sales Manager"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.listItems)
        Me.PanelEx2.DockPadding.All = 5
        Me.PanelEx2.Location = New System.Drawing.Point(365, 32)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(197, 85)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.SystemColors.Window
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.SystemColors.Window
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 47
        '
        'listItems
        '
        Me.listItems.BackColor = System.Drawing.SystemColors.Window
        Me.listItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listItems.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.listItems.IntegralHeight = False
        Me.listItems.Location = New System.Drawing.Point(5, 5)
        Me.listItems.Name = "listItems"
        Me.listItems.Size = New System.Drawing.Size(187, 75)
        Me.listItems.TabIndex = 0
        '
        'Bar2
        '
        Me.Bar2.AccessibleDescription = "Bar2 (Bar2)"
        Me.Bar2.AccessibleName = "Bar2"
        Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar2.AntiAlias = True
        Me.Bar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Bar2.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.Bar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Importance_High, Me.rbtn_Importance_Normal, Me.rbtn_Importance_Low, Me.rbtn_Link_Connect, Me.rbtn_Link_Delete})
        Me.Bar2.ItemSpacing = 10
        Me.Bar2.Location = New System.Drawing.Point(378, 119)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.PaddingLeft = 0
        Me.Bar2.PaddingTop = 0
        Me.Bar2.Size = New System.Drawing.Size(174, 24)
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
        'Place
        '
        Me.Place.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Place.Location = New System.Drawing.Point(64, 6)
        Me.Place.Name = "Place"
        Me.Place.Size = New System.Drawing.Size(197, 14)
        Me.Place.TabIndex = 6
        Me.Place.Text = ""
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(298, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 16)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Linked to:"
        '
        'cboReminder
        '
        Me.cboReminder.Items.AddRange(New Object() {"0 minutes", "5 minutes", "10 minutes", "15 minutes", "30 minutes", "1 hour", "2 hours", "3 hours", "4 hours", "5 hours", "6 hours", "7 hours", "8 hours", "9 hours", "10 hours", "11 hours", "0.5 days", "18 hours", "1 day", "2 days", "3 days", "4 days", "1 week", "2 weeks"})
        Me.cboReminder.Location = New System.Drawing.Point(47, 59)
        Me.cboReminder.Name = "cboReminder"
        Me.cboReminder.Size = New System.Drawing.Size(118, 21)
        Me.cboReminder.TabIndex = 5
        Me.cboReminder.Text = "15 minutes"
        '
        'chkReminder
        '
        Me.chkReminder.Checked = True
        Me.chkReminder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReminder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkReminder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.chkReminder.Location = New System.Drawing.Point(170, 59)
        Me.chkReminder.Name = "chkReminder"
        Me.chkReminder.Size = New System.Drawing.Size(78, 24)
        Me.chkReminder.TabIndex = 13
        Me.chkReminder.Text = "Reminder"
        '
        'cboEnd
        '
        Me.cboEnd.Location = New System.Drawing.Point(168, 34)
        Me.cboEnd.MaxDropDownItems = 24
        Me.cboEnd.Name = "cboEnd"
        Me.cboEnd.Size = New System.Drawing.Size(95, 21)
        Me.cboEnd.TabIndex = 4
        '
        'cboStart
        '
        Me.cboStart.Location = New System.Drawing.Point(168, 9)
        Me.cboStart.MaxDropDownItems = 24
        Me.cboStart.Name = "cboStart"
        Me.cboStart.Size = New System.Drawing.Size(95, 21)
        Me.cboStart.TabIndex = 2
        '
        'end_Date
        '
        Me.end_Date.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.end_Date.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.end_Date.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.end_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.end_Date.Location = New System.Drawing.Point(45, 34)
        Me.end_Date.Name = "end_Date"
        Me.end_Date.Size = New System.Drawing.Size(119, 21)
        Me.end_Date.TabIndex = 3
        '
        'start_Date
        '
        Me.start_Date.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.start_Date.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.start_Date.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.start_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.start_Date.Location = New System.Drawing.Point(45, 9)
        Me.start_Date.Name = "start_Date"
        Me.start_Date.Size = New System.Drawing.Size(119, 21)
        Me.start_Date.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "End"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Start"
        '
        'lblLocation
        '
        Me.lblLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblLocation.Location = New System.Drawing.Point(7, 7)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(57, 15)
        Me.lblLocation.TabIndex = 4
        Me.lblLocation.Text = "Location"
        '
        'Include_In_Journal
        '
        Me.Include_In_Journal.Checked = True
        Me.Include_In_Journal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Include_In_Journal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Include_In_Journal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Include_In_Journal.Location = New System.Drawing.Point(10, 46)
        Me.Include_In_Journal.Name = "Include_In_Journal"
        Me.Include_In_Journal.Size = New System.Drawing.Size(140, 13)
        Me.Include_In_Journal.TabIndex = 0
        Me.Include_In_Journal.Text = "Include Sales Details"
        '
        'chk_AllDayEvent
        '
        Me.chk_AllDayEvent.BackColor = System.Drawing.Color.Transparent
        Me.chk_AllDayEvent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_AllDayEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.chk_AllDayEvent.Location = New System.Drawing.Point(48, 85)
        Me.chk_AllDayEvent.Name = "chk_AllDayEvent"
        Me.chk_AllDayEvent.Size = New System.Drawing.Size(159, 14)
        Me.chk_AllDayEvent.TabIndex = 40
        Me.chk_AllDayEvent.Text = "This is an all day event"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(298, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 16)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Store in:"
        Me.Label5.Visible = False
        '
        'Details
        '
        Me.Details.AcceptsReturn = True
        Me.Details.AcceptsTab = True
        Me.Details.AllowDrop = True
        Me.Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Details.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Details.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Details.Location = New System.Drawing.Point(0, 145)
        Me.Details.Multiline = True
        Me.Details.Name = "Details"
        Me.Details.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Details.Size = New System.Drawing.Size(581, 342)
        Me.Details.TabIndex = 0
        Me.Details.Text = ""
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx5.Controls.Add(Me.PanelEx4)
        Me.PanelEx5.Controls.Add(Me.PanelEx1)
        Me.PanelEx5.Controls.Add(Me.Label1)
        Me.PanelEx5.Controls.Add(Me.Label2)
        Me.PanelEx5.Controls.Add(Me.PanelEx3)
        Me.PanelEx5.Controls.Add(Me.Label5)
        Me.PanelEx5.Controls.Add(Me.PanelEx2)
        Me.PanelEx5.Controls.Add(Me.Bar2)
        Me.PanelEx5.Controls.Add(Me.Subject)
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(581, 145)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 41
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx4.Controls.Add(Me.cboReminder)
        Me.PanelEx4.Controls.Add(Me.chkReminder)
        Me.PanelEx4.Controls.Add(Me.cboEnd)
        Me.PanelEx4.Controls.Add(Me.cboStart)
        Me.PanelEx4.Controls.Add(Me.end_Date)
        Me.PanelEx4.Controls.Add(Me.start_Date)
        Me.PanelEx4.Controls.Add(Me.Label4)
        Me.PanelEx4.Controls.Add(Me.Label3)
        Me.PanelEx4.Controls.Add(Me.chk_AllDayEvent)
        Me.PanelEx4.Location = New System.Drawing.Point(10, 32)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(270, 109)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 56
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.Place)
        Me.PanelEx1.Controls.Add(Me.lblLocation)
        Me.PanelEx1.Controls.Add(Me.Mileage)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Include_In_Journal)
        Me.PanelEx1.Location = New System.Drawing.Point(10, 146)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(270, 65)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 55
        Me.PanelEx1.Visible = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 15)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Subject"
        '
        'lbl_Duration
        '
        Me.lbl_Duration.BorderType = DevComponents.DotNetBar.eBorderType.DoubleLine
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
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl_Duration, Me.btn_Create_Send, Me.btnCancel})
        Me.Bar1.Location = New System.Drawing.Point(0, 487)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(581, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 34
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'form_Appointment
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(581, 519)
        Me.Controls.Add(Me.Details)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.PanelEx5)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_Appointment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "A p p o i n t m e n t"
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
