<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class form_JournalMessage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rib_Header As clsRibbonBox
    Friend WithEvents Subject As System.Windows.Forms.TextBox
    Friend WithEvents Journal As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Email As System.Windows.Forms.TextBox
    Friend WithEvents CC As System.Windows.Forms.TextBox
    Friend WithEvents Bcc As System.Windows.Forms.TextBox
    Friend WithEvents btn_Create_Send As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents rib_Message As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents rib_HTML As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents btn_DateTimeStamp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Message As System.Windows.Forms.TextBox
    Friend WithEvents btn_CopyHTML_Journal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar3 As DevComponents.DotNetBar.Bar
    Friend WithEvents btn_CopyHTML_Text As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar4 As DevComponents.DotNetBar.Bar
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents html As AxrmpHTML.AxHTMLed
    Friend WithEvents rib_Journal As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents cboMessage As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents chkJournal_Me As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Message_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_Message_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_Preview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_JournalMessage))
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btn_Preview = New DevComponents.DotNetBar.ButtonItem
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Create_Send = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Header = New Desktop_Sales_Manager.clsRibbonBox
        Me.chkJournal_Me = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Bcc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CC = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Email = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Subject = New System.Windows.Forms.TextBox
        Me.Journal = New System.Windows.Forms.TextBox
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.html = New AxrmpHTML.AxHTMLed
        Me.Bar4 = New DevComponents.DotNetBar.Bar
        Me.btn_Message_Save = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Message_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.cboMessage = New DevComponents.DotNetBar.ComboBoxItem
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.btn_DateTimeStamp = New DevComponents.DotNetBar.ButtonItem
        Me.btn_CopyHTML_Journal = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.Message = New System.Windows.Forms.TextBox
        Me.Bar3 = New DevComponents.DotNetBar.Bar
        Me.btn_CopyHTML_Text = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Message = New DevComponents.DotNetBar.RibbonTabItem
        Me.rib_HTML = New DevComponents.DotNetBar.RibbonTabItem
        Me.rib_Journal = New DevComponents.DotNetBar.RibbonTabItem
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rib_Header.SuspendLayout()
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        CType(Me.html, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonPanel2.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonPanel3.SuspendLayout()
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Preview, Me.btn_Create_Send, Me.btnCancel})
        Me.Bar1.Location = New System.Drawing.Point(0, 501)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(784, 41)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 34
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btn_Preview
        '
        Me.btn_Preview.BeginGroup = True
        Me.btn_Preview.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Preview.Image = CType(resources.GetObject("btn_Preview.Image"), System.Drawing.Image)
        Me.btn_Preview.Name = "btn_Preview"
        Me.btn_Preview.Text = "Preview"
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
        'rib_Header
        '
        Me.rib_Header.BackColor = System.Drawing.Color.Gainsboro
        Me.rib_Header.Controls.Add(Me.chkJournal_Me)
        Me.rib_Header.Controls.Add(Me.Label4)
        Me.rib_Header.Controls.Add(Me.Bcc)
        Me.rib_Header.Controls.Add(Me.Label3)
        Me.rib_Header.Controls.Add(Me.CC)
        Me.rib_Header.Controls.Add(Me.Label2)
        Me.rib_Header.Controls.Add(Me.Email)
        Me.rib_Header.Controls.Add(Me.Label1)
        Me.rib_Header.Controls.Add(Me.Subject)
        Me.rib_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.rib_Header.Location = New System.Drawing.Point(0, 0)
        Me.rib_Header.Name = "rib_Header"
        Me.rib_Header.Size = New System.Drawing.Size(784, 94)
        Me.rib_Header.TabIndex = 36
        '
        'chkJournal_Me
        '
        Me.chkJournal_Me.Checked = True
        Me.chkJournal_Me.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJournal_Me.Image = CType(resources.GetObject("chkJournal_Me.Image"), System.Drawing.Image)
        Me.chkJournal_Me.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkJournal_Me.Location = New System.Drawing.Point(639, 40)
        Me.chkJournal_Me.Name = "chkJournal_Me"
        Me.chkJournal_Me.Size = New System.Drawing.Size(135, 46)
        Me.chkJournal_Me.TabIndex = 9
        Me.chkJournal_Me.Text = "Journal Entry"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(9, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Bcc"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bcc
        '
        Me.Bcc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bcc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Bcc.Location = New System.Drawing.Point(64, 56)
        Me.Bcc.Name = "Bcc"
        Me.Bcc.Size = New System.Drawing.Size(568, 14)
        Me.Bcc.TabIndex = 2
        Me.Bcc.Text = ""
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(9, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Cc"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CC
        '
        Me.CC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CC.Location = New System.Drawing.Point(64, 39)
        Me.CC.Name = "CC"
        Me.CC.Size = New System.Drawing.Size(568, 14)
        Me.CC.TabIndex = 1
        Me.CC.Text = ""
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(9, 22)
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
        Me.Email.Location = New System.Drawing.Point(64, 22)
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(711, 14)
        Me.Email.TabIndex = 0
        Me.Email.Text = ""
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(9, 74)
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
        Me.Subject.Location = New System.Drawing.Point(64, 74)
        Me.Subject.Name = "Subject"
        Me.Subject.Size = New System.Drawing.Size(568, 14)
        Me.Subject.TabIndex = 3
        Me.Subject.Text = ""
        '
        'Journal
        '
        Me.Journal.AcceptsReturn = True
        Me.Journal.AcceptsTab = True
        Me.Journal.AllowDrop = True
        Me.Journal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Journal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Journal.Location = New System.Drawing.Point(0, 25)
        Me.Journal.Multiline = True
        Me.Journal.Name = "Journal"
        Me.Journal.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Journal.Size = New System.Drawing.Size(784, 476)
        Me.Journal.TabIndex = 35
        Me.Journal.Text = ""
        '
        'RibbonControl1
        '
        Me.RibbonControl1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.RibbonControl1.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rib_Message, Me.rib_HTML, Me.rib_Journal})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Size = New System.Drawing.Size(784, 501)
        Me.RibbonControl1.TabIndex = 37
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.AntiAlias = True
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.html)
        Me.RibbonPanel1.Controls.Add(Me.Bar4)
        Me.RibbonPanel1.Controls.Add(Me.rib_Header)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 24)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Size = New System.Drawing.Size(784, 477)
        '
        '
        '
        Me.RibbonPanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonPanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonPanel1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonPanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonPanel1.Style.GradientAngle = 90
        Me.RibbonPanel1.TabIndex = 1
        '
        'html
        '
        Me.html.ContainingControl = Me
        Me.html.Dock = System.Windows.Forms.DockStyle.Fill
        Me.html.Enabled = True
        Me.html.Location = New System.Drawing.Point(0, 119)
        Me.html.Name = "html"
        Me.html.OcxState = CType(resources.GetObject("html.OcxState"), System.Windows.Forms.AxHost.State)
        Me.html.Size = New System.Drawing.Size(784, 358)
        Me.html.TabIndex = 39
        '
        'Bar4
        '
        Me.Bar4.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar4.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Message_Save, Me.btn_Message_Delete, Me.cboMessage})
        Me.Bar4.Location = New System.Drawing.Point(0, 94)
        Me.Bar4.Name = "Bar4"
        Me.Bar4.Size = New System.Drawing.Size(784, 25)
        Me.Bar4.Stretch = True
        Me.Bar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar4.TabIndex = 38
        Me.Bar4.TabStop = False
        Me.Bar4.Text = "Bar4"
        '
        'btn_Message_Save
        '
        Me.btn_Message_Save.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_Message_Save.Name = "btn_Message_Save"
        Me.btn_Message_Save.Text = "Save"
        Me.btn_Message_Save.Tooltip = "Save the current message"
        '
        'btn_Message_Delete
        '
        Me.btn_Message_Delete.Name = "btn_Message_Delete"
        Me.btn_Message_Delete.Text = "Delete"
        Me.btn_Message_Delete.Tooltip = "Delete a saved message"
        '
        'cboMessage
        '
        Me.cboMessage.ComboWidth = 150
        Me.cboMessage.ItemHeight = 14
        Me.cboMessage.Name = "cboMessage"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.AntiAlias = True
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Controls.Add(Me.Journal)
        Me.RibbonPanel2.Controls.Add(Me.Bar2)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Size = New System.Drawing.Size(784, 501)
        '
        '
        '
        Me.RibbonPanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonPanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonPanel2.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonPanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonPanel2.Style.GradientAngle = 90
        Me.RibbonPanel2.TabIndex = 2
        Me.RibbonPanel2.Visible = False
        '
        'Bar2
        '
        Me.Bar2.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar2.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_DateTimeStamp, Me.btn_CopyHTML_Journal})
        Me.Bar2.Location = New System.Drawing.Point(0, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(784, 25)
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
        Me.btn_DateTimeStamp.Text = "Date Time Stamp"
        '
        'btn_CopyHTML_Journal
        '
        Me.btn_CopyHTML_Journal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_CopyHTML_Journal.Image = CType(resources.GetObject("btn_CopyHTML_Journal.Image"), System.Drawing.Image)
        Me.btn_CopyHTML_Journal.Name = "btn_CopyHTML_Journal"
        Me.btn_CopyHTML_Journal.Text = "Copy text from message"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.AntiAlias = True
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel3.Controls.Add(Me.Message)
        Me.RibbonPanel3.Controls.Add(Me.Bar3)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Size = New System.Drawing.Size(784, 501)
        '
        '
        '
        Me.RibbonPanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RibbonPanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RibbonPanel3.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.RibbonPanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.RibbonPanel3.Style.GradientAngle = 90
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        '
        'Message
        '
        Me.Message.AcceptsReturn = True
        Me.Message.AcceptsTab = True
        Me.Message.AllowDrop = True
        Me.Message.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Message.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Message.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Message.Location = New System.Drawing.Point(0, 25)
        Me.Message.Multiline = True
        Me.Message.Name = "Message"
        Me.Message.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Message.Size = New System.Drawing.Size(784, 476)
        Me.Message.TabIndex = 36
        Me.Message.Text = ""
        '
        'Bar3
        '
        Me.Bar3.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar3.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_CopyHTML_Text})
        Me.Bar3.Location = New System.Drawing.Point(0, 0)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New System.Drawing.Size(784, 25)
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
        'rib_Message
        '
        Me.rib_Message.Checked = True
        Me.rib_Message.Name = "rib_Message"
        Me.rib_Message.Panel = Me.RibbonPanel1
        Me.rib_Message.Text = "Message"
        '
        'rib_HTML
        '
        Me.rib_HTML.Name = "rib_HTML"
        Me.rib_HTML.Panel = Me.RibbonPanel3
        Me.rib_HTML.Text = "Text-Only (Optional)"
        '
        'rib_Journal
        '
        Me.rib_Journal.Name = "rib_Journal"
        Me.rib_Journal.Panel = Me.RibbonPanel2
        Me.rib_Journal.Text = "Journal"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "html"
        Me.OpenFileDialog1.Filter = "HTML Messages (*.html)|*.html"
        Me.OpenFileDialog1.Title = "D e l e t e  M e s s a g e . . ."
        '
        'form_JournalMessage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(784, 542)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_JournalMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "M e s s a g e"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rib_Header.ResumeLayout(False)
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        CType(Me.html, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonPanel2.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonPanel3.ResumeLayout(False)
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
