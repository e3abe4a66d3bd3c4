<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formPPCDialog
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FileTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TXTFileNameBox As System.Windows.Forms.TextBox
    Friend WithEvents ExplorerBar1 As DevComponents.DotNetBar.ExplorerBar
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents imgTreeview As System.Windows.Forms.ImageList
    Friend WithEvents explorePocketPC As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnMyDocuments As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents listPPCItems As System.Windows.Forms.ListView
    Friend WithEvents ColeFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnBusiness As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPersonal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTemplates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblDirectory As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents imageButton As System.Windows.Forms.ImageList
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents explore_Status As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formPPCDialog))
        Me.Label1 = New System.Windows.Forms.Label
        Me.imageButton = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.FileTypeCombo = New System.Windows.Forms.ComboBox
        Me.TXTFileNameBox = New System.Windows.Forms.TextBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ExplorerBar1 = New DevComponents.DotNetBar.ExplorerBar
        Me.explore_Status = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.explorePocketPC = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.btnMyDocuments = New DevComponents.DotNetBar.ButtonItem
        Me.btnBusiness = New DevComponents.DotNetBar.ButtonItem
        Me.btnPersonal = New DevComponents.DotNetBar.ButtonItem
        Me.btnTemplates = New DevComponents.DotNetBar.ButtonItem
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblDirectory = New System.Windows.Forms.Label
        Me.listPPCItems = New System.Windows.Forms.ListView
        Me.ColeFile = New System.Windows.Forms.ColumnHeader
        Me.ColSize = New System.Windows.Forms.ColumnHeader
        Me.colDate = New System.Windows.Forms.ColumnHeader
        Me.imgTreeview = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.btnOpen = New DevComponents.DotNetBar.ButtonItem
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(40, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 26)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "File Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imageButton
        '
        Me.imageButton.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imageButton.ImageSize = New System.Drawing.Size(32, 32)
        Me.imageButton.ImageStream = CType(resources.GetObject("imageButton.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageButton.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(40, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 25)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Type:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FileTypeCombo
        '
        Me.FileTypeCombo.Items.AddRange(New Object() {"Sales Pipeline (.XML)"})
        Me.FileTypeCombo.Location = New System.Drawing.Point(136, 56)
        Me.FileTypeCombo.Name = "FileTypeCombo"
        Me.FileTypeCombo.Size = New System.Drawing.Size(280, 22)
        Me.FileTypeCombo.TabIndex = 20
        Me.FileTypeCombo.Text = "Sales Pipeline (.XML)"
        '
        'TXTFileNameBox
        '
        Me.TXTFileNameBox.Location = New System.Drawing.Point(136, 32)
        Me.TXTFileNameBox.Name = "TXTFileNameBox"
        Me.TXTFileNameBox.Size = New System.Drawing.Size(280, 22)
        Me.TXTFileNameBox.TabIndex = 21
        Me.TXTFileNameBox.Text = ""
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
        Me.ExplorerBar1.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ExplorerBar1.BackStyle.BackColor2 = System.Drawing.Color.Gainsboro
        Me.ExplorerBar1.BackStyle.BackColorGradientAngle = 90
        Me.ExplorerBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExplorerBar1.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.ExplorerBar1.GroupImages = Nothing
        Me.ExplorerBar1.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.explore_Status, Me.explorePocketPC})
        Me.ExplorerBar1.Images = Nothing
        Me.ExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.Size = New System.Drawing.Size(200, 477)
        Me.ExplorerBar1.TabIndex = 28
        Me.ExplorerBar1.Text = "Pocket PC"
        '
        'explore_Status
        '
        Me.explore_Status.BackgroundStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.explore_Status.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.Flat
        Me.explore_Status.BackgroundStyle.BorderColor.Color = System.Drawing.SystemColors.Window
        Me.explore_Status.ExpandBackColor = System.Drawing.SystemColors.Window
        Me.explore_Status.ExpandBorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.explore_Status.ExpandForeColor = System.Drawing.SystemColors.Highlight
        Me.explore_Status.ExpandHotBackColor = System.Drawing.SystemColors.Window
        Me.explore_Status.ExpandHotBorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.explore_Status.HeaderHotStyle.BackColor1.Color = System.Drawing.SystemColors.Window
        Me.explore_Status.HeaderHotStyle.BackColor2.Color = System.Drawing.SystemColors.InactiveCaption
        Me.explore_Status.HeaderHotStyle.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.explore_Status.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ActiveCaption
        Me.explore_Status.HeaderStyle.BackColor1.Color = System.Drawing.SystemColors.Window
        Me.explore_Status.HeaderStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.explore_Status.HeaderStyle.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.explore_Status.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.explore_Status.Image = CType(resources.GetObject("explore_Status.Image"), System.Drawing.Image)
        Me.explore_Status.Name = "explore_Status"
        Me.explore_Status.Text = "Not Connected"
        '
        'explorePocketPC
        '
        Me.explorePocketPC.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.explorePocketPC.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.Flat
        Me.explorePocketPC.BackgroundStyle.BorderColor.Color = System.Drawing.Color.White
        Me.explorePocketPC.CanCustomize = False
        Me.explorePocketPC.Expanded = True
        Me.explorePocketPC.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.White
        Me.explorePocketPC.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.explorePocketPC.HeaderHotStyle.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.explorePocketPC.HeaderHotStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.explorePocketPC.HeaderStyle.BackColor1.Color = System.Drawing.Color.White
        Me.explorePocketPC.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.explorePocketPC.HeaderStyle.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.explorePocketPC.HeaderStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.explorePocketPC.Image = CType(resources.GetObject("explorePocketPC.Image"), System.Drawing.Image)
        Me.explorePocketPC.Name = "explorePocketPC"
        Me.explorePocketPC.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMyDocuments, Me.btnBusiness, Me.btnPersonal, Me.btnTemplates})
        Me.explorePocketPC.Text = "Pocket PC"
        '
        'btnMyDocuments
        '
        Me.btnMyDocuments.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMyDocuments.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMyDocuments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnMyDocuments.HotFontUnderline = True
        Me.btnMyDocuments.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnMyDocuments.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnMyDocuments.Name = "btnMyDocuments"
        Me.btnMyDocuments.Text = "My Documents"
        '
        'btnBusiness
        '
        Me.btnBusiness.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnBusiness.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBusiness.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnBusiness.HotFontUnderline = True
        Me.btnBusiness.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnBusiness.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnBusiness.Name = "btnBusiness"
        Me.btnBusiness.Text = "   Business"
        '
        'btnPersonal
        '
        Me.btnPersonal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPersonal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPersonal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnPersonal.HotFontUnderline = True
        Me.btnPersonal.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPersonal.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnPersonal.Name = "btnPersonal"
        Me.btnPersonal.Text = "   Personal"
        '
        'btnTemplates
        '
        Me.btnTemplates.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnTemplates.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTemplates.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnTemplates.HotFontUnderline = True
        Me.btnTemplates.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnTemplates.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnTemplates.Name = "btnTemplates"
        Me.btnTemplates.Text = "   Templates"
        '
        'PanelEx1
        '
        Me.PanelEx1.AntiAlias = True
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.PanelEx1.Controls.Add(Me.ProgressBar1)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.FileTypeCombo)
        Me.PanelEx1.Controls.Add(Me.TXTFileNameBox)
        Me.PanelEx1.Controls.Add(Me.lblDirectory)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx1.Location = New System.Drawing.Point(200, 389)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(544, 88)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 29
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 0)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(544, 8)
        Me.ProgressBar1.TabIndex = 28
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(40, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 18)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Directory:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDirectory
        '
        Me.lblDirectory.Location = New System.Drawing.Point(136, 9)
        Me.lblDirectory.Name = "lblDirectory"
        Me.lblDirectory.Size = New System.Drawing.Size(268, 18)
        Me.lblDirectory.TabIndex = 27
        Me.lblDirectory.Text = "No Directory Selected"
        Me.lblDirectory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'listPPCItems
        '
        Me.listPPCItems.CheckBoxes = True
        Me.listPPCItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColeFile, Me.ColSize, Me.colDate})
        Me.listPPCItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listPPCItems.FullRowSelect = True
        Me.listPPCItems.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listPPCItems.Location = New System.Drawing.Point(200, 0)
        Me.listPPCItems.Name = "listPPCItems"
        Me.listPPCItems.Size = New System.Drawing.Size(544, 389)
        Me.listPPCItems.SmallImageList = Me.ImageList1
        Me.listPPCItems.TabIndex = 29
        Me.listPPCItems.View = System.Windows.Forms.View.Details
        '
        'ColeFile
        '
        Me.ColeFile.Text = "File Name"
        Me.ColeFile.Width = 172
        '
        'ColSize
        '
        Me.ColSize.Text = "Size"
        Me.ColSize.Width = 79
        '
        'colDate
        '
        Me.colDate.Text = "Date"
        Me.colDate.Width = 176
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
        Me.Bar1.Location = New System.Drawing.Point(0, 477)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(744, 41)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Bar1.TabIndex = 42
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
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
        'btnOpen
        '
        Me.btnOpen.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnOpen.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnOpen.HoverImage = CType(resources.GetObject("btnOpen.HoverImage"), System.Drawing.Image)
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnOpen.Name = "btnOpen"
        '
        'formPPCDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(744, 518)
        Me.Controls.Add(Me.listPPCItems)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.ExplorerBar1)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formPPCDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "O p e n   S a l e s   P i p e l i n e  O n   P o c k e t   P C"
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
