Partial Class formOutlookDialog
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ExplorerBar1 As DevComponents.DotNetBar.ExplorerBar
    Friend WithEvents exploreOthers As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents listOutlookItems As System.Windows.Forms.ListView
    Friend WithEvents exploreInbox As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents imgTreeview As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents exploreOptions As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnCheckAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnUnCheckAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TXTFileBoxName As System.Windows.Forms.TextBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formOutlookDialog))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ExplorerBar1 = New DevComponents.DotNetBar.ExplorerBar
        Me.exploreOptions = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.btnCheckAll = New DevComponents.DotNetBar.ButtonItem
        Me.btnUnCheckAll = New DevComponents.DotNetBar.ButtonItem
        Me.exploreInbox = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.exploreOthers = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.listOutlookItems = New System.Windows.Forms.ListView
        Me.col1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.TXTFileBoxName = New System.Windows.Forms.TextBox
        Me.imgTreeview = New System.Windows.Forms.ImageList(Me.components)
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(30, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Selected:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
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
        Me.ExplorerBar1.BackStyle.BackColorGradientAngle = 90
        Me.ExplorerBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExplorerBar1.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ExplorerBar1.GroupImages = Nothing
        Me.ExplorerBar1.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.exploreOptions, Me.exploreInbox, Me.exploreOthers})
        Me.ExplorerBar1.Images = Nothing
        Me.ExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.Size = New System.Drawing.Size(200, 494)
        Me.ExplorerBar1.TabIndex = 28
        Me.ExplorerBar1.Text = "Outlook Connection"
        '
        'exploreOptions
        '
        '
        '
        '
        Me.exploreOptions.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.exploreOptions.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.exploreOptions.BackgroundStyle.BorderColor.Color = System.Drawing.Color.White
        Me.exploreOptions.Expanded = True
        '
        '
        '
        Me.exploreOptions.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.White
        Me.exploreOptions.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.exploreOptions.HeaderHotStyle.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.exploreOptions.HeaderHotStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.exploreOptions.HeaderStyle.BackColor1.Color = System.Drawing.Color.White
        Me.exploreOptions.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.exploreOptions.HeaderStyle.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.exploreOptions.HeaderStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.exploreOptions.Name = "exploreOptions"
        Me.exploreOptions.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCheckAll, Me.btnUnCheckAll})
        Me.exploreOptions.Text = "Actions"
        '
        'btnCheckAll
        '
        Me.btnCheckAll.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCheckAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnCheckAll.HotFontUnderline = True
        Me.btnCheckAll.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCheckAll.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnCheckAll.Name = "btnCheckAll"
        Me.btnCheckAll.Text = "Select all listed Outlook email"
        '
        'btnUnCheckAll
        '
        Me.btnUnCheckAll.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnUnCheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnCheckAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnUnCheckAll.HotFontUnderline = True
        Me.btnUnCheckAll.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnUnCheckAll.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnUnCheckAll.Name = "btnUnCheckAll"
        Me.btnUnCheckAll.Text = "Unselect all listed Outlook email"
        '
        'exploreInbox
        '
        '
        '
        '
        Me.exploreInbox.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.exploreInbox.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.exploreInbox.BackgroundStyle.BorderColor.Color = System.Drawing.Color.White
        Me.exploreInbox.CanCustomize = False
        Me.exploreInbox.Expanded = True
        '
        '
        '
        Me.exploreInbox.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.White
        Me.exploreInbox.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.exploreInbox.HeaderHotStyle.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.exploreInbox.HeaderHotStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.exploreInbox.HeaderStyle.BackColor1.Color = System.Drawing.Color.White
        Me.exploreInbox.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.exploreInbox.HeaderStyle.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.exploreInbox.HeaderStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.exploreInbox.Image = CType(resources.GetObject("exploreInbox.Image"), System.Drawing.Image)
        Me.exploreInbox.Name = "exploreInbox"
        Me.exploreInbox.Text = "Inbox"
        '
        'exploreOthers
        '
        '
        '
        '
        Me.exploreOthers.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.exploreOthers.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.exploreOthers.BackgroundStyle.BorderColor.Color = System.Drawing.Color.White
        Me.exploreOthers.CanCustomize = False
        Me.exploreOthers.Expanded = True
        '
        '
        '
        Me.exploreOthers.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.White
        Me.exploreOthers.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.exploreOthers.HeaderHotStyle.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.exploreOthers.HeaderHotStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.exploreOthers.HeaderStyle.BackColor1.Color = System.Drawing.Color.White
        Me.exploreOthers.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.exploreOthers.HeaderStyle.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.exploreOthers.HeaderStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.exploreOthers.Image = CType(resources.GetObject("exploreOthers.Image"), System.Drawing.Image)
        Me.exploreOthers.Name = "exploreOthers"
        Me.exploreOthers.Text = "Other Mail Folders"
        '
        'listOutlookItems
        '
        Me.listOutlookItems.CheckBoxes = True
        Me.listOutlookItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.col1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.listOutlookItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listOutlookItems.FullRowSelect = True
        Me.listOutlookItems.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listOutlookItems.Location = New System.Drawing.Point(200, 0)
        Me.listOutlookItems.Name = "listOutlookItems"
        Me.listOutlookItems.Size = New System.Drawing.Size(542, 438)
        Me.listOutlookItems.SmallImageList = Me.ImageList1
        Me.listOutlookItems.TabIndex = 29
        Me.listOutlookItems.View = System.Windows.Forms.View.Details
        '
        'col1
        '
        Me.col1.Text = "Sender"
        Me.col1.Width = 165
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Date"
        Me.ColumnHeader2.Width = 103
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Attachments"
        Me.ColumnHeader3.Width = 21
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Subject"
        Me.ColumnHeader4.Width = 225
        '
        'TXTFileBoxName
        '
        Me.TXTFileBoxName.Location = New System.Drawing.Point(136, 21)
        Me.TXTFileBoxName.Name = "TXTFileBoxName"
        Me.TXTFileBoxName.Size = New System.Drawing.Size(233, 22)
        Me.TXTFileBoxName.TabIndex = 24
        Me.TXTFileBoxName.Text = ""
        '
        'imgTreeview
        '
        Me.imgTreeview.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgTreeview.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgTreeview.ImageStream = CType(resources.GetObject("imgTreeview.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTreeview.TransparentColor = System.Drawing.Color.Transparent
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "Bar1 (Bar1)"
        Me.Bar1.AccessibleName = "Bar1"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOpen, Me.btnCancel})
        Me.Bar1.Location = New System.Drawing.Point(0, 494)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(742, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 40
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btnOpen
        '
        Me.btnOpen.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnOpen.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnOpen.HoverImage = CType(resources.GetObject("btnOpen.HoverImage"), System.Drawing.Image)
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnOpen.Name = "btnOpen"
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
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = True
        Me.ControlContainerItem1.Control = Nothing
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'PanelEx1
        '
        Me.PanelEx1.AntiAlias = True
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.ProgressBar1)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.TXTFileBoxName)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx1.Location = New System.Drawing.Point(200, 438)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(542, 56)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 41
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 0)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(542, 8)
        Me.ProgressBar1.TabIndex = 23
        '
        'formOutlookDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(742, 526)
        Me.Controls.Add(Me.listOutlookItems)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.ExplorerBar1)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formOutlookDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "O p e n   O u t l o o k   E m a i l   A t t a c h m e n t"
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
