<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Message
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_Message))
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_Preview = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Send_Via_Outlook = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Signature = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.container_Content = New DevComponents.DotNetBar.ItemContainer
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.btn_Content_Manage = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Create_Send = New DevComponents.DotNetBar.ButtonItem
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.expPanBcc = New DevComponents.DotNetBar.ExpandablePanel
        Me.Bcc = New System.Windows.Forms.TextBox
        Me.expPanCc = New DevComponents.DotNetBar.ExpandablePanel
        Me.CC = New System.Windows.Forms.TextBox
        Me.chkJournal_Me = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Email = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Subject = New System.Windows.Forms.TextBox
        Me.txt_Journal = New System.Windows.Forms.TextBox
        Me.Text_Message = New System.Windows.Forms.TextBox
        Me.Bar3 = New DevComponents.DotNetBar.Bar
        Me.btn_CopyHTML_Text = New DevComponents.DotNetBar.ButtonItem
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.btn_DateTimeStamp = New DevComponents.DotNetBar.ButtonItem
        Me.chkIncludeMessage = New System.Windows.Forms.CheckBox
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.editor = New Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.tab_Journal_Entry = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.Splitter1 = New System.Windows.Forms.Splitter
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.expPanBcc.SuspendLayout()
        Me.expPanCc.SuspendLayout()
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Images = Me.ImageList1
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Preview, Me.rbtn_Send_Via_Outlook, Me.btn_Signature, Me.btn_Create_Send, Me.btnCancel})
        Me.Bar1.Location = New System.Drawing.Point(0, 448)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(666, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 34
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btn_Preview
        '
        Me.btn_Preview.BeginGroup = True
        Me.btn_Preview.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Preview.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btn_Preview.HoverImage = CType(resources.GetObject("btn_Preview.HoverImage"), System.Drawing.Image)
        Me.btn_Preview.Image = CType(resources.GetObject("btn_Preview.Image"), System.Drawing.Image)
        Me.btn_Preview.Name = "btn_Preview"
        Me.SuperTooltip1.SetSuperTooltip(Me.btn_Preview, New DevComponents.DotNetBar.SuperTooltipInfo("Preview", "", "Before you send your message to your recipients, send a preview to yourself to s" & _
                    "ee what it will look like when others receive it. This way, you can adjust it if" & _
                    " necessary. ", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        '
        'rbtn_Send_Via_Outlook
        '
        Me.rbtn_Send_Via_Outlook.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.rbtn_Send_Via_Outlook.HoverImage = CType(resources.GetObject("rbtn_Send_Via_Outlook.HoverImage"), System.Drawing.Image)
        Me.rbtn_Send_Via_Outlook.Image = CType(resources.GetObject("rbtn_Send_Via_Outlook.Image"), System.Drawing.Image)
        Me.rbtn_Send_Via_Outlook.Name = "rbtn_Send_Via_Outlook"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Send_Via_Outlook, New DevComponents.DotNetBar.SuperTooltipInfo("Outlook", "", "If you prefer, you can put the contents of this message into Outlook for final d" & _
                    "ispatch to recipients. ", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.rbtn_Send_Via_Outlook.Tooltip = "Display this message in Outlook email"
        '
        'btn_Signature
        '
        Me.btn_Signature.BeginGroup = True
        Me.btn_Signature.HoverImage = CType(resources.GetObject("btn_Signature.HoverImage"), System.Drawing.Image)
        Me.btn_Signature.Image = CType(resources.GetObject("btn_Signature.Image"), System.Drawing.Image)
        Me.btn_Signature.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_Signature.Name = "btn_Signature"
        Me.btn_Signature.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.Unfold
        Me.btn_Signature.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.SuperTooltip1.SetSuperTooltip(Me.btn_Signature, New DevComponents.DotNetBar.SuperTooltipInfo("Signatures", "", "You can create 'signatures' to easily insert into your email. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beyond variations of your signature you may wish to store messages th" & _
                    "at you frequently send - an order confirmation, meeting follow up, inquiry respo" & _
                    "nse, etc.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.btn_Signature.Text = "Content"
        Me.btn_Signature.Tooltip = "Insert or manage content..."
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ItemContainer1.BackgroundStyle.PaddingBottom = 3
        Me.ItemContainer1.BackgroundStyle.PaddingLeft = 3
        Me.ItemContainer1.BackgroundStyle.PaddingRight = 3
        Me.ItemContainer1.BackgroundStyle.PaddingTop = 8
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.container_Content, Me.ItemContainer2})
        '
        'container_Content
        '
        Me.container_Content.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.container_Content.BackgroundStyle.BackColor2 = System.Drawing.Color.White
        Me.container_Content.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.container_Content.MinimumSize = New System.Drawing.Size(150, 18)
        Me.container_Content.Name = "container_Content"
        Me.container_Content.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1})
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ButtonItem1"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.ItemContainer2.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Content_Manage})
        '
        'btn_Content_Manage
        '
        Me.btn_Content_Manage.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Content_Manage.Image = CType(resources.GetObject("btn_Content_Manage.Image"), System.Drawing.Image)
        Me.btn_Content_Manage.Name = "btn_Content_Manage"
        Me.btn_Content_Manage.Text = "Content Manager"
        '
        'btn_Create_Send
        '
        Me.btn_Create_Send.BeginGroup = True
        Me.btn_Create_Send.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Create_Send.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btn_Create_Send.HoverImage = CType(resources.GetObject("btn_Create_Send.HoverImage"), System.Drawing.Image)
        Me.btn_Create_Send.Image = CType(resources.GetObject("btn_Create_Send.Image"), System.Drawing.Image)
        Me.btn_Create_Send.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_Create_Send.Name = "btn_Create_Send"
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
        'expPanBcc
        '
        Me.expPanBcc.CanvasColor = System.Drawing.SystemColors.Control
        Me.expPanBcc.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.expPanBcc.Controls.Add(Me.Bcc)
        Me.expPanBcc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.expPanBcc.ExpandButtonVisible = False
        Me.expPanBcc.Location = New System.Drawing.Point(4, 58)
        Me.expPanBcc.Name = "expPanBcc"
        Me.expPanBcc.Size = New System.Drawing.Size(229, 52)
        Me.expPanBcc.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.expPanBcc.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.expPanBcc.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.expPanBcc.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.expPanBcc.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.expPanBcc.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.expPanBcc.Style.GradientAngle = 90
        Me.expPanBcc.TabIndex = 10
        Me.expPanBcc.TitleHeight = 18
        Me.expPanBcc.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.expPanBcc.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.expPanBcc.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.expPanBcc.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.expPanBcc.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.expPanBcc.TitleStyle.GradientAngle = 90
        Me.expPanBcc.TitleText = "Bcc:"
        '
        'Bcc
        '
        Me.Bcc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Bcc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bcc.Location = New System.Drawing.Point(0, 18)
        Me.Bcc.Multiline = True
        Me.Bcc.Name = "Bcc"
        Me.Bcc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bcc.Size = New System.Drawing.Size(229, 34)
        Me.Bcc.TabIndex = 0
        Me.Bcc.Text = ""
        '
        'expPanCc
        '
        Me.expPanCc.CanvasColor = System.Drawing.SystemColors.Control
        Me.expPanCc.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.expPanCc.Controls.Add(Me.CC)
        Me.expPanCc.Dock = System.Windows.Forms.DockStyle.Top
        Me.expPanCc.Location = New System.Drawing.Point(4, 4)
        Me.expPanCc.Name = "expPanCc"
        Me.expPanCc.Size = New System.Drawing.Size(229, 48)
        Me.expPanCc.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.expPanCc.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.expPanCc.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.expPanCc.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.expPanCc.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.expPanCc.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.expPanCc.Style.GradientAngle = 90
        Me.expPanCc.TabIndex = 9
        Me.expPanCc.TitleHeight = 18
        Me.expPanCc.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.expPanCc.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.expPanCc.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.expPanCc.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.expPanCc.TitleStyle.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.expPanCc.TitleStyle.GradientAngle = 90
        Me.expPanCc.TitleText = "Cc:"
        '
        'CC
        '
        Me.CC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CC.Location = New System.Drawing.Point(0, 18)
        Me.CC.Multiline = True
        Me.CC.Name = "CC"
        Me.CC.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CC.Size = New System.Drawing.Size(229, 30)
        Me.CC.TabIndex = 0
        Me.CC.Text = ""
        '
        'chkJournal_Me
        '
        Me.chkJournal_Me.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkJournal_Me.Checked = True
        Me.chkJournal_Me.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJournal_Me.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkJournal_Me.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkJournal_Me.Location = New System.Drawing.Point(59, 95)
        Me.chkJournal_Me.Name = "chkJournal_Me"
        Me.chkJournal_Me.Size = New System.Drawing.Size(272, 15)
        Me.chkJournal_Me.TabIndex = 3
        Me.chkJournal_Me.Text = "Create a Journal entry for this message"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(16, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "To"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Email
        '
        Me.Email.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Email.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Email.Location = New System.Drawing.Point(59, 2)
        Me.Email.Multiline = True
        Me.Email.Name = "Email"
        Me.Email.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Email.Size = New System.Drawing.Size(354, 43)
        Me.Email.TabIndex = 0
        Me.Email.Text = ""
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(4, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Subject"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Subject
        '
        Me.Subject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Subject.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subject.Location = New System.Drawing.Point(59, 54)
        Me.Subject.Name = "Subject"
        Me.Subject.Size = New System.Drawing.Size(353, 14)
        Me.Subject.TabIndex = 1
        Me.Subject.Text = ""
        '
        'txt_Journal
        '
        Me.txt_Journal.AcceptsReturn = True
        Me.txt_Journal.AcceptsTab = True
        Me.txt_Journal.AllowDrop = True
        Me.txt_Journal.BackColor = System.Drawing.Color.White
        Me.txt_Journal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Journal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Journal.Location = New System.Drawing.Point(1, 1)
        Me.txt_Journal.Multiline = True
        Me.txt_Journal.Name = "txt_Journal"
        Me.txt_Journal.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_Journal.Size = New System.Drawing.Size(664, 271)
        Me.txt_Journal.TabIndex = 35
        Me.txt_Journal.Text = ""
        '
        'Text_Message
        '
        Me.Text_Message.AcceptsReturn = True
        Me.Text_Message.AcceptsTab = True
        Me.Text_Message.AllowDrop = True
        Me.Text_Message.BackColor = System.Drawing.Color.White
        Me.Text_Message.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text_Message.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Text_Message.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text_Message.Location = New System.Drawing.Point(1, 1)
        Me.Text_Message.Multiline = True
        Me.Text_Message.Name = "Text_Message"
        Me.Text_Message.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text_Message.Size = New System.Drawing.Size(664, 271)
        Me.Text_Message.TabIndex = 36
        Me.Text_Message.Text = ""
        '
        'Bar3
        '
        Me.Bar3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar3.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_CopyHTML_Text})
        Me.Bar3.Location = New System.Drawing.Point(1, 272)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New System.Drawing.Size(664, 25)
        Me.Bar3.Stretch = True
        Me.Bar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar3.TabIndex = 37
        Me.Bar3.TabStop = False
        Me.Bar3.Text = "Bar3"
        '
        'btn_CopyHTML_Text
        '
        Me.btn_CopyHTML_Text.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_CopyHTML_Text.Image = CType(resources.GetObject("btn_CopyHTML_Text.Image"), System.Drawing.Image)
        Me.btn_CopyHTML_Text.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_CopyHTML_Text.Name = "btn_CopyHTML_Text"
        Me.btn_CopyHTML_Text.Text = "Copy text from message"
        '
        'Bar2
        '
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar2.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_DateTimeStamp})
        Me.Bar2.Location = New System.Drawing.Point(1, 272)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(664, 25)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar2.TabIndex = 36
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar2"
        '
        'btn_DateTimeStamp
        '
        Me.btn_DateTimeStamp.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_DateTimeStamp.Image = CType(resources.GetObject("btn_DateTimeStamp.Image"), System.Drawing.Image)
        Me.btn_DateTimeStamp.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_DateTimeStamp.Name = "btn_DateTimeStamp"
        Me.SuperTooltip1.SetSuperTooltip(Me.btn_DateTimeStamp, New DevComponents.DotNetBar.SuperTooltipInfo("Date Time Stamp", "See User's Guide for more information on Timestamps.", "Including date and time stamp information in your Journal doesn't just help you rem" & _
                    "ember information when reading the Journal. Desktop Sales Manager uses timestamps" & _
                    " in appointments and milestones.", CType(resources.GetObject("resource"), System.Drawing.Image), CType(resources.GetObject("resource1"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.btn_DateTimeStamp.Text = "Date Time Stamp"
        '
        'chkIncludeMessage
        '
        Me.chkIncludeMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkIncludeMessage.BackColor = System.Drawing.Color.Transparent
        Me.chkIncludeMessage.Checked = True
        Me.chkIncludeMessage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkIncludeMessage.Location = New System.Drawing.Point(59, 74)
        Me.chkIncludeMessage.Name = "chkIncludeMessage"
        Me.chkIncludeMessage.Size = New System.Drawing.Size(260, 19)
        Me.chkIncludeMessage.TabIndex = 2
        Me.chkIncludeMessage.Text = "Include this message in the Journal"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "html"
        Me.OpenFileDialog1.Filter = "HTML Messages (*.html)|*.html"
        Me.OpenFileDialog1.Title = "D e l e t e  M e s s a g e . . ."
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.ColorScheme.TabBackground = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TabControl1.ColorScheme.TabBackground2 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemBackground = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemBackground2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemBorder = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemBorderDark = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemBorderLight = System.Drawing.Color.Transparent
        Me.TabControl1.ColorScheme.TabItemHotBackground = System.Drawing.Color.WhiteSmoke
        Me.TabControl1.ColorScheme.TabItemHotBackground2 = System.Drawing.Color.LightCyan
        Me.TabControl1.ColorScheme.TabItemHotBorder = System.Drawing.Color.DarkSlateGray
        Me.TabControl1.ColorScheme.TabItemHotBorderDark = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemHotBorderLight = System.Drawing.Color.DarkOrange
        Me.TabControl1.ColorScheme.TabItemHotText = System.Drawing.Color.MidnightBlue
        Me.TabControl1.ColorScheme.TabItemSelectedBackground = System.Drawing.Color.Moccasin
        Me.TabControl1.ColorScheme.TabItemSelectedBackground2 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemSelectedBorder = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemSelectedBorderDark = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemSelectedBorderLight = System.Drawing.Color.Empty
        Me.TabControl1.ColorScheme.TabItemSelectedText = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControl1.ColorScheme.TabItemSeparator = System.Drawing.Color.Gray
        Me.TabControl1.ColorScheme.TabItemSeparatorShade = System.Drawing.Color.DimGray
        Me.TabControl1.ColorScheme.TabItemText = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TabControl1.ColorScheme.TabPanelBackground = System.Drawing.Color.Gainsboro
        Me.TabControl1.ColorScheme.TabPanelBackground2 = System.Drawing.Color.DarkGray
        Me.TabControl1.ColorScheme.TabPanelBorder = System.Drawing.Color.Transparent
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 124)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(666, 324)
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.VS2005Dock
        Me.TabControl1.TabIndex = 41
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem6)
        Me.TabControl1.Tabs.Add(Me.TabItem7)
        Me.TabControl1.Tabs.Add(Me.tab_Journal_Entry)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.editor)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.DockPadding.All = 1
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Size = New System.Drawing.Size(666, 298)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.DarkGray
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem6
        '
        'editor
        '
        Me.editor.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.editor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.editor.EnableVisualStyles = True
        Me.editor.InnerText = Nothing
        Me.editor.Location = New System.Drawing.Point(1, 1)
        Me.editor.Name = "editor"
        Me.editor.Size = New System.Drawing.Size(664, 296)
        Me.editor.TabIndex = 0
        Me.editor.ToolbarDock = System.Windows.Forms.DockStyle.Top
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel1
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Message"
        Me.TabItem6.Tooltip = "Compose an email message using colors, fonts, etc."
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.txt_Journal)
        Me.TabControlPanel3.Controls.Add(Me.Bar2)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.DockPadding.All = 1
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Size = New System.Drawing.Size(666, 298)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.DarkGray
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.tab_Journal_Entry
        '
        'tab_Journal_Entry
        '
        Me.tab_Journal_Entry.AttachedControl = Me.TabControlPanel3
        Me.tab_Journal_Entry.Name = "tab_Journal_Entry"
        Me.tab_Journal_Entry.Text = "Journal Entry"
        Me.tab_Journal_Entry.Tooltip = "Compose the Journal message you would like to include in sales items that are lin" & _
            "ked to this message"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.Text_Message)
        Me.TabControlPanel2.Controls.Add(Me.Bar3)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.DockPadding.All = 1
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Size = New System.Drawing.Size(666, 298)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.DarkGray
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.Transparent
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem7
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel2
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Text Message (Optional)"
        Me.TabItem7.Tooltip = "Compose a text-only version of your message for recipients who can only read text" & _
            " messages"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.SuperTooltip1.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Controls.Add(Me.Splitter3)
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.DockPadding.All = 2
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(666, 118)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 42
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.expPanBcc)
        Me.PanelEx2.Controls.Add(Me.Splitter2)
        Me.PanelEx2.Controls.Add(Me.expPanCc)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.DockPadding.All = 4
        Me.PanelEx2.Location = New System.Drawing.Point(427, 2)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(237, 114)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 11
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(4, 52)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(229, 6)
        Me.Splitter2.TabIndex = 11
        Me.Splitter2.TabStop = False
        '
        'Splitter3
        '
        Me.Splitter3.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Splitter3.Location = New System.Drawing.Point(421, 2)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(6, 114)
        Me.Splitter3.TabIndex = 13
        Me.Splitter3.TabStop = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.Label2)
        Me.PanelEx3.Controls.Add(Me.Label1)
        Me.PanelEx3.Controls.Add(Me.chkJournal_Me)
        Me.PanelEx3.Controls.Add(Me.chkIncludeMessage)
        Me.PanelEx3.Controls.Add(Me.Email)
        Me.PanelEx3.Controls.Add(Me.Subject)
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx3.Location = New System.Drawing.Point(2, 2)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(419, 114)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 12
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 118)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(666, 6)
        Me.Splitter1.TabIndex = 43
        Me.Splitter1.TabStop = False
        '
        'form_Message
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(666, 480)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_Message"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "M e s s a g e"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.expPanBcc.ResumeLayout(False)
        Me.expPanCc.ResumeLayout(False)
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Subject As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Email As System.Windows.Forms.TextBox
    Friend WithEvents CC As System.Windows.Forms.TextBox
    Friend WithEvents Bcc As System.Windows.Forms.TextBox
    Friend WithEvents btn_Create_Send As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents btn_DateTimeStamp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar3 As DevComponents.DotNetBar.Bar
    Friend WithEvents btn_CopyHTML_Text As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents btn_Preview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rbtn_Send_Via_Outlook As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkIncludeMessage As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Private WithEvents txt_Journal As System.Windows.Forms.TextBox
    Friend WithEvents editor As Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
    Friend WithEvents btn_Signature As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Text_Message As System.Windows.Forms.TextBox
    Friend WithEvents chkJournal_Me As System.Windows.Forms.CheckBox
    Friend WithEvents expPanCc As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents expPanBcc As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents tab_Journal_Entry As DevComponents.DotNetBar.TabItem
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btn_Content_Manage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents container_Content As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem


End Class
