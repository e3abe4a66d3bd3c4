Partial Class form_Content_Manager
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btn_Create_Send As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents editor As Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents list_Content As System.Windows.Forms.ListBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btn_Content_Update As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_Content_Remove As DevComponents.DotNetBar.ButtonX
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_Content_Manager))
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btn_Create_Send = New DevComponents.DotNetBar.ButtonItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.list_Content = New System.Windows.Forms.ListBox
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Name = New System.Windows.Forms.TextBox
        Me.btn_Content_Update = New DevComponents.DotNetBar.ButtonX
        Me.btn_Content_Remove = New DevComponents.DotNetBar.ButtonX
        Me.editor = New Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Create_Send})
        Me.Bar1.Location = New System.Drawing.Point(0, 419)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(592, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 35
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelEx2)
        Me.Panel1.Controls.Add(Me.PanelEx1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.DockPadding.All = 5
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(592, 80)
        Me.Panel1.TabIndex = 36
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.list_Content)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.DockPadding.All = 8
        Me.PanelEx2.Location = New System.Drawing.Point(5, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(388, 70)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'list_Content
        '
        Me.list_Content.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.list_Content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.list_Content.Location = New System.Drawing.Point(8, 8)
        Me.list_Content.MultiColumn = True
        Me.list_Content.Name = "list_Content"
        Me.list_Content.Size = New System.Drawing.Size(372, 52)
        Me.list_Content.TabIndex = 0
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.txt_Name)
        Me.PanelEx1.Controls.Add(Me.btn_Content_Update)
        Me.PanelEx1.Controls.Add(Me.btn_Content_Remove)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx1.DockPadding.Left = 60
        Me.PanelEx1.DockPadding.Right = 8
        Me.PanelEx1.DockPadding.Top = 12
        Me.PanelEx1.Location = New System.Drawing.Point(393, 5)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(194, 70)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Name"
        '
        'txt_Name
        '
        Me.txt_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Name.Dock = System.Windows.Forms.DockStyle.Top
        Me.txt_Name.Location = New System.Drawing.Point(60, 12)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(126, 13)
        Me.txt_Name.TabIndex = 4
        Me.txt_Name.Text = ""
        '
        'btn_Content_Update
        '
        Me.btn_Content_Update.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btn_Content_Update.Location = New System.Drawing.Point(71, 35)
        Me.btn_Content_Update.Name = "btn_Content_Update"
        Me.btn_Content_Update.Size = New System.Drawing.Size(115, 25)
        Me.btn_Content_Update.TabIndex = 1
        Me.btn_Content_Update.Text = "Add or Update"
        '
        'btn_Content_Remove
        '
        Me.btn_Content_Remove.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btn_Content_Remove.Location = New System.Drawing.Point(11, 35)
        Me.btn_Content_Remove.Name = "btn_Content_Remove"
        Me.btn_Content_Remove.Size = New System.Drawing.Size(57, 25)
        Me.btn_Content_Remove.TabIndex = 2
        Me.btn_Content_Remove.Text = "Remove"
        '
        'editor
        '
        Me.editor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.editor.InnerText = Nothing
        Me.editor.Location = New System.Drawing.Point(0, 80)
        Me.editor.Name = "editor"
        Me.editor.Size = New System.Drawing.Size(592, 339)
        Me.editor.TabIndex = 1
        Me.editor.ToolbarDock = System.Windows.Forms.DockStyle.Top
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.SuperTooltip1.LicenseKey = "YOUR-LICENSE-KEY"
        Me.SuperTooltip1.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        '
        'form_Content_Manager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(592, 451)
        Me.Controls.Add(Me.editor)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Bar1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_Content_Manager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "M e s s a g e  C o n t e n t  M a n a g e r"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
