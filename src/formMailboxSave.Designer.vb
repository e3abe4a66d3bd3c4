Partial Class formMailboxSave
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
    Friend WithEvents ClsMailboxManager1 As Desktop_Sales_Manager.clsMailboxManager
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents lbl As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents txtPipelineName As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents txtComments As DevComponents.DotNetBar.TextBoxItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formMailboxSave))
        Me.ClsMailboxManager1 = New Desktop_Sales_Manager.clsMailboxManager
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.lbl = New DevComponents.DotNetBar.LabelItem
        Me.txtPipelineName = New DevComponents.DotNetBar.TextBoxItem
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.txtComments = New DevComponents.DotNetBar.TextBoxItem
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClsMailboxManager1
        '
        Me.ClsMailboxManager1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClsMailboxManager1.Location = New System.Drawing.Point(0, 64)
        Me.ClsMailboxManager1.Mailbox_Number = 3
        Me.ClsMailboxManager1.Mailbox_Password = "MAILBOX_PASSWORD"
        Me.ClsMailboxManager1.Name = "ClsMailboxManager1"
        Me.ClsMailboxManager1.Post_Office_Name = "postoffice"
        Me.ClsMailboxManager1.Size = New System.Drawing.Size(742, 518)
        Me.ClsMailboxManager1.TabIndex = 38
        '
        'Bar1
        '
        Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSave, Me.btnCancel})
        Me.Bar1.Location = New System.Drawing.Point(0, 582)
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
        Me.btnSave.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Standard
        Me.btnSave.HoverImage = CType(resources.GetObject("btnSave.HoverImage"), System.Drawing.Image)
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnSave.Name = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCancel.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Standard
        Me.btnCancel.HoverImage = CType(resources.GetObject("btnCancel.HoverImage"), System.Drawing.Image)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnCancel.Name = "btnCancel"
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AntiAlias = True
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.RibbonBar1.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.RibbonBar1.BackgroundStyle.BackColorGradientAngle = 90
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer1})
        Me.RibbonBar1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.RibbonBar1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(742, 64)
        Me.RibbonBar1.TabIndex = 0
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
        '
        'ItemContainer2
        '
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl, Me.txtPipelineName})
        '
        'lbl
        '
        Me.lbl.BackColor = System.Drawing.Color.Empty
        Me.lbl.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.lbl.DividerStyle = False
        Me.lbl.Font = Nothing
        Me.lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.Name = "lbl"
        Me.lbl.PaddingBottom = 0
        Me.lbl.PaddingLeft = 10
        Me.lbl.PaddingRight = 10
        Me.lbl.PaddingTop = 0
        Me.lbl.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.lbl.Text = "Save As:"
        Me.lbl.TextAlignment = System.Drawing.StringAlignment.Near
        Me.lbl.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'txtPipelineName
        '
        Me.txtPipelineName.AlwaysShowCaption = False
        Me.txtPipelineName.ControlText = ""
        Me.txtPipelineName.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.txtPipelineName.Name = "txtPipelineName"
        Me.txtPipelineName.RecentlyUsed = False
        Me.txtPipelineName.SelectedText = ""
        Me.txtPipelineName.SelectionLength = 0
        Me.txtPipelineName.SelectionStart = 0
        Me.txtPipelineName.TextBoxWidth = 350
        '
        'ItemContainer1
        '
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.txtComments})
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.Empty
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.LabelItem1.DividerStyle = False
        Me.LabelItem1.Font = Nothing
        Me.LabelItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 0
        Me.LabelItem1.PaddingLeft = 10
        Me.LabelItem1.PaddingRight = 0
        Me.LabelItem1.PaddingTop = 0
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.LabelItem1.Text = "Comments"
        Me.LabelItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.LabelItem1.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'txtComments
        '
        Me.txtComments.AlwaysShowCaption = False
        Me.txtComments.ControlText = ""
        Me.txtComments.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.txtComments.Name = "txtComments"
        Me.txtComments.RecentlyUsed = False
        Me.txtComments.SelectedText = ""
        Me.txtComments.SelectionLength = 0
        Me.txtComments.SelectionStart = 0
        Me.txtComments.Text = "TextBoxItem2"
        Me.txtComments.TextBoxWidth = 350
        '
        'formMailboxSave
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(742, 614)
        Me.Controls.Add(Me.ClsMailboxManager1)
        Me.Controls.Add(Me.RibbonBar1)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "formMailboxSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "S a v e  T o  M a i l b o x..."
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
