Partial Class formOpportunity
    Inherits Desktop_Sales_Manager.formMDIMaster

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formOpportunity))
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MultiField16 = New Desktop_Sales_Manager.multiField
        Me.MultiField15 = New Desktop_Sales_Manager.multiField
        Me.MultiField18 = New Desktop_Sales_Manager.multiField
        Me.MultiField17 = New Desktop_Sales_Manager.multiField
        Me.MultiField14 = New Desktop_Sales_Manager.multiField
        Me.MultiField19 = New Desktop_Sales_Manager.multiField
        Me.MultiField13 = New Desktop_Sales_Manager.multiField
        Me.MultiField12 = New Desktop_Sales_Manager.multiField
        Me.CheckedListBox20 = New System.Windows.Forms.CheckedListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MultiField7 = New Desktop_Sales_Manager.multiField
        Me.MultiField2 = New Desktop_Sales_Manager.multiField
        Me.MultiField3 = New Desktop_Sales_Manager.multiField
        Me.MultiField5 = New Desktop_Sales_Manager.multiField
        Me.MultiField4 = New Desktop_Sales_Manager.multiField
        Me.MultiField6 = New Desktop_Sales_Manager.multiField
        Me.MultiField1 = New Desktop_Sales_Manager.multiField
        Me.MultiField9 = New Desktop_Sales_Manager.multiField
        Me.MultiField11 = New Desktop_Sales_Manager.multiField
        Me.MultiField10 = New Desktop_Sales_Manager.multiField
        Me.MultiField8 = New Desktop_Sales_Manager.multiField
        Me.Label1 = New System.Windows.Forms.Label
        Me.tab_Opportunity = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tab_Solution = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tab_Journal = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tab_Journal1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tab_Journal2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tab_Rating = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tab_Sales = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tab_Information = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tab_Select = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.imgBarManager = New System.Windows.Forms.ImageList(Me.components)
        Me.ClsOutlookSelector1 = New Desktop_Sales_Manager.clsOutlookSelector
        Me.monthClosing = New System.Windows.Forms.MonthCalendar
        Me.txtJournal = New System.Windows.Forms.TextBox
        Me.txtJournal2 = New System.Windows.Forms.TextBox
        Me.txtJournal1 = New System.Windows.Forms.TextBox
        Me.cmnuPopUp = New System.Windows.Forms.ContextMenu
        Me.cmnuCut = New System.Windows.Forms.MenuItem
        Me.cmnuCopy = New System.Windows.Forms.MenuItem
        Me.cmnuPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.cmnuEditor = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.cmnuResize = New System.Windows.Forms.MenuItem
        Me.dnbManager = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.barBottomDockSite = New DevComponents.DotNetBar.DockSite
        Me.barLeftDockSite = New DevComponents.DotNetBar.DockSite
        Me.barRightDockSite = New DevComponents.DotNetBar.DockSite
        Me.barTopDockSite = New DevComponents.DotNetBar.DockSite
        Me.Validator = New System.Windows.Forms.ErrorProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel8 = New DevComponents.DotNetBar.RibbonPanel
        Me.meterCompetiveSolution = New Desktop_Sales_Manager.clsMeter
        Me.rib_Sales_Cycle = New Desktop_Sales_Manager.clsRibbonBox
        Me.meterOurSales = New Desktop_Sales_Manager.clsMeter
        Me.meterOurSolution = New Desktop_Sales_Manager.clsMeter
        Me.meterCompetitiveSales = New Desktop_Sales_Manager.clsMeter
        Me.ClsRibbonBox3 = New Desktop_Sales_Manager.clsRibbonBox
        Me.ClsRibbonBox1 = New Desktop_Sales_Manager.clsRibbonBox
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.rib_FY = New Desktop_Sales_Manager.clsRibbonBox
        Me.lblFYQuarter = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblFYMonth = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblFYDay = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.ribSalesAnalysis = New Desktop_Sales_Manager.clsRibbonBox
        Me.lblWeightedRevenue = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblBOD = New System.Windows.Forms.Label
        Me.lblLastModified = New System.Windows.Forms.Label
        Me.lblExpectedDate = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblSalesCycle = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblClosedDate = New System.Windows.Forms.Label
        Me.lblProbability = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.ribBox13 = New Desktop_Sales_Manager.clsRibbonBox
        Me.ribBox12 = New Desktop_Sales_Manager.clsRibbonBox
        Me.pan8_thru_11 = New System.Windows.Forms.Panel
        Me.ribBox1 = New Desktop_Sales_Manager.clsRibbonBox
        Me.ribBox3 = New Desktop_Sales_Manager.clsRibbonBox
        Me.meterRating = New Desktop_Sales_Manager.clsMeter
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btn_DateTimeStamp = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Expanded_Editor = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
        Me.Bar3 = New DevComponents.DotNetBar.Bar
        Me.btn_DateTimeStamp_J2 = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Expanded_Editor_J2 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.btn_DateTimeStamp_J1 = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Expanded_Editor_J1 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel9 = New DevComponents.DotNetBar.RibbonPanel
        Me.rib_Opp = New DevComponents.DotNetBar.RibbonTabItem
        Me.rib_Journal = New DevComponents.DotNetBar.RibbonTabItem
        Me.rib_Group_Journals = New DevComponents.DotNetBar.RibbonTabItemGroup
        Me.rib_Journal1 = New DevComponents.DotNetBar.RibbonTabItem
        Me.rib_Journal2 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem8 = New DevComponents.DotNetBar.RibbonTabItem
        Me.rib_Contacts = New DevComponents.DotNetBar.RibbonTabItem
        Me.btn_Outlook_Action = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.btn_Email_Journal = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Appointment_Journal = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Task_Journal = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.btn_Clipboard_Name_Address = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Clipboard_All = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.cboStatus = New DevComponents.DotNetBar.ComboBoxItem
        Me.Unknown = New DevComponents.Editors.ComboItem
        Me.Engaged = New DevComponents.Editors.ComboItem
        Me.Contract = New DevComponents.Editors.ComboItem
        Me.Won = New DevComponents.Editors.ComboItem
        Me.Lost = New DevComponents.Editors.ComboItem
        Me.Postponed = New DevComponents.Editors.ComboItem
        Me.btnWatched = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Set_Watched = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Set_NotWatched = New DevComponents.DotNetBar.ButtonItem
        Me.NotWatched = New DevComponents.Editors.ComboItem
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel8.SuspendLayout()
        Me.rib_Sales_Cycle.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.rib_FY.SuspendLayout()
        Me.ribSalesAnalysis.SuspendLayout()
        Me.ribBox13.SuspendLayout()
        Me.ribBox12.SuspendLayout()
        Me.pan8_thru_11.SuspendLayout()
        Me.ribBox1.SuspendLayout()
        Me.ribBox3.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonPanel4.SuspendLayout()
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonPanel3.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonPanel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.MultiField16)
        Me.Panel3.Controls.Add(Me.MultiField15)
        Me.Panel3.Controls.Add(Me.MultiField18)
        Me.Panel3.Controls.Add(Me.MultiField17)
        Me.Panel3.Controls.Add(Me.MultiField14)
        Me.Panel3.Controls.Add(Me.MultiField19)
        Me.Panel3.Controls.Add(Me.MultiField13)
        Me.Panel3.Controls.Add(Me.MultiField12)
        Me.Panel3.Location = New System.Drawing.Point(0, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(392, 181)
        Me.Panel3.TabIndex = 1
        '
        'MultiField16
        '
        Me.MultiField16.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField16.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField16.Location = New System.Drawing.Point(0, 88)
        Me.MultiField16.mLabel = ""
        Me.MultiField16.Name = "MultiField16"
        Me.MultiField16.Size = New System.Drawing.Size(372, 22)
        Me.MultiField16.SplitterPosition = 0
        Me.MultiField16.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField16.TabIndex = 4
        Me.MultiField16.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField15
        '
        Me.MultiField15.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField15.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField15.Location = New System.Drawing.Point(0, 66)
        Me.MultiField15.mLabel = ""
        Me.MultiField15.Name = "MultiField15"
        Me.MultiField15.Size = New System.Drawing.Size(372, 22)
        Me.MultiField15.SplitterPosition = 0
        Me.MultiField15.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField15.TabIndex = 3
        Me.MultiField15.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField18
        '
        Me.MultiField18.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField18.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField18.Location = New System.Drawing.Point(0, 132)
        Me.MultiField18.mLabel = ""
        Me.MultiField18.Name = "MultiField18"
        Me.MultiField18.Size = New System.Drawing.Size(372, 22)
        Me.MultiField18.SplitterPosition = 0
        Me.MultiField18.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField18.TabIndex = 6
        Me.MultiField18.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField17
        '
        Me.MultiField17.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField17.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField17.Location = New System.Drawing.Point(0, 110)
        Me.MultiField17.mLabel = ""
        Me.MultiField17.Name = "MultiField17"
        Me.MultiField17.Size = New System.Drawing.Size(372, 22)
        Me.MultiField17.SplitterPosition = 0
        Me.MultiField17.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField17.TabIndex = 5
        Me.MultiField17.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField14
        '
        Me.MultiField14.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField14.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField14.Location = New System.Drawing.Point(0, 44)
        Me.MultiField14.mLabel = ""
        Me.MultiField14.Name = "MultiField14"
        Me.MultiField14.Size = New System.Drawing.Size(372, 22)
        Me.MultiField14.SplitterPosition = 0
        Me.MultiField14.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField14.TabIndex = 2
        Me.MultiField14.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField19
        '
        Me.MultiField19.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField19.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField19.Location = New System.Drawing.Point(0, 154)
        Me.MultiField19.mLabel = ""
        Me.MultiField19.Name = "MultiField19"
        Me.MultiField19.Size = New System.Drawing.Size(372, 22)
        Me.MultiField19.SplitterPosition = 0
        Me.MultiField19.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField19.TabIndex = 7
        Me.MultiField19.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField13
        '
        Me.MultiField13.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField13.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField13.Location = New System.Drawing.Point(0, 22)
        Me.MultiField13.mLabel = ""
        Me.MultiField13.Name = "MultiField13"
        Me.MultiField13.Size = New System.Drawing.Size(372, 22)
        Me.MultiField13.SplitterPosition = 0
        Me.MultiField13.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField13.TabIndex = 1
        Me.MultiField13.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField12
        '
        Me.MultiField12.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField12.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField12.Location = New System.Drawing.Point(0, 0)
        Me.MultiField12.mLabel = ""
        Me.MultiField12.Name = "MultiField12"
        Me.MultiField12.Size = New System.Drawing.Size(372, 22)
        Me.MultiField12.SplitterPosition = 0
        Me.MultiField12.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField12.TabIndex = 0
        Me.MultiField12.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'CheckedListBox20
        '
        Me.CheckedListBox20.BackColor = System.Drawing.SystemColors.Window
        Me.CheckedListBox20.CheckOnClick = True
        Me.CheckedListBox20.ColumnWidth = 175
        Me.CheckedListBox20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckedListBox20.IntegralHeight = False
        Me.CheckedListBox20.Items.AddRange(New Object() {"Price", "Cost of Ownership", "Financing", "Delivery", "Product features", "Service/Support", "Relationship"})
        Me.CheckedListBox20.Location = New System.Drawing.Point(1, 19)
        Me.CheckedListBox20.Name = "CheckedListBox20"
        Me.CheckedListBox20.Size = New System.Drawing.Size(387, 232)
        Me.CheckedListBox20.TabIndex = 0
        Me.CheckedListBox20.ThreeDCheckBoxes = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.MultiField7)
        Me.Panel1.Controls.Add(Me.MultiField2)
        Me.Panel1.Controls.Add(Me.MultiField3)
        Me.Panel1.Controls.Add(Me.MultiField5)
        Me.Panel1.Controls.Add(Me.MultiField4)
        Me.Panel1.Controls.Add(Me.MultiField6)
        Me.Panel1.Controls.Add(Me.MultiField1)
        Me.Panel1.Location = New System.Drawing.Point(0, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(392, 181)
        Me.Panel1.TabIndex = 0
        '
        'MultiField7
        '
        Me.MultiField7.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField7.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField7.Location = New System.Drawing.Point(0, 132)
        Me.MultiField7.mLabel = ""
        Me.MultiField7.Name = "MultiField7"
        Me.MultiField7.Size = New System.Drawing.Size(372, 44)
        Me.MultiField7.SplitterPosition = 0
        Me.MultiField7.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField7.TabIndex = 6
        Me.MultiField7.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField2
        '
        Me.MultiField2.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField2.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField2.Location = New System.Drawing.Point(0, 22)
        Me.MultiField2.mLabel = ""
        Me.MultiField2.Name = "MultiField2"
        Me.MultiField2.Size = New System.Drawing.Size(372, 22)
        Me.MultiField2.SplitterPosition = 0
        Me.MultiField2.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField2.TabIndex = 1
        Me.MultiField2.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField3
        '
        Me.MultiField3.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField3.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField3.Location = New System.Drawing.Point(0, 44)
        Me.MultiField3.mLabel = ""
        Me.MultiField3.Name = "MultiField3"
        Me.MultiField3.Size = New System.Drawing.Size(372, 22)
        Me.MultiField3.SplitterPosition = 0
        Me.MultiField3.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField3.TabIndex = 2
        Me.MultiField3.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField5
        '
        Me.MultiField5.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField5.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField5.Location = New System.Drawing.Point(0, 88)
        Me.MultiField5.mLabel = ""
        Me.MultiField5.Name = "MultiField5"
        Me.MultiField5.Size = New System.Drawing.Size(372, 22)
        Me.MultiField5.SplitterPosition = 0
        Me.MultiField5.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField5.TabIndex = 4
        Me.MultiField5.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField4
        '
        Me.MultiField4.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField4.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField4.Location = New System.Drawing.Point(0, 66)
        Me.MultiField4.mLabel = ""
        Me.MultiField4.Name = "MultiField4"
        Me.MultiField4.Size = New System.Drawing.Size(372, 22)
        Me.MultiField4.SplitterPosition = 0
        Me.MultiField4.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField4.TabIndex = 3
        Me.MultiField4.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField6
        '
        Me.MultiField6.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField6.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField6.Location = New System.Drawing.Point(0, 110)
        Me.MultiField6.mLabel = ""
        Me.MultiField6.Name = "MultiField6"
        Me.MultiField6.Size = New System.Drawing.Size(372, 22)
        Me.MultiField6.SplitterPosition = 0
        Me.MultiField6.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField6.TabIndex = 5
        Me.MultiField6.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField1
        '
        Me.MultiField1.AllowDrop = True
        Me.MultiField1.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField1.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField1.Location = New System.Drawing.Point(0, 0)
        Me.MultiField1.mLabel = ""
        Me.MultiField1.Name = "MultiField1"
        Me.MultiField1.Size = New System.Drawing.Size(372, 22)
        Me.MultiField1.SplitterPosition = 0
        Me.MultiField1.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField1.TabIndex = 0
        Me.MultiField1.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField9
        '
        Me.MultiField9.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField9.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField9.Location = New System.Drawing.Point(0, 22)
        Me.MultiField9.mLabel = ""
        Me.MultiField9.Name = "MultiField9"
        Me.MultiField9.Size = New System.Drawing.Size(372, 22)
        Me.MultiField9.SplitterPosition = 0
        Me.MultiField9.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField9.TabIndex = 1
        Me.MultiField9.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField11
        '
        Me.MultiField11.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField11.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField11.Location = New System.Drawing.Point(0, 66)
        Me.MultiField11.mLabel = ""
        Me.MultiField11.Name = "MultiField11"
        Me.MultiField11.Size = New System.Drawing.Size(372, 22)
        Me.MultiField11.SplitterPosition = 0
        Me.MultiField11.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField11.TabIndex = 3
        Me.MultiField11.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField10
        '
        Me.MultiField10.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField10.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField10.Location = New System.Drawing.Point(0, 44)
        Me.MultiField10.mLabel = ""
        Me.MultiField10.Name = "MultiField10"
        Me.MultiField10.Size = New System.Drawing.Size(372, 22)
        Me.MultiField10.SplitterPosition = 0
        Me.MultiField10.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField10.TabIndex = 2
        Me.MultiField10.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'MultiField8
        '
        Me.MultiField8.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField8.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField8.Location = New System.Drawing.Point(0, 0)
        Me.MultiField8.mLabel = ""
        Me.MultiField8.Name = "MultiField8"
        Me.MultiField8.Size = New System.Drawing.Size(372, 22)
        Me.MultiField8.SplitterPosition = 0
        Me.MultiField8.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField8.TabIndex = 0
        Me.MultiField8.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(96, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Label1"
        '
        'tab_Opportunity
        '
        Me.tab_Opportunity.CloseButtonBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.tab_Opportunity.ImageIndex = 13
        Me.tab_Opportunity.Name = "tab_Opportunity"
        Me.tab_Opportunity.Text = "Opportunity"
        '
        'tab_Solution
        '
        Me.tab_Solution.CloseButtonBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.tab_Solution.ImageIndex = 13
        Me.tab_Solution.Name = "tab_Solution"
        Me.tab_Solution.Text = "Solution Impact"
        '
        'tab_Journal
        '
        Me.tab_Journal.CloseButtonBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.tab_Journal.ImageIndex = 13
        Me.tab_Journal.Name = "tab_Journal"
        Me.tab_Journal.Text = "Journal"
        '
        'tab_Journal1
        '
        Me.tab_Journal1.CloseButtonBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.tab_Journal1.ImageIndex = 13
        Me.tab_Journal1.Name = "tab_Journal1"
        Me.tab_Journal1.Text = "Research"
        '
        'tab_Journal2
        '
        Me.tab_Journal2.CloseButtonBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.tab_Journal2.ImageIndex = 13
        Me.tab_Journal2.Name = "tab_Journal2"
        Me.tab_Journal2.Text = "Sales Plan"
        '
        'tab_Rating
        '
        Me.tab_Rating.CloseButtonBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.tab_Rating.ImageIndex = 13
        Me.tab_Rating.Name = "tab_Rating"
        Me.tab_Rating.Text = "Rating"
        '
        'tab_Sales
        '
        Me.tab_Sales.CloseButtonBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.tab_Sales.ImageIndex = 13
        Me.tab_Sales.Name = "tab_Sales"
        Me.tab_Sales.Text = "Sales Impact"
        '
        'tab_Information
        '
        Me.tab_Information.CloseButtonBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.tab_Information.ImageIndex = 13
        Me.tab_Information.Name = "tab_Information"
        Me.tab_Information.Text = "Properties"
        '
        'tab_Select
        '
        Me.tab_Select.CloseButtonBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.tab_Select.ImageIndex = 13
        Me.tab_Select.Name = "tab_Select"
        Me.tab_Select.Text = "Outlook"
        '
        'imgBarManager
        '
        Me.imgBarManager.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgBarManager.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgBarManager.ImageStream = CType(resources.GetObject("imgBarManager.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBarManager.TransparentColor = System.Drawing.Color.Transparent
        '
        'ClsOutlookSelector1
        '
        Me.ClsOutlookSelector1.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClsOutlookSelector1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClsOutlookSelector1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClsOutlookSelector1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ClsOutlookSelector1.Location = New System.Drawing.Point(0, 0)
        Me.ClsOutlookSelector1.Name = "ClsOutlookSelector1"
        Me.ClsOutlookSelector1.Size = New System.Drawing.Size(786, 513)
        Me.ClsOutlookSelector1.TabIndex = 8
        '
        'monthClosing
        '
        Me.monthClosing.BackColor = System.Drawing.Color.WhiteSmoke
        Me.monthClosing.CalendarDimensions = New System.Drawing.Size(2, 3)
        Me.monthClosing.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monthClosing.ForeColor = System.Drawing.Color.SteelBlue
        Me.monthClosing.Location = New System.Drawing.Point(0, 20)
        Me.monthClosing.MaxSelectionCount = 90000
        Me.monthClosing.Name = "monthClosing"
        Me.monthClosing.TabIndex = 23
        Me.monthClosing.TitleBackColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.monthClosing.TitleForeColor = System.Drawing.Color.DimGray
        Me.monthClosing.TrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        '
        'txtJournal
        '
        Me.txtJournal.AcceptsReturn = True
        Me.txtJournal.AcceptsTab = True
        Me.txtJournal.AllowDrop = True
        Me.txtJournal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJournal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJournal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJournal.Location = New System.Drawing.Point(0, 25)
        Me.txtJournal.Multiline = True
        Me.txtJournal.Name = "txtJournal"
        Me.txtJournal.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtJournal.Size = New System.Drawing.Size(786, 488)
        Me.txtJournal.TabIndex = 1
        Me.txtJournal.Text = ""
        '
        'txtJournal2
        '
        Me.txtJournal2.AcceptsReturn = True
        Me.txtJournal2.AcceptsTab = True
        Me.txtJournal2.AllowDrop = True
        Me.txtJournal2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJournal2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJournal2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJournal2.Location = New System.Drawing.Point(0, 25)
        Me.txtJournal2.Multiline = True
        Me.txtJournal2.Name = "txtJournal2"
        Me.txtJournal2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtJournal2.Size = New System.Drawing.Size(786, 488)
        Me.txtJournal2.TabIndex = 4
        Me.txtJournal2.Text = ""
        '
        'txtJournal1
        '
        Me.txtJournal1.AcceptsReturn = True
        Me.txtJournal1.AcceptsTab = True
        Me.txtJournal1.AllowDrop = True
        Me.txtJournal1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJournal1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJournal1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJournal1.Location = New System.Drawing.Point(0, 25)
        Me.txtJournal1.Multiline = True
        Me.txtJournal1.Name = "txtJournal1"
        Me.txtJournal1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtJournal1.Size = New System.Drawing.Size(786, 488)
        Me.txtJournal1.TabIndex = 4
        Me.txtJournal1.Text = ""
        '
        'cmnuPopUp
        '
        Me.cmnuPopUp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuCut, Me.cmnuCopy, Me.cmnuPaste, Me.MenuItem1, Me.cmnuEditor, Me.MenuItem2, Me.cmnuResize})
        '
        'cmnuCut
        '
        Me.cmnuCut.Index = 0
        Me.cmnuCut.Text = "Cut"
        '
        'cmnuCopy
        '
        Me.cmnuCopy.Index = 1
        Me.cmnuCopy.Text = "Copy"
        '
        'cmnuPaste
        '
        Me.cmnuPaste.Index = 2
        Me.cmnuPaste.Text = "Paste"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'cmnuEditor
        '
        Me.cmnuEditor.Index = 4
        Me.cmnuEditor.Text = "Full screen editor..."
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'cmnuResize
        '
        Me.cmnuResize.Index = 6
        Me.cmnuResize.Text = "Resize All"
        '
        'dnbManager
        '
        Me.dnbManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.dnbManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.dnbManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.dnbManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.dnbManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.dnbManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.dnbManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.dnbManager.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.dnbManager.BottomDockSite = Me.barBottomDockSite
        Me.dnbManager.ColorScheme.BarBackground = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.dnbManager.ColorScheme.BarBackground2 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dnbManager.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.dnbManager.DefinitionName = "formOpportunity.dnbManager.xml"
        Me.dnbManager.Images = Me.imgBarManager
        Me.dnbManager.LeftDockSite = Me.barLeftDockSite
        Me.dnbManager.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.dnbManager.ParentForm = Me
        Me.dnbManager.RightDockSite = Me.barRightDockSite
        Me.dnbManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.dnbManager.ThemeAware = False
        Me.dnbManager.TopDockSite = Me.barTopDockSite
        Me.dnbManager.UseGlobalColorScheme = True
        '
        'barBottomDockSite
        '
        Me.barBottomDockSite.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.barBottomDockSite.BackgroundImageAlpha = CType(255, Byte)
        Me.barBottomDockSite.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.barBottomDockSite.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barBottomDockSite.DocumentDockContainer = Nothing
        Me.barBottomDockSite.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barBottomDockSite.Location = New System.Drawing.Point(0, 513)
        Me.barBottomDockSite.Name = "barBottomDockSite"
        Me.barBottomDockSite.NeedsLayout = False
        Me.barBottomDockSite.Size = New System.Drawing.Size(786, 31)
        Me.barBottomDockSite.TabIndex = 0
        Me.barBottomDockSite.TabStop = False
        '
        'barLeftDockSite
        '
        Me.barLeftDockSite.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.barLeftDockSite.BackgroundImageAlpha = CType(255, Byte)
        Me.barLeftDockSite.Dock = System.Windows.Forms.DockStyle.Left
        Me.barLeftDockSite.DocumentDockContainer = Nothing
        Me.barLeftDockSite.Location = New System.Drawing.Point(0, 0)
        Me.barLeftDockSite.Name = "barLeftDockSite"
        Me.barLeftDockSite.NeedsLayout = False
        Me.barLeftDockSite.Size = New System.Drawing.Size(0, 544)
        Me.barLeftDockSite.TabIndex = 18
        Me.barLeftDockSite.TabStop = False
        '
        'barRightDockSite
        '
        Me.barRightDockSite.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.barRightDockSite.BackgroundImageAlpha = CType(255, Byte)
        Me.barRightDockSite.Dock = System.Windows.Forms.DockStyle.Right
        Me.barRightDockSite.DocumentDockContainer = Nothing
        Me.barRightDockSite.Location = New System.Drawing.Point(786, 0)
        Me.barRightDockSite.Name = "barRightDockSite"
        Me.barRightDockSite.NeedsLayout = False
        Me.barRightDockSite.Size = New System.Drawing.Size(0, 513)
        Me.barRightDockSite.TabIndex = 19
        Me.barRightDockSite.TabStop = False
        '
        'barTopDockSite
        '
        Me.barTopDockSite.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.barTopDockSite.BackgroundImage = CType(resources.GetObject("barTopDockSite.BackgroundImage"), System.Drawing.Image)
        Me.barTopDockSite.BackgroundImageAlpha = CType(255, Byte)
        Me.barTopDockSite.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.barTopDockSite.Dock = System.Windows.Forms.DockStyle.Top
        Me.barTopDockSite.DocumentDockContainer = Nothing
        Me.barTopDockSite.Location = New System.Drawing.Point(0, 0)
        Me.barTopDockSite.Name = "barTopDockSite"
        Me.barTopDockSite.NeedsLayout = False
        Me.barTopDockSite.Size = New System.Drawing.Size(786, 0)
        Me.barTopDockSite.TabIndex = 20
        Me.barTopDockSite.TabStop = False
        '
        'Validator
        '
        Me.Validator.ContainerControl = Me
        Me.Validator.Icon = CType(resources.GetObject("Validator.Icon"), System.Drawing.Icon)
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AutoScroll = True
        Me.RibbonControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RibbonControl1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.RibbonControl1.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.RibbonControl1.BackgroundStyle.BackColorGradientType = DevComponents.DotNetBar.eGradientType.Radial
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel8)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel9)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rib_Opp, Me.rib_Journal, Me.rib_Journal1, Me.rib_Journal2, Me.RibbonTabItem8, Me.rib_Contacts, Me.btn_Outlook_Action, Me.ButtonItem2, Me.cboStatus, Me.btnWatched})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Size = New System.Drawing.Size(786, 513)
        Me.RibbonControl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonControl1.TabGroupHeight = 12
        Me.RibbonControl1.TabGroups.AddRange(New DevComponents.DotNetBar.RibbonTabItemGroup() {Me.rib_Group_Journals})
        Me.RibbonControl1.TabGroupsVisible = True
        Me.RibbonControl1.TabIndex = 21
        '
        'RibbonPanel8
        '
        Me.RibbonPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel8.Controls.Add(Me.meterCompetiveSolution)
        Me.RibbonPanel8.Controls.Add(Me.rib_Sales_Cycle)
        Me.RibbonPanel8.Controls.Add(Me.meterOurSales)
        Me.RibbonPanel8.Controls.Add(Me.meterOurSolution)
        Me.RibbonPanel8.Controls.Add(Me.meterCompetitiveSales)
        Me.RibbonPanel8.Controls.Add(Me.ClsRibbonBox3)
        Me.RibbonPanel8.Controls.Add(Me.ClsRibbonBox1)
        Me.RibbonPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel8.Location = New System.Drawing.Point(0, 40)
        Me.RibbonPanel8.Name = "RibbonPanel8"
        Me.RibbonPanel8.Size = New System.Drawing.Size(786, 473)
        Me.RibbonPanel8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel8.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel8.Style.GradientAngle = 90
        Me.RibbonPanel8.TabIndex = 8
        '
        'meterCompetiveSolution
        '
        Me.meterCompetiveSolution.BackColor = System.Drawing.Color.Gainsboro
        Me.meterCompetiveSolution.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterCompetiveSolution.ForeColor = System.Drawing.SystemColors.ControlText
        Me.meterCompetiveSolution.Location = New System.Drawing.Point(576, 144)
        Me.meterCompetiveSolution.MeterType = Desktop_Sales_Manager.clsMeter.Meter_Type.Solution
        Me.meterCompetiveSolution.Name = "meterCompetiveSolution"
        Me.meterCompetiveSolution.Size = New System.Drawing.Size(112, 144)
        Me.meterCompetiveSolution.TabIndex = 29
        '
        'rib_Sales_Cycle
        '
        Me.rib_Sales_Cycle.BackColor = System.Drawing.Color.Gainsboro
        Me.rib_Sales_Cycle.Controls.Add(Me.monthClosing)
        Me.rib_Sales_Cycle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rib_Sales_Cycle.Location = New System.Drawing.Point(0, 0)
        Me.rib_Sales_Cycle.Name = "rib_Sales_Cycle"
        Me.rib_Sales_Cycle.Size = New System.Drawing.Size(388, 464)
        Me.rib_Sales_Cycle.TabIndex = 0
        '
        'meterOurSales
        '
        Me.meterOurSales.BackColor = System.Drawing.Color.Gainsboro
        Me.meterOurSales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterOurSales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.meterOurSales.Location = New System.Drawing.Point(464, 0)
        Me.meterOurSales.MeterType = Desktop_Sales_Manager.clsMeter.Meter_Type.Sales
        Me.meterOurSales.Name = "meterOurSales"
        Me.meterOurSales.Size = New System.Drawing.Size(112, 144)
        Me.meterOurSales.TabIndex = 26
        '
        'meterOurSolution
        '
        Me.meterOurSolution.BackColor = System.Drawing.Color.Gainsboro
        Me.meterOurSolution.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterOurSolution.ForeColor = System.Drawing.SystemColors.ControlText
        Me.meterOurSolution.Location = New System.Drawing.Point(464, 144)
        Me.meterOurSolution.MeterType = Desktop_Sales_Manager.clsMeter.Meter_Type.Solution
        Me.meterOurSolution.Name = "meterOurSolution"
        Me.meterOurSolution.Size = New System.Drawing.Size(112, 144)
        Me.meterOurSolution.TabIndex = 27
        '
        'meterCompetitiveSales
        '
        Me.meterCompetitiveSales.BackColor = System.Drawing.Color.Gainsboro
        Me.meterCompetitiveSales.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterCompetitiveSales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.meterCompetitiveSales.Location = New System.Drawing.Point(576, 0)
        Me.meterCompetitiveSales.MeterType = Desktop_Sales_Manager.clsMeter.Meter_Type.Sales
        Me.meterCompetitiveSales.Name = "meterCompetitiveSales"
        Me.meterCompetitiveSales.Size = New System.Drawing.Size(112, 144)
        Me.meterCompetitiveSales.TabIndex = 28
        '
        'ClsRibbonBox3
        '
        Me.ClsRibbonBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.ClsRibbonBox3.Location = New System.Drawing.Point(384, 0)
        Me.ClsRibbonBox3.Name = "ClsRibbonBox3"
        Me.ClsRibbonBox3.Size = New System.Drawing.Size(400, 144)
        Me.ClsRibbonBox3.TabIndex = 32
        '
        'ClsRibbonBox1
        '
        Me.ClsRibbonBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.ClsRibbonBox1.Location = New System.Drawing.Point(368, 144)
        Me.ClsRibbonBox1.Name = "ClsRibbonBox1"
        Me.ClsRibbonBox1.Size = New System.Drawing.Size(416, 144)
        Me.ClsRibbonBox1.TabIndex = 33
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.rib_FY)
        Me.RibbonPanel1.Controls.Add(Me.ribSalesAnalysis)
        Me.RibbonPanel1.Controls.Add(Me.ribBox13)
        Me.RibbonPanel1.Controls.Add(Me.ribBox12)
        Me.RibbonPanel1.Controls.Add(Me.ribBox1)
        Me.RibbonPanel1.Controls.Add(Me.ribBox3)
        Me.RibbonPanel1.Controls.Add(Me.meterRating)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Size = New System.Drawing.Size(786, 513)
        Me.RibbonPanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel1.Style.GradientAngle = 90
        Me.RibbonPanel1.TabIndex = 1
        Me.RibbonPanel1.Visible = False
        '
        'rib_FY
        '
        Me.rib_FY.BackColor = System.Drawing.Color.Gainsboro
        Me.rib_FY.Controls.Add(Me.lblFYQuarter)
        Me.rib_FY.Controls.Add(Me.Label25)
        Me.rib_FY.Controls.Add(Me.lblFYMonth)
        Me.rib_FY.Controls.Add(Me.Label23)
        Me.rib_FY.Controls.Add(Me.lblFYDay)
        Me.rib_FY.Controls.Add(Me.Label21)
        Me.rib_FY.Location = New System.Drawing.Point(304, 320)
        Me.rib_FY.Name = "rib_FY"
        Me.rib_FY.Size = New System.Drawing.Size(88, 149)
        Me.rib_FY.TabIndex = 36
        '
        'lblFYQuarter
        '
        Me.lblFYQuarter.AutoSize = True
        Me.lblFYQuarter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFYQuarter.Location = New System.Drawing.Point(50, 56)
        Me.lblFYQuarter.Name = "lblFYQuarter"
        Me.lblFYQuarter.Size = New System.Drawing.Size(31, 17)
        Me.lblFYQuarter.TabIndex = 52
        Me.lblFYQuarter.Text = "xxxx"
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.Location = New System.Drawing.Point(0, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 18)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "Quarter"
        '
        'lblFYMonth
        '
        Me.lblFYMonth.AutoSize = True
        Me.lblFYMonth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFYMonth.Location = New System.Drawing.Point(50, 40)
        Me.lblFYMonth.Name = "lblFYMonth"
        Me.lblFYMonth.Size = New System.Drawing.Size(31, 17)
        Me.lblFYMonth.TabIndex = 50
        Me.lblFYMonth.Text = "xxxx"
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.Location = New System.Drawing.Point(0, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 18)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "Month"
        '
        'lblFYDay
        '
        Me.lblFYDay.AutoSize = True
        Me.lblFYDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFYDay.Location = New System.Drawing.Point(48, 24)
        Me.lblFYDay.Name = "lblFYDay"
        Me.lblFYDay.Size = New System.Drawing.Size(31, 17)
        Me.lblFYDay.TabIndex = 48
        Me.lblFYDay.Text = "xxxx"
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(0, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 18)
        Me.Label21.TabIndex = 47
        Me.Label21.Text = "Day"
        '
        'ribSalesAnalysis
        '
        Me.ribSalesAnalysis.BackColor = System.Drawing.Color.Gainsboro
        Me.ribSalesAnalysis.Controls.Add(Me.lblWeightedRevenue)
        Me.ribSalesAnalysis.Controls.Add(Me.Label12)
        Me.ribSalesAnalysis.Controls.Add(Me.Label6)
        Me.ribSalesAnalysis.Controls.Add(Me.lblBOD)
        Me.ribSalesAnalysis.Controls.Add(Me.lblLastModified)
        Me.ribSalesAnalysis.Controls.Add(Me.lblExpectedDate)
        Me.ribSalesAnalysis.Controls.Add(Me.Label20)
        Me.ribSalesAnalysis.Controls.Add(Me.lblSalesCycle)
        Me.ribSalesAnalysis.Controls.Add(Me.Label4)
        Me.ribSalesAnalysis.Controls.Add(Me.Label14)
        Me.ribSalesAnalysis.Controls.Add(Me.Label8)
        Me.ribSalesAnalysis.Controls.Add(Me.lblClosedDate)
        Me.ribSalesAnalysis.Controls.Add(Me.lblProbability)
        Me.ribSalesAnalysis.Controls.Add(Me.Label18)
        Me.ribSalesAnalysis.Location = New System.Drawing.Point(104, 320)
        Me.ribSalesAnalysis.Name = "ribSalesAnalysis"
        Me.ribSalesAnalysis.Size = New System.Drawing.Size(200, 149)
        Me.ribSalesAnalysis.TabIndex = 23
        '
        'lblWeightedRevenue
        '
        Me.lblWeightedRevenue.AutoSize = True
        Me.lblWeightedRevenue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWeightedRevenue.Location = New System.Drawing.Point(80, 24)
        Me.lblWeightedRevenue.Name = "lblWeightedRevenue"
        Me.lblWeightedRevenue.Size = New System.Drawing.Size(31, 17)
        Me.lblWeightedRevenue.TabIndex = 46
        Me.lblWeightedRevenue.Text = "xxxx"
        Me.lblWeightedRevenue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(8, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 17)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Weighted"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(8, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 17)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Expected"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBOD
        '
        Me.lblBOD.AutoSize = True
        Me.lblBOD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBOD.Location = New System.Drawing.Point(80, 56)
        Me.lblBOD.Name = "lblBOD"
        Me.lblBOD.Size = New System.Drawing.Size(24, 17)
        Me.lblBOD.TabIndex = 38
        Me.lblBOD.Text = "xxx"
        Me.lblBOD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLastModified
        '
        Me.lblLastModified.AutoSize = True
        Me.lblLastModified.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastModified.Location = New System.Drawing.Point(80, 72)
        Me.lblLastModified.Name = "lblLastModified"
        Me.lblLastModified.Size = New System.Drawing.Size(24, 17)
        Me.lblLastModified.TabIndex = 40
        Me.lblLastModified.Text = "xxx"
        Me.lblLastModified.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExpectedDate
        '
        Me.lblExpectedDate.AutoSize = True
        Me.lblExpectedDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpectedDate.Location = New System.Drawing.Point(80, 88)
        Me.lblExpectedDate.Name = "lblExpectedDate"
        Me.lblExpectedDate.Size = New System.Drawing.Size(24, 17)
        Me.lblExpectedDate.TabIndex = 39
        Me.lblExpectedDate.Text = "xxx"
        Me.lblExpectedDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(8, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 17)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Sales Cycle"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSalesCycle
        '
        Me.lblSalesCycle.AutoSize = True
        Me.lblSalesCycle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalesCycle.Location = New System.Drawing.Point(80, 120)
        Me.lblSalesCycle.Name = "lblSalesCycle"
        Me.lblSalesCycle.Size = New System.Drawing.Size(24, 17)
        Me.lblSalesCycle.TabIndex = 44
        Me.lblSalesCycle.Text = "xxx"
        Me.lblSalesCycle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(8, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 17)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Created"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(8, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 17)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Win/Loss"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(8, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 17)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Modified"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClosedDate
        '
        Me.lblClosedDate.AutoSize = True
        Me.lblClosedDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClosedDate.Location = New System.Drawing.Point(80, 104)
        Me.lblClosedDate.Name = "lblClosedDate"
        Me.lblClosedDate.Size = New System.Drawing.Size(24, 17)
        Me.lblClosedDate.TabIndex = 42
        Me.lblClosedDate.Text = "xxx"
        Me.lblClosedDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProbability
        '
        Me.lblProbability.AutoSize = True
        Me.lblProbability.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProbability.Location = New System.Drawing.Point(80, 40)
        Me.lblProbability.Name = "lblProbability"
        Me.lblProbability.Size = New System.Drawing.Size(24, 17)
        Me.lblProbability.TabIndex = 15
        Me.lblProbability.Text = "xxx"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(8, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 17)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Probability"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ribBox13
        '
        Me.ribBox13.BackColor = System.Drawing.Color.Gainsboro
        Me.ribBox13.Controls.Add(Me.CheckedListBox20)
        Me.ribBox13.Location = New System.Drawing.Point(392, 208)
        Me.ribBox13.Name = "ribBox13"
        Me.ribBox13.Size = New System.Drawing.Size(392, 256)
        Me.ribBox13.TabIndex = 5
        '
        'ribBox12
        '
        Me.ribBox12.BackColor = System.Drawing.Color.Gainsboro
        Me.ribBox12.Controls.Add(Me.pan8_thru_11)
        Me.ribBox12.Location = New System.Drawing.Point(0, 208)
        Me.ribBox12.Name = "ribBox12"
        Me.ribBox12.Size = New System.Drawing.Size(392, 112)
        Me.ribBox12.TabIndex = 4
        '
        'pan8_thru_11
        '
        Me.pan8_thru_11.Controls.Add(Me.MultiField8)
        Me.pan8_thru_11.Controls.Add(Me.MultiField9)
        Me.pan8_thru_11.Controls.Add(Me.MultiField10)
        Me.pan8_thru_11.Controls.Add(Me.MultiField11)
        Me.pan8_thru_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pan8_thru_11.Location = New System.Drawing.Point(0, 19)
        Me.pan8_thru_11.Name = "pan8_thru_11"
        Me.pan8_thru_11.Size = New System.Drawing.Size(392, 93)
        Me.pan8_thru_11.TabIndex = 22
        '
        'ribBox1
        '
        Me.ribBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.ribBox1.Controls.Add(Me.Panel1)
        Me.ribBox1.Location = New System.Drawing.Point(0, 0)
        Me.ribBox1.Name = "ribBox1"
        Me.ribBox1.Size = New System.Drawing.Size(392, 208)
        Me.ribBox1.TabIndex = 6
        '
        'ribBox3
        '
        Me.ribBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.ribBox3.Controls.Add(Me.Panel3)
        Me.ribBox3.Location = New System.Drawing.Point(392, 0)
        Me.ribBox3.Name = "ribBox3"
        Me.ribBox3.Size = New System.Drawing.Size(400, 208)
        Me.ribBox3.TabIndex = 22
        '
        'meterRating
        '
        Me.meterRating.BackColor = System.Drawing.Color.Gainsboro
        Me.meterRating.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meterRating.ForeColor = System.Drawing.Color.SteelBlue
        Me.meterRating.Location = New System.Drawing.Point(0, 320)
        Me.meterRating.MeterType = Desktop_Sales_Manager.clsMeter.Meter_Type.Rating
        Me.meterRating.Name = "meterRating"
        Me.meterRating.Size = New System.Drawing.Size(104, 149)
        Me.meterRating.TabIndex = 35
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Controls.Add(Me.txtJournal)
        Me.RibbonPanel2.Controls.Add(Me.Bar1)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Size = New System.Drawing.Size(786, 513)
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
        'Bar1
        '
        Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_DateTimeStamp, Me.btn_Expanded_Editor})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(786, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 3
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btn_DateTimeStamp
        '
        Me.btn_DateTimeStamp.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_DateTimeStamp.Image = CType(resources.GetObject("btn_DateTimeStamp.Image"), System.Drawing.Image)
        Me.btn_DateTimeStamp.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_DateTimeStamp.Name = "btn_DateTimeStamp"
        Me.btn_DateTimeStamp.Text = "Date/Time Stamp"
        '
        'btn_Expanded_Editor
        '
        Me.btn_Expanded_Editor.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Expanded_Editor.Image = CType(resources.GetObject("btn_Expanded_Editor.Image"), System.Drawing.Image)
        Me.btn_Expanded_Editor.Name = "btn_Expanded_Editor"
        Me.btn_Expanded_Editor.Text = "Full Screen Editor"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel4.Controls.Add(Me.txtJournal2)
        Me.RibbonPanel4.Controls.Add(Me.Bar3)
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Size = New System.Drawing.Size(786, 513)
        Me.RibbonPanel4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel4.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel4.Style.GradientAngle = 90
        Me.RibbonPanel4.TabIndex = 4
        Me.RibbonPanel4.Visible = False
        '
        'Bar3
        '
        Me.Bar3.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar3.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_DateTimeStamp_J2, Me.btn_Expanded_Editor_J2})
        Me.Bar3.Location = New System.Drawing.Point(0, 0)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New System.Drawing.Size(786, 25)
        Me.Bar3.Stretch = True
        Me.Bar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar3.TabIndex = 5
        Me.Bar3.TabStop = False
        Me.Bar3.Text = "Bar3"
        '
        'btn_DateTimeStamp_J2
        '
        Me.btn_DateTimeStamp_J2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_DateTimeStamp_J2.Image = CType(resources.GetObject("btn_DateTimeStamp_J2.Image"), System.Drawing.Image)
        Me.btn_DateTimeStamp_J2.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_DateTimeStamp_J2.Name = "btn_DateTimeStamp_J2"
        Me.btn_DateTimeStamp_J2.Text = "Date Time Stamp"
        '
        'btn_Expanded_Editor_J2
        '
        Me.btn_Expanded_Editor_J2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Expanded_Editor_J2.Image = CType(resources.GetObject("btn_Expanded_Editor_J2.Image"), System.Drawing.Image)
        Me.btn_Expanded_Editor_J2.Name = "btn_Expanded_Editor_J2"
        Me.btn_Expanded_Editor_J2.Text = "Full Screen Editor"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel3.Controls.Add(Me.txtJournal1)
        Me.RibbonPanel3.Controls.Add(Me.Bar2)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Size = New System.Drawing.Size(786, 513)
        Me.RibbonPanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel3.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel3.Style.GradientAngle = 90
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        '
        'Bar2
        '
        Me.Bar2.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar2.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_DateTimeStamp_J1, Me.btn_Expanded_Editor_J1})
        Me.Bar2.Location = New System.Drawing.Point(0, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(786, 25)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar2.TabIndex = 5
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar2"
        '
        'btn_DateTimeStamp_J1
        '
        Me.btn_DateTimeStamp_J1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_DateTimeStamp_J1.Image = CType(resources.GetObject("btn_DateTimeStamp_J1.Image"), System.Drawing.Image)
        Me.btn_DateTimeStamp_J1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_DateTimeStamp_J1.Name = "btn_DateTimeStamp_J1"
        Me.btn_DateTimeStamp_J1.Text = "Date Time Stamp"
        '
        'btn_Expanded_Editor_J1
        '
        Me.btn_Expanded_Editor_J1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Expanded_Editor_J1.Image = CType(resources.GetObject("btn_Expanded_Editor_J1.Image"), System.Drawing.Image)
        Me.btn_Expanded_Editor_J1.Name = "btn_Expanded_Editor_J1"
        Me.btn_Expanded_Editor_J1.Text = "Full Screen Editor"
        '
        'RibbonPanel9
        '
        Me.RibbonPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel9.Controls.Add(Me.ClsOutlookSelector1)
        Me.RibbonPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel9.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel9.Name = "RibbonPanel9"
        Me.RibbonPanel9.Size = New System.Drawing.Size(786, 513)
        Me.RibbonPanel9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel9.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel9.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel9.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel9.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel9.Style.GradientAngle = 90
        Me.RibbonPanel9.TabIndex = 9
        Me.RibbonPanel9.Visible = False
        '
        'rib_Opp
        '
        Me.rib_Opp.Name = "rib_Opp"
        Me.rib_Opp.Panel = Me.RibbonPanel1
        Me.rib_Opp.Text = "Opportunity"
        '
        'rib_Journal
        '
        Me.rib_Journal.BeginGroup = True
        Me.rib_Journal.Group = Me.rib_Group_Journals
        Me.rib_Journal.Name = "rib_Journal"
        Me.rib_Journal.Panel = Me.RibbonPanel2
        Me.rib_Journal.Text = "Journal"
        '
        'rib_Group_Journals
        '
        Me.rib_Group_Journals.GroupTitle = "Journals"
        Me.rib_Group_Journals.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rib_Group_Journals.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.rib_Group_Journals.Style.BackColorGradientAngle = 90
        Me.rib_Group_Journals.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.rib_Group_Journals.Style.BorderBottomWidth = 1
        Me.rib_Group_Journals.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.rib_Group_Journals.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.rib_Group_Journals.Style.BorderLeftWidth = 1
        Me.rib_Group_Journals.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.rib_Group_Journals.Style.BorderRightWidth = 1
        Me.rib_Group_Journals.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.rib_Group_Journals.Style.BorderTopWidth = 1
        Me.rib_Group_Journals.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.rib_Group_Journals.Style.TextColor = System.Drawing.SystemColors.ControlText
        Me.rib_Group_Journals.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        'rib_Journal1
        '
        Me.rib_Journal1.Group = Me.rib_Group_Journals
        Me.rib_Journal1.Name = "rib_Journal1"
        Me.rib_Journal1.Panel = Me.RibbonPanel3
        Me.rib_Journal1.Text = "Research"
        '
        'rib_Journal2
        '
        Me.rib_Journal2.Group = Me.rib_Group_Journals
        Me.rib_Journal2.Name = "rib_Journal2"
        Me.rib_Journal2.Panel = Me.RibbonPanel4
        Me.rib_Journal2.Text = "Sales Plan"
        '
        'RibbonTabItem8
        '
        Me.RibbonTabItem8.BeginGroup = True
        Me.RibbonTabItem8.Checked = True
        Me.RibbonTabItem8.Name = "RibbonTabItem8"
        Me.RibbonTabItem8.Panel = Me.RibbonPanel8
        Me.RibbonTabItem8.Text = "Analysis"
        '
        'rib_Contacts
        '
        Me.rib_Contacts.Name = "rib_Contacts"
        Me.rib_Contacts.Panel = Me.RibbonPanel9
        Me.rib_Contacts.Text = "Contacts"
        '
        'btn_Outlook_Action
        '
        Me.btn_Outlook_Action.AutoExpandOnClick = True
        Me.btn_Outlook_Action.BeginGroup = True
        Me.btn_Outlook_Action.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Outlook_Action.Image = CType(resources.GetObject("btn_Outlook_Action.Image"), System.Drawing.Image)
        Me.btn_Outlook_Action.Name = "btn_Outlook_Action"
        Me.btn_Outlook_Action.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.btn_Outlook_Action.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.btn_Email_Journal, Me.btn_Appointment_Journal, Me.btn_Task_Journal, Me.LabelItem2, Me.btn_Clipboard_Name_Address, Me.btn_Clipboard_All})
        Me.btn_Outlook_Action.Text = "Action..."
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem1.DividerStyle = False
        Me.LabelItem1.Font = Nothing
        Me.LabelItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 1
        Me.LabelItem1.PaddingLeft = 0
        Me.LabelItem1.PaddingRight = 0
        Me.LabelItem1.PaddingTop = 1
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem1.Text = "Create"
        Me.LabelItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.LabelItem1.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'btn_Email_Journal
        '
        Me.btn_Email_Journal.BeginGroup = True
        Me.btn_Email_Journal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Email_Journal.Image = CType(resources.GetObject("btn_Email_Journal.Image"), System.Drawing.Image)
        Me.btn_Email_Journal.Name = "btn_Email_Journal"
        Me.btn_Email_Journal.Text = "<strong>Email</strong> with Journal Entry"
        '
        'btn_Appointment_Journal
        '
        Me.btn_Appointment_Journal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Appointment_Journal.Image = CType(resources.GetObject("btn_Appointment_Journal.Image"), System.Drawing.Image)
        Me.btn_Appointment_Journal.Name = "btn_Appointment_Journal"
        Me.btn_Appointment_Journal.Text = "<strong>Appointment</strong> With Journal Entry"
        '
        'btn_Task_Journal
        '
        Me.btn_Task_Journal.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Task_Journal.Image = CType(resources.GetObject("btn_Task_Journal.Image"), System.Drawing.Image)
        Me.btn_Task_Journal.Name = "btn_Task_Journal"
        Me.btn_Task_Journal.Text = "<strong>Task</strong> With Journal Entry"
        '
        'LabelItem2
        '
        Me.LabelItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelItem2.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem2.DividerStyle = False
        Me.LabelItem2.Font = Nothing
        Me.LabelItem2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingBottom = 1
        Me.LabelItem2.PaddingLeft = 0
        Me.LabelItem2.PaddingRight = 0
        Me.LabelItem2.PaddingTop = 1
        Me.LabelItem2.SingleLineColor = System.Drawing.Color.DarkGray
        Me.LabelItem2.Text = "Windows Clipboard"
        Me.LabelItem2.TextAlignment = System.Drawing.StringAlignment.Near
        Me.LabelItem2.TextLineAlignment = System.Drawing.StringAlignment.Center
        '
        'btn_Clipboard_Name_Address
        '
        Me.btn_Clipboard_Name_Address.Image = CType(resources.GetObject("btn_Clipboard_Name_Address.Image"), System.Drawing.Image)
        Me.btn_Clipboard_Name_Address.Name = "btn_Clipboard_Name_Address"
        Me.btn_Clipboard_Name_Address.Text = "Copy <strong>Name/Address</strong> to Windows Clipboard..."
        Me.btn_Clipboard_Name_Address.Tooltip = "Put the name and address into the Windows clipboard for other applications to past" & _
            "e..."
        '
        'btn_Clipboard_All
        '
        Me.btn_Clipboard_All.Image = CType(resources.GetObject("btn_Clipboard_All.Image"), System.Drawing.Image)
        Me.btn_Clipboard_All.Name = "btn_Clipboard_All"
        Me.btn_Clipboard_All.Text = "Copy <strong>All</strong> to Windows Clipboard..."
        Me.btn_Clipboard_All.Tooltip = "Put the all the opportunity information into the Windows clipboard for other appl" & _
            "ications to paste..."
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        '
        'cboStatus
        '
        Me.cboStatus.ComboWidth = 100
        Me.cboStatus.ItemHeight = 14
        Me.cboStatus.Items.AddRange(New Object() {Me.Unknown, Me.Engaged, Me.Contract, Me.Won, Me.Lost, Me.Postponed})
        Me.cboStatus.Name = "cboStatus"
        '
        'Unknown
        '
        Me.Unknown.Image = CType(resources.GetObject("Unknown.Image"), System.Drawing.Image)
        Me.Unknown.Text = "Unknown"
        '
        'Engaged
        '
        Me.Engaged.Image = CType(resources.GetObject("Engaged.Image"), System.Drawing.Image)
        Me.Engaged.Text = "Engaged"
        '
        'Contract
        '
        Me.Contract.Image = CType(resources.GetObject("Contract.Image"), System.Drawing.Image)
        Me.Contract.Text = "Contract"
        '
        'Won
        '
        Me.Won.Image = CType(resources.GetObject("Won.Image"), System.Drawing.Image)
        Me.Won.Text = "Won"
        '
        'Lost
        '
        Me.Lost.Image = CType(resources.GetObject("Lost.Image"), System.Drawing.Image)
        Me.Lost.Text = "Lost"
        '
        'Postponed
        '
        Me.Postponed.Image = CType(resources.GetObject("Postponed.Image"), System.Drawing.Image)
        Me.Postponed.Text = "Postponed"
        '
        'btnWatched
        '
        Me.btnWatched.AutoExpandOnClick = True
        Me.btnWatched.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnWatched.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnWatched.Name = "btnWatched"
        Me.btnWatched.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.btnWatched.PopupWidth = 225
        Me.btnWatched.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Set_Watched, Me.btn_Set_NotWatched})
        Me.btnWatched.Text = "Not Watched"
        '
        'btn_Set_Watched
        '
        Me.btn_Set_Watched.Image = CType(resources.GetObject("btn_Set_Watched.Image"), System.Drawing.Image)
        Me.btn_Set_Watched.Name = "btn_Set_Watched"
        Me.btn_Set_Watched.Text = "Watched"
        '
        'btn_Set_NotWatched
        '
        Me.btn_Set_NotWatched.Image = CType(resources.GetObject("btn_Set_NotWatched.Image"), System.Drawing.Image)
        Me.btn_Set_NotWatched.Name = "btn_Set_NotWatched"
        Me.btn_Set_NotWatched.Text = "Not Watched"
        '
        'NotWatched
        '
        Me.NotWatched.Image = CType(resources.GetObject("NotWatched.Image"), System.Drawing.Image)
        Me.NotWatched.Text = "Not Watched"
        '
        'formOpportunity
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(786, 544)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.barRightDockSite)
        Me.Controls.Add(Me.barTopDockSite)
        Me.Controls.Add(Me.barBottomDockSite)
        Me.Controls.Add(Me.barLeftDockSite)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formOpportunity"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "E d i t   O p p o r t u n i t y"
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonPanel8.ResumeLayout(False)
        Me.rib_Sales_Cycle.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        Me.rib_FY.ResumeLayout(False)
        Me.ribSalesAnalysis.ResumeLayout(False)
        Me.ribBox13.ResumeLayout(False)
        Me.ribBox12.ResumeLayout(False)
        Me.pan8_thru_11.ResumeLayout(False)
        Me.ribBox1.ResumeLayout(False)
        Me.ribBox3.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonPanel4.ResumeLayout(False)
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonPanel3.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonPanel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
