Partial Class formDataCenterManager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ExplorerBar1 As DevComponents.DotNetBar.ExplorerBar
    Friend WithEvents imgButtons As System.Windows.Forms.ImageList
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPO_Create As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPO_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMail_Reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPO_Mailbox_List As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMailbox_Indent As System.Windows.Forms.Button
    Friend WithEvents btnMailbox_Outdent As System.Windows.Forms.Button
    Friend WithEvents btnmnu_Mailbox_Indent As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnmnu_Mailbox_Outdent As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents imgTreeview As System.Windows.Forms.ImageList
    Friend WithEvents btnEmail_AllBoxOwners As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEmail_BoxOwner As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnPO_ResetMailboxes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp_DataCenter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp_Mailbox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp_Verify As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnVerify_DataCenter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnVerify_PostOffice As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnVerify_Mailbox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp_EmailDCSupport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp_EmailPostmaster As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMail_PipelineList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents expPostOffice As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnMail_Pipeline_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents expDataCenter As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnMailbox_Reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMailbox_Reset_All As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp_Diagnostics As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ClsMailboxManager1 As Desktop_Sales_Manager.clsMailboxManager
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents ribPostOffice As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ribMailbox As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents expSupport As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formDataCenterManager))
        Me.ExplorerBar1 = New DevComponents.DotNetBar.ExplorerBar
        Me.expSupport = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.btnHelp_DataCenter = New DevComponents.DotNetBar.ButtonItem
        Me.btnHelp_Mailbox = New DevComponents.DotNetBar.ButtonItem
        Me.btnHelp_Diagnostics = New DevComponents.DotNetBar.ButtonItem
        Me.btnHelp_Verify = New DevComponents.DotNetBar.ButtonItem
        Me.btnVerify_DataCenter = New DevComponents.DotNetBar.ButtonItem
        Me.btnVerify_PostOffice = New DevComponents.DotNetBar.ButtonItem
        Me.btnVerify_Mailbox = New DevComponents.DotNetBar.ButtonItem
        Me.btnHelp_EmailDCSupport = New DevComponents.DotNetBar.ButtonItem
        Me.btnHelp_EmailPostmaster = New DevComponents.DotNetBar.ButtonItem
        Me.expDataCenter = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.btnPO_Create = New DevComponents.DotNetBar.ButtonItem
        Me.btnPO_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.expPostOffice = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.btnPO_Mailbox_List = New DevComponents.DotNetBar.ButtonItem
        Me.btnPO_ResetMailboxes = New DevComponents.DotNetBar.ButtonItem
        Me.btnMailbox_Reset = New DevComponents.DotNetBar.ButtonItem
        Me.btnMailbox_Reset_All = New DevComponents.DotNetBar.ButtonItem
        Me.btnmnu_Mailbox_Indent = New DevComponents.DotNetBar.ButtonItem
        Me.btnmnu_Mailbox_Outdent = New DevComponents.DotNetBar.ButtonItem
        Me.btnEmail_BoxOwner = New DevComponents.DotNetBar.ButtonItem
        Me.btnEmail_AllBoxOwners = New DevComponents.DotNetBar.ButtonItem
        Me.imgButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMail_Reset = New DevComponents.DotNetBar.ButtonItem
        Me.btnMail_PipelineList = New DevComponents.DotNetBar.ButtonItem
        Me.btnMail_Pipeline_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.imgTreeview = New System.Windows.Forms.ImageList(Me.components)
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnMailbox_Indent = New System.Windows.Forms.Button
        Me.btnMailbox_Outdent = New System.Windows.Forms.Button
        Me.ClsMailboxManager1 = New Desktop_Sales_Manager.clsMailboxManager
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Button1 = New System.Windows.Forms.Button
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.ribPostOffice = New DevComponents.DotNetBar.RibbonTabItem
        Me.ribMailbox = New DevComponents.DotNetBar.RibbonTabItem
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExplorerBar1
        '
        Me.ExplorerBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ExplorerBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ExplorerBar1.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(254, Byte), CType(254, Byte), CType(254, Byte))
        Me.ExplorerBar1.BackStyle.BackColor2 = System.Drawing.Color.Gainsboro
        Me.ExplorerBar1.BackStyle.BackColorGradientAngle = 90
        Me.ExplorerBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExplorerBar1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExplorerBar1.GroupImages = Nothing
        Me.ExplorerBar1.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.expSupport, Me.expDataCenter, Me.expPostOffice})
        Me.ExplorerBar1.Images = Me.imgButtons
        Me.ExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.Size = New System.Drawing.Size(215, 463)
        Me.ExplorerBar1.TabIndex = 9
        Me.ExplorerBar1.Text = "ExplorerBar1"
        Me.ExplorerBar1.ThemeAware = True
        '
        'expSupport
        '
        Me.expSupport.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(240, Byte), CType(241, Byte), CType(245, Byte))
        Me.expSupport.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.expSupport.BackStyle.BorderBottomWidth = 1
        Me.expSupport.BackStyle.BorderColor = System.Drawing.Color.White
        Me.expSupport.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.expSupport.BackStyle.BorderLeftWidth = 1
        Me.expSupport.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.expSupport.BackStyle.BorderRightWidth = 1
        Me.expSupport.Image = CType(resources.GetObject("expSupport.Image"), System.Drawing.Image)
        Me.expSupport.Name = "expSupport"
        Me.expSupport.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Silver
        Me.expSupport.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnHelp_DataCenter, Me.btnHelp_Mailbox, Me.btnHelp_Diagnostics, Me.btnHelp_Verify, Me.btnHelp_EmailDCSupport, Me.btnHelp_EmailPostmaster})
        Me.expSupport.Text = "Support"
        Me.expSupport.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.expSupport.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(214, Byte), CType(215, Byte), CType(224, Byte))
        Me.expSupport.TitleHotStyle.CornerDiameter = 3
        Me.expSupport.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expSupport.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expSupport.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.expSupport.TitleStyle.BackColor = System.Drawing.Color.White
        Me.expSupport.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(214, Byte), CType(215, Byte), CType(224, Byte))
        Me.expSupport.TitleStyle.CornerDiameter = 3
        Me.expSupport.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expSupport.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expSupport.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        '
        'btnHelp_DataCenter
        '
        Me.btnHelp_DataCenter.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnHelp_DataCenter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp_DataCenter.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnHelp_DataCenter.HotFontUnderline = True
        Me.btnHelp_DataCenter.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnHelp_DataCenter.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnHelp_DataCenter.ImageIndex = 8
        Me.btnHelp_DataCenter.Name = "btnHelp_DataCenter"
        Me.btnHelp_DataCenter.Text = "How to create a post office..."
        '
        'btnHelp_Mailbox
        '
        Me.btnHelp_Mailbox.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnHelp_Mailbox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp_Mailbox.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnHelp_Mailbox.HotFontUnderline = True
        Me.btnHelp_Mailbox.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnHelp_Mailbox.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnHelp_Mailbox.ImageIndex = 8
        Me.btnHelp_Mailbox.Name = "btnHelp_Mailbox"
        Me.btnHelp_Mailbox.Text = "How to open pipelines in your mailbox..."
        '
        'btnHelp_Diagnostics
        '
        Me.btnHelp_Diagnostics.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnHelp_Diagnostics.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp_Diagnostics.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnHelp_Diagnostics.HotFontUnderline = True
        Me.btnHelp_Diagnostics.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnHelp_Diagnostics.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnHelp_Diagnostics.ImageIndex = 8
        Me.btnHelp_Diagnostics.Name = "btnHelp_Diagnostics"
        Me.btnHelp_Diagnostics.Text = "How to solve problems connecting with Sales Data Center"
        '
        'btnHelp_Verify
        '
        Me.btnHelp_Verify.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnHelp_Verify.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnHelp_Verify.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnHelp_Verify.HotFontUnderline = True
        Me.btnHelp_Verify.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnHelp_Verify.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnHelp_Verify.ImageIndex = 5
        Me.btnHelp_Verify.Name = "btnHelp_Verify"
        Me.btnHelp_Verify.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnVerify_DataCenter, Me.btnVerify_PostOffice, Me.btnVerify_Mailbox})
        Me.btnHelp_Verify.Text = "Verify your connection to..."
        '
        'btnVerify_DataCenter
        '
        Me.btnVerify_DataCenter.ImageIndex = 6
        Me.btnVerify_DataCenter.Name = "btnVerify_DataCenter"
        Me.btnVerify_DataCenter.Text = "Data Center"
        '
        'btnVerify_PostOffice
        '
        Me.btnVerify_PostOffice.ImageIndex = 6
        Me.btnVerify_PostOffice.Name = "btnVerify_PostOffice"
        Me.btnVerify_PostOffice.Text = "Post Office"
        '
        'btnVerify_Mailbox
        '
        Me.btnVerify_Mailbox.ImageIndex = 7
        Me.btnVerify_Mailbox.Name = "btnVerify_Mailbox"
        Me.btnVerify_Mailbox.Text = "Mailbox"
        '
        'btnHelp_EmailDCSupport
        '
        Me.btnHelp_EmailDCSupport.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnHelp_EmailDCSupport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp_EmailDCSupport.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnHelp_EmailDCSupport.HotFontUnderline = True
        Me.btnHelp_EmailDCSupport.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnHelp_EmailDCSupport.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnHelp_EmailDCSupport.ImageIndex = 3
        Me.btnHelp_EmailDCSupport.Name = "btnHelp_EmailDCSupport"
        Me.btnHelp_EmailDCSupport.Text = "Send an email to Data Center support"
        '
        'btnHelp_EmailPostmaster
        '
        Me.btnHelp_EmailPostmaster.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnHelp_EmailPostmaster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp_EmailPostmaster.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnHelp_EmailPostmaster.HotFontUnderline = True
        Me.btnHelp_EmailPostmaster.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnHelp_EmailPostmaster.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnHelp_EmailPostmaster.ImageIndex = 3
        Me.btnHelp_EmailPostmaster.Name = "btnHelp_EmailPostmaster"
        Me.btnHelp_EmailPostmaster.Text = "Send an email to my postmaster"
        '
        'expDataCenter
        '
        Me.expDataCenter.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(240, Byte), CType(241, Byte), CType(245, Byte))
        Me.expDataCenter.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.expDataCenter.BackStyle.BorderBottomWidth = 1
        Me.expDataCenter.BackStyle.BorderColor = System.Drawing.Color.White
        Me.expDataCenter.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.expDataCenter.BackStyle.BorderLeftWidth = 1
        Me.expDataCenter.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.expDataCenter.BackStyle.BorderRightWidth = 1
        Me.expDataCenter.Expanded = True
        Me.expDataCenter.Image = CType(resources.GetObject("expDataCenter.Image"), System.Drawing.Image)
        Me.expDataCenter.Name = "expDataCenter"
        Me.expDataCenter.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Silver
        Me.expDataCenter.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPO_Create, Me.btnPO_Delete})
        Me.expDataCenter.Text = "Data Center"
        Me.expDataCenter.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.expDataCenter.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(214, Byte), CType(215, Byte), CType(224, Byte))
        Me.expDataCenter.TitleHotStyle.CornerDiameter = 3
        Me.expDataCenter.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expDataCenter.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expDataCenter.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.expDataCenter.TitleStyle.BackColor = System.Drawing.Color.White
        Me.expDataCenter.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(214, Byte), CType(215, Byte), CType(224, Byte))
        Me.expDataCenter.TitleStyle.CornerDiameter = 3
        Me.expDataCenter.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expDataCenter.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expDataCenter.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        '
        'btnPO_Create
        '
        Me.btnPO_Create.BeginGroup = True
        Me.btnPO_Create.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPO_Create.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPO_Create.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnPO_Create.HotFontUnderline = True
        Me.btnPO_Create.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnPO_Create.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnPO_Create.Image = CType(resources.GetObject("btnPO_Create.Image"), System.Drawing.Image)
        Me.btnPO_Create.Name = "btnPO_Create"
        Me.btnPO_Create.Text = "Create a new post office"
        '
        'btnPO_Delete
        '
        Me.btnPO_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPO_Delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPO_Delete.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnPO_Delete.HotFontUnderline = True
        Me.btnPO_Delete.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnPO_Delete.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnPO_Delete.ImageIndex = 4
        Me.btnPO_Delete.Name = "btnPO_Delete"
        Me.btnPO_Delete.Text = "Delete this post office"
        '
        'expPostOffice
        '
        Me.expPostOffice.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(240, Byte), CType(241, Byte), CType(245, Byte))
        Me.expPostOffice.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.expPostOffice.BackStyle.BorderBottomWidth = 1
        Me.expPostOffice.BackStyle.BorderColor = System.Drawing.Color.White
        Me.expPostOffice.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.expPostOffice.BackStyle.BorderLeftWidth = 1
        Me.expPostOffice.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.expPostOffice.BackStyle.BorderRightWidth = 1
        Me.expPostOffice.Expanded = True
        Me.expPostOffice.Image = CType(resources.GetObject("expPostOffice.Image"), System.Drawing.Image)
        Me.expPostOffice.Name = "expPostOffice"
        Me.expPostOffice.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Silver
        Me.expPostOffice.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPO_Mailbox_List, Me.btnPO_ResetMailboxes, Me.btnmnu_Mailbox_Indent, Me.btnmnu_Mailbox_Outdent, Me.btnEmail_BoxOwner, Me.btnEmail_AllBoxOwners})
        Me.expPostOffice.Text = "Post Office"
        Me.expPostOffice.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.expPostOffice.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(214, Byte), CType(215, Byte), CType(224, Byte))
        Me.expPostOffice.TitleHotStyle.CornerDiameter = 3
        Me.expPostOffice.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expPostOffice.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expPostOffice.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.expPostOffice.TitleStyle.BackColor = System.Drawing.Color.White
        Me.expPostOffice.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(214, Byte), CType(215, Byte), CType(224, Byte))
        Me.expPostOffice.TitleStyle.CornerDiameter = 3
        Me.expPostOffice.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expPostOffice.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.expPostOffice.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        '
        'btnPO_Mailbox_List
        '
        Me.btnPO_Mailbox_List.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPO_Mailbox_List.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPO_Mailbox_List.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnPO_Mailbox_List.HotFontUnderline = True
        Me.btnPO_Mailbox_List.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnPO_Mailbox_List.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnPO_Mailbox_List.ImageIndex = 9
        Me.btnPO_Mailbox_List.Name = "btnPO_Mailbox_List"
        Me.btnPO_Mailbox_List.Text = "List the mailboxes in this post office"
        '
        'btnPO_ResetMailboxes
        '
        Me.btnPO_ResetMailboxes.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPO_ResetMailboxes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPO_ResetMailboxes.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnPO_ResetMailboxes.HotFontUnderline = True
        Me.btnPO_ResetMailboxes.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnPO_ResetMailboxes.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnPO_ResetMailboxes.ImageIndex = 2
        Me.btnPO_ResetMailboxes.Name = "btnPO_ResetMailboxes"
        Me.btnPO_ResetMailboxes.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMailbox_Reset, Me.btnMailbox_Reset_All})
        Me.btnPO_ResetMailboxes.Text = "Reset a mailbox or all mailboxes"
        '
        'btnMailbox_Reset
        '
        Me.btnMailbox_Reset.ImageIndex = 2
        Me.btnMailbox_Reset.Name = "btnMailbox_Reset"
        Me.btnMailbox_Reset.Text = "Reset Mailbox"
        '
        'btnMailbox_Reset_All
        '
        Me.btnMailbox_Reset_All.ImageIndex = 2
        Me.btnMailbox_Reset_All.Name = "btnMailbox_Reset_All"
        Me.btnMailbox_Reset_All.Text = "Reset All Mailboxes"
        '
        'btnmnu_Mailbox_Indent
        '
        Me.btnmnu_Mailbox_Indent.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnmnu_Mailbox_Indent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnmnu_Mailbox_Indent.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnmnu_Mailbox_Indent.HotFontUnderline = True
        Me.btnmnu_Mailbox_Indent.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnmnu_Mailbox_Indent.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnmnu_Mailbox_Indent.ImageIndex = 1
        Me.btnmnu_Mailbox_Indent.Name = "btnmnu_Mailbox_Indent"
        Me.btnmnu_Mailbox_Indent.Text = "Indent the selected mailbox"
        '
        'btnmnu_Mailbox_Outdent
        '
        Me.btnmnu_Mailbox_Outdent.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnmnu_Mailbox_Outdent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnmnu_Mailbox_Outdent.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnmnu_Mailbox_Outdent.HotFontUnderline = True
        Me.btnmnu_Mailbox_Outdent.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnmnu_Mailbox_Outdent.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnmnu_Mailbox_Outdent.ImageIndex = 0
        Me.btnmnu_Mailbox_Outdent.Name = "btnmnu_Mailbox_Outdent"
        Me.btnmnu_Mailbox_Outdent.Text = "Un-indent the selected mailbox"
        '
        'btnEmail_BoxOwner
        '
        Me.btnEmail_BoxOwner.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnEmail_BoxOwner.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmail_BoxOwner.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnEmail_BoxOwner.HotFontUnderline = True
        Me.btnEmail_BoxOwner.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnEmail_BoxOwner.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnEmail_BoxOwner.ImageIndex = 3
        Me.btnEmail_BoxOwner.Name = "btnEmail_BoxOwner"
        Me.btnEmail_BoxOwner.Text = "Send an email to the selected mailbox owner"
        '
        'btnEmail_AllBoxOwners
        '
        Me.btnEmail_AllBoxOwners.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnEmail_AllBoxOwners.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmail_AllBoxOwners.ForeColor = System.Drawing.Color.FromArgb(CType(63, Byte), CType(61, Byte), CType(61, Byte))
        Me.btnEmail_AllBoxOwners.HotFontUnderline = True
        Me.btnEmail_AllBoxOwners.HotForeColor = System.Drawing.Color.FromArgb(CType(126, Byte), CType(124, Byte), CType(124, Byte))
        Me.btnEmail_AllBoxOwners.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnEmail_AllBoxOwners.ImageIndex = 3
        Me.btnEmail_AllBoxOwners.Name = "btnEmail_AllBoxOwners"
        Me.btnEmail_AllBoxOwners.Text = "Send an email to all mailbox owners"
        '
        'imgButtons
        '
        Me.imgButtons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgButtons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgButtons.ImageStream = CType(resources.GetObject("imgButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgButtons.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnMail_Reset
        '
        Me.btnMail_Reset.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMail_Reset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMail_Reset.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        Me.btnMail_Reset.HotFontUnderline = True
        Me.btnMail_Reset.HotForeColor = System.Drawing.Color.FromArgb(CType(66, Byte), CType(142, Byte), CType(255, Byte))
        Me.btnMail_Reset.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnMail_Reset.ImageIndex = 3
        Me.btnMail_Reset.Name = "btnMail_Reset"
        Me.btnMail_Reset.Text = "Reset your mailbox information"
        '
        'btnMail_PipelineList
        '
        Me.btnMail_PipelineList.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMail_PipelineList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMail_PipelineList.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        Me.btnMail_PipelineList.HotFontUnderline = True
        Me.btnMail_PipelineList.HotForeColor = System.Drawing.Color.FromArgb(CType(66, Byte), CType(142, Byte), CType(255, Byte))
        Me.btnMail_PipelineList.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnMail_PipelineList.ImageIndex = 2
        Me.btnMail_PipelineList.Name = "btnMail_PipelineList"
        Me.btnMail_PipelineList.Text = "List the pipelines in your mailbox"
        '
        'btnMail_Pipeline_Delete
        '
        Me.btnMail_Pipeline_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMail_Pipeline_Delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMail_Pipeline_Delete.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        Me.btnMail_Pipeline_Delete.HotFontUnderline = True
        Me.btnMail_Pipeline_Delete.HotForeColor = System.Drawing.Color.FromArgb(CType(66, Byte), CType(142, Byte), CType(255, Byte))
        Me.btnMail_Pipeline_Delete.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnMail_Pipeline_Delete.ImageIndex = 10
        Me.btnMail_Pipeline_Delete.Name = "btnMail_Pipeline_Delete"
        Me.btnMail_Pipeline_Delete.Text = "Delete the checked pipelines"
        '
        'imgTreeview
        '
        Me.imgTreeview.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgTreeview.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgTreeview.ImageStream = CType(resources.GetObject("imgTreeview.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTreeview.TransparentColor = System.Drawing.Color.Transparent
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.ImageList = Me.imgTreeview
        Me.TreeView1.Location = New System.Drawing.Point(456, 28)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Post Office: (None)", 2, 2)})
        Me.TreeView1.SelectedImageIndex = 1
        Me.TreeView1.Size = New System.Drawing.Size(230, 376)
        Me.TreeView1.Sorted = True
        Me.TreeView1.TabIndex = 1
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.BackColor = System.Drawing.Color.Gainsboro
        Me.PropertyGrid1.CommandsBackColor = System.Drawing.Color.Gainsboro
        Me.PropertyGrid1.CommandsForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.PropertyGrid1.CommandsVisibleIfAvailable = True
        Me.PropertyGrid1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PropertyGrid1.HelpBackColor = System.Drawing.Color.Gainsboro
        Me.PropertyGrid1.LargeButtons = False
        Me.PropertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.PropertyGrid1.Location = New System.Drawing.Point(215, 0)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.PropertySort = System.Windows.Forms.PropertySort.Categorized
        Me.PropertyGrid1.Size = New System.Drawing.Size(233, 463)
        Me.PropertyGrid1.TabIndex = 0
        Me.PropertyGrid1.Text = "PropertyGrid1"
        Me.PropertyGrid1.ViewBackColor = System.Drawing.Color.White
        Me.PropertyGrid1.ViewForeColor = System.Drawing.SystemColors.WindowText
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.btnMailbox_Indent)
        Me.Panel2.Controls.Add(Me.btnMailbox_Outdent)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(686, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(56, 376)
        Me.Panel2.TabIndex = 2
        '
        'btnMailbox_Indent
        '
        Me.btnMailbox_Indent.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMailbox_Indent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMailbox_Indent.Image = CType(resources.GetObject("btnMailbox_Indent.Image"), System.Drawing.Image)
        Me.btnMailbox_Indent.Location = New System.Drawing.Point(8, 190)
        Me.btnMailbox_Indent.Name = "btnMailbox_Indent"
        Me.btnMailbox_Indent.Size = New System.Drawing.Size(40, 37)
        Me.btnMailbox_Indent.TabIndex = 1
        '
        'btnMailbox_Outdent
        '
        Me.btnMailbox_Outdent.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMailbox_Outdent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMailbox_Outdent.Image = CType(resources.GetObject("btnMailbox_Outdent.Image"), System.Drawing.Image)
        Me.btnMailbox_Outdent.Location = New System.Drawing.Point(8, 150)
        Me.btnMailbox_Outdent.Name = "btnMailbox_Outdent"
        Me.btnMailbox_Outdent.Size = New System.Drawing.Size(40, 37)
        Me.btnMailbox_Outdent.TabIndex = 0
        '
        'ClsMailboxManager1
        '
        Me.ClsMailboxManager1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClsMailboxManager1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClsMailboxManager1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClsMailboxManager1.Location = New System.Drawing.Point(0, 0)
        Me.ClsMailboxManager1.Mailbox_Number = 3
        Me.ClsMailboxManager1.Mailbox_Password = "MAILBOX_PASSWORD"
        Me.ClsMailboxManager1.Name = "ClsMailboxManager1"
        Me.ClsMailboxManager1.Post_Office_Name = "samplepost"
        Me.ClsMailboxManager1.Size = New System.Drawing.Size(742, 484)
        Me.ClsMailboxManager1.TabIndex = 0
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "Bar1 (Bar1)"
        Me.Bar1.AccessibleName = "Bar1"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSave, Me.btnCancel})
        Me.Bar1.Location = New System.Drawing.Point(0, 484)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(742, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 39
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btnSave
        '
        Me.btnSave.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSave.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnSave.HoverImage = CType(resources.GetObject("btnSave.HoverImage"), System.Drawing.Image)
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnSave.Name = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCancel.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnCancel.HoverImage = CType(resources.GetObject("btnCancel.HoverImage"), System.Drawing.Image)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnCancel.Name = "btnCancel"
        '
        'timer1
        '
        Me.timer1.Enabled = True
        Me.timer1.Interval = 1000
        '
        'RibbonControl1
        '
        Me.RibbonControl1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(247, Byte), CType(247, Byte), CType(247, Byte))
        Me.RibbonControl1.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(187, Byte), CType(186, Byte), CType(186, Byte))
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ribPostOffice, Me.ribMailbox})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Size = New System.Drawing.Size(742, 484)
        Me.RibbonControl1.TabGroupHeight = 14
        Me.RibbonControl1.TabIndex = 40
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.TreeView1)
        Me.RibbonPanel1.Controls.Add(Me.Panel2)
        Me.RibbonPanel1.Controls.Add(Me.PanelEx1)
        Me.RibbonPanel1.Controls.Add(Me.Button1)
        Me.RibbonPanel1.Controls.Add(Me.ExpandableSplitter1)
        Me.RibbonPanel1.Controls.Add(Me.PropertyGrid1)
        Me.RibbonPanel1.Controls.Add(Me.ExplorerBar1)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 21)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Size = New System.Drawing.Size(742, 463)
        '
        '
        '
        Me.RibbonPanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel1.Style.GradientAngle = 90
        Me.RibbonPanel1.TabIndex = 1
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx1.Location = New System.Drawing.Point(456, 404)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(286, 59)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button1.Location = New System.Drawing.Point(456, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(286, 28)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Post Office"
        '
        'ExpandableSplitter1
        '
        Me.ExpandableSplitter1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.Empty
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.ExpandableControl = Me.PropertyGrid1
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBackground
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.Empty
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBackground
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(448, 0)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(8, 463)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2003
        Me.ExpandableSplitter1.TabIndex = 10
        Me.ExpandableSplitter1.TabStop = False
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Controls.Add(Me.ClsMailboxManager1)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Size = New System.Drawing.Size(742, 484)
        '
        '
        '
        Me.RibbonPanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel2.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel2.Style.GradientAngle = 90
        Me.RibbonPanel2.TabIndex = 2
        Me.RibbonPanel2.Visible = False
        '
        'ribPostOffice
        '
        Me.ribPostOffice.Checked = True
        Me.ribPostOffice.Name = "ribPostOffice"
        Me.ribPostOffice.Panel = Me.RibbonPanel1
        Me.ribPostOffice.Text = "Post Office Manager"
        '
        'ribMailbox
        '
        Me.ribMailbox.Name = "ribMailbox"
        Me.ribMailbox.Panel = Me.RibbonPanel2
        Me.ribMailbox.Text = "Mailbox Manager"
        '
        'formDataCenterManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(742, 516)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formDataCenterManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "D a t a   C e n t e r   M a n a g e r"
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
