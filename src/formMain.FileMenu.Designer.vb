Option Strict Off
Option Explicit On
Partial Class formMain
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formMain))
        Me.rbtn_Opp_Cat_BookingMonth.Image = CType(resources.GetObject("rbtn_Opp_Cat_BookingMonth.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Cat_BookingMonth.Name = "rbtn_Opp_Cat_BookingMonth"
        Me.rbtn_Opp_Cat_BookingMonth.Text = "Booking Month"
        Me.rbtn_Opp_Cat_Stage.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Cat_Stage.Image = CType(resources.GetObject("rbtn_Opp_Cat_Stage.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Cat_Stage.Name = "rbtn_Opp_Cat_Stage"
        Me.rbtn_Opp_Cat_Stage.Text = "Stage"
        Me.rbtn_Opp_Cat_Probability.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Cat_Probability.Image = CType(resources.GetObject("rbtn_Opp_Cat_Probability.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Cat_Probability.Name = "rbtn_Opp_Cat_Probability"
        Me.rbtn_Opp_Cat_Probability.Text = "Probability"
        '
        'RibbonBar13
        '
        Me.RibbonBar13.AntiAlias = True
        Me.RibbonBar13.AutoOverflowEnabled = True
        Me.RibbonBar13.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar13.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar13.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar13.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar13.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar13.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar13.BackgroundStyle.MarginRight = 1
        Me.RibbonBar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar13.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_New, Me.rbtn_Opp_Edit, Me.rbtn_Opp_Delete, Me.rbtn_Opp_Archive})
        Me.RibbonBar13.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar13.Location = New System.Drawing.Point(72, 0)
        Me.RibbonBar13.Name = "RibbonBar13"
        Me.RibbonBar13.Size = New System.Drawing.Size(184, 93)
        Me.RibbonBar13.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar13.TabIndex = 1
        Me.RibbonBar13.Text = "Opportunities"
        Me.RibbonBar13.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar13.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar13.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar13.TitleStyle.MarginRight = 1
        Me.RibbonBar13.TitleStyle.PaddingBottom = 2
        Me.RibbonBar13.TitleStyle.PaddingLeft = 2
        Me.RibbonBar13.TitleStyle.PaddingRight = 2
        Me.RibbonBar13.TitleStyle.PaddingTop = 3
        Me.RibbonBar13.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar13.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar13.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar13.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar13.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'rbtn_Opp_New
        '
        Me.rbtn_Opp_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_New.Image = CType(resources.GetObject("rbtn_Opp_New.Image"), System.Drawing.Image)
        Me.rbtn_Opp_New.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Opp_New.Name = "rbtn_Opp_New"
        Me.rbtn_Opp_New.Text = "New"
        '
        'rbtn_Opp_Edit
        '
        Me.rbtn_Opp_Edit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Edit.Image = CType(resources.GetObject("rbtn_Opp_Edit.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Edit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Opp_Edit.Name = "rbtn_Opp_Edit"
        Me.rbtn_Opp_Edit.Text = "Edit"
        '
        'rbtn_Opp_Delete
        '
        Me.rbtn_Opp_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Delete.Image = CType(resources.GetObject("rbtn_Opp_Delete.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Delete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Opp_Delete.Name = "rbtn_Opp_Delete"
        Me.rbtn_Opp_Delete.Text = "Delete"
        '
        'rbtn_Opp_Archive
        '
        Me.rbtn_Opp_Archive.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Archive.Image = CType(resources.GetObject("rbtn_Opp_Archive.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Archive.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Opp_Archive.Name = "rbtn_Opp_Archive"
        Me.rbtn_Opp_Archive.Text = "Archive"
        '
        'RibbonBar12
        '
        Me.RibbonBar12.AntiAlias = True
        Me.RibbonBar12.AutoOverflowEnabled = True
        Me.RibbonBar12.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar12.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar12.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar12.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar12.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar12.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar12.BackgroundStyle.MarginRight = 1
        Me.RibbonBar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar12.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer20, Me.ItemContainer22})
        Me.RibbonBar12.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar12.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar12.Name = "RibbonBar12"
        Me.RibbonBar12.Size = New System.Drawing.Size(72, 93)
        Me.RibbonBar12.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar12.TabIndex = 0
        Me.RibbonBar12.Text = "Clipboard"
        Me.RibbonBar12.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar12.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar12.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar12.TitleStyle.MarginRight = 1
        Me.RibbonBar12.TitleStyle.PaddingBottom = 2
        Me.RibbonBar12.TitleStyle.PaddingLeft = 2
        Me.RibbonBar12.TitleStyle.PaddingRight = 2
        Me.RibbonBar12.TitleStyle.PaddingTop = 3
        Me.RibbonBar12.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar12.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar12.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar12.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar12.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'ItemContainer20
        '
        Me.ItemContainer20.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer20.Name = "ItemContainer20"
        Me.ItemContainer20.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Paste})
        '
        'rbtn_Opp_Paste
        '
        Me.rbtn_Opp_Paste.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Opp_Paste.Image = CType(resources.GetObject("rbtn_Opp_Paste.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Paste.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Opp_Paste.Name = "rbtn_Opp_Paste"
        Me.rbtn_Opp_Paste.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.System
        Me.rbtn_Opp_Paste.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Cut_1, Me.rbtn_Opp_Copy_1, Me.rbtn_Opp_Clipboard_Mailmerge})
        Me.rbtn_Opp_Paste.Text = "Paste"
        Me.rbtn_Opp_Paste.Tooltip = "Paste"
        '
        'rbtn_Opp_Cut_1
        '
        Me.rbtn_Opp_Cut_1.Image = CType(resources.GetObject("rbtn_Opp_Cut_1.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Cut_1.Name = "rbtn_Opp_Cut_1"
        Me.rbtn_Opp_Cut_1.Text = "Cut Opportunity"
        '
        'rbtn_Opp_Copy_1
        '
        Me.rbtn_Opp_Copy_1.Image = CType(resources.GetObject("rbtn_Opp_Copy_1.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Copy_1.Name = "rbtn_Opp_Copy_1"
        Me.rbtn_Opp_Copy_1.Text = "Copy Opportunity"
        '
        'rbtn_Opp_Clipboard_Mailmerge
        '
        Me.rbtn_Opp_Clipboard_Mailmerge.BeginGroup = True
        Me.rbtn_Opp_Clipboard_Mailmerge.Image = CType(resources.GetObject("rbtn_Opp_Clipboard_Mailmerge.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Clipboard_Mailmerge.Name = "rbtn_Opp_Clipboard_Mailmerge"
        Me.rbtn_Opp_Clipboard_Mailmerge.Text = "Copy for Word MailMerge"
        Me.rbtn_Opp_Clipboard_Mailmerge.Tooltip = "Copy names and addresses to Windows clipboard to paste into a Word MailMerge docu" & _
      "ment"
        '
        'ItemContainer22
        '
        Me.ItemContainer22.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer22.Name = "ItemContainer22"
        Me.ItemContainer22.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Opp_Cut, Me.rbtn_Opp_Copy})
        '
        'rbtn_Opp_Cut
        '
        Me.rbtn_Opp_Cut.Image = CType(resources.GetObject("rbtn_Opp_Cut.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Cut.Name = "rbtn_Opp_Cut"
        Me.rbtn_Opp_Cut.Text = "Cut"
        Me.rbtn_Opp_Cut.Tooltip = "Cut"
        '
        'rbtn_Opp_Copy
        '
        Me.rbtn_Opp_Copy.Image = CType(resources.GetObject("rbtn_Opp_Copy.Image"), System.Drawing.Image)
        Me.rbtn_Opp_Copy.Name = "rbtn_Opp_Copy"
        Me.rbtn_Opp_Copy.Text = "Copy"
        Me.rbtn_Opp_Copy.Tooltip = "Copy"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonPanel4.Location = New System.Drawing.Point(0, 22)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Size = New System.Drawing.Size(792, 93)
        Me.RibbonPanel4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel4.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel4.Style.GradientAngle = 90
        Me.RibbonPanel4.TabIndex = 4
        '
        'rbtn_File
        '
        Me.rbtn_File.Name = "rbtn_File"
        Me.rbtn_File.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.System
        Me.rbtn_File.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_File_Create, Me.rbtn_File_OpenFrom, Me.rbtn_File_SaveTo, Me.rbtn_File_SaveAs, Me.rbtn_File_Close, Me.rbtn_File_Delete, Me.btn_File_Import_Export, Me.rbtn_File_OpenArchive, Me.rbtn_File_Exit})
        Me.rbtn_File.Text = "File"
        '
        'rbtn_File_Create
        '
        Me.rbtn_File_Create.Image = CType(resources.GetObject("rbtn_File_Create.Image"), System.Drawing.Image)
        Me.rbtn_File_Create.Name = "rbtn_File_Create"
        Me.rbtn_File_Create.Text = "Create Pipeline"
        '
        'rbtn_File_OpenFrom
        '
        Me.rbtn_File_OpenFrom.Image = CType(resources.GetObject("rbtn_File_OpenFrom.Image"), System.Drawing.Image)
        Me.rbtn_File_OpenFrom.Name = "rbtn_File_OpenFrom"
        Me.rbtn_File_OpenFrom.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_File_Open_File, Me.rbtn_File_Open_Pocket, Me.rbtn_File_Open_Outlook, Me.rbtn_File_Open_Mailbox})
        Me.rbtn_File_OpenFrom.Text = "Open Pipeline From"
        '
        'rbtn_File_Open_File
        '
        Me.rbtn_File_Open_File.Image = CType(resources.GetObject("rbtn_File_Open_File.Image"), System.Drawing.Image)
        Me.rbtn_File_Open_File.Name = "rbtn_File_Open_File"
        Me.rbtn_File_Open_File.Text = "File"
        '
        'rbtn_File_Open_Pocket
        '
        Me.rbtn_File_Open_Pocket.Image = CType(resources.GetObject("rbtn_File_Open_Pocket.Image"), System.Drawing.Image)
        Me.rbtn_File_Open_Pocket.Name = "rbtn_File_Open_Pocket"
        Me.rbtn_File_Open_Pocket.Text = "Pocket PC"
        '
        'rbtn_File_Open_Outlook
        '
        Me.rbtn_File_Open_Outlook.Image = CType(resources.GetObject("rbtn_File_Open_Outlook.Image"), System.Drawing.Image)
        Me.rbtn_File_Open_Outlook.Name = "rbtn_File_Open_Outlook"
        Me.rbtn_File_Open_Outlook.Text = "Outlook"
        '
        'rbtn_File_Open_Mailbox
        '
        Me.rbtn_File_Open_Mailbox.Image = CType(resources.GetObject("rbtn_File_Open_Mailbox.Image"), System.Drawing.Image)
        Me.rbtn_File_Open_Mailbox.Name = "rbtn_File_Open_Mailbox"
        Me.rbtn_File_Open_Mailbox.Text = "Mailbox"
        '
        'rbtn_File_SaveTo
        '
        Me.rbtn_File_SaveTo.Image = CType(resources.GetObject("rbtn_File_SaveTo.Image"), System.Drawing.Image)
        Me.rbtn_File_SaveTo.Name = "rbtn_File_SaveTo"
        Me.rbtn_File_SaveTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_File_Save_File, Me.rbtn_File_Save_Pocket, Me.rbtn_File_Save_Mailbox})
        Me.rbtn_File_SaveTo.Text = "Save Pipeline To"
        '
        'rbtn_File_Save_File
        '
        Me.rbtn_File_Save_File.Image = CType(resources.GetObject("rbtn_File_Save_File.Image"), System.Drawing.Image)
        Me.rbtn_File_Save_File.Name = "rbtn_File_Save_File"
        Me.rbtn_File_Save_File.Text = "File"
        '
        'rbtn_File_Save_Pocket
        '
        Me.rbtn_File_Save_Pocket.Image = CType(resources.GetObject("rbtn_File_Save_Pocket.Image"), System.Drawing.Image)
        Me.rbtn_File_Save_Pocket.Name = "rbtn_File_Save_Pocket"
        Me.rbtn_File_Save_Pocket.Text = "Pocket PC"
        '
        'rbtn_File_Save_Mailbox
        '
        Me.rbtn_File_Save_Mailbox.Image = CType(resources.GetObject("rbtn_File_Save_Mailbox.Image"), System.Drawing.Image)
        Me.rbtn_File_Save_Mailbox.Name = "rbtn_File_Save_Mailbox"
        Me.rbtn_File_Save_Mailbox.Text = "Mailbox"
        '
        'rbtn_File_SaveAs
        '
        Me.rbtn_File_SaveAs.Image = CType(resources.GetObject("rbtn_File_SaveAs.Image"), System.Drawing.Image)
        Me.rbtn_File_SaveAs.Name = "rbtn_File_SaveAs"
        Me.rbtn_File_SaveAs.Text = "Save As"
        '
        'rbtn_File_Close
        '
        Me.rbtn_File_Close.BeginGroup = True
        Me.rbtn_File_Close.Image = CType(resources.GetObject("rbtn_File_Close.Image"), System.Drawing.Image)
        Me.rbtn_File_Close.Name = "rbtn_File_Close"
        Me.rbtn_File_Close.Text = "Close Pipeline"
        '
        'rbtn_File_Delete
        '
        Me.rbtn_File_Delete.Image = CType(resources.GetObject("rbtn_File_Delete.Image"), System.Drawing.Image)
        Me.rbtn_File_Delete.Name = "rbtn_File_Delete"
        Me.rbtn_File_Delete.Text = "Delete Pipeline"
        '
        'btn_File_Import_Export
        '
        Me.btn_File_Import_Export.BeginGroup = True
        Me.btn_File_Import_Export.Image = CType(resources.GetObject("btn_File_Import_Export.Image"), System.Drawing.Image)
        Me.btn_File_Import_Export.Name = "btn_File_Import_Export"
        Me.btn_File_Import_Export.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.System
        Me.btn_File_Import_Export.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_File_Import, Me.btn_File_Export})
        Me.btn_File_Import_Export.Text = "Import/Export..."
        '
        'btn_File_Import
        '
        Me.btn_File_Import.Image = CType(resources.GetObject("btn_File_Import.Image"), System.Drawing.Image)
        Me.btn_File_Import.Name = "btn_File_Import"
        Me.btn_File_Import.Text = "Import"
        '
        'btn_File_Export
        '
        Me.btn_File_Export.Image = CType(resources.GetObject("btn_File_Export.Image"), System.Drawing.Image)
        Me.btn_File_Export.Name = "btn_File_Export"
        Me.btn_File_Export.Text = "Export"
        '
        'rbtn_File_OpenArchive
        '
        Me.rbtn_File_OpenArchive.Image = CType(resources.GetObject("rbtn_File_OpenArchive.Image"), System.Drawing.Image)
        Me.rbtn_File_OpenArchive.Name = "rbtn_File_OpenArchive"
        Me.rbtn_File_OpenArchive.Text = "Open Archive"
        '
        'rbtn_File_Exit
        '
        Me.rbtn_File_Exit.BeginGroup = True
        Me.rbtn_File_Exit.Image = CType(resources.GetObject("rbtn_File_Exit.Image"), System.Drawing.Image)
        Me.rbtn_File_Exit.Name = "rbtn_File_Exit"
        Me.rbtn_File_Exit.Text = "Exit"
        '
        'rbtn_New
        '
        Me.rbtn_New.BeginGroup = True
        Me.rbtn_New.Image = CType(resources.GetObject("rbtn_New.Image"), System.Drawing.Image)
        Me.rbtn_New.Name = "rbtn_New"
        Me.rbtn_New.Text = "rbtn_Pipeline_New"
        '
        'rbtn_Save
        '
        Me.rbtn_Save.Image = CType(resources.GetObject("rbtn_Save.Image"), System.Drawing.Image)
        Me.rbtn_Save.Name = "rbtn_Save"
        Me.rbtn_Save.Text = "ButtonItem4"
        '
        'rbtn_Outlook
        '
        Me.rbtn_Outlook.Image = CType(resources.GetObject("rbtn_Outlook.Image"), System.Drawing.Image)
        Me.rbtn_Outlook.Name = "rbtn_Outlook"
        Me.rbtn_Outlook.Text = "ButtonItem1"
        Me.rbtn_Outlook.Tooltip = "Outlook"
        '
        'ribOpportunities
        '
        Me.ribOpportunities.Name = "ribOpportunities"
        Me.ribOpportunities.Panel = Me.RibbonPanel1
        Me.ribOpportunities.Text = "Opportunities"
        '
        'RibbonTabItem2
        '
        Me.RibbonTabItem2.Name = "RibbonTabItem2"
        Me.RibbonTabItem2.Panel = Me.RibbonPanel8
        Me.RibbonTabItem2.Text = "Action"
        '
        'RibbonTabItem1
        '
        Me.RibbonTabItem1.Name = "RibbonTabItem1"
        Me.RibbonTabItem1.Panel = Me.RibbonPanel7
        Me.RibbonTabItem1.Text = "Filter"
        '
        'ribPipeline
        '
        Me.ribPipeline.Name = "ribPipeline"
        Me.ribPipeline.Panel = Me.RibbonPanel2
        Me.ribPipeline.Text = "Pipelines"
        '
        'ribReports
        '
        Me.ribReports.Name = "ribReports"
        Me.ribReports.Panel = Me.RibbonPanel5
        Me.ribReports.Text = "Reports"
        '
        'ribTools
        '
        Me.ribTools.Name = "ribTools"
        Me.ribTools.Panel = Me.RibbonPanel3
        Me.ribTools.Text = "Tools"
        '
        'ribHelp
        '
        Me.ribHelp.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ribHelp.Checked = True
        Me.ribHelp.Name = "ribHelp"
        Me.ribHelp.Panel = Me.RibbonPanel6
        Me.ribHelp.Text = "Help"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Opportunity Description"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Name"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Role"
        '
        'ItemContainer3
        '
        Me.ItemContainer3.BeginGroup = True
        Me.ItemContainer3.Name = "ItemContainer3"
        '
        'RibbonTabItem4
        '
        Me.RibbonTabItem4.BeginGroup = True
        Me.RibbonTabItem4.Checked = True
        Me.RibbonTabItem4.Image = CType(resources.GetObject("RibbonTabItem4.Image"), System.Drawing.Image)
        Me.RibbonTabItem4.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.RibbonTabItem4.Name = "RibbonTabItem4"
        Me.RibbonTabItem4.Panel = Me.RibbonPanel4
        Me.RibbonTabItem4.Text = "Help"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Last Week"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Last Month"
        '
        'openFile_Import
        '
        Me.openFile_Import.Filter = "Comma or tab delimited files (*.txt, *.csv, *.tab)|*.txt;*.csv;*.tab"
        Me.openFile_Import.Title = "F i l e  I m p o r t..."
        '
        'rbtn_Action_Timeline
        '
        Me.rbtn_Action_Timeline.Name = "rbtn_Action_Timeline"
        Me.rbtn_Action_Timeline.Text = "Timeline"
        '
        'RibbonBar15
        '
        Me.RibbonBar15.AntiAlias = True
        Me.RibbonBar15.AutoOverflowEnabled = True
        Me.RibbonBar15.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar15.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar15.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar15.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar15.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar15.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar15.BackgroundStyle.MarginRight = 1
        Me.RibbonBar15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonBar15.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar15.Location = New System.Drawing.Point(648, 0)
        Me.RibbonBar15.Name = "RibbonBar15"
        Me.RibbonBar15.Size = New System.Drawing.Size(144, 93)
        Me.RibbonBar15.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar15.TabIndex = 13
        Me.RibbonBar15.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar15.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar15.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar15.TitleStyle.MarginRight = 1
        Me.RibbonBar15.TitleStyle.PaddingBottom = 2
        Me.RibbonBar15.TitleStyle.PaddingLeft = 2
        Me.RibbonBar15.TitleStyle.PaddingRight = 2
        Me.RibbonBar15.TitleStyle.PaddingTop = 3
        Me.RibbonBar15.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar15.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar15.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar15.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar15.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'RibbonBar17
        '
        Me.RibbonBar17.AntiAlias = True
        Me.RibbonBar17.AutoOverflowEnabled = True
        Me.RibbonBar17.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar17.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar17.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar17.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar17.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar17.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar17.BackgroundStyle.MarginRight = 1
        Me.RibbonBar17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonBar17.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar17.Location = New System.Drawing.Point(688, 0)
        Me.RibbonBar17.Name = "RibbonBar17"
        Me.RibbonBar17.Size = New System.Drawing.Size(104, 93)
        Me.RibbonBar17.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar17.TabIndex = 8
        Me.RibbonBar17.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar17.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar17.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar17.TitleStyle.MarginRight = 1
        Me.RibbonBar17.TitleStyle.PaddingBottom = 2
        Me.RibbonBar17.TitleStyle.PaddingLeft = 2
        Me.RibbonBar17.TitleStyle.PaddingRight = 2
        Me.RibbonBar17.TitleStyle.PaddingTop = 3
        Me.RibbonBar17.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar17.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar17.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar17.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar17.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'RibbonBar20
        '
        Me.RibbonBar20.AntiAlias = True
        Me.RibbonBar20.AutoOverflowEnabled = True
        Me.RibbonBar20.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar20.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar20.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar20.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar20.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar20.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar20.BackgroundStyle.MarginRight = 1
        Me.RibbonBar20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonBar20.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar20.Location = New System.Drawing.Point(760, 0)
        Me.RibbonBar20.Name = "RibbonBar20"
        Me.RibbonBar20.Size = New System.Drawing.Size(32, 93)
        Me.RibbonBar20.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar20.TabIndex = 8
        Me.RibbonBar20.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar20.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar20.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar20.TitleStyle.MarginRight = 1
        Me.RibbonBar20.TitleStyle.PaddingBottom = 2
        Me.RibbonBar20.TitleStyle.PaddingLeft = 2
        Me.RibbonBar20.TitleStyle.PaddingRight = 2
        Me.RibbonBar20.TitleStyle.PaddingTop = 3
        Me.RibbonBar20.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar20.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar20.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar20.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar20.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'RibbonBar22
        '
        Me.RibbonBar22.AntiAlias = True
        Me.RibbonBar22.AutoOverflowEnabled = True
        Me.RibbonBar22.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar22.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar22.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar22.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar22.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar22.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar22.BackgroundStyle.MarginLeft = 1
        Me.RibbonBar22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonBar22.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar22.Location = New System.Drawing.Point(440, 0)
        Me.RibbonBar22.Name = "RibbonBar22"
        Me.RibbonBar22.Size = New System.Drawing.Size(352, 93)
        Me.RibbonBar22.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar22.TabIndex = 5
        Me.RibbonBar22.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar22.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar22.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar22.TitleStyle.MarginRight = 1
        Me.RibbonBar22.TitleStyle.PaddingBottom = 2
        Me.RibbonBar22.TitleStyle.PaddingLeft = 2
        Me.RibbonBar22.TitleStyle.PaddingRight = 2
        Me.RibbonBar22.TitleStyle.PaddingTop = 3
        Me.RibbonBar22.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar22.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar22.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar22.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar22.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'RibbonBar23
        '
        Me.RibbonBar23.AntiAlias = True
        Me.RibbonBar23.AutoOverflowEnabled = True
        Me.RibbonBar23.BackgroundMouseOverStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.RibbonBar23.BackgroundMouseOverStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.RibbonBar23.BackgroundMouseOverStyle.BackColorGradientAngle = 90
        Me.RibbonBar23.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar23.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar23.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar23.BackgroundStyle.MarginRight = 1
        Me.RibbonBar23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonBar23.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar23.Location = New System.Drawing.Point(328, 0)
        Me.RibbonBar23.Name = "RibbonBar23"
        Me.RibbonBar23.Size = New System.Drawing.Size(464, 93)
        Me.RibbonBar23.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar23.TabIndex = 3
        Me.RibbonBar23.TitleStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonBar23.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.RibbonBar23.TitleStyle.BackColorGradientAngle = 90
        Me.RibbonBar23.TitleStyle.MarginRight = 1
        Me.RibbonBar23.TitleStyle.PaddingBottom = 2
        Me.RibbonBar23.TitleStyle.PaddingLeft = 2
        Me.RibbonBar23.TitleStyle.PaddingRight = 2
        Me.RibbonBar23.TitleStyle.PaddingTop = 3
        Me.RibbonBar23.TitleStyle.TextColor = System.Drawing.Color.White
        Me.RibbonBar23.TitleStyle.TextShadowColor = System.Drawing.Color.Black
        Me.RibbonBar23.TitleStyle.TextShadowOffset = New System.Drawing.Point(1, 1)
        Me.RibbonBar23.TitleStyleMouseOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.RibbonBar23.TitleStyleMouseOver.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(202, Byte), Integer))
        '
        'formMain
        '
        Me.AllowDrop = True
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(792, 662)
        Me.Controls.Add(Me.riBControl_Main)
        Me.Controls.Add(Me.barRightDockSite)
        Me.Controls.Add(Me.barTopDockSite)
        Me.Controls.Add(Me.barBottomDockSite)
        Me.Controls.Add(Me.barLeftDockSite)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MinimumSize = New System.Drawing.Size(800, 400)
        Me.Name = "formMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "D e s k t o p   S a l e s   M a n a g e r"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.riBControl_Main.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        Me.RibbonPanel6.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.RibbonPanel5.ResumeLayout(False)
        Me.RibbonPanel7.ResumeLayout(False)
        Me.rib_Filter_Dates.ResumeLayout(False)
        Me.rib_FilterStatus.ResumeLayout(False)
        Me.RibbonPanel8.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
