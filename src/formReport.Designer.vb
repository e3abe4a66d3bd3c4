Partial Class formReport
    Inherits Desktop_Sales_Manager.formMDIMaster

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cr2 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents imgGroup As System.Windows.Forms.ImageList
    Friend WithEvents contextNavigator As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnuNavHide As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavOptions As System.Windows.Forms.MenuItem
    Friend WithEvents Navigator As PureComponents.Navigator.Navigator
    Friend WithEvents Group1 As PureComponents.Navigator.Group
    Friend WithEvents Group2 As PureComponents.Navigator.Group
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NavigatorStyle1 As PureComponents.Navigator.NavigatorStyle = New PureComponents.Navigator.NavigatorStyle()
        Dim GroupStyle1 As PureComponents.Navigator.GroupStyle = New PureComponents.Navigator.GroupStyle()
        Dim TreeStyle1 As PureComponents.Navigator.TreeStyle = New PureComponents.Navigator.TreeStyle()
        Dim NodeStyle1 As PureComponents.Navigator.NodeStyle = New PureComponents.Navigator.NodeStyle()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formReport))
        Me.Navigator = New PureComponents.Navigator.Navigator()
        Me.contextNavigator = New System.Windows.Forms.ContextMenu()
        Me.cmnuNavHide = New System.Windows.Forms.MenuItem()
        Me.cmnuNavOptions = New System.Windows.Forms.MenuItem()
        Me.Group1 = New PureComponents.Navigator.Group()
        Me.Group2 = New PureComponents.Navigator.Group()
        Me.imgGroup = New System.Windows.Forms.ImageList(Me.components)
        Me.cr2 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.SuspendLayout()
        '
        'Navigator
        '
        Me.Navigator._Theme = PureComponents.Navigator.NavigatorTheme.OfficeXP
        Me.Navigator.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Navigator.ContextMenu = Me.contextNavigator
        Me.Navigator.Dock = System.Windows.Forms.DockStyle.Left
        Me.Navigator.GroupImageList = Nothing
        Me.Navigator.Groups.AddRange(New PureComponents.Navigator.Group() {Me.Group1, Me.Group2})
        Me.Navigator.Location = New System.Drawing.Point(0, 0)
        Me.Navigator.Name = "Navigator"
        Me.Navigator.PathSeparator = "\"
        Me.Navigator.Size = New System.Drawing.Size(232, 502)
        Me.Navigator.Sorted = False
        NavigatorStyle1.BorderColor = System.Drawing.Color.Empty
        NavigatorStyle1.BorderStyle = PureComponents.Navigator.BorderStyle.None
        GroupStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        GroupStyle1.BackFadeColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        GroupStyle1.Font = New System.Drawing.Font("Verdana", 9.0!)
        GroupStyle1.ForeColor = System.Drawing.Color.Black
        GroupStyle1.HoverBackColor = System.Drawing.Color.Azure
        GroupStyle1.HoverBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(239, Byte), Integer))
        GroupStyle1.HoverForeColor = System.Drawing.Color.Black
        GroupStyle1.IconBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        GroupStyle1.IconBackFadeColor = System.Drawing.Color.Empty
        GroupStyle1.IconHoverBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        GroupStyle1.IconHoverBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        GroupStyle1.IconSelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        GroupStyle1.IconSelectedBackFadeColor = System.Drawing.Color.White
        GroupStyle1.Parent = Nothing
        GroupStyle1.SelectedBackColor = System.Drawing.Color.Azure
        GroupStyle1.SelectedBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(239, Byte), Integer))
        GroupStyle1.SelectedForeColor = System.Drawing.Color.Black
        TreeStyle1.AutoCollapse = False
        TreeStyle1.BackColor = System.Drawing.Color.White
        TreeStyle1.FlashColor = System.Drawing.Color.Red
        TreeStyle1.HighlightSelectedPath = False
        TreeStyle1.LineColor = System.Drawing.Color.DarkGray
        TreeStyle1.LineStyle = PureComponents.Navigator.LineStyle.Dot
        TreeStyle1.NodeSpace = 0
        NodeStyle1.Font = New System.Drawing.Font("Verdana", 9.0!)
        NodeStyle1.ForeColor = System.Drawing.Color.Black
        NodeStyle1.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        NodeStyle1.Parent = Nothing
        NodeStyle1.SelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        NodeStyle1.SelectedBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        NodeStyle1.SelectedBorderColor = System.Drawing.Color.Gray
        NodeStyle1.SelectedFillStyle = PureComponents.Navigator.SelectedFillStyle.GradientHorizontal
        NodeStyle1.SelectedForeColor = System.Drawing.Color.Black
        NodeStyle1.UnderlineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NodeStyle1.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.None
        TreeStyle1.NodeStyle = NodeStyle1
        TreeStyle1.Parent = Nothing
        TreeStyle1.ShowLines = False
        TreeStyle1.ShowPlusMinus = False
        TreeStyle1.ShowSubitemsIndicator = True
        GroupStyle1.TreeStyle = TreeStyle1
        GroupStyle1.UnderlineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        GroupStyle1.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.ButtonSingle
        NavigatorStyle1.DefaultGroupStyle = GroupStyle1
        NavigatorStyle1.FillStyle = PureComponents.Navigator.FillStyle.Office2003Mixed
        NavigatorStyle1.GroupSize = PureComponents.Navigator.GroupSize.Small
        NavigatorStyle1.Parent = Me.Navigator
        NavigatorStyle1.TrackNodeHover = True
        Me.Navigator.Style = NavigatorStyle1
        Me.Navigator.TabIndex = 1
        Me.Navigator.Theme = PureComponents.Navigator.NavigatorTheme.OfficeXP
        Me.Navigator.TooltipPopDelay = 500
        '
        'contextNavigator
        '
        Me.contextNavigator.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuNavHide, Me.cmnuNavOptions})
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
        Me.Group1.ContextMenuSource = PureComponents.Navigator.ContextMenuSource.Navigator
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
        Me.Group2.ContextMenuSource = PureComponents.Navigator.ContextMenuSource.Navigator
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
        'imgGroup
        '
        Me.imgGroup.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgGroup.ImageSize = New System.Drawing.Size(24, 24)
        Me.imgGroup.ImageStream = CType(resources.GetObject("imgGroup.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgGroup.TransparentColor = System.Drawing.Color.Transparent
        '
        'cr2
        '
        Me.cr2.ActiveViewIndex = -1
        Me.cr2.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.cr2.DisplayBackgroundEdge = False
        Me.cr2.DisplayGroupTree = False
        Me.cr2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cr2.Location = New System.Drawing.Point(240, 0)
        Me.cr2.Name = "cr2"
        Me.cr2.ReportSource = Nothing
        Me.cr2.ShowGroupTreeButton = False
        Me.cr2.Size = New System.Drawing.Size(568, 502)
        Me.cr2.TabIndex = 0
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.SidePanelBackground
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.SidePanelBackground
        Me.ExpandableSplitter1.ExpandableControl = Me.Navigator
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.Empty
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.SidePanelBackground
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(232, 0)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(8, 502)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter1.TabIndex = 2
        Me.ExpandableSplitter1.TabStop = False
        '
        'formReport
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(808, 502)
        Me.Controls.Add(Me.cr2)
        Me.Controls.Add(Me.ExpandableSplitter1)
        Me.Controls.Add(Me.Navigator)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formReport"
        Me.Text = "R e p o r t"
        Me.ResumeLayout(False)

    End Sub

End Class
