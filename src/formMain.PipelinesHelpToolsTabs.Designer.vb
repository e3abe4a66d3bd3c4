Partial Class formMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formMain))
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Pipeline RibbonBar: Pipeline button group
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.rbtn_Pipeline_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_New.Image = CType(resources.GetObject("rbtn_Pipeline_New.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_New.Name = "rbtn_Pipeline_New"
        Me.rbtn_Pipeline_New.Text = "New"
        'rbtn_Pipeline_Open
        Me.rbtn_Pipeline_Open.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Open.Image = CType(resources.GetObject("rbtn_Pipeline_Open.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Open.Name = "rbtn_Pipeline_Open"
        Me.rbtn_Pipeline_Open.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.rbtn_Pipeline_Open.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_Open_PDA, Me.rbtn_Pipeline_Open_Outlook, Me.rbtn_Pipeline_Open_Mailbox})
        Me.rbtn_Pipeline_Open.Text = "Open"
        'rbtn_Pipeline_Open_PDA
        Me.rbtn_Pipeline_Open_PDA.Image = CType(resources.GetObject("rbtn_Pipeline_Open_PDA.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Open_PDA.Name = "rbtn_Pipeline_Open_PDA"
        Me.rbtn_Pipeline_Open_PDA.Text = "Open From <strong>Pocket PC</strong>"
        'rbtn_Pipeline_Open_Outlook
        Me.rbtn_Pipeline_Open_Outlook.Image = CType(resources.GetObject("rbtn_Pipeline_Open_Outlook.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Open_Outlook.Name = "rbtn_Pipeline_Open_Outlook"
        Me.rbtn_Pipeline_Open_Outlook.Text = "Open From <strong>Outlook</strong>"
        'rbtn_Pipeline_Open_Mailbox
        Me.rbtn_Pipeline_Open_Mailbox.Image = CType(resources.GetObject("rbtn_Pipeline_Open_Mailbox.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Open_Mailbox.Name = "rbtn_Pipeline_Open_Mailbox"
        Me.rbtn_Pipeline_Open_Mailbox.Text = "Open From <strong>Mailbox</strong>"
        'rbtn_Pipeline_Delete
        Me.rbtn_Pipeline_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Delete.Image = CType(resources.GetObject("rbtn_Pipeline_Delete.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Delete.Name = "rbtn_Pipeline_Delete"
        Me.rbtn_Pipeline_Delete.Text = "Delete"
        'RibbonBar7
        Me.RibbonBar7.AntiAlias = True
        Me.RibbonBar7.AutoOverflowEnabled = True
        Me.RibbonBar7.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar7.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar7.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar7.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar7.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar7.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar7.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_Archive})
        Me.RibbonBar7.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar7.Location = New System.Drawing.Point(208, 0)
        Me.RibbonBar7.Name = "RibbonBar7"
        Me.RibbonBar7.Size = New System.Drawing.Size(56, 93)
        Me.RibbonBar7.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar7.TabIndex = 7
        Me.RibbonBar7.Text = "Archive"
        Me.RibbonBar7.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar7.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar7.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar7.TitleStyle.PaddingBottom = 2
        Me.RibbonBar7.TitleStyle.PaddingLeft = 2
        Me.RibbonBar7.TitleStyle.PaddingRight = 2
        Me.RibbonBar7.TitleStyle.PaddingTop = 3
        Me.RibbonBar7.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar7.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar7.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar7.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar7.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        'rbtn_Pipeline_Archive
        Me.rbtn_Pipeline_Archive.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Archive.Image = CType(resources.GetObject("rbtn_Pipeline_Archive.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Archive.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Pipeline_Archive.Name = "rbtn_Pipeline_Archive"
        Me.rbtn_Pipeline_Archive.Text = "Open"
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Pipeline RibbonBar: Pocket PC button group
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        RibbonBar5.AntiAlias = True
        RibbonBar5.AutoOverflowEnabled = True
        RibbonBar5.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        RibbonBar5.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        RibbonBar5.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        RibbonBar5.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        RibbonBar5.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        RibbonBar5.BackgroundStyle.BackColorGradientAngle = 90
        RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        RibbonBar5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer18})
        RibbonBar5.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        RibbonBar5.Location = New System.Drawing.Point(136, 0)
        RibbonBar5.Name = "RibbonBar5"
        RibbonBar5.Size = New System.Drawing.Size(72, 93)
        RibbonBar5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        RibbonBar5.TabIndex = 5
        RibbonBar5.Text = "Pocket PC"
        RibbonBar5.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        RibbonBar5.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        RibbonBar5.TitleStyle.BackColorGradientAngle = 90
        RibbonBar5.TitleStyle.PaddingBottom = 2
        RibbonBar5.TitleStyle.PaddingLeft = 2
        RibbonBar5.TitleStyle.PaddingRight = 2
        RibbonBar5.TitleStyle.PaddingTop = 3
        RibbonBar5.TitleStyle.TextColor = System.Drawing.Color.White
        RibbonBar5.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        RibbonBar5.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        RibbonBar5.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        RibbonBar5.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        'ItemContainer18
        Me.ItemContainer18.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer18.Name = "ItemContainer18"
        Me.ItemContainer18.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_Pocket_Open, Me.rbtn_Pipeline_Pocket_Save})
        'rbtn_Pipeline_Pocket_Open
        Me.rbtn_Pipeline_Pocket_Open.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Pocket_Open.Image = CType(resources.GetObject("rbtn_Pipeline_Pocket_Open.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Pocket_Open.Name = "rbtn_Pipeline_Pocket_Open"
        Me.rbtn_Pipeline_Pocket_Open.Text = "Open"
        Me.rbtn_Pipeline_Pocket_Open.Tooltip = "Open From Pocket PC"
        'rbtn_Pipeline_Pocket_Save
        Me.rbtn_Pipeline_Pocket_Save.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Pocket_Save.Image = CType(resources.GetObject("rbtn_Pipeline_Pocket_Save.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Pocket_Save.Name = "rbtn_Pipeline_Pocket_Save"
        Me.rbtn_Pipeline_Pocket_Save.Text = "Save"
        Me.rbtn_Pipeline_Pocket_Save.Tooltip = "Save To Pocket PC"
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Pipeline RibbonBar: Combine button group
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.RibbonBar6.AntiAlias = True
        Me.RibbonBar6.AutoOverflowEnabled = True
        Me.RibbonBar6.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar6.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar6.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar6.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar6.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar6.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_Combine})
        Me.RibbonBar6.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar6.Location = New System.Drawing.Point(72, 0)
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Size = New System.Drawing.Size(64, 93)
        Me.RibbonBar6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar6.TabIndex = 6
        Me.RibbonBar6.Text = "Combine"
        Me.RibbonBar6.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar6.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar6.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar6.TitleStyle.PaddingBottom = 2
        Me.RibbonBar6.TitleStyle.PaddingLeft = 2
        Me.RibbonBar6.TitleStyle.PaddingRight = 2
        Me.RibbonBar6.TitleStyle.PaddingTop = 3
        Me.RibbonBar6.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar6.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar6.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar6.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar6.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        'rbtn_Pipeline_Combine
        Me.rbtn_Pipeline_Combine.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Pipeline_Combine.Image = CType(resources.GetObject("rbtn_Pipeline_Combine.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Combine.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Pipeline_Combine.Name = "rbtn_Pipeline_Combine"
        Me.rbtn_Pipeline_Combine.Text = "Combine"
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Pipeline RibbonBar: Arrange Windows button group
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.RibbonBar1.AntiAlias = True
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar1.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar1.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar1.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar1.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.ItemContainer2})
        Me.RibbonBar1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(72, 93)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar1.TabIndex = 0
        Me.RibbonBar1.Text = "Arrange"
        Me.RibbonBar1.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar1.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar1.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar1.TitleStyle.PaddingBottom = 2
        Me.RibbonBar1.TitleStyle.PaddingLeft = 2
        Me.RibbonBar1.TitleStyle.PaddingRight = 2
        Me.RibbonBar1.TitleStyle.PaddingTop = 3
        Me.RibbonBar1.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar1.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar1.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar1.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar1.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        'ItemContainer1
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_Win_Horizontal, Me.rbtn_Pipeline_Win_Cascade})
        'rbtn_Pipeline_Win_Horizontal
        Me.rbtn_Pipeline_Win_Horizontal.Image = CType(resources.GetObject("rbtn_Pipeline_Win_Horizontal.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Win_Horizontal.Name = "rbtn_Pipeline_Win_Horizontal"
        Me.rbtn_Pipeline_Win_Horizontal.Text = "ButtonItem11"
        Me.rbtn_Pipeline_Win_Horizontal.Tooltip = "Tile Horizontal"
        'rbtn_Pipeline_Win_Cascade
        Me.rbtn_Pipeline_Win_Cascade.Image = CType(resources.GetObject("rbtn_Pipeline_Win_Cascade.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Win_Cascade.Name = "rbtn_Pipeline_Win_Cascade"
        Me.rbtn_Pipeline_Win_Cascade.Text = "ButtonItem12"
        Me.rbtn_Pipeline_Win_Cascade.Tooltip = "Cascade"
        'ItemContainer2
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Pipeline_Win_Vertical, Me.rbtn_Pipeline_Win_CloseAll})
        'rbtn_Pipeline_Win_Vertical
        Me.rbtn_Pipeline_Win_Vertical.Image = CType(resources.GetObject("rbtn_Pipeline_Win_Vertical.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Win_Vertical.Name = "rbtn_Pipeline_Win_Vertical"
        Me.rbtn_Pipeline_Win_Vertical.Text = "ButtonItem1"
        Me.rbtn_Pipeline_Win_Vertical.Tooltip = "Tile Vertical"
        'rbtn_Pipeline_Win_CloseAll
        Me.rbtn_Pipeline_Win_CloseAll.Image = CType(resources.GetObject("rbtn_Pipeline_Win_CloseAll.Image"), System.Drawing.Image)
        Me.rbtn_Pipeline_Win_CloseAll.Name = "rbtn_Pipeline_Win_CloseAll"
        Me.rbtn_Pipeline_Win_CloseAll.Text = "ButtonItem14"
        Me.rbtn_Pipeline_Win_CloseAll.Tooltip = "Close All"
        '----------------------------------------------------------------------------------
        'Ribbon: HELP ********************************************************************
        '----------------------------------------------------------------------------------
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Help: Ribbon Panel
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.RibbonPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar23)
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar19)
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar16)
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar18)
        Me.RibbonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel6.Location = New System.Drawing.Point(0, 22)
        Me.RibbonPanel6.Name = "RibbonPanel6"
        Me.RibbonPanel6.Size = New System.Drawing.Size(792, 93)
        Me.RibbonPanel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel6.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonPanel6.Style.GradientAngle = 90
        Me.RibbonPanel6.TabIndex = 6
        'RibbonBar19
        Me.RibbonBar19.AntiAlias = True
        Me.RibbonBar19.AutoOverflowEnabled = True
        Me.RibbonBar19.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar19.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar19.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar19.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar19.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar19.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar19.BackgroundStyle.MarginRight = 1
        Me.RibbonBar19.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar19.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer30, Me.ItemContainer31, Me.ItemContainer32})
        Me.RibbonBar19.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar19.Location = New System.Drawing.Point(120, 0)
        Me.RibbonBar19.Name = "RibbonBar19"
        Me.RibbonBar19.Size = New System.Drawing.Size(208, 93)
        Me.RibbonBar19.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar19.TabIndex = 2
        Me.RibbonBar19.Text = "Help"
        Me.RibbonBar19.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar19.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar19.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar19.TitleStyle.MarginRight = 1
        Me.RibbonBar19.TitleStyle.PaddingBottom = 2
        Me.RibbonBar19.TitleStyle.PaddingLeft = 2
        Me.RibbonBar19.TitleStyle.PaddingRight = 2
        Me.RibbonBar19.TitleStyle.PaddingTop = 3
        Me.RibbonBar19.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar19.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar19.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar19.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar19.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        'ItemContainer30
        Me.ItemContainer30.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer30.Name = "ItemContainer30"
        Me.ItemContainer30.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Help_Contents})
        'rbtn_Help_Contents
        Me.rbtn_Help_Contents.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Help_Contents.Image = CType(resources.GetObject("rbtn_Help_Contents.Image"), System.Drawing.Image)
        Me.rbtn_Help_Contents.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Help_Contents.Name = "rbtn_Help_Contents"
        Me.rbtn_Help_Contents.Text = "Contents"
        'ItemContainer31
        Me.ItemContainer31.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer31.Name = "ItemContainer31"
        Me.ItemContainer31.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Help_Index})
        'rbtn_Help_Index
        Me.rbtn_Help_Index.Image = CType(resources.GetObject("rbtn_Help_Index.Image"), System.Drawing.Image)
        Me.rbtn_Help_Index.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Help_Index.Name = "rbtn_Help_Index"
        Me.rbtn_Help_Index.Text = "Index"
        'ItemContainer32
        Me.ItemContainer32.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer32.Name = "ItemContainer32"
        Me.ItemContainer32.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.txt_Help_Search, Me.rbtn_Help_Search})
        'txt_Help_Search
        Me.txt_Help_Search.AlwaysShowCaption = False
        Me.txt_Help_Search.ControlText = ""
        Me.txt_Help_Search.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.txt_Help_Search.Name = "txt_Help_Search"
        Me.txt_Help_Search.RecentlyUsed = False
        Me.txt_Help_Search.SelectedText = ""
        Me.txt_Help_Search.SelectionLength = 0
        Me.txt_Help_Search.SelectionStart = 0
        Me.txt_Help_Search.TextBoxWidth = 100
        'rbtn_Help_Search
        Me.rbtn_Help_Search.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Help_Search.Image = CType(resources.GetObject("rbtn_Help_Search.Image"), System.Drawing.Image)
        Me.rbtn_Help_Search.Name = "rbtn_Help_Search"
        Me.rbtn_Help_Search.Text = "Search"
        'RibbonBar16
        Me.RibbonBar16.AntiAlias = True
        Me.RibbonBar16.AutoOverflowEnabled = True
        Me.RibbonBar16.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar16.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar16.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar16.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar16.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar16.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar16.BackgroundStyle.MarginRight = 1
        Me.RibbonBar16.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar16.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Help_License})
        Me.RibbonBar16.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar16.Location = New System.Drawing.Point(64, 0)
        Me.RibbonBar16.Name = "RibbonBar16"
        Me.RibbonBar16.Size = New System.Drawing.Size(56, 93)
        Me.RibbonBar16.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar16.TabIndex = 0
        Me.RibbonBar16.Text = "License"
        Me.RibbonBar16.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar16.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar16.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar16.TitleStyle.MarginRight = 1
        Me.RibbonBar16.TitleStyle.PaddingBottom = 2
        Me.RibbonBar16.TitleStyle.PaddingLeft = 2
        Me.RibbonBar16.TitleStyle.PaddingRight = 2
        Me.RibbonBar16.TitleStyle.PaddingTop = 3
        Me.RibbonBar16.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar16.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar16.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar16.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar16.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        'rbtn_Help_License
        Me.rbtn_Help_License.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Help_License.Image = CType(resources.GetObject("rbtn_Help_License.Image"), System.Drawing.Image)
        Me.rbtn_Help_License.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Help_License.Name = "rbtn_Help_License"
        'RibbonBar18
        Me.RibbonBar18.AntiAlias = True
        Me.RibbonBar18.AutoOverflowEnabled = True
        Me.RibbonBar18.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar18.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar18.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar18.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar18.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar18.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar18.BackgroundStyle.MarginRight = 1
        Me.RibbonBar18.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar18.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer33})
        Me.RibbonBar18.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar18.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar18.Name = "RibbonBar18"
        Me.RibbonBar18.Size = New System.Drawing.Size(64, 93)
        Me.RibbonBar18.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar18.TabIndex = 1
        Me.RibbonBar18.Text = "About"
        Me.RibbonBar18.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar18.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar18.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar18.TitleStyle.MarginRight = 1
        Me.RibbonBar18.TitleStyle.PaddingBottom = 2
        Me.RibbonBar18.TitleStyle.PaddingLeft = 2
        Me.RibbonBar18.TitleStyle.PaddingRight = 2
        Me.RibbonBar18.TitleStyle.PaddingTop = 3
        Me.RibbonBar18.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar18.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar18.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar18.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar18.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        'ItemContainer33
        Me.ItemContainer33.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer33.Name = "ItemContainer33"
        Me.ItemContainer33.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Help_About, Me.LabelItem3, Me.lblVersion})
        'rbtn_Help_About
        Me.rbtn_Help_About.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Help_About.Image = CType(resources.GetObject("rbtn_Help_About.Image"), System.Drawing.Image)
        Me.rbtn_Help_About.Name = "rbtn_Help_About"
        'LabelItem3
        Me.LabelItem3.BackColor = System.Drawing.Color.Empty
        Me.LabelItem3.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.LabelItem3.DividerStyle = False
        Me.LabelItem3.Font = Nothing
        Me.LabelItem3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.PaddingBottom = 0
        Me.LabelItem3.PaddingLeft = 10
        Me.LabelItem3.PaddingRight = 0
        Me.LabelItem3.PaddingTop = 10
        Me.LabelItem3.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.LabelItem3.Text = "Version"
        Me.LabelItem3.TextAlignment = System.Drawing.StringAlignment.Near
        Me.LabelItem3.TextLineAlignment = System.Drawing.StringAlignment.Center
        'lblVersion
        Me.lblVersion.BackColor = System.Drawing.Color.Empty
        Me.lblVersion.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.lblVersion.DividerStyle = False
        Me.lblVersion.Font = Nothing
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.PaddingBottom = 0
        Me.lblVersion.PaddingLeft = 10
        Me.lblVersion.PaddingRight = 0
        Me.lblVersion.PaddingTop = 0
        Me.lblVersion.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.lblVersion.TextAlignment = System.Drawing.StringAlignment.Near
        Me.lblVersion.TextLineAlignment = System.Drawing.StringAlignment.Center
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Tools Ribbon: Ribbon Panel
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel3.Controls.Add(Me.rib_Tools_Fill)
        Me.RibbonPanel3.Controls.Add(Me.rib_Tools_Template)
        Me.RibbonPanel3.Controls.Add(Me.rib_Tools_Columns)
        Me.RibbonPanel3.Controls.Add(Me.rib_Tools_Categories)
        Me.RibbonPanel3.Controls.Add(Me.rib_Tools_DataCenter)
        Me.RibbonPanel3.Controls.Add(Me.rib_Tools_Config)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 22)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Size = New System.Drawing.Size(792, 93)
        Me.RibbonPanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel3.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonPanel3.Style.GradientAngle = 90
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Ribbon: FILL
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.rib_Tools_Fill.AntiAlias = True
        Me.rib_Tools_Fill.AutoOverflowEnabled = True
        Me.rib_Tools_Fill.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Tools_Fill.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Tools_Fill.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Tools_Fill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rib_Tools_Fill.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Tools_Fill.Location = New System.Drawing.Point(784, 0)
        Me.rib_Tools_Fill.Name = "rib_Tools_Fill"
        Me.rib_Tools_Fill.Size = New System.Drawing.Size(8, 93)
        Me.rib_Tools_Fill.TabIndex = 5
        Me.rib_Tools_Fill.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Tools_Fill.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Tools_Fill.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Tools_Fill.TitleStyle.PaddingBottom = 2
        Me.rib_Tools_Fill.TitleStyle.PaddingLeft = 2
        Me.rib_Tools_Fill.TitleStyle.PaddingRight = 2
        Me.rib_Tools_Fill.TitleStyle.PaddingTop = 3
        Me.rib_Tools_Fill.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Tools_Fill.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Tools_Fill.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Tools Ribbon: TEMPLATE
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.rib_Tools_Template.AntiAlias = True
        Me.rib_Tools_Template.AutoOverflowEnabled = True
        Me.rib_Tools_Template.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Tools_Template.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Tools_Template.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Tools_Template.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Tools_Template.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Tools_Template.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Tools_Template.BackgroundStyle.MarginLeft = 1
        Me.rib_Tools_Template.DialogLauncherVisible = True
        Me.rib_Tools_Template.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Tools_Template.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Tools_Template_Standard, Me.ItemContainer11, Me.ItemContainer23})
        Me.rib_Tools_Template.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Tools_Template.Location = New System.Drawing.Point(704, 0)
        Me.rib_Tools_Template.Name = "rib_Tools_Template"
        Me.rib_Tools_Template.Size = New System.Drawing.Size(80, 93)
        Me.rib_Tools_Template.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Tools_Template.TabIndex = 4
        Me.rib_Tools_Template.Text = "Template"
        Me.rib_Tools_Template.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Tools_Template.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Tools_Template.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Tools_Template.TitleStyle.MarginRight = 1
        Me.rib_Tools_Template.TitleStyle.PaddingBottom = 2
        Me.rib_Tools_Template.TitleStyle.PaddingLeft = 2
        Me.rib_Tools_Template.TitleStyle.PaddingRight = 2
        Me.rib_Tools_Template.TitleStyle.PaddingTop = 3
        Me.rib_Tools_Template.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Tools_Template.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Tools_Template.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.rib_Tools_Template.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Tools_Template.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        'rbtn_Tools_Template_Standard
        Me.rbtn_Tools_Template_Standard.Name = "rbtn_Tools_Template_Standard"
        'ItemContainer11
        Me.ItemContainer11.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer11.Name = "ItemContainer11"
        Me.ItemContainer11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Tools_Template_Select})
        'rbtn_Tools_Template_Select
        Me.rbtn_Tools_Template_Select.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Tools_Template_Select.Image = CType(resources.GetObject("rbtn_Tools_Template_Select.Image"), System.Drawing.Image)
        Me.rbtn_Tools_Template_Select.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Tools_Template_Select.Name = "rbtn_Tools_Template_Select"
        Me.rbtn_Tools_Template_Select.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.rbtn_Tools_Template_Select.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Tools_Template_B2b, Me.rbtn_Tools_Template_B2B_Profit, Me.rbtn_Tools_Template_B2c, Me.rbtn_Tools_Template_RealEstate, Me.rbtn_Tools_Template_Consulting})
        Me.rbtn_Tools_Template_Select.Text = "Select"
        'rbtn_Tools_Template_B2b
        Me.rbtn_Tools_Template_B2b.Image = CType(resources.GetObject("rbtn_Tools_Template_B2b.Image"), System.Drawing.Image)
        Me.rbtn_Tools_Template_B2b.Name = "rbtn_Tools_Template_B2b"
        Me.rbtn_Tools_Template_B2b.Text = "Business-2-Business"
        'rbtn_Tools_Template_B2B_Profit
        Me.rbtn_Tools_Template_B2B_Profit.Image = CType(resources.GetObject("rbtn_Tools_Template_B2B_Profit.Image"), System.Drawing.Image)
        Me.rbtn_Tools_Template_B2B_Profit.Name = "rbtn_Tools_Template_B2B_Profit"
        Me.rbtn_Tools_Template_B2B_Profit.Text = "Business-2-Business Profit"
        Me.rbtn_Tools_Template_B2B_Profit.Tooltip = "B2B Template with per-deal profit"
        'rbtn_Tools_Template_B2c
        Me.rbtn_Tools_Template_B2c.BeginGroup = True
        Me.rbtn_Tools_Template_B2c.Image = CType(resources.GetObject("rbtn_Tools_Template_B2c.Image"), System.Drawing.Image)
        Me.rbtn_Tools_Template_B2c.Name = "rbtn_Tools_Template_B2c"
        Me.rbtn_Tools_Template_B2c.Text = "Business To Consumer"
        'rbtn_Tools_Template_RealEstate
        Me.rbtn_Tools_Template_RealEstate.Image = CType(resources.GetObject("rbtn_Tools_Template_RealEstate.Image"), System.Drawing.Image)
        Me.rbtn_Tools_Template_RealEstate.Name = "rbtn_Tools_Template_RealEstate"
        Me.rbtn_Tools_Template_RealEstate.Text = "Real Estate"
        'rbtn_Tools_Template_Consulting
        Me.rbtn_Tools_Template_Consulting.Image = CType(resources.GetObject("rbtn_Tools_Template_Consulting.Image"), System.Drawing.Image)
        Me.rbtn_Tools_Template_Consulting.Name = "rbtn_Tools_Template_Consulting"
        Me.rbtn_Tools_Template_Consulting.Text = "IT Consulting Services"
        'ItemContainer23
        Me.ItemContainer23.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer23.Name = "ItemContainer23"
        Me.ItemContainer23.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Tools_Template_B2b_1, Me.rbtn_Tools_Template_B2c_1, Me.rbtn_Tools_Template_RealEstate_1})
        'rbtn_Tools_Template_B2b_1
        Me.rbtn_Tools_Template_B2b_1.Image = CType(resources.GetObject("rbtn_Tools_Template_B2b_1.Image"), System.Drawing.Image)
        Me.rbtn_Tools_Template_B2b_1.Name = "rbtn_Tools_Template_B2b_1"
        Me.rbtn_Tools_Template_B2b_1.Text = "ButtonItem1"
        Me.rbtn_Tools_Template_B2b_1.Tooltip = "Business-To-Business Template"
        'rbtn_Tools_Template_B2c_1
        Me.rbtn_Tools_Template_B2c_1.Image = CType(resources.GetObject("rbtn_Tools_Template_B2c_1.Image"), System.Drawing.Image)
        Me.rbtn_Tools_Template_B2c_1.Name = "rbtn_Tools_Template_B2c_1"
        Me.rbtn_Tools_Template_B2c_1.Text = "ButtonItem5"
        Me.rbtn_Tools_Template_B2c_1.Tooltip = "Business-2-Consumer"
        'rbtn_Tools_Template_RealEstate_1
        Me.rbtn_Tools_Template_RealEstate_1.Image = CType(resources.GetObject("rbtn_Tools_Template_RealEstate_1.Image"), System.Drawing.Image)
        Me.rbtn_Tools_Template_RealEstate_1.Name = "rbtn_Tools_Template_RealEstate_1"
        Me.rbtn_Tools_Template_RealEstate_1.Text = "ButtonItem6"
        Me.rbtn_Tools_Template_RealEstate_1.Tooltip = "Real Estate Template"
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Tools Ribbon: COLUMNS
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.rib_Tools_Columns.AntiAlias = True
        Me.rib_Tools_Columns.AutoOverflowEnabled = True
        Me.rib_Tools_Columns.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rib_Tools_Columns.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.rib_Tools_Columns.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.rib_Tools_Columns.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.rib_Tools_Columns.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Tools_Columns.BackgroundStyle.BackColorGradientAngle = 90
        Me.rib_Tools_Columns.BackgroundStyle.MarginLeft = 1
        Me.rib_Tools_Columns.DialogLauncherVisible = True
        Me.rib_Tools_Columns.Dock = System.Windows.Forms.DockStyle.Left
        Me.rib_Tools_Columns.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer10, Me.ItemContainer16})
        Me.rib_Tools_Columns.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rib_Tools_Columns.Location = New System.Drawing.Point(536, 0)
        Me.rib_Tools_Columns.Name = "rib_Tools_Columns"
        Me.rib_Tools_Columns.Size = New System.Drawing.Size(168, 93)
        Me.rib_Tools_Columns.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.rib_Tools_Columns.TabIndex = 1
        Me.rib_Tools_Columns.Text = "Columns"
        Me.rib_Tools_Columns.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Tools_Columns.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Tools_Columns.TitleStyle.BackColorGradientAngle = 90
        Me.rib_Tools_Columns.TitleStyle.MarginRight = 1
        Me.rib_Tools_Columns.TitleStyle.PaddingBottom = 2
        Me.rib_Tools_Columns.TitleStyle.PaddingLeft = 2
        Me.rib_Tools_Columns.TitleStyle.PaddingRight = 2
        Me.rib_Tools_Columns.TitleStyle.PaddingTop = 3
        Me.rib_Tools_Columns.TitleStyle.TextColor = System.Drawing.Color.White
        Me.rib_Tools_Columns.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.rib_Tools_Columns.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.rib_Tools_Columns.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.rib_Tools_Columns.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        'ItemContainer10
        Me.ItemContainer10.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Tools_ColumnSelect})
        'rbtn_Tools_ColumnSelect
        Me.rbtn_Tools_ColumnSelect.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Tools_ColumnSelect.Image = CType(resources.GetObject("rbtn_Tools_ColumnSelect.Image"), System.Drawing.Image)
        Me.rbtn_Tools_ColumnSelect.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Tools_ColumnSelect.Name = "rbtn_Tools_ColumnSelect"
        Me.rbtn_Tools_ColumnSelect.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.rbtn_Tools_ColumnSelect.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem25, Me.rdbtn_Tools_Col_Data_Show, Me.rdbtn_Tools_Col_Data_Hide, Me.LabelItem26, Me.rdbtn_Tools_Col_Prop_Show, Me.rdbtn_Tools_Col_Prop_Hide, Me.LabelItem27, Me.rdbtn_Tools_Col_ShowAll})
        Me.rbtn_Tools_ColumnSelect.Text = "Select"
        'LabelItem25
        Me.LabelItem25.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem25.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem25.DividerStyle = False
        Me.LabelItem25.Font = Nothing
        Me.LabelItem25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem25.Name = "LabelItem25"
        Me.LabelItem25.PaddingBottom = 1
        Me.LabelItem25.PaddingLeft = 0
        Me.LabelItem25.PaddingRight = 0
        Me.LabelItem25.PaddingTop = 1
        Me.LabelItem25.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem25.Text = "Data Fields"
        Me.LabelItem25.TextAlignment = System.Drawing.StringAlignment.Near
        Me.LabelItem25.TextLineAlignment = System.Drawing.StringAlignment.Center
        'rdbtn_Tools_Col_Data_Show
        Me.rdbtn_Tools_Col_Data_Show.Image = CType(resources.GetObject("rdbtn_Tools_Col_Data_Show.Image"), System.Drawing.Image)
        Me.rdbtn_Tools_Col_Data_Show.Name = "rdbtn_Tools_Col_Data_Show"
        Me.rdbtn_Tools_Col_Data_Show.Text = "Show Data Columns"
        'rdbtn_Tools_Col_Data_Hide
        Me.rdbtn_Tools_Col_Data_Hide.Image = CType(resources.GetObject("rdbtn_Tools_Col_Data_Hide.Image"), System.Drawing.Image)
        Me.rdbtn_Tools_Col_Data_Hide.Name = "rdbtn_Tools_Col_Data_Hide"
        Me.rdbtn_Tools_Col_Data_Hide.Text = "Hide Data Columns"
        'LabelItem26
        Me.LabelItem26.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem26.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem26.DividerStyle = False
        Me.LabelItem26.Font = Nothing
        Me.LabelItem26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem26.Name = "LabelItem26"
        Me.LabelItem26.PaddingBottom = 1
        Me.LabelItem26.PaddingLeft = 0
        Me.LabelItem26.PaddingRight = 0
        Me.LabelItem26.PaddingTop = 1
        Me.LabelItem26.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem26.Text = "Properties"
        Me.LabelItem26.TextAlignment = System.Drawing.StringAlignment.Near
        Me.LabelItem26.TextLineAlignment = System.Drawing.StringAlignment.Center
        'rdbtn_Tools_Col_Prop_Show
        Me.rdbtn_Tools_Col_Prop_Show.Image = CType(resources.GetObject("rdbtn_Tools_Col_Prop_Show.Image"), System.Drawing.Image)
        Me.rdbtn_Tools_Col_Prop_Show.Name = "rdbtn_Tools_Col_Prop_Show"
        Me.rdbtn_Tools_Col_Prop_Show.Text = "Show Property Columns"
        'rdbtn_Tools_Col_Prop_Hide
        Me.rdbtn_Tools_Col_Prop_Hide.Image = CType(resources.GetObject("rdbtn_Tools_Col_Prop_Hide.Image"), System.Drawing.Image)
        Me.rdbtn_Tools_Col_Prop_Hide.Name = "rdbtn_Tools_Col_Prop_Hide"
        Me.rdbtn_Tools_Col_Prop_Hide.Text = "Hide Property Columns"
        'LabelItem27
        Me.LabelItem27.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem27.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem27.DividerStyle = False
        Me.LabelItem27.Font = Nothing
        Me.LabelItem27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem27.Name = "LabelItem27"
        Me.LabelItem27.PaddingBottom = 1
        Me.LabelItem27.PaddingLeft = 0
    End Sub

End Class
