<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clsMailboxManager
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents panPO As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ExplorerBar1 As DevComponents.DotNetBar.ExplorerBar
    Friend WithEvents explorePO As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents ExplorerBarGroupItem1 As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnPipeline_Display As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPipeline_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents explorerOptions As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnPipeline_Delete As DevComponents.DotNetBar.ButtonItem
    Private WithEvents txtMail_Password As System.Windows.Forms.TextBox
    Private WithEvents txtMail_Number As System.Windows.Forms.TextBox
    Private WithEvents txtPO_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnPipeline_NewestOne As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPipelineOldestOne As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPipelinesSelectNewestVersion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPipeline_Select_OldestVersion As DevComponents.DotNetBar.ButtonItem
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsMailboxManager))
        Me.panPO = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMail_Password = New System.Windows.Forms.TextBox
        Me.txtMail_Number = New System.Windows.Forms.TextBox
        Me.txtPO_Name = New System.Windows.Forms.TextBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ExplorerBar1 = New DevComponents.DotNetBar.ExplorerBar
        Me.explorePO = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.ExplorerBarGroupItem1 = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.btnPipeline_Display = New DevComponents.DotNetBar.ButtonItem
        Me.btnPipeline_NewestOne = New DevComponents.DotNetBar.ButtonItem
        Me.btnPipelineOldestOne = New DevComponents.DotNetBar.ButtonItem
        Me.btnPipelinesSelectNewestVersion = New DevComponents.DotNetBar.ButtonItem
        Me.btnPipeline_Select_OldestVersion = New DevComponents.DotNetBar.ButtonItem
        Me.btnPipeline_Select = New DevComponents.DotNetBar.ButtonItem
        Me.explorerOptions = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.btnPipeline_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.panPO.SuspendLayout()
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panPO
        '
        Me.panPO.BackColor = System.Drawing.Color.Transparent
        Me.panPO.Controls.Add(Me.Label3)
        Me.panPO.Controls.Add(Me.Label2)
        Me.panPO.Controls.Add(Me.Label1)
        Me.panPO.Controls.Add(Me.txtMail_Password)
        Me.panPO.Controls.Add(Me.txtMail_Number)
        Me.panPO.Controls.Add(Me.txtPO_Name)
        Me.panPO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panPO.Location = New System.Drawing.Point(224, 336)
        Me.panPO.Name = "panPO"
        Me.panPO.Size = New System.Drawing.Size(216, 104)
        Me.panPO.TabIndex = 45
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Mailbox Password"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Mailbox Number"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Post Office"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMail_Password
        '
        Me.txtMail_Password.Location = New System.Drawing.Point(80, 72)
        Me.txtMail_Password.Name = "txtMail_Password"
        Me.txtMail_Password.Size = New System.Drawing.Size(128, 20)
        Me.txtMail_Password.TabIndex = 11
        Me.txtMail_Password.Text = ""
        '
        'txtMail_Number
        '
        Me.txtMail_Number.Location = New System.Drawing.Point(80, 40)
        Me.txtMail_Number.Name = "txtMail_Number"
        Me.txtMail_Number.Size = New System.Drawing.Size(64, 20)
        Me.txtMail_Number.TabIndex = 10
        Me.txtMail_Number.Text = ""
        '
        'txtPO_Name
        '
        Me.txtPO_Name.Location = New System.Drawing.Point(80, 8)
        Me.txtPO_Name.Name = "txtPO_Name"
        Me.txtPO_Name.Size = New System.Drawing.Size(128, 20)
        Me.txtPO_Name.TabIndex = 9
        Me.txtPO_Name.Text = ""
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader5})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(216, 8)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(544, 320)
        Me.ListView1.TabIndex = 43
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = ""
        Me.ColumnHeader6.Width = 21
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Mailbox Number"
        Me.ColumnHeader7.Width = 29
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Mailbox Name"
        Me.ColumnHeader4.Width = 91
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Pipeline"
        Me.ColumnHeader2.Width = 179
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Date Saved"
        Me.ColumnHeader1.Width = 162
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Count"
        Me.ColumnHeader3.Width = 75
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Comments"
        Me.ColumnHeader5.Width = 147
        '
        'ExplorerBar1
        '
        Me.ExplorerBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ExplorerBar1.AntiAlias = True
        Me.ExplorerBar1.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.ExplorerBar1.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExplorerBar1.BackStyle.BackColor2 = System.Drawing.Color.Gainsboro
        Me.ExplorerBar1.BackStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.Tile
        Me.ExplorerBar1.BackStyle.BackColorGradientAngle = 90
        '
        '
        '
        Me.ExplorerBar1.ColorScheme.BarCaptionBackground = System.Drawing.SystemColors.ActiveCaption
        Me.ExplorerBar1.ColorScheme.BarCaptionBackground2 = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarCaptionInactiveBackground = System.Drawing.SystemColors.ActiveCaption
        Me.ExplorerBar1.ColorScheme.BarDockedBorder = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarFloatingBorder = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarPopupBorder = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.BarStripeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemHotBackground = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemHotBackground2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemHotBorder = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemHotText = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemPressedBackground = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.ItemText = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuBackground = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuBackground2 = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuBarBackground = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuBarBackground2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuSide = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.MenuSide2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.PanelBackground = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ExplorerBar1.ColorScheme.PanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.ExplorerBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExplorerBar1.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ExplorerBar1.GroupImages = Nothing
        Me.ExplorerBar1.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.explorePO, Me.ExplorerBarGroupItem1, Me.explorerOptions})
        Me.ExplorerBar1.Images = Nothing
        Me.ExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.Size = New System.Drawing.Size(200, 504)
        Me.ExplorerBar1.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Silver
        Me.ExplorerBar1.TabIndex = 44
        Me.ExplorerBar1.Text = "ExplorerBar1"
        Me.ExplorerBar1.ThemeAware = True
        '
        'explorePO
        '
        '
        '
        '
        Me.explorePO.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.explorePO.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.explorePO.BackgroundStyle.BorderColor.Color = System.Drawing.Color.White
        '
        '
        '
        Me.explorePO.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.White
        Me.explorePO.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.explorePO.HeaderHotStyle.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.explorePO.HeaderHotStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        '
        '
        '
        Me.explorePO.HeaderStyle.BackColor1.Color = System.Drawing.Color.White
        Me.explorePO.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.explorePO.HeaderStyle.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.explorePO.HeaderStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.explorePO.Image = CType(resources.GetObject("explorePO.Image"), System.Drawing.Image)
        Me.explorePO.Name = "explorePO"
        Me.explorePO.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Silver
        Me.explorePO.Text = "Post Office"
        Me.explorePO.ThemeAware = True
        '
        'ExplorerBarGroupItem1
        '
        '
        '
        '
        Me.ExplorerBarGroupItem1.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExplorerBarGroupItem1.BackgroundStyle.BorderColor.Color = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.Expanded = True
        '
        '
        '
        Me.ExplorerBarGroupItem1.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExplorerBarGroupItem1.HeaderHotStyle.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.ExplorerBarGroupItem1.HeaderHotStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        '
        '
        '
        Me.ExplorerBarGroupItem1.HeaderStyle.BackColor1.Color = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExplorerBarGroupItem1.HeaderStyle.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.ExplorerBarGroupItem1.HeaderStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExplorerBarGroupItem1.Name = "ExplorerBarGroupItem1"
        Me.ExplorerBarGroupItem1.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Silver
        Me.ExplorerBarGroupItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPipeline_Display, Me.btnPipeline_NewestOne, Me.btnPipelineOldestOne, Me.btnPipelinesSelectNewestVersion, Me.btnPipeline_Select_OldestVersion, Me.btnPipeline_Select})
        Me.ExplorerBarGroupItem1.Text = "Pipeline Selection"
        Me.ExplorerBarGroupItem1.ThemeAware = True
        '
        'btnPipeline_Display
        '
        Me.btnPipeline_Display.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPipeline_Display.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPipeline_Display.ForeColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btnPipeline_Display.HotFontUnderline = True
        Me.btnPipeline_Display.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnPipeline_Display.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnPipeline_Display.Name = "btnPipeline_Display"
        Me.btnPipeline_Display.Text = "Show all the pipelines in my mailbox"
        '
        'btnPipeline_NewestOne
        '
        Me.btnPipeline_NewestOne.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPipeline_NewestOne.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPipeline_NewestOne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btnPipeline_NewestOne.HotFontUnderline = True
        Me.btnPipeline_NewestOne.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnPipeline_NewestOne.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnPipeline_NewestOne.Name = "btnPipeline_NewestOne"
        Me.btnPipeline_NewestOne.Text = "Select the newest pipeline in each mailbox"
        '
        'btnPipelineOldestOne
        '
        Me.btnPipelineOldestOne.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPipelineOldestOne.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPipelineOldestOne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btnPipelineOldestOne.HotFontUnderline = True
        Me.btnPipelineOldestOne.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnPipelineOldestOne.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnPipelineOldestOne.Name = "btnPipelineOldestOne"
        Me.btnPipelineOldestOne.Text = "Select the oldest pipeline in each mailbox"
        '
        'btnPipelinesSelectNewestVersion
        '
        Me.btnPipelinesSelectNewestVersion.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPipelinesSelectNewestVersion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPipelinesSelectNewestVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btnPipelinesSelectNewestVersion.HotFontUnderline = True
        Me.btnPipelinesSelectNewestVersion.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnPipelinesSelectNewestVersion.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnPipelinesSelectNewestVersion.Name = "btnPipelinesSelectNewestVersion"
        Me.btnPipelinesSelectNewestVersion.Text = "Select the newest version of each pipeline in my mailbox"
        '
        'btnPipeline_Select_OldestVersion
        '
        Me.btnPipeline_Select_OldestVersion.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPipeline_Select_OldestVersion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPipeline_Select_OldestVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btnPipeline_Select_OldestVersion.HotFontUnderline = True
        Me.btnPipeline_Select_OldestVersion.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnPipeline_Select_OldestVersion.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnPipeline_Select_OldestVersion.Name = "btnPipeline_Select_OldestVersion"
        Me.btnPipeline_Select_OldestVersion.Text = "Select the oldest version of each pipeline in my mailbox"
        '
        'btnPipeline_Select
        '
        Me.btnPipeline_Select.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPipeline_Select.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPipeline_Select.ForeColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btnPipeline_Select.HotFontUnderline = True
        Me.btnPipeline_Select.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnPipeline_Select.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnPipeline_Select.Name = "btnPipeline_Select"
        Me.btnPipeline_Select.Text = "Select/unselect all the pipelines"
        '
        'explorerOptions
        '
        '
        '
        '
        Me.explorerOptions.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.explorerOptions.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.explorerOptions.BackgroundStyle.BorderColor.Color = System.Drawing.Color.White
        Me.explorerOptions.Expanded = True
        '
        '
        '
        Me.explorerOptions.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.White
        Me.explorerOptions.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.explorerOptions.HeaderHotStyle.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.explorerOptions.HeaderHotStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        '
        '
        '
        Me.explorerOptions.HeaderStyle.BackColor1.Color = System.Drawing.Color.White
        Me.explorerOptions.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.explorerOptions.HeaderStyle.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.explorerOptions.HeaderStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.explorerOptions.Name = "explorerOptions"
        Me.explorerOptions.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Silver
        Me.explorerOptions.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPipeline_Delete})
        Me.explorerOptions.Text = "Actions"
        Me.explorerOptions.ThemeAware = True
        '
        'btnPipeline_Delete
        '
        Me.btnPipeline_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPipeline_Delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPipeline_Delete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.btnPipeline_Delete.HotFontUnderline = True
        Me.btnPipeline_Delete.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.btnPipeline_Delete.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnPipeline_Delete.Name = "btnPipeline_Delete"
        Me.btnPipeline_Delete.Text = "Delete the selected pipelines"
        '
        'clsMailboxManager
        '
        Me.Controls.Add(Me.panPO)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ExplorerBar1)
        Me.Name = "clsMailboxManager"
        Me.Size = New System.Drawing.Size(750, 504)
        Me.panPO.ResumeLayout(False)
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
