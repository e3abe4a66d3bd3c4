Option Strict Off
Option Explicit On
Partial Public Class clsOutlookSelector
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsOutlookSelector))
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanelNew = New DevComponents.DotNetBar.TabControlPanel
        Me.rib_General_Business = New Desktop_Sales_Manager.clsRibbonBox
        Me.conEmail2 = New System.Windows.Forms.TextBox
        Me.conDept = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.conAddressBusiness = New System.Windows.Forms.TextBox
        Me.conMiddle = New System.Windows.Forms.TextBox
        Me.conTitle = New System.Windows.Forms.TextBox
        Me.conPhoneBusinessFax = New System.Windows.Forms.TextBox
        Me.conEmail1 = New System.Windows.Forms.TextBox
        Me.conNameLast = New System.Windows.Forms.TextBox
        Me.conNameFirst = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.conWebsite = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.conCompany = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.conPhoneBusiness = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.rib_Home_Personal = New Desktop_Sales_Manager.clsRibbonBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.conPhoneMobile = New System.Windows.Forms.TextBox
        Me.conPager = New System.Windows.Forms.TextBox
        Me.conAssistant = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.conSpouse = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.conAddressHome = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.conPhoneHome = New System.Windows.Forms.TextBox
        Me.conHomeFax = New System.Windows.Forms.TextBox
        Me.grpFolder = New System.Windows.Forms.GroupBox
        Me.chkRefreshAfterOutlookChange = New System.Windows.Forms.CheckBox
        Me.btnOutlookDelete = New System.Windows.Forms.Button
        Me.btnOutlookUpdate = New System.Windows.Forms.Button
        Me.btnOutlookAdd = New System.Windows.Forms.Button
        Me.btnClearFields = New System.Windows.Forms.Button
        Me.tabContactNew = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanelSelection = New DevComponents.DotNetBar.TabControlPanel
        Me.panelContacts = New System.Windows.Forms.Panel
        Me.listContacts = New System.Windows.Forms.ListView
        Me.colLastFirst = New System.Windows.Forms.ColumnHeader
        Me.colCompany = New System.Windows.Forms.ColumnHeader
        Me.colFirst = New System.Windows.Forms.ColumnHeader
        Me.colLast = New System.Windows.Forms.ColumnHeader
        Me.TabStrip1 = New DevComponents.DotNetBar.TabStrip
        Me.tabAll = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabAD = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabEH = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabIL = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabMP = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabQT = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabUZ = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnFindIt = New System.Windows.Forms.Button
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblWhoGotSelected = New System.Windows.Forms.Label
        Me.ExpandableSplitter2 = New DevComponents.DotNetBar.ExpandableSplitter
        Me.panelResults = New System.Windows.Forms.Panel
        Me.lstContactInformation = New System.Windows.Forms.ListView
        Me.colField = New System.Windows.Forms.ColumnHeader
        Me.colContact = New System.Windows.Forms.ColumnHeader
        Me.btnContactClear = New System.Windows.Forms.Button
        Me.lblWhatsBeenDone = New System.Windows.Forms.Label
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
        Me.panelFolders = New System.Windows.Forms.Panel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.imgTreeview = New System.Windows.Forms.ImageList(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.tabSelection = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanelNew.SuspendLayout()
        Me.rib_General_Business.SuspendLayout()
        Me.rib_Home_Personal.SuspendLayout()
        Me.grpFolder.SuspendLayout()
        Me.TabControlPanelSelection.SuspendLayout()
        Me.panelContacts.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panelResults.SuspendLayout()
        Me.panelFolders.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = False
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TabControl1.ColorScheme.TabBackground2 = System.Drawing.Color.Gainsboro
        Me.TabControl1.ColorScheme.TabBackgroundGradientAngle = 0
        Me.TabControl1.ColorScheme.TabBorder = System.Drawing.Color.Gainsboro
        Me.TabControl1.ColorScheme.TabItemBackground = System.Drawing.Color.Gainsboro
        Me.TabControl1.ColorScheme.TabItemBackground2 = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemHotBackground = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemHotBackground2 = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemSelectedBackground = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemSelectedBackground2 = System.Drawing.Color.Gainsboro
        Me.TabControl1.ColorScheme.TabPanelBackground = System.Drawing.Color.Gainsboro
        Me.TabControl1.ColorScheme.TabPanelBackground2 = System.Drawing.Color.Gainsboro
        Me.TabControl1.Controls.Add(Me.TabControlPanelSelection)
        Me.TabControl1.Controls.Add(Me.TabControlPanelNew)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(742, 432)
        Me.TabControl1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.tabSelection)
        Me.TabControl1.Tabs.Add(Me.tabContactNew)
        '
        'TabControlPanelNew
        '
        Me.TabControlPanelNew.AntiAlias = True
        Me.TabControlPanelNew.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.TabControlPanelNew.Controls.Add(Me.rib_General_Business)
        Me.TabControlPanelNew.Controls.Add(Me.rib_Home_Personal)
        Me.TabControlPanelNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelNew.DockPadding.All = 1
        Me.TabControlPanelNew.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlPanelNew.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanelNew.Name = "TabControlPanelNew"
        Me.TabControlPanelNew.Size = New System.Drawing.Size(716, 432)
        Me.TabControlPanelNew.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.TabControlPanelNew.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TabControlPanelNew.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.TabControlPanelNew.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelNew.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanelNew.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelNew.Style.GradientAngle = 180
        Me.TabControlPanelNew.TabIndex = 2
        Me.TabControlPanelNew.TabItem = Me.tabContactNew
        '
        'rib_General_Business
        '
        Me.rib_General_Business.BackColor = System.Drawing.Color.Gainsboro
        Me.rib_General_Business.Controls.Add(Me.conEmail2)
        Me.rib_General_Business.Controls.Add(Me.conDept)
        Me.rib_General_Business.Controls.Add(Me.Label12)
        Me.rib_General_Business.Controls.Add(Me.Label20)
        Me.rib_General_Business.Controls.Add(Me.conAddressBusiness)
        Me.rib_General_Business.Controls.Add(Me.conMiddle)
        Me.rib_General_Business.Controls.Add(Me.conTitle)
        Me.rib_General_Business.Controls.Add(Me.conPhoneBusinessFax)
        Me.rib_General_Business.Controls.Add(Me.conEmail1)
        Me.rib_General_Business.Controls.Add(Me.conNameLast)
        Me.rib_General_Business.Controls.Add(Me.conNameFirst)
        Me.rib_General_Business.Controls.Add(Me.Label11)
        Me.rib_General_Business.Controls.Add(Me.Label2)
        Me.rib_General_Business.Controls.Add(Me.Label13)
        Me.rib_General_Business.Controls.Add(Me.label1)
        Me.rib_General_Business.Controls.Add(Me.conWebsite)
        Me.rib_General_Business.Controls.Add(Me.Label10)
        Me.rib_General_Business.Controls.Add(Me.Label17)
        Me.rib_General_Business.Controls.Add(Me.Label6)
        Me.rib_General_Business.Controls.Add(Me.conCompany)
        Me.rib_General_Business.Controls.Add(Me.Label8)
        Me.rib_General_Business.Controls.Add(Me.conPhoneBusiness)
        Me.rib_General_Business.Controls.Add(Me.Label3)
        Me.rib_General_Business.Controls.Add(Me.Label4)
        Me.rib_General_Business.Controls.Add(Me.Label22)
        Me.rib_General_Business.Location = New System.Drawing.Point(8, 0)
        Me.rib_General_Business.Name = "rib_General_Business"
        Me.rib_General_Business.Size = New System.Drawing.Size(280, 320)
        Me.rib_General_Business.TabIndex = 5
        '
        'conEmail2
        '
        Me.conEmail2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conEmail2.Location = New System.Drawing.Point(88, 272)
        Me.conEmail2.Name = "conEmail2"
        Me.conEmail2.Size = New System.Drawing.Size(184, 21)
        Me.conEmail2.TabIndex = 12
        Me.conEmail2.Text = ""
        '
        'conDept
        '
        Me.conDept.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conDept.Location = New System.Drawing.Point(88, 112)
        Me.conDept.Name = "conDept"
        Me.conDept.Size = New System.Drawing.Size(184, 21)
        Me.conDept.TabIndex = 5
        Me.conDept.Text = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 272)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 17)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "E-mail 2"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 17)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "Department"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'conAddressBusiness
        '
        Me.conAddressBusiness.AcceptsReturn = True
        Me.conAddressBusiness.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conAddressBusiness.Location = New System.Drawing.Point(88, 180)
        Me.conAddressBusiness.Multiline = True
        Me.conAddressBusiness.Name = "conAddressBusiness"
        Me.conAddressBusiness.Size = New System.Drawing.Size(184, 45)
        Me.conAddressBusiness.TabIndex = 8
        Me.conAddressBusiness.Text = ""
        '
        'conMiddle
        '
        Me.conMiddle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conMiddle.Location = New System.Drawing.Point(216, 24)
        Me.conMiddle.Name = "conMiddle"
        Me.conMiddle.Size = New System.Drawing.Size(56, 21)
        Me.conMiddle.TabIndex = 1
        Me.conMiddle.Text = ""
        '
        'conTitle
        '
        Me.conTitle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conTitle.Location = New System.Drawing.Point(88, 68)
        Me.conTitle.Name = "conTitle"
        Me.conTitle.Size = New System.Drawing.Size(184, 21)
        Me.conTitle.TabIndex = 3
        Me.conTitle.Text = ""
        '
        'conPhoneBusinessFax
        '
        Me.conPhoneBusinessFax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conPhoneBusinessFax.Location = New System.Drawing.Point(88, 158)
        Me.conPhoneBusinessFax.Name = "conPhoneBusinessFax"
        Me.conPhoneBusinessFax.Size = New System.Drawing.Size(184, 21)
        Me.conPhoneBusinessFax.TabIndex = 7
        Me.conPhoneBusinessFax.Text = ""
        '
        'conEmail1
        '
        Me.conEmail1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conEmail1.Location = New System.Drawing.Point(88, 250)
        Me.conEmail1.Name = "conEmail1"
        Me.conEmail1.Size = New System.Drawing.Size(184, 21)
        Me.conEmail1.TabIndex = 10
        Me.conEmail1.Text = ""
        '
        'conNameLast
        '
        Me.conNameLast.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conNameLast.Location = New System.Drawing.Point(88, 46)
        Me.conNameLast.Name = "conNameLast"
        Me.conNameLast.Size = New System.Drawing.Size(184, 21)
        Me.conNameLast.TabIndex = 2
        Me.conNameLast.Text = ""
        '
        'conNameFirst
        '
        Me.conNameFirst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conNameFirst.Location = New System.Drawing.Point(88, 24)
        Me.conNameFirst.Name = "conNameFirst"
        Me.conNameFirst.Size = New System.Drawing.Size(104, 21)
        Me.conNameFirst.TabIndex = 0
        Me.conNameFirst.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 250)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 17)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "E-mail 1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Job Title"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(200, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 17)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "M:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label1.Location = New System.Drawing.Point(8, 24)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(29, 17)
        Me.label1.TabIndex = 0
        Me.label1.Text = "First"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'conWebsite
        '
        Me.conWebsite.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conWebsite.Location = New System.Drawing.Point(88, 228)
        Me.conWebsite.Name = "conWebsite"
        Me.conWebsite.Size = New System.Drawing.Size(184, 21)
        Me.conWebsite.TabIndex = 9
        Me.conWebsite.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 17)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Last"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 228)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 17)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Website"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 17)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Bus. Fax"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'conCompany
        '
        Me.conCompany.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conCompany.Location = New System.Drawing.Point(88, 90)
        Me.conCompany.Name = "conCompany"
        Me.conCompany.Size = New System.Drawing.Size(184, 21)
        Me.conCompany.TabIndex = 4
        Me.conCompany.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Address"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'conPhoneBusiness
        '
        Me.conPhoneBusiness.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conPhoneBusiness.Location = New System.Drawing.Point(88, 134)
        Me.conPhoneBusiness.Name = "conPhoneBusiness"
        Me.conPhoneBusiness.Size = New System.Drawing.Size(184, 21)
        Me.conPhoneBusiness.TabIndex = 6
        Me.conPhoneBusiness.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Company"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Bus. Phone"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(8, 184)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 17)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "Business"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rib_Home_Personal
        '
        Me.rib_Home_Personal.BackColor = System.Drawing.Color.Gainsboro
        Me.rib_Home_Personal.Controls.Add(Me.Label9)
        Me.rib_Home_Personal.Controls.Add(Me.Label5)
        Me.rib_Home_Personal.Controls.Add(Me.Label18)
        Me.rib_Home_Personal.Controls.Add(Me.conPhoneMobile)
        Me.rib_Home_Personal.Controls.Add(Me.conPager)
        Me.rib_Home_Personal.Controls.Add(Me.conAssistant)
        Me.rib_Home_Personal.Controls.Add(Me.Label14)
        Me.rib_Home_Personal.Controls.Add(Me.Label19)
        Me.rib_Home_Personal.Controls.Add(Me.conSpouse)
        Me.rib_Home_Personal.Controls.Add(Me.Label16)
        Me.rib_Home_Personal.Controls.Add(Me.Label7)
        Me.rib_Home_Personal.Controls.Add(Me.conAddressHome)
        Me.rib_Home_Personal.Controls.Add(Me.Label21)
        Me.rib_Home_Personal.Controls.Add(Me.conPhoneHome)
        Me.rib_Home_Personal.Controls.Add(Me.conHomeFax)
        Me.rib_Home_Personal.Controls.Add(Me.grpFolder)
        Me.rib_Home_Personal.Location = New System.Drawing.Point(288, 0)
        Me.rib_Home_Personal.Name = "rib_Home_Personal"
        Me.rib_Home_Personal.Size = New System.Drawing.Size(440, 320)
        Me.rib_Home_Personal.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 17)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Address"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Home"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(16, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 17)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Home"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'conPhoneMobile
        '
        Me.conPhoneMobile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conPhoneMobile.Location = New System.Drawing.Point(80, 24)
        Me.conPhoneMobile.Name = "conPhoneMobile"
        Me.conPhoneMobile.Size = New System.Drawing.Size(184, 21)
        Me.conPhoneMobile.TabIndex = 0
        Me.conPhoneMobile.Text = ""
        '
        'conPager
        '
        Me.conPager.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conPager.Location = New System.Drawing.Point(80, 68)
        Me.conPager.Name = "conPager"
        Me.conPager.Size = New System.Drawing.Size(184, 21)
        Me.conPager.TabIndex = 2
        Me.conPager.Text = ""
        '
        'conAssistant
        '
        Me.conAssistant.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conAssistant.Location = New System.Drawing.Point(80, 182)
        Me.conAssistant.Name = "conAssistant"
        Me.conAssistant.Size = New System.Drawing.Size(184, 21)
        Me.conAssistant.TabIndex = 6
        Me.conAssistant.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 17)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Pager"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(16, 182)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 17)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "Assistant"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'conSpouse
        '
        Me.conSpouse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conSpouse.Location = New System.Drawing.Point(80, 160)
        Me.conSpouse.Name = "conSpouse"
        Me.conSpouse.Size = New System.Drawing.Size(184, 21)
        Me.conSpouse.TabIndex = 5
        Me.conSpouse.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 160)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 17)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Spouse"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 17)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Mobile"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'conAddressHome
        '
        Me.conAddressHome.AcceptsReturn = True
        Me.conAddressHome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conAddressHome.Location = New System.Drawing.Point(80, 112)
        Me.conAddressHome.Multiline = True
        Me.conAddressHome.Name = "conAddressHome"
        Me.conAddressHome.Size = New System.Drawing.Size(184, 48)
        Me.conAddressHome.TabIndex = 4
        Me.conAddressHome.Text = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(16, 90)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 17)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "Home Fax"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'conPhoneHome
        '
        Me.conPhoneHome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conPhoneHome.Location = New System.Drawing.Point(80, 46)
        Me.conPhoneHome.Name = "conPhoneHome"
        Me.conPhoneHome.Size = New System.Drawing.Size(184, 21)
        Me.conPhoneHome.TabIndex = 1
        Me.conPhoneHome.Text = ""
        '
        'conHomeFax
        '
        Me.conHomeFax.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conHomeFax.Location = New System.Drawing.Point(80, 90)
        Me.conHomeFax.Name = "conHomeFax"
        Me.conHomeFax.Size = New System.Drawing.Size(184, 21)
        Me.conHomeFax.TabIndex = 3
        Me.conHomeFax.Text = ""
        '
        'grpFolder
        '
        Me.grpFolder.BackColor = System.Drawing.Color.Transparent
        Me.grpFolder.Controls.Add(Me.chkRefreshAfterOutlookChange)
        Me.grpFolder.Controls.Add(Me.btnOutlookDelete)
        Me.grpFolder.Controls.Add(Me.btnOutlookUpdate)
        Me.grpFolder.Controls.Add(Me.btnOutlookAdd)
        Me.grpFolder.Controls.Add(Me.btnClearFields)
        Me.grpFolder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpFolder.Location = New System.Drawing.Point(8, 216)
        Me.grpFolder.Name = "grpFolder"
        Me.grpFolder.Size = New System.Drawing.Size(400, 88)
        Me.grpFolder.TabIndex = 3
        Me.grpFolder.TabStop = False
        Me.grpFolder.Text = "Outlook Contacts"
        '
        'chkRefreshAfterOutlookChange
        '
        Me.chkRefreshAfterOutlookChange.Checked = True
        Me.chkRefreshAfterOutlookChange.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRefreshAfterOutlookChange.Location = New System.Drawing.Point(8, 64)
        Me.chkRefreshAfterOutlookChange.Name = "chkRefreshAfterOutlookChange"
        Me.chkRefreshAfterOutlookChange.Size = New System.Drawing.Size(384, 16)
        Me.chkRefreshAfterOutlookChange.TabIndex = 4
        Me.chkRefreshAfterOutlookChange.Text = "Refresh my list of Outlook Contacts after applying this change"
        '
        'btnOutlookDelete
        '
        Me.btnOutlookDelete.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutlookDelete.Image = CType(resources.GetObject("btnOutlookDelete.Image"), System.Drawing.Image)
        Me.btnOutlookDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOutlookDelete.Location = New System.Drawing.Point(120, 16)
        Me.btnOutlookDelete.Name = "btnOutlookDelete"
        Me.btnOutlookDelete.Size = New System.Drawing.Size(88, 40)
        Me.btnOutlookDelete.TabIndex = 1
        Me.btnOutlookDelete.Text = "Delete Contact"
        Me.btnOutlookDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOutlookUpdate
        '
        Me.btnOutlookUpdate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutlookUpdate.Image = CType(resources.GetObject("btnOutlookUpdate.Image"), System.Drawing.Image)
        Me.btnOutlookUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOutlookUpdate.Location = New System.Drawing.Point(8, 16)
        Me.btnOutlookUpdate.Name = "btnOutlookUpdate"
        Me.btnOutlookUpdate.Size = New System.Drawing.Size(96, 40)
        Me.btnOutlookUpdate.TabIndex = 2
        Me.btnOutlookUpdate.Text = "Update Contact"
        Me.btnOutlookUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOutlookAdd
        '
        Me.btnOutlookAdd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutlookAdd.Image = CType(resources.GetObject("btnOutlookAdd.Image"), System.Drawing.Image)
        Me.btnOutlookAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOutlookAdd.Location = New System.Drawing.Point(216, 16)
        Me.btnOutlookAdd.Name = "btnOutlookAdd"
        Me.btnOutlookAdd.Size = New System.Drawing.Size(88, 40)
        Me.btnOutlookAdd.TabIndex = 3
        Me.btnOutlookAdd.Text = "Add    Contact"
        Me.btnOutlookAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClearFields
        '
        Me.btnClearFields.BackColor = System.Drawing.Color.Transparent
        Me.btnClearFields.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearFields.Image = CType(resources.GetObject("btnClearFields.Image"), System.Drawing.Image)
        Me.btnClearFields.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearFields.Location = New System.Drawing.Point(312, 16)
        Me.btnClearFields.Name = "btnClearFields"
        Me.btnClearFields.Size = New System.Drawing.Size(80, 40)
        Me.btnClearFields.TabIndex = 0
        Me.btnClearFields.Text = " Clear  Fields"
        Me.btnClearFields.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabContactNew
        '
        Me.tabContactNew.AttachedControl = Me.TabControlPanelNew
        Me.tabContactNew.Name = "tabContactNew"
        Me.tabContactNew.Text = "Add / Ed i t Contacts"
        '
        'TabControlPanelSelection
        '
        Me.TabControlPanelSelection.AntiAlias = True
        Me.TabControlPanelSelection.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.TabControlPanelSelection.Controls.Add(Me.panelContacts)
        Me.TabControlPanelSelection.Controls.Add(Me.ExpandableSplitter2)
        Me.TabControlPanelSelection.Controls.Add(Me.ExpandableSplitter1)
        Me.TabControlPanelSelection.Controls.Add(Me.panelResults)
        Me.TabControlPanelSelection.Controls.Add(Me.panelFolders)
        Me.TabControlPanelSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanelSelection.DockPadding.All = 5
        Me.TabControlPanelSelection.Location = New System.Drawing.Point(0, 0)
        Me.TabControlPanelSelection.Name = "TabControlPanelSelection"
        Me.TabControlPanelSelection.Size = New System.Drawing.Size(716, 432)
        Me.TabControlPanelSelection.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanelSelection.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.TabControlPanelSelection.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanelSelection.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanelSelection.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanelSelection.Style.GradientAngle = 180
        Me.TabControlPanelSelection.TabIndex = 1
        Me.TabControlPanelSelection.TabItem = Me.tabSelection
        Me.TabControlPanelSelection.UseCustomStyle = True
        '
        'panelContacts
        '
        Me.panelContacts.BackColor = System.Drawing.Color.Transparent
        Me.panelContacts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelContacts.Controls.Add(Me.listContacts)
        Me.panelContacts.Controls.Add(Me.TabStrip1)
        Me.panelContacts.Controls.Add(Me.Panel1)
        Me.panelContacts.Controls.Add(Me.lblWhoGotSelected)
        Me.panelContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelContacts.Location = New System.Drawing.Point(192, 5)
        Me.panelContacts.Name = "panelContacts"
        Me.panelContacts.Size = New System.Drawing.Size(287, 422)
        Me.panelContacts.TabIndex = 10
        '
        'listContacts
        '
        Me.listContacts.BackColor = System.Drawing.SystemColors.Window
        Me.listContacts.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listContacts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colLastFirst, Me.colCompany, Me.colFirst, Me.colLast})
        Me.listContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listContacts.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listContacts.FullRowSelect = True
        Me.listContacts.Location = New System.Drawing.Point(0, 48)
        Me.listContacts.MultiSelect = False
        Me.listContacts.Name = "listContacts"
        Me.listContacts.Size = New System.Drawing.Size(285, 348)
        Me.listContacts.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.listContacts.TabIndex = 1
        Me.listContacts.View = System.Windows.Forms.View.Details
        '
        'colLastFirst
        '
        Me.colLastFirst.Text = "Contact [0 items]"
        Me.colLastFirst.Width = 99
        '
        'colCompany
        '
        Me.colCompany.Text = "Company"
        Me.colCompany.Width = 119
        '
        'colFirst
        '
        Me.colFirst.Text = "First"
        '
        'colLast
        '
        Me.colLast.Text = "Last"
        '
        'TabStrip1
        '
        Me.TabStrip1.AutoHideSystemBox = True
        Me.TabStrip1.CanReorderTabs = False
        Me.TabStrip1.CloseButtonVisible = False
        Me.TabStrip1.ColorScheme.TabBackground = System.Drawing.Color.Gainsboro
        Me.TabStrip1.ColorScheme.TabBackground2 = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabStrip1.ColorScheme.TabItemBackground = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabStrip1.ColorScheme.TabItemBackground2 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TabStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabStrip1.ForeColor = System.Drawing.Color.Black
        Me.TabStrip1.Location = New System.Drawing.Point(0, 24)
        Me.TabStrip1.MdiAutoHide = False
        Me.TabStrip1.Name = "TabStrip1"
        Me.TabStrip1.SelectedTab = Me.tabAll
        Me.TabStrip1.SelectedTabFont = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold)
        Me.TabStrip1.ShowMdiChildIcon = False
        Me.TabStrip1.Size = New System.Drawing.Size(285, 24)
        Me.TabStrip1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.TabStrip1.TabIndex = 0
        Me.TabStrip1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabStrip1.Tabs.Add(Me.tabAll)
        Me.TabStrip1.Tabs.Add(Me.tabAD)
        Me.TabStrip1.Tabs.Add(Me.tabEH)
        Me.TabStrip1.Tabs.Add(Me.tabIL)
        Me.TabStrip1.Tabs.Add(Me.tabMP)
        Me.TabStrip1.Tabs.Add(Me.tabQT)
        Me.TabStrip1.Tabs.Add(Me.tabUZ)
        Me.TabStrip1.Text = "TabStrip1"
        '
        'tabAll
        '
        Me.tabAll.Name = "tabAll"
        Me.tabAll.Text = "All"
        '
        'tabAD
        '
        Me.tabAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.tabAD.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.tabAD.Name = "tabAD"
        Me.tabAD.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Lavender
        Me.tabAD.Text = "A-D"
        '
        'tabEH
        '
        Me.tabEH.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.tabEH.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.tabEH.Name = "tabEH"
        Me.tabEH.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Tan
        Me.tabEH.Text = "E-H"
        '
        'tabIL
        '
        Me.tabIL.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.tabIL.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.tabIL.Name = "tabIL"
        Me.tabIL.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Yellow
        Me.tabIL.Text = "I-L"
        '
        'tabMP
        '
        Me.tabMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabMP.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.tabMP.Name = "tabMP"
        Me.tabMP.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Green
        Me.tabMP.Text = "M-P"
        '
        'tabQT
        '
        Me.tabQT.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabQT.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.tabQT.Name = "tabQT"
        Me.tabQT.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Cyan
        Me.tabQT.Text = "Q-T"
        '
        'tabUZ
        '
        Me.tabUZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.tabUZ.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.tabUZ.Name = "tabUZ"
        Me.tabUZ.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Orange
        Me.tabUZ.Text = "U-Z"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.btnFindIt)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(285, 24)
        Me.Panel1.TabIndex = 3
        '
        'btnFindIt
        '
        Me.btnFindIt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFindIt.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btnFindIt.Location = New System.Drawing.Point(240, 5)
        Me.btnFindIt.Name = "btnFindIt"
        Me.btnFindIt.Size = New System.Drawing.Size(40, 16)
        Me.btnFindIt.TabIndex = 3
        Me.btnFindIt.Text = "Find"
        '
        'txtSearch
        '
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSearch.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(104, 5)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(126, 15)
        Me.txtSearch.TabIndex = 1
        Me.txtSearch.Text = ""
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label15.Location = New System.Drawing.Point(40, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 11)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Look For:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWhoGotSelected
        '
        Me.lblWhoGotSelected.BackColor = System.Drawing.Color.Gainsboro
        Me.lblWhoGotSelected.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblWhoGotSelected.Location = New System.Drawing.Point(0, 396)
        Me.lblWhoGotSelected.Name = "lblWhoGotSelected"
        Me.lblWhoGotSelected.Size = New System.Drawing.Size(285, 24)
        Me.lblWhoGotSelected.TabIndex = 2
        Me.lblWhoGotSelected.Text = "Select the contact to insert in your sales opportunity"
        Me.lblWhoGotSelected.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExpandableSplitter2
        '
        Me.ExpandableSplitter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExpandableSplitter2.BackColor2 = System.Drawing.Color.Gainsboro
        Me.ExpandableSplitter2.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter2.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitter2.ExpandableControl = Me.panelResults
        Me.ExpandableSplitter2.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ExpandableSplitter2.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter2.ExpandLineColor = System.Drawing.SystemColors.ControlText
        Me.ExpandableSplitter2.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.ExpandableSplitter2.GripDarkColor = System.Drawing.SystemColors.ControlText
        Me.ExpandableSplitter2.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.ExpandableSplitter2.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExpandableSplitter2.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter2.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.ExpandableSplitter2.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ExpandableSplitter2.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter2.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter2.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ExpandableSplitter2.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemHotPressedBackground
        Me.ExpandableSplitter2.HotExpandLineColor = System.Drawing.SystemColors.ControlText
        Me.ExpandableSplitter2.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.ExpandableSplitter2.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ExpandableSplitter2.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemHotPressedBackground
        Me.ExpandableSplitter2.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExpandableSplitter2.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter2.Location = New System.Drawing.Point(479, 5)
        Me.ExpandableSplitter2.Name = "ExpandableSplitter2"
        Me.ExpandableSplitter2.Size = New System.Drawing.Size(8, 422)
        Me.ExpandableSplitter2.TabIndex = 13
        Me.ExpandableSplitter2.TabStop = False
        '
        'panelResults
        '
        Me.panelResults.BackColor = System.Drawing.Color.Transparent
        Me.panelResults.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelResults.Controls.Add(Me.lstContactInformation)
        Me.panelResults.Controls.Add(Me.btnContactClear)
        Me.panelResults.Controls.Add(Me.lblWhatsBeenDone)
        Me.panelResults.Dock = System.Windows.Forms.DockStyle.Right
        Me.panelResults.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelResults.Location = New System.Drawing.Point(487, 5)
        Me.panelResults.Name = "panelResults"
        Me.panelResults.Size = New System.Drawing.Size(224, 422)
        Me.panelResults.TabIndex = 9
        '
        'lstContactInformation
        '
        Me.lstContactInformation.BackColor = System.Drawing.SystemColors.Window
        Me.lstContactInformation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstContactInformation.CheckBoxes = True
        Me.lstContactInformation.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colField, Me.colContact})
        Me.lstContactInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstContactInformation.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstContactInformation.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstContactInformation.Location = New System.Drawing.Point(0, 48)
        Me.lstContactInformation.Name = "lstContactInformation"
        Me.lstContactInformation.Size = New System.Drawing.Size(222, 348)
        Me.lstContactInformation.TabIndex = 3
        Me.lstContactInformation.View = System.Windows.Forms.View.Details
        '
        'colField
        '
        Me.colField.Text = "Field"
        Me.colField.Width = 95
        '
        'colContact
        '
        Me.colContact.Text = "Information"
        Me.colContact.Width = 188
        '
        'btnContactClear
        '
        Me.btnContactClear.BackColor = System.Drawing.Color.Gainsboro
        Me.btnContactClear.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnContactClear.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnContactClear.Location = New System.Drawing.Point(0, 0)
        Me.btnContactClear.Name = "btnContactClear"
        Me.btnContactClear.Size = New System.Drawing.Size(222, 48)
        Me.btnContactClear.TabIndex = 5
        Me.btnContactClear.Text = "Click here to clear Outlook information from my sales opportunity..."
        '
        'lblWhatsBeenDone
        '
        Me.lblWhatsBeenDone.BackColor = System.Drawing.Color.Gainsboro
        Me.lblWhatsBeenDone.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblWhatsBeenDone.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.lblWhatsBeenDone.Location = New System.Drawing.Point(0, 396)
        Me.lblWhatsBeenDone.Name = "lblWhatsBeenDone"
        Me.lblWhatsBeenDone.Size = New System.Drawing.Size(222, 24)
        Me.lblWhatsBeenDone.TabIndex = 4
        Me.lblWhatsBeenDone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.Gainsboro
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.ExpandableControl = Me.panelFolders
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.SystemColors.ControlText
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.SystemColors.ControlText
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemHotPressedBackground
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.SystemColors.ControlText
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemHotPressedBackground
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(184, 5)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(8, 422)
        Me.ExpandableSplitter1.TabIndex = 12
        Me.ExpandableSplitter1.TabStop = False
        '
        'panelFolders
        '
        Me.panelFolders.BackColor = System.Drawing.Color.Transparent
        Me.panelFolders.BackgroundImage = CType(resources.GetObject("panelFolders.BackgroundImage"), System.Drawing.Image)
        Me.panelFolders.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelFolders.Controls.Add(Me.TreeView1)
        Me.panelFolders.Controls.Add(Me.ProgressBar1)
        Me.panelFolders.Dock = System.Windows.Forms.DockStyle.Left
        Me.panelFolders.Location = New System.Drawing.Point(5, 5)
        Me.panelFolders.Name = "panelFolders"
        Me.panelFolders.Size = New System.Drawing.Size(179, 422)
        Me.panelFolders.TabIndex = 11
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.SystemColors.Window
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.ImageList = Me.imgTreeview
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 1
        Me.TreeView1.Size = New System.Drawing.Size(177, 412)
        Me.TreeView1.TabIndex = 8
        '
        'imgTreeview
        '
        Me.imgTreeview.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgTreeview.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgTreeview.ImageStream = CType(resources.GetObject("imgTreeview.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTreeview.TransparentColor = System.Drawing.Color.Transparent
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 412)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(177, 8)
        Me.ProgressBar1.TabIndex = 9
        '
        'tabSelection
        '
        Me.tabSelection.AttachedControl = Me.TabControlPanelSelection
        Me.tabSelection.Name = "tabSelection"
        Me.tabSelection.Text = "Select Contact"
        '
        'clsOutlookSelector
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "clsOutlookSelector"
        Me.Size = New System.Drawing.Size(742, 432)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanelNew.ResumeLayout(False)
        Me.rib_General_Business.ResumeLayout(False)
        Me.rib_Home_Personal.ResumeLayout(False)
        Me.grpFolder.ResumeLayout(False)
        Me.TabControlPanelSelection.ResumeLayout(False)
        Me.panelContacts.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.panelResults.ResumeLayout(False)
        Me.panelFolders.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
