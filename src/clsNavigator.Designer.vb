Partial Class clsNavigator
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Navigator As PureComponents.Navigator.Navigator
    Friend WithEvents Navigator1 As PureComponents.Navigator.Navigator
    Friend WithEvents Group1 As PureComponents.Navigator.Group
    Friend WithEvents Navigator2 As PureComponents.Navigator.Navigator
    Friend WithEvents Group2 As PureComponents.Navigator.Group
    Friend WithEvents imgNavNodes As System.Windows.Forms.ImageList
    Friend WithEvents contextNavigator As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnuNavNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavEdit As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavDelete As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuArchive As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavCut As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavCopy As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavPaste As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavOptionsMain As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuNavHide As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsNavigator))
        Dim NavigatorStyle2 As PureComponents.Navigator.NavigatorStyle = New PureComponents.Navigator.NavigatorStyle
        Dim GroupStyle2 As PureComponents.Navigator.GroupStyle = New PureComponents.Navigator.GroupStyle
        Dim TreeStyle2 As PureComponents.Navigator.TreeStyle = New PureComponents.Navigator.TreeStyle
        Dim NodeStyle2 As PureComponents.Navigator.NodeStyle = New PureComponents.Navigator.NodeStyle
        Dim NavigatorStyle1 As PureComponents.Navigator.NavigatorStyle = New PureComponents.Navigator.NavigatorStyle
        Dim GroupStyle1 As PureComponents.Navigator.GroupStyle = New PureComponents.Navigator.GroupStyle
        Dim TreeStyle1 As PureComponents.Navigator.TreeStyle = New PureComponents.Navigator.TreeStyle
        Dim NodeStyle1 As PureComponents.Navigator.NodeStyle = New PureComponents.Navigator.NodeStyle
        Dim NavigatorStyle3 As PureComponents.Navigator.NavigatorStyle = New PureComponents.Navigator.NavigatorStyle
        Dim GroupStyle3 As PureComponents.Navigator.GroupStyle = New PureComponents.Navigator.GroupStyle
        Dim TreeStyle3 As PureComponents.Navigator.TreeStyle = New PureComponents.Navigator.TreeStyle
        Dim NodeStyle3 As PureComponents.Navigator.NodeStyle = New PureComponents.Navigator.NodeStyle
        Me.Navigator = New PureComponents.Navigator.Navigator
        Me.Navigator1 = New PureComponents.Navigator.Navigator
        Me.Group1 = New PureComponents.Navigator.Group
        Me.Navigator2 = New PureComponents.Navigator.Navigator
        Me.Group2 = New PureComponents.Navigator.Group
        Me.imgNavNodes = New System.Windows.Forms.ImageList(Me.components)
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
        Me.SuspendLayout()
        '
        'Navigator
        '
        Me.Navigator._Theme = PureComponents.Navigator.NavigatorTheme.Classic
        Me.Navigator.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Navigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Navigator.GroupImageList = Nothing
        Me.Navigator.Location = New System.Drawing.Point(0, 0)
        Me.Navigator.Name = "Navigator"
        Me.Navigator.PathSeparator = "\"
        Me.Navigator.Size = New System.Drawing.Size(344, 312)
        Me.Navigator.Sorted = False
        NavigatorStyle2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        NavigatorStyle2.BorderStyle = PureComponents.Navigator.BorderStyle.Single
        GroupStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        GroupStyle2.BackFadeColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        GroupStyle2.Font = New System.Drawing.Font("Verdana", 9.0!)
        GroupStyle2.ForeColor = System.Drawing.Color.Black
        GroupStyle2.HoverBackColor = System.Drawing.Color.LightBlue
        GroupStyle2.HoverBackFadeColor = System.Drawing.Color.White
        GroupStyle2.HoverForeColor = System.Drawing.Color.Black
        GroupStyle2.IconBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        GroupStyle2.IconBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        GroupStyle2.IconHoverBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        GroupStyle2.IconHoverBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        GroupStyle2.IconSelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        GroupStyle2.IconSelectedBackFadeColor = System.Drawing.Color.White
        GroupStyle2.Parent = Nothing
        GroupStyle2.SelectedBackColor = System.Drawing.Color.White
        GroupStyle2.SelectedBackFadeColor = System.Drawing.Color.LightBlue
        GroupStyle2.SelectedForeColor = System.Drawing.Color.Black
        TreeStyle2.AutoCollapse = False
        TreeStyle2.BackColor = System.Drawing.Color.White
        TreeStyle2.FlashColor = System.Drawing.Color.Red
        TreeStyle2.HighlightSelectedPath = False
        TreeStyle2.LineColor = System.Drawing.Color.DarkGray
        TreeStyle2.LineStyle = PureComponents.Navigator.LineStyle.Dash
        TreeStyle2.NodeSpace = 0
        NodeStyle2.Font = New System.Drawing.Font("Verdana", 9.0!)
        NodeStyle2.ForeColor = System.Drawing.Color.Black
        NodeStyle2.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        NodeStyle2.Parent = Nothing
        NodeStyle2.SelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        NodeStyle2.SelectedBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        NodeStyle2.SelectedBorderColor = System.Drawing.Color.Gray
        NodeStyle2.SelectedFillStyle = PureComponents.Navigator.SelectedFillStyle.Highlight
        NodeStyle2.SelectedForeColor = System.Drawing.Color.Black
        NodeStyle2.UnderlineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NodeStyle2.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.Dotted
        TreeStyle2.NodeStyle = NodeStyle2
        TreeStyle2.Parent = Nothing
        TreeStyle2.ShowLines = False
        TreeStyle2.ShowPlusMinus = False
        TreeStyle2.ShowSubitemsIndicator = True
        GroupStyle2.TreeStyle = TreeStyle2
        GroupStyle2.UnderlineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        GroupStyle2.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.Double
        NavigatorStyle2.DefaultGroupStyle = GroupStyle2
        NavigatorStyle2.FillStyle = PureComponents.Navigator.FillStyle.Solid
        NavigatorStyle2.GroupSize = PureComponents.Navigator.GroupSize.Large
        NavigatorStyle2.Parent = Me.Navigator
        NavigatorStyle2.TrackNodeHover = True
        Me.Navigator.Style = NavigatorStyle2
        Me.Navigator.TabIndex = 1
        Me.Navigator.Theme = PureComponents.Navigator.NavigatorTheme.Classic
        Me.Navigator.TooltipPopDelay = 500
        '
        'Navigator1
        '
        Me.Navigator1._Theme = PureComponents.Navigator.NavigatorTheme.Classic
        Me.Navigator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Navigator1.GroupImageList = Nothing
        Me.Navigator1.Groups.AddRange(New PureComponents.Navigator.Group() {Me.Group1})
        Me.Navigator1.Location = New System.Drawing.Point(2, 2)
        Me.Navigator1.Name = "Navigator1"
        Me.Navigator1.PathSeparator = "\"
        Me.Navigator1.Size = New System.Drawing.Size(248, 518)
        Me.Navigator1.Sorted = False
        NavigatorStyle1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        NavigatorStyle1.BorderStyle = PureComponents.Navigator.BorderStyle.Single
        GroupStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        GroupStyle1.BackFadeColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        GroupStyle1.Font = New System.Drawing.Font("Verdana", 9.0!)
        GroupStyle1.ForeColor = System.Drawing.Color.Black
        GroupStyle1.HoverBackColor = System.Drawing.Color.LightBlue
        GroupStyle1.HoverBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupStyle1.HoverForeColor = System.Drawing.Color.Black
        GroupStyle1.IconBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        GroupStyle1.IconBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        GroupStyle1.IconHoverBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        GroupStyle1.IconHoverBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        GroupStyle1.IconSelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        GroupStyle1.IconSelectedBackFadeColor = System.Drawing.Color.White
        GroupStyle1.Parent = Nothing
        GroupStyle1.SelectedBackColor = System.Drawing.Color.White
        GroupStyle1.SelectedBackFadeColor = System.Drawing.Color.LightBlue
        GroupStyle1.SelectedForeColor = System.Drawing.Color.Black
        TreeStyle1.AutoCollapse = False
        TreeStyle1.BackColor = System.Drawing.Color.White
        TreeStyle1.FlashColor = System.Drawing.Color.Red
        TreeStyle1.HighlightSelectedPath = False
        TreeStyle1.LineColor = System.Drawing.Color.DarkGray
        TreeStyle1.LineStyle = PureComponents.Navigator.LineStyle.Dash
        TreeStyle1.NodeSpace = 0
        NodeStyle1.Font = New System.Drawing.Font("Verdana", 9.0!)
        NodeStyle1.ForeColor = System.Drawing.Color.Black
        NodeStyle1.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        NodeStyle1.Parent = Nothing
        NodeStyle1.SelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        NodeStyle1.SelectedBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        NodeStyle1.SelectedBorderColor = System.Drawing.Color.Gray
        NodeStyle1.SelectedFillStyle = PureComponents.Navigator.SelectedFillStyle.Highlight
        NodeStyle1.SelectedForeColor = System.Drawing.Color.Black
        NodeStyle1.UnderlineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NodeStyle1.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.Dotted
        TreeStyle1.NodeStyle = NodeStyle1
        TreeStyle1.Parent = Nothing
        TreeStyle1.ShowLines = False
        TreeStyle1.ShowPlusMinus = False
        TreeStyle1.ShowSubitemsIndicator = True
        GroupStyle1.TreeStyle = TreeStyle1
        GroupStyle1.UnderlineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        GroupStyle1.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.Double
        NavigatorStyle1.DefaultGroupStyle = GroupStyle1
        NavigatorStyle1.FillStyle = PureComponents.Navigator.FillStyle.Solid
        NavigatorStyle1.GroupSize = PureComponents.Navigator.GroupSize.Large
        NavigatorStyle1.Parent = Me.Navigator1
        NavigatorStyle1.TrackNodeHover = True
        Me.Navigator1.Style = NavigatorStyle1
        Me.Navigator1.TabIndex = 2
        Me.Navigator1.Theme = PureComponents.Navigator.NavigatorTheme.Classic
        Me.Navigator1.TooltipPopDelay = 1000
        '
        'Group1
        '
        Me.Group1.ContextMenu = Nothing
        Me.Group1.ContextMenuSource = PureComponents.Navigator.ContextMenuSource.Override
        Me.Group1.GroupStyle = Nothing
        Me.Group1.Image = Nothing
        Me.Group1.Navigator = Me.Navigator1
        Me.Group1.NodeImageList = Nothing
        Me.Group1.Panel = Nothing
        Me.Group1.Tag = Nothing
        Me.Group1.Text = "Group1"
        Me.Group1.Underline = False
        Me.Group1.UseDefaultStyle = True
        '
        'Navigator2
        '
        Me.Navigator2._Theme = PureComponents.Navigator.NavigatorTheme.Classic
        Me.Navigator2.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Navigator2.GroupImageList = Nothing
        Me.Navigator2.Groups.AddRange(New PureComponents.Navigator.Group() {Me.Group2})
        Me.Navigator2.Location = New System.Drawing.Point(2, 2)
        Me.Navigator2.Name = "Navigator2"
        Me.Navigator2.PathSeparator = "\"
        Me.Navigator2.Size = New System.Drawing.Size(248, 518)
        Me.Navigator2.Sorted = False
        NavigatorStyle3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        NavigatorStyle3.BorderStyle = PureComponents.Navigator.BorderStyle.Single
        GroupStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        GroupStyle3.BackFadeColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        GroupStyle3.Font = New System.Drawing.Font("Verdana", 9.0!)
        GroupStyle3.ForeColor = System.Drawing.Color.Black
        GroupStyle3.HoverBackColor = System.Drawing.Color.LightBlue
        GroupStyle3.HoverBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        GroupStyle3.HoverForeColor = System.Drawing.Color.Black
        GroupStyle3.IconBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        GroupStyle3.IconBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        GroupStyle3.IconHoverBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        GroupStyle3.IconHoverBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        GroupStyle3.IconSelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        GroupStyle3.IconSelectedBackFadeColor = System.Drawing.Color.White
        GroupStyle3.Parent = Nothing
        GroupStyle3.SelectedBackColor = System.Drawing.Color.White
        GroupStyle3.SelectedBackFadeColor = System.Drawing.Color.LightBlue
        GroupStyle3.SelectedForeColor = System.Drawing.Color.Black
        TreeStyle3.AutoCollapse = False
        TreeStyle3.BackColor = System.Drawing.Color.White
        TreeStyle3.FlashColor = System.Drawing.Color.Red
        TreeStyle3.HighlightSelectedPath = False
        TreeStyle3.LineColor = System.Drawing.Color.DarkGray
        TreeStyle3.LineStyle = PureComponents.Navigator.LineStyle.Dash
        TreeStyle3.NodeSpace = 0
        NodeStyle3.Font = New System.Drawing.Font("Verdana", 9.0!)
        NodeStyle3.ForeColor = System.Drawing.Color.Black
        NodeStyle3.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer))
        NodeStyle3.Parent = Nothing
        NodeStyle3.SelectedBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(149, Byte), Integer))
        NodeStyle3.SelectedBackFadeColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(199, Byte), Integer))
        NodeStyle3.SelectedBorderColor = System.Drawing.Color.Gray
        NodeStyle3.SelectedFillStyle = PureComponents.Navigator.SelectedFillStyle.Highlight
        NodeStyle3.SelectedForeColor = System.Drawing.Color.Black
        NodeStyle3.UnderlineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        NodeStyle3.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.Dotted
        TreeStyle3.NodeStyle = NodeStyle3
        TreeStyle3.Parent = Nothing
        TreeStyle3.ShowLines = False
        TreeStyle3.ShowPlusMinus = False
        TreeStyle3.ShowSubitemsIndicator = True
        GroupStyle3.TreeStyle = TreeStyle3
        GroupStyle3.UnderlineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        GroupStyle3.UnderlineStyle = PureComponents.Navigator.UnderlineStyle.Double
        NavigatorStyle3.DefaultGroupStyle = GroupStyle3
        NavigatorStyle3.FillStyle = PureComponents.Navigator.FillStyle.Solid
        NavigatorStyle3.GroupSize = PureComponents.Navigator.GroupSize.Large
        NavigatorStyle3.Parent = Me.Navigator2
        NavigatorStyle3.TrackNodeHover = True
        Me.Navigator2.Style = NavigatorStyle3
        Me.Navigator2.TabIndex = 3
        Me.Navigator2.Theme = PureComponents.Navigator.NavigatorTheme.Classic
        Me.Navigator2.TooltipPopDelay = 1000
        '
        'Group2
        '
        Me.Group2.ContextMenu = Nothing
        Me.Group2.ContextMenuSource = PureComponents.Navigator.ContextMenuSource.Override
        Me.Group2.GroupStyle = Nothing
        Me.Group2.Image = Nothing
        Me.Group2.Navigator = Me.Navigator2
        Me.Group2.NodeImageList = Nothing
        Me.Group2.Panel = Nothing
        Me.Group2.Tag = Nothing
        Me.Group2.Text = "Group1"
        Me.Group2.Underline = False
        Me.Group2.UseDefaultStyle = True
        '
        'imgNavNodes
        '
        Me.imgNavNodes.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgNavNodes.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgNavNodes.ImageStream = CType(resources.GetObject("imgNavNodes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNavNodes.TransparentColor = System.Drawing.Color.Transparent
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
        Me.cmnuNavOptionsMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuNavHide})
        Me.cmnuNavOptionsMain.Text = "Navigation"
        '
        'cmnuNavHide
        '
        Me.cmnuNavHide.Index = 0
        Me.cmnuNavHide.Text = "Hide"
        '
        'clsNavigator
        '
        Me.Controls.Add(Me.Navigator)
        Me.Controls.Add(Me.Navigator1)
        Me.Controls.Add(Me.Navigator2)
        Me.Name = "clsNavigator"
        Me.Size = New System.Drawing.Size(344, 312)
        Me.ResumeLayout(False)

    End Sub

End Class
