Partial Class formImport
  Inherits formMDIMaster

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

  Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
  Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btnContinue As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents dgContacts As System.Windows.Forms.DataGrid
  Friend WithEvents styleDefault As System.Windows.Forms.DataGridTableStyle
  Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents ListLabels As System.Windows.Forms.ListView
  Friend WithEvents colNumber As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
  Friend WithEvents Column As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
  Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
  Friend WithEvents btn_Reset_All As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btn_Reset_Selected As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btn_Sapce As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btn_Comma As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btn_Newline As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents txtConstant As DevComponents.DotNetBar.TextBoxItem
  Friend WithEvents btn_Add_Constant As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
  Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents listColumns As System.Windows.Forms.ListView
  Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents chk_First_Row_Has_Col_Names As System.Windows.Forms.CheckBox
  Friend WithEvents ExpandableSplitter2 As DevComponents.DotNetBar.ExpandableSplitter
  Friend WithEvents Timer1 As System.Windows.Forms.Timer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formImport))
    Me.Bar1 = New DevComponents.DotNetBar.Bar
    Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
    Me.btnContinue = New DevComponents.DotNetBar.ButtonItem
    Me.dgContacts = New System.Windows.Forms.DataGrid
    Me.styleDefault = New System.Windows.Forms.DataGridTableStyle
    Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
    Me.ListLabels = New System.Windows.Forms.ListView
    Me.colNumber = New System.Windows.Forms.ColumnHeader
    Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
    Me.Column = New System.Windows.Forms.ColumnHeader
    Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
    Me.Bar2 = New DevComponents.DotNetBar.Bar
    Me.btn_Reset_All = New DevComponents.DotNetBar.ButtonItem
    Me.btn_Reset_Selected = New DevComponents.DotNetBar.ButtonItem
    Me.btn_Sapce = New DevComponents.DotNetBar.ButtonItem
    Me.btn_Comma = New DevComponents.DotNetBar.ButtonItem
    Me.btn_Newline = New DevComponents.DotNetBar.ButtonItem
    Me.txtConstant = New DevComponents.DotNetBar.TextBoxItem
    Me.btn_Add_Constant = New DevComponents.DotNetBar.ButtonItem
    Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter
    Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
    Me.listColumns = New System.Windows.Forms.ListView
    Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
    Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.chk_First_Row_Has_Col_Names = New System.Windows.Forms.CheckBox
    Me.ExpandableSplitter2 = New DevComponents.DotNetBar.ExpandableSplitter
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dgContacts, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelEx2.SuspendLayout()
    CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelEx3.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'Bar1
    '
    Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
    Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnContinue, Me.btnCancel})
    Me.Bar1.Location = New System.Drawing.Point(0, 528)
    Me.Bar1.Name = "Bar1"
    Me.Bar1.Size = New System.Drawing.Size(782, 41)
    Me.Bar1.Stretch = True
    Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.Bar1.TabIndex = 34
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
    'btnContinue
    '
    Me.btnContinue.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.btnContinue.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
    Me.btnContinue.HoverImage = CType(resources.GetObject("btnContinue.HoverImage"), System.Drawing.Image)
    Me.btnContinue.Image = CType(resources.GetObject("btnContinue.Image"), System.Drawing.Image)
    Me.btnContinue.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
    Me.btnContinue.Name = "btnContinue"
    '
    'dgContacts
    '
    Me.dgContacts.BackgroundColor = System.Drawing.Color.Gainsboro
    Me.dgContacts.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.dgContacts.CaptionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.dgContacts.CaptionText = "Click on the row to be used as an example..."
    Me.dgContacts.DataMember = ""
    Me.dgContacts.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.dgContacts.FlatMode = True
    Me.dgContacts.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
    Me.dgContacts.HeaderForeColor = System.Drawing.SystemColors.ControlText
    Me.dgContacts.Location = New System.Drawing.Point(0, 413)
    Me.dgContacts.Name = "dgContacts"
    Me.dgContacts.PreferredColumnWidth = 10
    Me.dgContacts.ReadOnly = True
    Me.dgContacts.RowHeadersVisible = False
    Me.dgContacts.Size = New System.Drawing.Size(782, 115)
    Me.dgContacts.TabIndex = 35
    Me.dgContacts.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.styleDefault})
    '
    'styleDefault
    '
    Me.styleDefault.AllowSorting = False
    Me.styleDefault.AlternatingBackColor = System.Drawing.Color.Gainsboro
    Me.styleDefault.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.styleDefault.DataGrid = Me.dgContacts
    Me.styleDefault.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.styleDefault.HeaderBackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(218, Byte), Integer))
    Me.styleDefault.HeaderForeColor = System.Drawing.SystemColors.ControlText
    Me.styleDefault.MappingName = ""
    Me.styleDefault.PreferredColumnWidth = 100
    Me.styleDefault.ReadOnly = True
    '
    'PanelEx2
    '
    Me.PanelEx2.AntiAlias = True
    Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx2.Controls.Add(Me.ListLabels)
    Me.PanelEx2.Controls.Add(Me.Bar2)
    Me.PanelEx2.Controls.Add(Me.ExpandableSplitter1)
    Me.PanelEx2.Controls.Add(Me.PanelEx3)
    Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
    Me.PanelEx2.Name = "PanelEx2"
    Me.PanelEx2.Size = New System.Drawing.Size(782, 406)
    Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx2.Style.GradientAngle = 90
    Me.PanelEx2.TabIndex = 36
    Me.PanelEx2.Text = "PanelEx2"
    '
    'ListLabels
    '
    Me.ListLabels.AllowDrop = True
    Me.ListLabels.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.ListLabels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNumber, Me.ColumnHeader1, Me.Column, Me.ColumnHeader4})
    Me.ListLabels.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ListLabels.ForeColor = System.Drawing.SystemColors.WindowText
    Me.ListLabels.FullRowSelect = True
    Me.ListLabels.GridLines = True
    Me.ListLabels.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
    Me.ListLabels.Location = New System.Drawing.Point(185, 38)
    Me.ListLabels.MultiSelect = False
    Me.ListLabels.Name = "ListLabels"
    Me.ListLabels.Size = New System.Drawing.Size(597, 368)
    Me.ListLabels.TabIndex = 1
    Me.ListLabels.View = System.Windows.Forms.View.Details
    '
    'colNumber
    '
    Me.colNumber.Text = ""
    Me.colNumber.Width = 28
    '
    'ColumnHeader1
    '
    Me.ColumnHeader1.Text = "Template Field"
    Me.ColumnHeader1.Width = 121
    '
    'Column
    '
    Me.Column.Text = "Columns To Be Imported..."
    Me.Column.Width = 276
    '
    'ColumnHeader4
    '
    Me.ColumnHeader4.Text = "Example"
    Me.ColumnHeader4.Width = 170
    '
    'Bar2
    '
    Me.Bar2.AccessibleDescription = "DotNetBar Bar (Bar2)"
    Me.Bar2.AccessibleName = "DotNetBar Bar"
    Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
    Me.Bar2.BackColor = System.Drawing.Color.Gainsboro
    Me.Bar2.BackgroundImageAlpha = CType(255, Byte)
    Me.Bar2.CanDockBottom = False
    Me.Bar2.CanDockTop = False
    Me.Bar2.Dock = System.Windows.Forms.DockStyle.Top
    Me.Bar2.DockSide = DevComponents.DotNetBar.eDockSide.Document
    Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Reset_All, Me.btn_Reset_Selected, Me.btn_Sapce, Me.btn_Comma, Me.btn_Newline, Me.txtConstant, Me.btn_Add_Constant})
    Me.Bar2.Location = New System.Drawing.Point(185, 0)
    Me.Bar2.MenuBar = True
    Me.Bar2.Name = "Bar2"
    Me.Bar2.SaveLayoutChanges = False
    Me.Bar2.Size = New System.Drawing.Size(597, 38)
    Me.Bar2.Stretch = True
    Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.Bar2.TabIndex = 3
    Me.Bar2.TabStop = False
    Me.Bar2.Text = "Bar2"
    '
    'btn_Reset_All
    '
    Me.btn_Reset_All.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.btn_Reset_All.Image = CType(resources.GetObject("btn_Reset_All.Image"), System.Drawing.Image)
    Me.btn_Reset_All.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
    Me.btn_Reset_All.Name = "btn_Reset_All"
    Me.btn_Reset_All.Text = "Reset All"
    '
    'btn_Reset_Selected
    '
    Me.btn_Reset_Selected.BeginGroup = True
    Me.btn_Reset_Selected.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.btn_Reset_Selected.Image = CType(resources.GetObject("btn_Reset_Selected.Image"), System.Drawing.Image)
    Me.btn_Reset_Selected.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
    Me.btn_Reset_Selected.Name = "btn_Reset_Selected"
    Me.btn_Reset_Selected.Text = "Reset Selected"
    '
    'btn_Sapce
    '
    Me.btn_Sapce.BeginGroup = True
    Me.btn_Sapce.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.btn_Sapce.Image = CType(resources.GetObject("btn_Sapce.Image"), System.Drawing.Image)
    Me.btn_Sapce.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
    Me.btn_Sapce.Name = "btn_Sapce"
    Me.btn_Sapce.Text = "Add Space"
    '
    'btn_Comma
    '
    Me.btn_Comma.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.btn_Comma.Image = CType(resources.GetObject("btn_Comma.Image"), System.Drawing.Image)
    Me.btn_Comma.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
    Me.btn_Comma.Name = "btn_Comma"
    Me.btn_Comma.Text = "Add Comma"
    '
    'btn_Newline
    '
    Me.btn_Newline.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.btn_Newline.Image = CType(resources.GetObject("btn_Newline.Image"), System.Drawing.Image)
    Me.btn_Newline.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
    Me.btn_Newline.Name = "btn_Newline"
    Me.btn_Newline.Text = "Add NewLine"
    '
    'txtConstant
    '
    Me.txtConstant.AlwaysShowCaption = False
    Me.txtConstant.ControlText = ""
    Me.txtConstant.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
    Me.txtConstant.Name = "txtConstant"
    Me.txtConstant.RecentlyUsed = False
    Me.txtConstant.SelectedText = ""
    Me.txtConstant.SelectionLength = 0
    Me.txtConstant.SelectionStart = 0
    Me.txtConstant.TextBoxWidth = 125
    '
    'btn_Add_Constant
    '
    Me.btn_Add_Constant.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.btn_Add_Constant.Image = CType(resources.GetObject("btn_Add_Constant.Image"), System.Drawing.Image)
    Me.btn_Add_Constant.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
    Me.btn_Add_Constant.Name = "btn_Add_Constant"
    Me.btn_Add_Constant.Text = "Add Constant"
    '
    'ExpandableSplitter1
    '
    Me.ExpandableSplitter1.BackColor = System.Drawing.SystemColors.ControlLight
    Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.Empty
    Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
    Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
    Me.ExpandableSplitter1.Expandable = False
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
    Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBackground2
    Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
    Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
    Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
    Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
    Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
    Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBackground
    Me.ExpandableSplitter1.Location = New System.Drawing.Point(178, 0)
    Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
    Me.ExpandableSplitter1.Size = New System.Drawing.Size(7, 406)
    Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2000
    Me.ExpandableSplitter1.TabIndex = 4
    Me.ExpandableSplitter1.TabStop = False
    '
    'PanelEx3
    '
    Me.PanelEx3.AntiAlias = True
    Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx3.Controls.Add(Me.listColumns)
    Me.PanelEx3.Controls.Add(Me.Panel1)
    Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Left
    Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
    Me.PanelEx3.Name = "PanelEx3"
    Me.PanelEx3.Size = New System.Drawing.Size(178, 406)
    Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.Gainsboro
    Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx3.Style.GradientAngle = 90
    Me.PanelEx3.TabIndex = 0
    '
    'listColumns
    '
    Me.listColumns.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.listColumns.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
    Me.listColumns.Dock = System.Windows.Forms.DockStyle.Fill
    Me.listColumns.FullRowSelect = True
    Me.listColumns.GridLines = True
    Me.listColumns.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
    Me.listColumns.HoverSelection = True
    Me.listColumns.Location = New System.Drawing.Point(0, 38)
    Me.listColumns.MultiSelect = False
    Me.listColumns.Name = "listColumns"
    Me.listColumns.Size = New System.Drawing.Size(178, 368)
    Me.listColumns.TabIndex = 1
    Me.listColumns.View = System.Windows.Forms.View.Details
    '
    'ColumnHeader2
    '
    Me.ColumnHeader2.Text = ""
    Me.ColumnHeader2.Width = 31
    '
    'ColumnHeader3
    '
    Me.ColumnHeader3.Text = "Column"
    Me.ColumnHeader3.Width = 167
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.chk_First_Row_Has_Col_Names)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel1.Location = New System.Drawing.Point(0, 0)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(178, 38)
    Me.Panel1.TabIndex = 1
    '
    'chk_First_Row_Has_Col_Names
    '
    Me.chk_First_Row_Has_Col_Names.Location = New System.Drawing.Point(5, 7)
    Me.chk_First_Row_Has_Col_Names.Name = "chk_First_Row_Has_Col_Names"
    Me.chk_First_Row_Has_Col_Names.Size = New System.Drawing.Size(169, 13)
    Me.chk_First_Row_Has_Col_Names.TabIndex = 0
    Me.chk_First_Row_Has_Col_Names.Text = "First row has column names"
    '
    'ExpandableSplitter2
    '
    Me.ExpandableSplitter2.BackColor = System.Drawing.SystemColors.ControlLight
    Me.ExpandableSplitter2.BackColor2 = System.Drawing.Color.Empty
    Me.ExpandableSplitter2.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
    Me.ExpandableSplitter2.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
    Me.ExpandableSplitter2.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.ExpandableSplitter2.Expandable = False
    Me.ExpandableSplitter2.ExpandableControl = Me.dgContacts
    Me.ExpandableSplitter2.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
    Me.ExpandableSplitter2.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.ExpandableSplitter2.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
    Me.ExpandableSplitter2.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
    Me.ExpandableSplitter2.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
    Me.ExpandableSplitter2.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
    Me.ExpandableSplitter2.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.ExpandableSplitter2.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBackground
    Me.ExpandableSplitter2.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer))
    Me.ExpandableSplitter2.HotBackColor2 = System.Drawing.Color.Empty
    Me.ExpandableSplitter2.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.None
    Me.ExpandableSplitter2.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemCheckedBackground2
    Me.ExpandableSplitter2.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(226, Byte), Integer))
    Me.ExpandableSplitter2.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.ExpandableSplitter2.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
    Me.ExpandableSplitter2.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
    Me.ExpandableSplitter2.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(111, Byte), Integer))
    Me.ExpandableSplitter2.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
    Me.ExpandableSplitter2.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(249, Byte), Integer))
    Me.ExpandableSplitter2.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBackground
    Me.ExpandableSplitter2.Location = New System.Drawing.Point(0, 406)
    Me.ExpandableSplitter2.Name = "ExpandableSplitter2"
    Me.ExpandableSplitter2.Size = New System.Drawing.Size(782, 7)
    Me.ExpandableSplitter2.Style = DevComponents.DotNetBar.eSplitterStyle.Office2000
    Me.ExpandableSplitter2.TabIndex = 37
    Me.ExpandableSplitter2.TabStop = False
    '
    'formImport
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(782, 569)
    Me.Controls.Add(Me.PanelEx2)
    Me.Controls.Add(Me.ExpandableSplitter2)
    Me.Controls.Add(Me.dgContacts)
    Me.Controls.Add(Me.Bar1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "formImport"
    Me.Text = "I m p o r t"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dgContacts, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelEx2.ResumeLayout(False)
    CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelEx3.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
