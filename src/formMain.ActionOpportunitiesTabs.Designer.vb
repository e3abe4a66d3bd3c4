Partial Public Class formMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formMain))
        '
        'rib_FilterStatus
        '
        Me.rib_FilterStatus.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_FilterStatus.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_FilterStatus.TitleStyle.BackColorGradientAngle = 90
        Me.rib_FilterStatus.TitleStyle.MarginRight = 1
        Me.rib_FilterStatus.TitleStyle.PaddingBottom = 2
        Me.rib_FilterStatus.TitleStyle.PaddingLeft = 2
        Me.rib_FilterStatus.TitleStyle.PaddingRight = 2
        Me.rib_FilterStatus.TitleStyle.PaddingTop = 3
        Me.rib_FilterStatus.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_FilterStatus.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_FilterStatus.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.rib_FilterStatus.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_FilterStatus.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'chkStatusPostponed
        '
        Me.chkStatusPostponed.BackColor = System.Drawing.Color.Transparent
        Me.chkStatusPostponed.Checked = True
        Me.chkStatusPostponed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStatusPostponed.Location = New System.Drawing.Point(152, 64)
        Me.chkStatusPostponed.Name = "chkStatusPostponed"
        Me.chkStatusPostponed.Size = New System.Drawing.Size(88, 16)
        Me.chkStatusPostponed.TabIndex = 14
        Me.chkStatusPostponed.Text = "Postponed"
        '
        'chkStatusLost
        '
        Me.chkStatusLost.BackColor = System.Drawing.Color.Transparent
        Me.chkStatusLost.Checked = True
        Me.chkStatusLost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStatusLost.Location = New System.Drawing.Point(152, 44)
        Me.chkStatusLost.Name = "chkStatusLost"
        Me.chkStatusLost.Size = New System.Drawing.Size(72, 16)
        Me.chkStatusLost.TabIndex = 13
        Me.chkStatusLost.Text = "Lost"
        '
        'chkStatusWon
        '
        Me.chkStatusWon.BackColor = System.Drawing.Color.Transparent
        Me.chkStatusWon.Checked = True
        Me.chkStatusWon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStatusWon.Location = New System.Drawing.Point(152, 24)
        Me.chkStatusWon.Name = "chkStatusWon"
        Me.chkStatusWon.Size = New System.Drawing.Size(72, 16)
        Me.chkStatusWon.TabIndex = 12
        Me.chkStatusWon.Text = "Won"
        '
        'chkStatusContract
        '
        Me.chkStatusContract.BackColor = System.Drawing.Color.Transparent
        Me.chkStatusContract.Checked = True
        Me.chkStatusContract.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStatusContract.Location = New System.Drawing.Point(72, 64)
        Me.chkStatusContract.Name = "chkStatusContract"
        Me.chkStatusContract.Size = New System.Drawing.Size(72, 16)
        Me.chkStatusContract.TabIndex = 11
        Me.chkStatusContract.Text = "Contract"
        '
        'chkStatusEngaged
        '
        Me.chkStatusEngaged.BackColor = System.Drawing.Color.Transparent
        Me.chkStatusEngaged.Checked = True
        Me.chkStatusEngaged.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStatusEngaged.Location = New System.Drawing.Point(72, 44)
        Me.chkStatusEngaged.Name = "chkStatusEngaged"
        Me.chkStatusEngaged.Size = New System.Drawing.Size(72, 16)
        Me.chkStatusEngaged.TabIndex = 10
        Me.chkStatusEngaged.Text = "Engaged"
        '
        'chkStatusUnknown
        '
        Me.chkStatusUnknown.BackColor = System.Drawing.Color.Transparent
        Me.chkStatusUnknown.Checked = True
        Me.chkStatusUnknown.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStatusUnknown.Location = New System.Drawing.Point(72, 24)
        Me.chkStatusUnknown.Name = "chkStatusUnknown"
        Me.chkStatusUnknown.Size = New System.Drawing.Size(80, 16)
        Me.chkStatusUnknown.TabIndex = 9
        Me.chkStatusUnknown.Text = "Unknown"
        '
        'rbtn_Opp_Status_SelectAll
        '
        Me.rbtn_Opp_Status_SelectAll.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Status_SelectAll.Image = CType(resources.GetObject("rbtn_Opp_Status_SelectAll.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Status_SelectAll.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Opp_Status_SelectAll.Name = "rbtn_Opp_Status_SelectAll"
        Me.rbtn_Opp_Status_SelectAll.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.rbtn_Opp_Status_SelectAll.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Status_Select_Active})
        Me.rbtn_Opp_Status_SelectAll.Text = "All Status"
        '
        'rbtn_Opp_Status_Select_Active
        '
        Me.rbtn_Opp_Status_Select_Active.Image = CType(resources.GetObject("rbtn_Opp_Status_Select_Active.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Status_Select_Active.Name = "rbtn_Opp_Status_Select_Active"
        Me.rbtn_Opp_Status_Select_Active.Text = "Unknown, Engaged, Contract"
        '
        'RibbonPanel8
        '
        Me.RibbonPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel8.Controls.Add(Me.RibbonBar15)
        Me.RibbonPanel8.Controls.Add(Me.rib_Action_Timeline)
        Me.RibbonPanel8.Controls.Add(Me.rib_Action_Update_Journal)
        Me.RibbonPanel8.Controls.Add(Me.rib_Action_Update)
        Me.RibbonPanel8.Controls.Add(Me.RibbonBar14)
        Me.RibbonPanel8.Controls.Add(Me.RibbonBar21)
        Me.RibbonPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel8.Location = New System.Drawing.Point(0, 22)
        Me.RibbonPanel8.Name = "RibbonPanel8"
        Me.RibbonPanel8.Size = New System.Drawing.Size(792, 93)
        '
        '
        '
        Me.RibbonPanel8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonPanel8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonPanel8.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.RibbonPanel8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonPanel8.Style.GradientAngle = 90
        Me.RibbonPanel8.TabIndex = 8
        Me.RibbonPanel8.Visible = False
        '
        'rib_Action_Timeline
        '
        Me.rib_Action_Timeline.AntiAlias = True
        Me.rib_Action_Timeline.AutoOverflowEnabled = True
        Me.rib_Action_Timeline.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Action_Timeline.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Action_Timeline.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Action_Timeline.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Action_Timeline.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Action_Timeline.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Action_Timeline.BackgroundStyle.MarginRight = 1
        Me.rib_Action_Timeline.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Action_Timeline.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Timeline})
        Me.rib_Action_Timeline.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Action_Timeline.Location = New System.Drawing.Point(584, 0)
        Me.rib_Action_Timeline.Name = "rib_Action_Timeline"
        Me.rib_Action_Timeline.Size = New System.Drawing.Size(64, 93)
        Me.rib_Action_Timeline.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Action_Timeline.TabIndex = 12
        '
        '
        '
        Me.rib_Action_Timeline.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Action_Timeline.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Action_Timeline.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Action_Timeline.TitleStyle.MarginRight = 1
        Me.rib_Action_Timeline.TitleStyle.PaddingBottom = 2
        Me.rib_Action_Timeline.TitleStyle.PaddingLeft = 2
        Me.rib_Action_Timeline.TitleStyle.PaddingRight = 2
        Me.rib_Action_Timeline.TitleStyle.PaddingTop = 3
        Me.rib_Action_Timeline.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Action_Timeline.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Action_Timeline.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        '
        '
        Me.rib_Action_Timeline.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Action_Timeline.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'rib_Action_Update_Journal
        '
        Me.rib_Action_Update_Journal.AntiAlias = True
        Me.rib_Action_Update_Journal.AutoOverflowEnabled = True
        Me.rib_Action_Update_Journal.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Action_Update_Journal.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Action_Update_Journal.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Action_Update_Journal.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Action_Update_Journal.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Action_Update_Journal.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Action_Update_Journal.BackgroundStyle.MarginRight = 1
        Me.rib_Action_Update_Journal.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Action_Update_Journal.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Update_Journal, Me.rbtn_Action_Update_Journal1, Me.rbtn_Action_Update_Journal2})
        Me.rib_Action_Update_Journal.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.rib_Action_Update_Journal.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Action_Update_Journal.Location = New System.Drawing.Point(432, 0)
        Me.rib_Action_Update_Journal.Name = "rib_Action_Update_Journal"
        Me.rib_Action_Update_Journal.Size = New System.Drawing.Size(152, 93)
        Me.rib_Action_Update_Journal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Action_Update_Journal.TabIndex = 11
        Me.rib_Action_Update_Journal.Text = "Update Selected Journals"
        '
        '
        '
        Me.rib_Action_Update_Journal.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Action_Update_Journal.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Action_Update_Journal.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Action_Update_Journal.TitleStyle.MarginRight = 1
        Me.rib_Action_Update_Journal.TitleStyle.PaddingBottom = 2
        Me.rib_Action_Update_Journal.TitleStyle.PaddingLeft = 2
        Me.rib_Action_Update_Journal.TitleStyle.PaddingRight = 2
        Me.rib_Action_Update_Journal.TitleStyle.PaddingTop = 3
        Me.rib_Action_Update_Journal.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Action_Update_Journal.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Action_Update_Journal.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        '
        '
        Me.rib_Action_Update_Journal.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Action_Update_Journal.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'rbtn_Action_Update_Journal
        '
        Me.rbtn_Action_Update_Journal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Update_Journal.Image = CType(resources.GetObject("rbtn_Action_Update_Journal.Image"), System.Drawing.Image)
        Me.rbtn_Action_Update_Journal.Name = "rbtn_Action_Update_Journal"
        Me.rbtn_Action_Update_Journal.Text = "Journal"
        '
        'rbtn_Action_Update_Journal1
        '
        Me.rbtn_Action_Update_Journal1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Update_Journal1.Image = CType(resources.GetObject("rbtn_Action_Update_Journal1.Image"), System.Drawing.Image)
        Me.rbtn_Action_Update_Journal1.Name = "rbtn_Action_Update_Journal1"
        Me.rbtn_Action_Update_Journal1.Text = "Journal 1"
        '
        'rbtn_Action_Update_Journal2
        '
        Me.rbtn_Action_Update_Journal2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Update_Journal2.Image = CType(resources.GetObject("rbtn_Action_Update_Journal2.Image"), System.Drawing.Image)
        Me.rbtn_Action_Update_Journal2.Name = "rbtn_Action_Update_Journal2"
        Me.rbtn_Action_Update_Journal2.Text = "Journal 2"
        '
        'rib_Action_Update
        '
        Me.rib_Action_Update.AntiAlias = True
        Me.rib_Action_Update.AutoOverflowEnabled = True
        Me.rib_Action_Update.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Action_Update.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Action_Update.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Action_Update.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Action_Update.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Action_Update.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Action_Update.BackgroundStyle.MarginRight = 1
        Me.rib_Action_Update.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Action_Update.ForeColor = System.Drawing.Color.DimGray
        Me.rib_Action_Update.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer40, Me.rbtn_Action_Updated_Selected})
        Me.rib_Action_Update.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Action_Update.Location = New System.Drawing.Point(232, 0)
        Me.rib_Action_Update.Name = "rib_Action_Update"
        Me.rib_Action_Update.Size = New System.Drawing.Size(200, 93)
        Me.rib_Action_Update.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Action_Update.TabIndex = 9
        Me.rib_Action_Update.Text = "Update Selected Items"
        '
        '
        '
        Me.rib_Action_Update.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Action_Update.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Action_Update.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Action_Update.TitleStyle.MarginRight = 1
        Me.rib_Action_Update.TitleStyle.PaddingBottom = 2
        Me.rib_Action_Update.TitleStyle.PaddingLeft = 2
        Me.rib_Action_Update.TitleStyle.PaddingRight = 2
        Me.rib_Action_Update.TitleStyle.PaddingTop = 3
        Me.rib_Action_Update.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Action_Update.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Action_Update.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        '
        '
        Me.rib_Action_Update.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Action_Update.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ItemContainer40
        '
        Me.ItemContainer40.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer40.Name = "ItemContainer40"
        Me.ItemContainer40.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbo_Action_Field_List, Me.ItemContainer41})
        '
        'cbo_Action_Field_List
        '
        Me.cbo_Action_Field_List.ComboWidth = 150
        Me.cbo_Action_Field_List.ItemHeight = 14
        Me.cbo_Action_Field_List.Name = "cbo_Action_Field_List"
        Me.cbo_Action_Field_List.Text = "ComboBoxItem1"
        '
        'ItemContainer41
        '
        Me.ItemContainer41.Name = "ItemContainer41"
        Me.ItemContainer41.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.txt_Action_Update_Value, Me.rbtn_Action_Edit_Value})
        '
        'txt_Action_Update_Value
        '
        Me.txt_Action_Update_Value.AlwaysShowCaption = False
        Me.txt_Action_Update_Value.ControlText = ""
        Me.txt_Action_Update_Value.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.txt_Action_Update_Value.Name = "txt_Action_Update_Value"
        Me.txt_Action_Update_Value.RecentlyUsed = False
        Me.txt_Action_Update_Value.SelectedText = ""
        Me.txt_Action_Update_Value.SelectionLength = 0
        Me.txt_Action_Update_Value.SelectionStart = 0
        Me.txt_Action_Update_Value.TextBoxWidth = 126
        '
        'rbtn_Action_Edit_Value
        '
        Me.rbtn_Action_Edit_Value.Image = CType(resources.GetObject("rbtn_Action_Edit_Value.Image"), System.Drawing.Image)
        Me.rbtn_Action_Edit_Value.Name = "rbtn_Action_Edit_Value"
        Me.rbtn_Action_Edit_Value.Text = "rbtn_Action_Edit_Value"
        '
        'rbtn_Action_Updated_Selected
        '
        Me.rbtn_Action_Updated_Selected.Image = CType(resources.GetObject("rbtn_Action_Updated_Selected.Image"), System.Drawing.Image)
        Me.rbtn_Action_Updated_Selected.Name = "rbtn_Action_Updated_Selected"
        Me.rbtn_Action_Updated_Selected.Text = "Begin"
        Me.rbtn_Action_Updated_Selected.Tooltip = "Update a field in the selected items with the new information provided"
        '
        'RibbonBar14
        '
        Me.RibbonBar14.AntiAlias = True
        Me.RibbonBar14.AutoOverflowEnabled = True
        Me.RibbonBar14.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar14.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar14.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar14.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar14.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar14.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar14.BackgroundStyle.MarginRight = 1
        Me.RibbonBar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar14.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer38, Me.ItemContainer39})
        Me.RibbonBar14.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar14.Location = New System.Drawing.Point(104, 0)
        Me.RibbonBar14.Name = "RibbonBar14"
        Me.RibbonBar14.Size = New System.Drawing.Size(128, 93)
        Me.RibbonBar14.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar14.TabIndex = 4
        Me.RibbonBar14.Text = "Communicate"
        '
        '
        '
        Me.RibbonBar14.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar14.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar14.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar14.TitleStyle.MarginRight = 1
        Me.RibbonBar14.TitleStyle.PaddingBottom = 2
        Me.RibbonBar14.TitleStyle.PaddingLeft = 2
        Me.RibbonBar14.TitleStyle.PaddingRight = 2
        Me.RibbonBar14.TitleStyle.PaddingTop = 3
        Me.RibbonBar14.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar14.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar14.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        '
        '
        Me.RibbonBar14.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar14.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ItemContainer38
        '
        Me.ItemContainer38.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer38.Name = "ItemContainer38"
        Me.ItemContainer38.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Communicate_Email})
        '
        'rbtn_Action_Communicate_Email
        '
        Me.rbtn_Action_Communicate_Email.AutoExpandOnClick = True
        Me.rbtn_Action_Communicate_Email.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Communicate_Email.Image = CType(resources.GetObject("rbtn_Action_Communicate_Email.Image"), System.Drawing.Image)
        Me.rbtn_Action_Communicate_Email.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Action_Communicate_Email.Name = "rbtn_Action_Communicate_Email"
        Me.rbtn_Action_Communicate_Email.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.rbtn_Action_Communicate_Email.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem23, Me.rbtn_Action_Communicate_Email_Journal, Me.rbtn_Action_Communicate_Email_Bcc, Me.LabelItem24, Me.rbtn_Action_Communicate_Outlook, Me.rbtn_Action_Communicate_Outlook_Bcc})
        Me.rbtn_Action_Communicate_Email.Text = "Email..."
        '
        'LabelItem23
        '
        Me.LabelItem23.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem23.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem23.DividerStyle = False
        Me.LabelItem23.Font = Nothing
        Me.LabelItem23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem23.Name = "LabelItem23"
        Me.LabelItem23.PaddingBottom = 1
        Me.LabelItem23.PaddingLeft = 0
        Me.LabelItem23.PaddingRight = 0
        Me.LabelItem23.PaddingTop = 1
        Me.LabelItem23.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem23.Text = "Create Email"
        Me.LabelItem23.TextAlignment = System.Drawing.StringAlignment.Near
        Me.LabelItem23.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rbtn_Action_Communicate_Email_Journal
        '
        Me.rbtn_Action_Communicate_Email_Journal.Image = CType(resources.GetObject("rbtn_Action_Communicate_Email_Journal.Image"), System.Drawing.Image)
        Me.rbtn_Action_Communicate_Email_Journal.Name = "rbtn_Action_Communicate_Email_Journal"
        Me.rbtn_Action_Communicate_Email_Journal.Text = "<strong>Email</strong> with Journal Entry"
        '
        'rbtn_Action_Communicate_Email_Bcc
        '
        Me.rbtn_Action_Communicate_Email_Bcc.Image = CType(resources.GetObject("rbtn_Action_Communicate_Email_Bcc.Image"), System.Drawing.Image)
        Me.rbtn_Action_Communicate_Email_Bcc.Name = "rbtn_Action_Communicate_Email_Bcc"
        Me.rbtn_Action_Communicate_Email_Bcc.Text = "<strong>Email Bcc</strong> with Journal Entry"
        '
        'LabelItem24
        '
        Me.LabelItem24.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem24.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem24.DividerStyle = False
        Me.LabelItem24.Font = Nothing
        Me.LabelItem24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem24.Name = "LabelItem24"
        Me.LabelItem24.PaddingBottom = 1
        Me.LabelItem24.PaddingLeft = 0
        Me.LabelItem24.PaddingRight = 0
        Me.LabelItem24.PaddingTop = 1
        Me.LabelItem24.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem24.Text = "Create Email Through Outook"
        Me.LabelItem24.TextAlignment = System.Drawing.StringAlignment.Near
        Me.LabelItem24.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'rbtn_Action_Communicate_Outlook
        '
        Me.rbtn_Action_Communicate_Outlook.Image = CType(resources.GetObject("rbtn_Action_Communicate_Outlook.Image"), System.Drawing.Image)
        Me.rbtn_Action_Communicate_Outlook.Name = "rbtn_Action_Communicate_Outlook"
        Me.rbtn_Action_Communicate_Outlook.Text = "<strong>Email</strong> via Outlook"
        '
        'rbtn_Action_Communicate_Outlook_Bcc
        '
        Me.rbtn_Action_Communicate_Outlook_Bcc.Image = CType(resources.GetObject("rbtn_Action_Communicate_Outlook_Bcc.Image"), System.Drawing.Image)
        Me.rbtn_Action_Communicate_Outlook_Bcc.Name = "rbtn_Action_Communicate_Outlook_Bcc"
        Me.rbtn_Action_Communicate_Outlook_Bcc.Text = "<strong>Email Bcc</strong> via Outlook"
        '
        'ItemContainer39
        '
        Me.ItemContainer39.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer39.Name = "ItemContainer39"
        Me.ItemContainer39.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Communicate_Mailmerge})
        Me.ItemContainer39.Tooltip = "Copy names and addresses to Windows clipboard to paste into a Word MailMerge doc" & _
            "ument"
        '
        'rbtn_Action_Communicate_Mailmerge
        '
        Me.rbtn_Action_Communicate_Mailmerge.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Communicate_Mailmerge.Image = CType(resources.GetObject("rbtn_Action_Communicate_Mailmerge.Image"), System.Drawing.Image)
        Me.rbtn_Action_Communicate_Mailmerge.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Action_Communicate_Mailmerge.Name = "rbtn_Action_Communicate_Mailmerge"
        Me.rbtn_Action_Communicate_Mailmerge.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Communicate_MailMerge_Save, Me.rbtn_Action_Communicate_Mailmerge_Copy})
        Me.rbtn_Action_Communicate_Mailmerge.Text = "Mail Merge"
        '
        'rbtn_Action_Communicate_MailMerge_Save
        '
        Me.rbtn_Action_Communicate_MailMerge_Save.Image = CType(resources.GetObject("rbtn_Action_Communicate_MailMerge_Save.Image"), System.Drawing.Image)
        Me.rbtn_Action_Communicate_MailMerge_Save.Name = "rbtn_Action_Communicate_MailMerge_Save"
        Me.rbtn_Action_Communicate_MailMerge_Save.Text = "Save"
        '
        'rbtn_Action_Communicate_Mailmerge_Copy
        '
        Me.rbtn_Action_Communicate_Mailmerge_Copy.Image = CType(resources.GetObject("rbtn_Action_Communicate_Mailmerge_Copy.Image"), System.Drawing.Image)
        Me.rbtn_Action_Communicate_Mailmerge_Copy.Name = "rbtn_Action_Communicate_Mailmerge_Copy"
        Me.rbtn_Action_Communicate_Mailmerge_Copy.Text = "Copy"
        '
        'RibbonBar21
        '
        Me.RibbonBar21.AntiAlias = True
        Me.RibbonBar21.AutoOverflowEnabled = True
        Me.RibbonBar21.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar21.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar21.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar21.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar21.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar21.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar21.BackgroundStyle.MarginRight = 1
        Me.RibbonBar21.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar21.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Action_Opp_Delete, Me.rbtn_Action_Opp_Archive})
        Me.RibbonBar21.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar21.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar21.Name = "RibbonBar21"
        Me.RibbonBar21.Size = New System.Drawing.Size(104, 93)
        Me.RibbonBar21.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar21.TabIndex = 10
        Me.RibbonBar21.Text = "Opportunities"
        '
        '
        '
        Me.RibbonBar21.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar21.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar21.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar21.TitleStyle.MarginRight = 1
        Me.RibbonBar21.TitleStyle.PaddingBottom = 2
        Me.RibbonBar21.TitleStyle.PaddingLeft = 2
        Me.RibbonBar21.TitleStyle.PaddingRight = 2
        Me.RibbonBar21.TitleStyle.PaddingTop = 3
        Me.RibbonBar21.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar21.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar21.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        '
        '
        Me.RibbonBar21.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar21.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'rbtn_Action_Opp_Delete
        '
        Me.rbtn_Action_Opp_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Opp_Delete.Image = CType(resources.GetObject("rbtn_Action_Opp_Delete.Image"), System.Drawing.Image)
        Me.rbtn_Action_Opp_Delete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Action_Opp_Delete.Name = "rbtn_Action_Opp_Delete"
        Me.rbtn_Action_Opp_Delete.Text = "Delete"
        '
        'rbtn_Action_Opp_Archive
        '
        Me.rbtn_Action_Opp_Archive.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Action_Opp_Archive.Image = CType(resources.GetObject("rbtn_Action_Opp_Archive.Image"), System.Drawing.Image)
        Me.rbtn_Action_Opp_Archive.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Action_Opp_Archive.Name = "rbtn_Action_Opp_Archive"
        Me.rbtn_Action_Opp_Archive.Text = "Archive"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar17)
        Me.RibbonPanel1.Controls.Add(Me.rib_Opp_Show)
        Me.RibbonPanel1.Controls.Add(Me.rib_Opp_Columns)
        Me.RibbonPanel1.Controls.Add(Me.rib_Opp_Categories)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar13)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar12)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 22)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Size = New System.Drawing.Size(792, 93)
        '
        '
        '
        Me.RibbonPanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonPanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonPanel1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.RibbonPanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonPanel1.Style.GradientAngle = 90
        Me.RibbonPanel1.TabIndex = 1
        Me.RibbonPanel1.Visible = False
        '
        'rib_Opp_Show
        '
        Me.rib_Opp_Show.AntiAlias = True
        Me.rib_Opp_Show.AutoOverflowEnabled = True
        Me.rib_Opp_Show.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Opp_Show.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Opp_Show.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Opp_Show.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Opp_Show.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Opp_Show.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Opp_Show.BackgroundStyle.MarginRight = 1
        Me.rib_Opp_Show.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Opp_Show.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer37})
        Me.rib_Opp_Show.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Opp_Show.Location = New System.Drawing.Point(576, 0)
        Me.rib_Opp_Show.Name = "rib_Opp_Show"
        Me.rib_Opp_Show.Size = New System.Drawing.Size(112, 93)
        Me.rib_Opp_Show.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Opp_Show.TabIndex = 5
        Me.rib_Opp_Show.Text = "Show"
        '
        '
        '
        Me.rib_Opp_Show.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Opp_Show.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Opp_Show.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Opp_Show.TitleStyle.MarginRight = 1
        Me.rib_Opp_Show.TitleStyle.PaddingBottom = 2
        Me.rib_Opp_Show.TitleStyle.PaddingLeft = 2
        Me.rib_Opp_Show.TitleStyle.PaddingRight = 2
        Me.rib_Opp_Show.TitleStyle.PaddingTop = 3
        Me.rib_Opp_Show.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Opp_Show.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Opp_Show.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        '
        '
        Me.rib_Opp_Show.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Opp_Show.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ItemContainer37
        '
        Me.ItemContainer37.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer37.Name = "ItemContainer37"
        Me.ItemContainer37.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Filter_Show_All, Me.rbtn_Opp_Filter_Show_Selected, Me.rbtn_Opp_Filter_Hide_Selected})
        '
        'rbtn_Opp_Filter_Show_All
        '
        Me.rbtn_Opp_Filter_Show_All.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Filter_Show_All.Image = CType(resources.GetObject("rbtn_Opp_Filter_Show_All.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Filter_Show_All.Name = "rbtn_Opp_Filter_Show_All"
        Me.rbtn_Opp_Filter_Show_All.Text = "Show All"
        '
        'rbtn_Opp_Filter_Show_Selected
        '
        Me.rbtn_Opp_Filter_Show_Selected.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Filter_Show_Selected.Image = CType(resources.GetObject("rbtn_Opp_Filter_Show_Selected.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Filter_Show_Selected.Name = "rbtn_Opp_Filter_Show_Selected"
        Me.rbtn_Opp_Filter_Show_Selected.Text = "Show Selected"
        '
        'rbtn_Opp_Filter_Hide_Selected
        '
        Me.rbtn_Opp_Filter_Hide_Selected.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Filter_Hide_Selected.Image = CType(resources.GetObject("rbtn_Opp_Filter_Hide_Selected.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Filter_Hide_Selected.Name = "rbtn_Opp_Filter_Hide_Selected"
        Me.rbtn_Opp_Filter_Hide_Selected.Text = "Hide Selected"
        '
        'rib_Opp_Columns
        '
        Me.rib_Opp_Columns.AntiAlias = True
        Me.rib_Opp_Columns.AutoOverflowEnabled = True
        Me.rib_Opp_Columns.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Opp_Columns.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Opp_Columns.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Opp_Columns.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Opp_Columns.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Opp_Columns.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Opp_Columns.BackgroundStyle.MarginRight = 1
        Me.rib_Opp_Columns.DialogLauncherVisible = True
        Me.rib_Opp_Columns.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Opp_Columns.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer24})
        Me.rib_Opp_Columns.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Opp_Columns.Location = New System.Drawing.Point(480, 0)
        Me.rib_Opp_Columns.Name = "rib_Opp_Columns"
        Me.rib_Opp_Columns.Size = New System.Drawing.Size(96, 93)
        Me.rib_Opp_Columns.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Opp_Columns.TabIndex = 7
        Me.rib_Opp_Columns.Text = "Columns"
        '
        '
        '
        Me.rib_Opp_Columns.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Opp_Columns.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Opp_Columns.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Opp_Columns.TitleStyle.MarginRight = 1
        Me.rib_Opp_Columns.TitleStyle.PaddingBottom = 2
        Me.rib_Opp_Columns.TitleStyle.PaddingLeft = 2
        Me.rib_Opp_Columns.TitleStyle.PaddingRight = 2
        Me.rib_Opp_Columns.TitleStyle.PaddingTop = 3
        Me.rib_Opp_Columns.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Opp_Columns.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Opp_Columns.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        '
        '
        Me.rib_Opp_Columns.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Opp_Columns.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ItemContainer24
        '
        Me.ItemContainer24.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer24.Name = "ItemContainer24"
        Me.ItemContainer24.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Col_Probability, Me.rbtn_Opp_Col_Month, Me.rbtn_Opp_Col_Sales})
        '
        'rbtn_Opp_Col_Probability
        '
        Me.rbtn_Opp_Col_Probability.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Col_Probability.Image = CType(resources.GetObject("rbtn_Opp_Col_Probability.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Col_Probability.Name = "rbtn_Opp_Col_Probability"
        Me.rbtn_Opp_Col_Probability.Text = "Probability"
        '
        'rbtn_Opp_Col_Month
        '
        Me.rbtn_Opp_Col_Month.AutoExpandOnClick = True
        Me.rbtn_Opp_Col_Month.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Col_Month.Image = CType(resources.GetObject("rbtn_Opp_Col_Month.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Col_Month.Name = "rbtn_Opp_Col_Month"
        Me.rbtn_Opp_Col_Month.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.rbtn_Opp_Col_Month.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Col_Month_Rev_Prob, Me.rbtn_Opp_Col_Month_Book_Rev_Prob})
        Me.rbtn_Opp_Col_Month.Text = "Month"
        '
        'rbtn_Opp_Col_Month_Rev_Prob
        '
        Me.rbtn_Opp_Col_Month_Rev_Prob.Name = "rbtn_Opp_Col_Month_Rev_Prob"
        Me.rbtn_Opp_Col_Month_Rev_Prob.Text = "with Revenue, Probability"
        '
        'rbtn_Opp_Col_Month_Book_Rev_Prob
        '
        Me.rbtn_Opp_Col_Month_Book_Rev_Prob.Name = "rbtn_Opp_Col_Month_Book_Rev_Prob"
        Me.rbtn_Opp_Col_Month_Book_Rev_Prob.Text = "with Booking Date, Revenue, Probability"
        '
        'rbtn_Opp_Col_Sales
        '
        Me.rbtn_Opp_Col_Sales.AutoExpandOnClick = True
        Me.rbtn_Opp_Col_Sales.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Col_Sales.Image = CType(resources.GetObject("rbtn_Opp_Col_Sales.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Col_Sales.Name = "rbtn_Opp_Col_Sales"
        Me.rbtn_Opp_Col_Sales.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.rbtn_Opp_Col_Sales.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Col_Sales_Rev, Me.rbtn_Opp_Col_Sales_Status})
        Me.rbtn_Opp_Col_Sales.Text = "Sales"
        '
        'rbtn_Opp_Col_Sales_Rev
        '
        Me.rbtn_Opp_Col_Sales_Rev.Image = CType(resources.GetObject("rbtn_Opp_Col_Sales_Rev.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Col_Sales_Rev.Name = "rbtn_Opp_Col_Sales_Rev"
        Me.rbtn_Opp_Col_Sales_Rev.Text = "with Revenue"
        '
        'rbtn_Opp_Col_Sales_Status
        '
        Me.rbtn_Opp_Col_Sales_Status.Image = CType(resources.GetObject("rbtn_Opp_Col_Sales_Status.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Col_Sales_Status.Name = "rbtn_Opp_Col_Sales_Status"
        Me.rbtn_Opp_Col_Sales_Status.Text = "with Status"
        '
        'rib_Opp_Categories
        '
        Me.rib_Opp_Categories.AntiAlias = True
        Me.rib_Opp_Categories.AutoOverflowEnabled = True
        Me.rib_Opp_Categories.AutoScroll = True
        Me.rib_Opp_Categories.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Opp_Categories.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Opp_Categories.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Opp_Categories.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Opp_Categories.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Opp_Categories.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Opp_Categories.BackgroundStyle.MarginRight = 1
        Me.rib_Opp_Categories.DialogLauncherVisible = True
        Me.rib_Opp_Categories.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Opp_Categories.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer9, Me.ItemContainer8})
        Me.rib_Opp_Categories.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Opp_Categories.Location = New System.Drawing.Point(256, 0)
        Me.rib_Opp_Categories.Name = "rib_Opp_Categories"
        Me.rib_Opp_Categories.Size = New System.Drawing.Size(224, 93)
        Me.rib_Opp_Categories.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Opp_Categories.TabIndex = 6
        Me.rib_Opp_Categories.Text = "Categories"
        '
        '
        '
        Me.rib_Opp_Categories.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Opp_Categories.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Opp_Categories.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Opp_Categories.TitleStyle.MarginRight = 1
        Me.rib_Opp_Categories.TitleStyle.PaddingBottom = 2
        Me.rib_Opp_Categories.TitleStyle.PaddingLeft = 2
        Me.rib_Opp_Categories.TitleStyle.PaddingRight = 2
        Me.rib_Opp_Categories.TitleStyle.PaddingTop = 3
        Me.rib_Opp_Categories.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Opp_Categories.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Opp_Categories.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '
        '
        '
        Me.rib_Opp_Categories.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Opp_Categories.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ItemContainer9
        '
        Me.ItemContainer9.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Cat_Dashboard, Me.rbtn_Opp_Cat_Pipeline, Me.rbtn_Opp_Cat_Sales})
        '
        'rbtn_Opp_Cat_Dashboard
        '
        Me.rbtn_Opp_Cat_Dashboard.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Cat_Dashboard.Image = CType(resources.GetObject("rbtn_Opp_Cat_Dashboard.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Cat_Dashboard.Name = "rbtn_Opp_Cat_Dashboard"
        Me.rbtn_Opp_Cat_Dashboard.Text = "Dashboard"
        '
        'rbtn_Opp_Cat_Pipeline
        '
        Me.rbtn_Opp_Cat_Pipeline.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Cat_Pipeline.Image = CType(resources.GetObject("rbtn_Opp_Cat_Pipeline.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Cat_Pipeline.Name = "rbtn_Opp_Cat_Pipeline"
        Me.rbtn_Opp_Cat_Pipeline.Text = "Pipeline"
        '
        'rbtn_Opp_Cat_Sales
        '
        Me.rbtn_Opp_Cat_Sales.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Cat_Sales.Image = CType(resources.GetObject("rbtn_Opp_Cat_Sales.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Cat_Sales.Name = "rbtn_Opp_Cat_Sales"
        Me.rbtn_Opp_Cat_Sales.Text = "Sales"
        '
        'ItemContainer8
        '
        Me.ItemContainer8.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Cat_BookingMonth, Me.rbtn_Opp_Cat_Stage, Me.rbtn_Opp_Cat_Probability})
        '
        'rbtn_Opp_Cat_BookingMonth
        '
        Me.rbtn_Opp_Cat_BookingMonth.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    End Sub

End Class
