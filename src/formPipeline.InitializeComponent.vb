Imports DevComponents.DotNetBar
Imports PureComponents.Navigator

Partial Public Class formPipeline
    Inherits formMDIMaster

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GroupStyle3 As PureComponents.Navigator.GroupStyle
        Dim NavigatorStyle1 As PureComponents.Navigator.NavigatorStyle = New PureComponents.Navigator.NavigatorStyle
        GroupStyle3 = New PureComponents.Navigator.GroupStyle
        Dim NodeStyle1 As PureComponents.Navigator.NodeStyle
        Dim TreeStyle1 As PureComponents.Navigator.TreeStyle = New PureComponents.Navigator.TreeStyle
        NodeStyle1 = New PureComponents.Navigator.NodeStyle
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formPipeline))
        Me.Navigator = New PureComponents.Navigator.Navigator
        Me.contextNavigator = New System.Windows.Forms.ContextMenu
        Me.cmnuNavNew = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.cmnuNavEdit = New System.Windows.Forms.MenuItem
        Me.cmnuNavDelete = New System.Windows.Forms.MenuItem
        Me.cmnuArchive = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.cmnuNavCut = New System.Windows.Forms.MenuItem
        Me.cmnuNavCopy = New System.Windows.Forms.MenuItem
        Me.cmnuNavPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.cmnuNavOptionsMain = New System.Windows.Forms.MenuItem
        Me.cmnuNavHide = New System.Windows.Forms.MenuItem
        Me.cmnuNavOptions = New System.Windows.Forms.MenuItem
        Me.Group1 = New PureComponents.Navigator.Group
        Me.Group2 = New PureComponents.Navigator.Group
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.imgNavNodes = New System.Windows.Forms.ImageList(Me.components)
        Me.contextListView = New System.Windows.Forms.ContextMenu
        Me.cmnuNew = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.cmnuEdit = New System.Windows.Forms.MenuItem
        Me.cmnuDelete = New System.Windows.Forms.MenuItem
        Me.cmnuArchivelst = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.cmnuCut = New System.Windows.Forms.MenuItem
        Me.cmnuCopy = New System.Windows.Forms.MenuItem
        Me.cmnuPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.cmnuSelectAll = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.cmnuColumnManager = New System.Windows.Forms.MenuItem
        Me.mnuColumnOrder = New System.Windows.Forms.MenuItem
        Me.cmnuColumnSize = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.cmnuColumnReset = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.cmnuEmail = New System.Windows.Forms.MenuItem
        Me.cmnuEmailGroupBcc = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.cmnu_Show_All = New System.Windows.Forms.MenuItem
        Me.cmnu_Show_Selected = New System.Windows.Forms.MenuItem
        Me.cmnu_Show_Hide_Selected = New System.Windows.Forms.MenuItem
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.imgRatings = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.panOpportunityList = New DevComponents.DotNetBar.PanelEx
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Navigator
        '
        Me.Navigator._Theme = PureComponents.Navigator.NavigatorTheme.HighProfile
        Me.Navigator.BackColor = System.Drawing.Color.FromArgb((CType(203, Byte)), (CType(209, Byte)), (CType(223, Byte)))
        Me.Navigator.ContextMenu = Me.contextNavigator
        Me.Navigator.Dock = System.Windows.Forms.DockStyle.Left
        Me.Navigator.GroupImageList = Nothing
        Me.Navigator.Groups.AddRange(New PureComponents.Navigator.Group() {Me.Group1, Me.Group2})
        Me.Navigator.Location = New System.Drawing.Point(0, 0)
        Me.Navigator.Name = "Navigator"
        Me.Navigator.PathSeparator = "\"
        Me.Navigator.Size = New System.Drawing.Size(264, 590)
        Me.Navigator.Sorted = False
        NavigatorStyle1.BorderColor = System.Drawing.Color.Empty
        NavigatorStyle1.BorderStyle = PureComponents.Navigator.BorderStyle.None
        GroupStyle3.BackColor = System.Drawing.Color.FromArgb((CType(168, Byte)), (CType(178, Byte)), (CType(204, Byte)))
        GroupStyle3.BackFadeColor = System.Drawing.Color.FromArgb((CType(106, Byte)), (CType(112, Byte)), (CType(128, Byte)))
        GroupStyle3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupStyle3.ForeColor = System.Drawing.Color.Black
        GroupStyle3.HoverBackColor = System.Drawing.Color.Azure
        GroupStyle3.HoverBackFadeColor = System.Drawing.Color.FromArgb((CType(164, Byte)), (CType(217, Byte)), (CType(239, Byte)))
        GroupStyle3.HoverForeColor = System.Drawing.Color.Black
        GroupStyle3.IconBackColor = System.Drawing.Color.FromArgb((CType(106, Byte)), (CType(112, Byte)), (CType(128, Byte)))
        GroupStyle3.IconBackFadeColor = System.Drawing.Color.Empty
        GroupStyle3.IconHoverBackColor = System.Drawing.Color.FromArgb((CType(106, Byte)), (CType(112, Byte)), (CType(128, Byte)))
        GroupStyle3.IconHoverBackFadeColor = System.Drawing.Color.FromArgb((CType(168, Byte)), (CType(178, Byte)), (CType(204, Byte)))
        GroupStyle3.IconSelectedBackColor = System.Drawing.Color.FromArgb((CType(168, Byte)), (CType(178, Byte)), (CType(204, Byte)))
        GroupStyle3.IconSelectedBackFadeColor = System.Drawing.Color.White
        GroupStyle3.Parent = Nothing
        GroupStyle3.SelectedBackColor = System.Drawing.Color.Azure
        GroupStyle3.SelectedBackFadeColor = System.Drawing.Color.FromArgb((CType(164, Byte)), (CType(217, Byte)), (CType(239, Byte)))
        GroupStyle3.SelectedForeColor = System.Drawing.Color.Black
        TreeStyle1.AutoCollapse = False
        TreeStyle1.BackColor = System.Drawing.Color.White
        TreeStyle1.FlashColor = System.Drawing.Color.Red
        TreeStyle1.HighlightSelectedPath = False
        TreeStyle1.LineColor = System.Drawing.Color.DarkGray
        TreeStyle1.LineStyle = PureComponents.Navigator.LineStyle.NavigatorLine
        TreeStyle1.NodeSpace = 0
        NodeStyle1.Font = New System.Drawing.Font("Verdana", 9.0!)
        NodeStyle1.ForeColor = System.Drawing.Color.Black
        NodeStyle1.HoverBackColor = System.Drawing.Color.FromArgb((CType(203, Byte)), (CType(209, Byte)), (CType(223, Byte)))
        NodeStyle1.Parent = Nothing
        NodeStyle1.SelectedBackColor = System.Drawing.Color.FromArgb((CType(122, Byte)), (CType(130, Byte)), (CType(149, Byte)))
        NodeStyle1.SelectedBackFadeColor = System.Drawing.Color.FromArgb((CType(163, Byte)), (CType(174, Byte)), (CType(199, Byte)))
        NodeStyle1.SelectedBorderColor = System.Drawing.Color.Gray
        NodeStyle1.SelectedFillStyle = PureComponents.Navigator.SelectedFillStyle.Gradient
        NodeStyle1.SelectedForeColor = System.Drawing.Color.Black
        NodeStyle1.UnderlineColor = System.Drawing.Color.FromArgb((CType(255, Byte)), (CType(0, Byte)), (CType(0, Byte)))
        NodeStyle1.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.Edge
        TreeStyle1.NodeStyle = NodeStyle1
        TreeStyle1.Parent = Nothing
        TreeStyle1.ShowLines = False
        TreeStyle1.ShowPlusMinus = True
        TreeStyle1.ShowSubitemsIndicator = True
        GroupStyle3.TreeStyle = TreeStyle1
        GroupStyle3.UnderlineColor = System.Drawing.Color.FromArgb((CType(255, Byte)), (CType(0, Byte)), (CType(0, Byte)))
        GroupStyle3.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.TransparentQuad
        NavigatorStyle1.DefaultGroupStyle = GroupStyle3
        NavigatorStyle1.FillStyle = PureComponents.Navigator.FillStyle.Vista
        NavigatorStyle1.GroupSize = PureComponents.Navigator.GroupSize.Largest
        NavigatorStyle1.Parent = Me.Navigator
        NavigatorStyle1.TrackNodeHover = True
        Me.Navigator.Style = NavigatorStyle1
        Me.Navigator.TabIndex = 0
        Me.Navigator.Theme = PureComponents.Navigator.NavigatorTheme.HighProfile
        Me.Navigator.TooltipPopDelay = 500
        '
        'contextNavigator
        '
        Me.contextNavigator.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuNavNew, Me.MenuItem17, Me.cmnuNavEdit, Me.cmnuNavDelete, Me.cmnuArchive, Me.MenuItem20, Me.cmnuNavCut, Me.cmnuNavCopy, Me.cmnuNavPaste, Me.MenuItem24, Me.cmnuNavOptionsMain})
        '
        'cmnuNavNew
        '
        Me.cmnuNavNew.Index = 0
        Me.cmnuNavNew.Text = "New"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 1
        Me.MenuItem17.Text = "-"
        '
        'cmnuNavEdit
        '
        Me.cmnuNavEdit.Index = 2
        Me.cmnuNavEdit.Text = "Edit"
        '
        'cmnuNavDelete
        '
        Me.cmnuNavDelete.Index = 3
        Me.cmnuNavDelete.Text = "Delete"
        '
        'cmnuArchive
        '
        Me.cmnuArchive.Index = 4
        Me.cmnuArchive.Text = "Archive"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 5
        Me.MenuItem20.Text = "-"
        '
        'cmnuNavCut
        '
        Me.cmnuNavCut.Index = 6
        Me.cmnuNavCut.Text = "Cut"
        '
        'cmnuNavCopy
        '
        Me.cmnuNavCopy.Index = 7
        Me.cmnuNavCopy.Text = "Copy"
        '
        'cmnuNavPaste
        '
        Me.cmnuNavPaste.Index = 8
        Me.cmnuNavPaste.Text = "Paste"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 9
        Me.MenuItem24.Text = "-"
        '
        'cmnuNavOptionsMain
        '
        Me.cmnuNavOptionsMain.Index = 10
        Me.cmnuNavOptionsMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuNavHide, Me.cmnuNavOptions})
        Me.cmnuNavOptionsMain.Text = "Category"
        '
        'cmnuNavHide
        '
        Me.cmnuNavHide.Index = 0
        Me.cmnuNavHide.Text = "Hide"
        '
        'cmnuNavOptions
        '
        Me.cmnuNavOptions.Index = 1
        Me.cmnuNavOptions.Text = "Options"
        '
        'Group1
        '
        Me.Group1.ContextMenu = Nothing
        Me.Group1.ContextMenuSource = PureComponents.Navigator.ContextMenuSource.GroupsSelectedOnly
        Me.Group1.GroupStyle = Nothing
        Me.Group1.Image = Nothing
        Me.Group1.Navigator = Me.Navigator
        Me.Group1.NodeImageList = Nothing
        Me.Group1.Panel = Nothing
        Me.Group1.Tag = Nothing
        Me.Group1.Text = "Group1"
        Me.Group1.Underline = False
        Me.Group1.UseDefaultStyle = True
        '
        'Group2
        '
        Me.Group2.ContextMenu = Nothing
        Me.Group2.ContextMenuSource = PureComponents.Navigator.ContextMenuSource.GroupsSelectedOnly
        Me.Group2.GroupStyle = Nothing
        Me.Group2.Image = Nothing
        Me.Group2.Navigator = Me.Navigator
        Me.Group2.NodeImageList = Nothing
        Me.Group2.Panel = Nothing
        Me.Group2.Tag = Nothing
        Me.Group2.Text = "Group2"
        Me.Group2.Underline = False
        Me.Group2.UseDefaultStyle = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'imgNavNodes
        '
        Me.imgNavNodes.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgNavNodes.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgNavNodes.ImageStream = CType(resources.GetObject("imgNavNodes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNavNodes.TransparentColor = System.Drawing.Color.Transparent
        '
        'contextListView
        '
        Me.contextListView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuNew, Me.MenuItem2, Me.cmnuEdit, Me.cmnuDelete, Me.cmnuArchivelst, Me.MenuItem4, Me.cmnuCut, Me.cmnuCopy, Me.cmnuPaste, Me.MenuItem9, Me.cmnuSelectAll, Me.MenuItem5, Me.cmnuColumnManager, Me.MenuItem3, Me.cmnuEmail, Me.cmnuEmailGroupBcc, Me.MenuItem1, Me.cmnu_Show_All, Me.cmnu_Show_Selected, Me.cmnu_Show_Hide_Selected})
        '
        'cmnuNew
        '
        Me.cmnuNew.Index = 0
        Me.cmnuNew.Text = "New"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'cmnuEdit
        '
        Me.cmnuEdit.Index = 2
        Me.cmnuEdit.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.cmnuEdit.Text = "Edit"
        '
        'cmnuDelete
        '
        Me.cmnuDelete.Index = 3
        Me.cmnuDelete.Shortcut = System.Windows.Forms.Shortcut.CtrlDel
        Me.cmnuDelete.Text = "Delete"
        '
        'cmnuArchivelst
        '
        Me.cmnuArchivelst.Index = 4
        Me.cmnuArchivelst.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.cmnuArchivelst.Text = "Archive"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Text = "-"
        '
        'cmnuCut
        '
        Me.cmnuCut.Index = 6
        Me.cmnuCut.Text = "Cut"
        '
        'cmnuCopy
        '
        Me.cmnuCopy.Index = 7
        Me.cmnuCopy.Text = "Copy"
        '
        'cmnuPaste
        '
        Me.cmnuPaste.Index = 8
        Me.cmnuPaste.Text = "Paste"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 9
        Me.MenuItem9.Text = "-"
        '
        'cmnuSelectAll
        '
        Me.cmnuSelectAll.Index = 10
        Me.cmnuSelectAll.Text = "Select All"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 11
        Me.MenuItem5.Text = "-"
        '
        'cmnuColumnManager
        '
        Me.cmnuColumnManager.Index = 12
        Me.cmnuColumnManager.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuColumnOrder, Me.cmnuColumnSize, Me.MenuItem8, Me.cmnuColumnReset})
        Me.cmnuColumnManager.Text = "Columns"
        '
        'mnuColumnOrder
        '
        Me.mnuColumnOrder.Index = 0
        Me.mnuColumnOrder.Text = "Options"
        '
        'cmnuColumnSize
        '
        Me.cmnuColumnSize.Index = 1
        Me.cmnuColumnSize.Text = "Save Column Sizes"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Text = "-"
        '
        'cmnuColumnReset
        '
        Me.cmnuColumnReset.Index = 3
        Me.cmnuColumnReset.Text = "Reset"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 13
        Me.MenuItem3.Text = "-"
        '
        'cmnuEmail
        '
        Me.cmnuEmail.Index = 14
        Me.cmnuEmail.Text = "Group Email"
        '
        'cmnuEmailGroupBcc
        '
        Me.cmnuEmailGroupBcc.Index = 15
        Me.cmnuEmailGroupBcc.Text = "Group Email (Bcc)"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 16
        Me.MenuItem1.Text = "-"
        '
        'cmnu_Show_All
        '
        Me.cmnu_Show_All.Index = 17
        Me.cmnu_Show_All.Text = "Show All"
        '
        'cmnu_Show_Selected
        '
        Me.cmnu_Show_Selected.Index = 18
        Me.cmnu_Show_Selected.Text = "Show Selected"
        '
        'cmnu_Show_Hide_Selected
        '
        Me.cmnu_Show_Hide_Selected.Index = 19
        Me.cmnu_Show_Hide_Selected.Text = "Hide Selected"
        '
        'ListView1
        '
        Me.ListView1.AllowColumnReorder = True
        Me.ListView1.AllowDrop = True
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.ContextMenu = Me.contextListView
        Me.ListView1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(0, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(665, 565)
        Me.ListView1.SmallImageList = Me.imgRatings
        Me.ListView1.TabIndex = 18
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'imgRatings
        '
        Me.imgRatings.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgRatings.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgRatings.ImageStream = CType(resources.GetObject("imgRatings.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgRatings.TransparentColor = System.Drawing.Color.Transparent
        '
        'ButtonItem8
        '
        Me.ButtonItem8.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem8.Image = CType(resources.GetObject("ButtonItem8.Image"), System.Drawing.Image)
        Me.ButtonItem8.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Clear"
        '
        'ButtonItem9
        '
        Me.ButtonItem9.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem9.Image = CType(resources.GetObject("ButtonItem9.Image"), System.Drawing.Image)
        Me.ButtonItem9.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.Text = "Filter"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.Image = CType(resources.GetObject("ButtonItem4.Image"), System.Drawing.Image)
        Me.ButtonItem4.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Clear"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem5.Image = CType(resources.GetObject("ButtonItem5.Image"), System.Drawing.Image)
        Me.ButtonItem5.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Search"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.Controls.Add(Me.ListView1)
        Me.Panel2.Controls.Add(Me.panOpportunityList)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(272, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(665, 590)
        Me.Panel2.TabIndex = 22
        '
        'panOpportunityList
        '
        Me.panOpportunityList.AntiAlias = True
        Me.panOpportunityList.CanvasColor = System.Drawing.SystemColors.ControlText
        Me.panOpportunityList.Dock = System.Windows.Forms.DockStyle.Top
        Me.panOpportunityList.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panOpportunityList.Location = New System.Drawing.Point(0, 0)
        Me.panOpportunityList.Name = "panOpportunityList"
        Me.panOpportunityList.Size = New System.Drawing.Size(665, 25)
        '
        '
        '
        Me.panOpportunityList.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panOpportunityList.Style.BackColor1.Color = System.Drawing.Color.FromArgb((CType(122, Byte)), (CType(130, Byte)), (CType(149, Byte)))
        Me.panOpportunityList.Style.BackColor2.Color = System.Drawing.Color.FromArgb((CType(163, Byte)), (CType(174, Byte)), (CType(199, Byte)))
        Me.panOpportunityList.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.panOpportunityList.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panOpportunityList.Style.ForeColor.Color = System.Drawing.Color.White
        Me.panOpportunityList.Style.GradientAngle = 90
        Me.panOpportunityList.TabIndex = 21
        Me.panOpportunityList.Text = "Loading..."
        '
        'timer1
        '
        Me.timer1.Enabled = True
        Me.timer1.Interval = 1000
        '
        'ButtonItem6
        '
        Me.ButtonItem6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem6.Image = CType(resources.GetObject("ButtonItem6.Image"), System.Drawing.Image)
        Me.ButtonItem6.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "Clear All"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem7.Image = CType(resources.GetObject("ButtonItem7.Image"), System.Drawing.Image)
        Me.ButtonItem7.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "All"
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.Empty
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.Office2007Ribbon
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.Office2007Ribbon
        Me.ExpandableSplitter1.ExpandableControl = Me.Navigator
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb((CType(152, Byte)), (CType(181, Byte)), (CType(226, Byte)))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBackground
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb((CType(75, Byte)), (CType(75, Byte)), (CType(111, Byte)))
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBorder
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb((CType(75, Byte)), (CType(75, Byte)), (CType(111, Byte)))
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBorder
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb((CType(252, Byte)), (CType(252, Byte)), (CType(249, Byte)))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedHotBackground
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb((CType(225, Byte)), (CType(230, Byte)), (CType(232, Byte)))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.Empty
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.Office2007Ribbon
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb((CType(152, Byte)), (CType(181, Byte)), (CType(226, Byte)))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBackground
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb((CType(75, Byte)), (CType(75, Byte)), (CType(111, Byte)))
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBorder
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb((CType(75, Byte)), (CType(75, Byte)), (CType(111, Byte)))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBorder
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb((CType(252, Byte)), (CType(252, Byte)), (CType(249, Byte)))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedHotBackground
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(264, 0)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(8, 590)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter1.TabIndex = 23
        Me.ExpandableSplitter1.TabStop = False
        '
        'TabItem1
        '
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "TabItem1"
        '
        'TabItem2
        '
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "TabItem2"
        '
        'formPipeline
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(937, 590)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ExpandableSplitter1)
        Me.Controls.Add(Me.Navigator)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formPipeline"
        Me.Text = "P i p e l i n e   W i n d o w"
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' New on the navigator menu and New on the list menu both land here. A change to opportunity
    ''' creation therefore affects both menus, and both Handles entries must stay for the menus to
    ''' keep matching.
    ''' </summary>
    Public Sub mnuEditNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNavNew.Click, cmnuNew.Click
        Me.OpportunityNew()
    End Sub
    ''' <summary>
    ''' Double-clicking either the list or the navigator, and both Edit menu items, all share this
    ''' handler.
    ''' </summary>
    Friend Sub EditEdit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick, _
        Navigator.DoubleClick, cmnuNavEdit.Click, cmnuEdit.Click
        Me.OpportunityEdit()
    End Sub
    ''' <summary>
    ''' Like New, the Delete, Copy, Paste and Cut handlers each join the matching navigator and list
    ''' menu items to one call. None of them passes the sender, so the called method cannot tell
    ''' which menu fired.
    ''' </summary>
    Friend Sub mnuEditDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNavDelete.Click, cmnuDelete.Click
        OpportunityDelete()
    End Sub
    Friend Sub mnuEditCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNavCopy.Click, cmnuCopy.Click
        OpportunityCopy()
    End Sub
    Friend Sub mnuEditPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNavPaste.Click, cmnuPaste.Click
        OpportunityPaste()
    End Sub
    Friend Sub mnuEditCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNavCut.Click, cmnuCut.Click
        OpportunityCut()
    End Sub
    ''' <summary>
    ''' Runs as the form closes. Setting e.Cancel to True is the only way this handler keeps the
    ''' window open.
    ''' </summary>
    Private Sub PipelineWindow_Closing(ByVal sender As Object, _
        ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim viewAsk As DialogResult
        Dim MDI As formMain

        With Me.Pipeline
            If .Dirty Then
                ' The user is asked only when the pipeline is marked Dirty. A clean pipeline goes
                ' straight to storing the location and clearing.
                viewAsk = MessageBox.Show(String.Concat("Would you like to save the changes to " & .WindowName & " on this computer?"), _
                "Save Sales Pipeline...", _
                MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                ' Cancel keeps the window open and returns before the location is stored or the
                ' opportunities are cleared, so nothing is lost.
                If viewAsk = DialogResult.Cancel Then
                    e.Cancel = True
                    Exit Sub
                Else
                    ' Answering No skips saving but still closes and clears the window. Saving
                    ' needs this window to be an MDI child of formMain.
                    If viewAsk = DialogResult.Yes Then
                        'get the main form from the mdi parent
                        MDI = CType(Me.MdiParent, formMain)
                        ' Activating first makes this window the active MDI child while the main
                        ' form's save runs.
                        Me.Activate()
                        'call the save file procedure
                        MDI.PipelineSave(False, "", True)
                        MDI = Nothing
                    End If
                End If
            End If

            ' Archive windows leave the remembered location untouched.
            If Not .Is_Archive Then
                ' This is reached after both Yes and No. A non-archive window records its location
                ' even when the user declined to save.
                common.globalSettings.LastLocation = .Location
            End If

            ' Clearing comes after the save, so the save still sees the opportunities.
            .RemoveAllOpportunities()

        End With

    End Sub

End Class
