Partial Class formOptions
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

    Friend WithEvents MultiField8 As multiField

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formOptions))
        Me.MultiField8 = New multiField
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.MultiField5 = New multiField
        Me.MultiField4 = New multiField
        Me.MultiField3 = New multiField
        Me.MultiField2 = New multiField
        Me.MultiField1 = New multiField
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtHistoryFileName = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tabTimeStamp = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkStateChange = New System.Windows.Forms.CheckBox
        Me.cboDateStampFormat = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboTimeFormat = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblExampleDate = New System.Windows.Forms.Label
        Me.chkDateTimeName = New System.Windows.Forms.CheckBox
        Me.tabFY = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.mr_Error = New System.Windows.Forms.ErrorProvider
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.date_FY_Year = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkAlertsAllowed = New System.Windows.Forms.CheckBox
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem
        Me.btnCancel1 = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem2 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem3 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem4 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem5 = New DevComponents.DotNetBar.RibbonTabItem
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanel5.SuspendLayout()
        Me.RibbonPanel4.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MultiField8
        '
        Me.MultiField8.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField8.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField8.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField8.Location = New System.Drawing.Point(3, 32)
        Me.MultiField8.mLabel = ""
        Me.MultiField8.Name = "MultiField8"
        Me.MultiField8.Size = New System.Drawing.Size(178, 16)
        Me.MultiField8.SplitterPosition = 0
        Me.MultiField8.Style = multiField.ControlStyle.TextControl
        Me.MultiField8.TabIndex = 2
        Me.MultiField8.Validation = multiField.ValidationType.TextType
        '
        'SaveFile
        '
        Me.SaveFile.Filter = "Sales Pipeline (*.xml)|*.xml|All Files (*.*)|*.*"
        Me.SaveFile.OverwritePrompt = False
        Me.SaveFile.Title = "Save deleted opportunities in a pipeline..."
        '
        'TabItem1
        '
        Me.TabItem1.ImageIndex = 13
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "User Information"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Controls.Add(Me.MultiField5)
        Me.GroupBox1.Controls.Add(Me.MultiField4)
        Me.GroupBox1.Controls.Add(Me.MultiField3)
        Me.GroupBox1.Controls.Add(Me.MultiField2)
        Me.GroupBox1.Controls.Add(Me.MultiField1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(410, 180)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'MultiField5
        '
        Me.MultiField5.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField5.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField5.Location = New System.Drawing.Point(3, 121)
        Me.MultiField5.mLabel = ""
        Me.MultiField5.Name = "MultiField5"
        Me.MultiField5.Size = New System.Drawing.Size(564, 26)
        Me.MultiField5.SplitterPosition = 0
        Me.MultiField5.Style = multiField.ControlStyle.TextControl
        Me.MultiField5.TabIndex = 4
        Me.MultiField5.Validation = multiField.ValidationType.TextType
        '
        'MultiField4
        '
        Me.MultiField4.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField4.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField4.Location = New System.Drawing.Point(3, 95)
        Me.MultiField4.mLabel = ""
        Me.MultiField4.Name = "MultiField4"
        Me.MultiField4.Size = New System.Drawing.Size(564, 26)
        Me.MultiField4.SplitterPosition = 0
        Me.MultiField4.Style = multiField.ControlStyle.TextControl
        Me.MultiField4.TabIndex = 3
        Me.MultiField4.Validation = multiField.ValidationType.TextType
        '
        'MultiField3
        '
        Me.MultiField3.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField3.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField3.Location = New System.Drawing.Point(3, 70)
        Me.MultiField3.mLabel = ""
        Me.MultiField3.Name = "MultiField3"
        Me.MultiField3.Size = New System.Drawing.Size(564, 25)
        Me.MultiField3.SplitterPosition = 0
        Me.MultiField3.Style = multiField.ControlStyle.TextControl
        Me.MultiField3.TabIndex = 2
        Me.MultiField3.Validation = multiField.ValidationType.TextType
        '
        'MultiField2
        '
        Me.MultiField2.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField2.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField2.Location = New System.Drawing.Point(3, 44)
        Me.MultiField2.mLabel = ""
        Me.MultiField2.Name = "MultiField2"
        Me.MultiField2.Size = New System.Drawing.Size(564, 26)
        Me.MultiField2.SplitterPosition = 0
        Me.MultiField2.Style = multiField.ControlStyle.TextControl
        Me.MultiField2.TabIndex = 1
        Me.MultiField2.Validation = multiField.ValidationType.TextType
        '
        'MultiField1
        '
        Me.MultiField1.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField1.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField1.Location = New System.Drawing.Point(3, 18)
        Me.MultiField1.mLabel = ""
        Me.MultiField1.Name = "MultiField1"
        Me.MultiField1.Size = New System.Drawing.Size(564, 26)
        Me.MultiField1.SplitterPosition = 0
        Me.MultiField1.Style = multiField.ControlStyle.TextControl
        Me.MultiField1.TabIndex = 0
        Me.MultiField1.Validation = multiField.ValidationType.TextType
        '
        'TabItem2
        '
        Me.TabItem2.ImageIndex = 13
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Archive Information"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnBrowse)
        Me.GroupBox2.Controls.Add(Me.txtHistoryFileName)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(410, 216)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnBrowse.BackColor = System.Drawing.Color.Transparent
        Me.btnBrowse.Location = New System.Drawing.Point(270, 163)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(113, 25)
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "Browse"
        '
        'txtHistoryFileName
        '
        Me.txtHistoryFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHistoryFileName.Location = New System.Drawing.Point(16, 125)
        Me.txtHistoryFileName.Name = "txtHistoryFileName"
        Me.txtHistoryFileName.Size = New System.Drawing.Size(368, 22)
        Me.txtHistoryFileName.TabIndex = 3
        Me.txtHistoryFileName.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(16, 72)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(186, 26)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Archive items in the file:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(3, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(404, 43)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "You may save sales opportunities to an ""archive"" pipeline. Archived items will be " & _
            "copied into the archive pipeline before being removed from your current pipeline." & _
            ""
        '
        'tabTimeStamp
        '
        Me.tabTimeStamp.ImageIndex = 13
        Me.tabTimeStamp.Name = "tabTimeStamp"
        Me.tabTimeStamp.Text = "Journal Date/Time"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.chkStateChange)
        Me.GroupBox3.Controls.Add(Me.cboDateStampFormat)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cboTimeFormat)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.lblExampleDate)
        Me.GroupBox3.Controls.Add(Me.chkDateTimeName)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(410, 216)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'chkStateChange
        '
        Me.chkStateChange.BackColor = System.Drawing.Color.Transparent
        Me.chkStateChange.Location = New System.Drawing.Point(22, 69)
        Me.chkStateChange.Name = "chkStateChange"
        Me.chkStateChange.Size = New System.Drawing.Size(250, 17)
        Me.chkStateChange.TabIndex = 5
        Me.chkStateChange.Text = "Automatically log Status changes"
        '
        'cboDateStampFormat
        '
        Me.cboDateStampFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDateStampFormat.ItemHeight = 14
        Me.cboDateStampFormat.Items.AddRange(New Object() {"Short", "Medium", "Long"})
        Me.cboDateStampFormat.Location = New System.Drawing.Point(22, 34)
        Me.cboDateStampFormat.Name = "cboDateStampFormat"
        Me.cboDateStampFormat.Size = New System.Drawing.Size(168, 22)
        Me.cboDateStampFormat.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(200, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Select Time Format"
        '
        'cboTimeFormat
        '
        Me.cboTimeFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeFormat.ItemHeight = 14
        Me.cboTimeFormat.Items.AddRange(New Object() {"None", "Short", "Long"})
        Me.cboTimeFormat.Location = New System.Drawing.Point(200, 34)
        Me.cboTimeFormat.Name = "cboTimeFormat"
        Me.cboTimeFormat.Size = New System.Drawing.Size(168, 22)
        Me.cboTimeFormat.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(22, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 25)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Select Date Format"
        '
        'lblExampleDate
        '
        Me.lblExampleDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblExampleDate.BackColor = System.Drawing.Color.Transparent
        Me.lblExampleDate.Location = New System.Drawing.Point(22, 140)
        Me.lblExampleDate.Name = "lblExampleDate"
        Me.lblExampleDate.Size = New System.Drawing.Size(376, 25)
        Me.lblExampleDate.TabIndex = 1
        '
        'chkDateTimeName
        '
        Me.chkDateTimeName.BackColor = System.Drawing.Color.Transparent
        Me.chkDateTimeName.Location = New System.Drawing.Point(22, 86)
        Me.chkDateTimeName.Name = "chkDateTimeName"
        Me.chkDateTimeName.Size = New System.Drawing.Size(290, 17)
        Me.chkDateTimeName.TabIndex = 0
        Me.chkDateTimeName.Text = "Include User Name In Date/Time Stamp"
        '
        'tabFY
        '
        Me.tabFY.Name = "tabFY"
        Me.tabFY.Text = "Fiscal Year"
        '
        'mr_Error
        '
        Me.mr_Error.ContainerControl = Me
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(10, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(460, 21)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Select the start date of your fiscal year."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.date_FY_Year)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(410, 216)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'date_FY_Year
        '
        Me.date_FY_Year.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.date_FY_Year.Location = New System.Drawing.Point(73, 72)
        Me.date_FY_Year.Name = "date_FY_Year"
        Me.date_FY_Year.Size = New System.Drawing.Size(264, 22)
        Me.date_FY_Year.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(3, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(404, 47)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "If your organization's fiscal year is different than the calendar year, choose th" & _
            "e date that is the start of of your fiscal year."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabItem4
        '
        Me.TabItem4.ImageIndex = 13
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "FY Year"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.chkAlertsAllowed)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(410, 216)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Location = New System.Drawing.Point(3, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(404, 24)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "You may allow or supress alerts from appearing"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkAlertsAllowed
        '
        Me.chkAlertsAllowed.BackColor = System.Drawing.Color.Transparent
        Me.chkAlertsAllowed.Checked = True
        Me.chkAlertsAllowed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlertsAllowed.Location = New System.Drawing.Point(151, 48)
        Me.chkAlertsAllowed.Name = "chkAlertsAllowed"
        Me.chkAlertsAllowed.Size = New System.Drawing.Size(108, 26)
        Me.chkAlertsAllowed.TabIndex = 4
        Me.chkAlertsAllowed.Text = "Allow Alerts"
        '
        'TabItem3
        '
        Me.TabItem3.ImageIndex = 13
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Alerts"
        '
        'Bar2
        '
        Me.Bar2.AccessibleDescription = "Bar1 (Bar1)"
        Me.Bar2.AccessibleName = "Bar1"
        Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar2.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSave, Me.btnCancel1})
        Me.Bar2.Location = New System.Drawing.Point(0, 216)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(410, 32)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar2.TabIndex = 41
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar2"
        '
        'btnSave
        '
        Me.btnSave.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSave.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnSave.HoverImage = CType(resources.GetObject("btnSave.HoverImage"), System.Drawing.Image)
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnSave.Name = "btnSave"
        '
        'btnCancel1
        '
        Me.btnCancel1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCancel1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnCancel1.HoverImage = CType(resources.GetObject("btnCancel1.HoverImage"), System.Drawing.Image)
        Me.btnCancel1.Image = CType(resources.GetObject("btnCancel1.Image"), System.Drawing.Image)
        Me.btnCancel1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnCancel1.Name = "btnCancel1"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.RibbonControl1.BackgroundStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel5)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RibbonTabItem1, Me.RibbonTabItem2, Me.RibbonTabItem3, Me.RibbonTabItem4, Me.RibbonTabItem5})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Size = New System.Drawing.Size(410, 216)
        Me.RibbonControl1.TabIndex = 42
        '
        'RibbonPanel1
        '
        '
        '
        '
        Me.RibbonPanel1.AntiAlias = True
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.GroupBox1)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 27)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Size = New System.Drawing.Size(410, 189)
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
        'RibbonPanel5
        '
        '
        '
        '
        Me.RibbonPanel5.AntiAlias = True
        Me.RibbonPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel5.Controls.Add(Me.GroupBox5)
        Me.RibbonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel5.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel5.Name = "RibbonPanel5"
        Me.RibbonPanel5.Size = New System.Drawing.Size(410, 216)
        '
        '
        '
        Me.RibbonPanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.RibbonPanel5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RibbonPanel5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RibbonPanel5.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.RibbonPanel5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RibbonPanel5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.RibbonPanel5.Style.GradientAngle = 90
        Me.RibbonPanel5.TabIndex = 5
        Me.RibbonPanel5.Visible = False
        '
        'RibbonPanel4
        '
        '
        '
        '
        Me.RibbonPanel4.AntiAlias = True
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel4.Controls.Add(Me.GroupBox6)
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Size = New System.Drawing.Size(410, 216)
        '
        '
        '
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
        'RibbonPanel3
        '
        '
        '
        '
        Me.RibbonPanel3.AntiAlias = True
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel3.Controls.Add(Me.GroupBox3)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Size = New System.Drawing.Size(410, 216)
        '
        '
        '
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
        'RibbonPanel2
        '
        '
        '
        '
        Me.RibbonPanel2.AntiAlias = True
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Controls.Add(Me.GroupBox2)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Size = New System.Drawing.Size(410, 216)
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
        'RibbonTabItem1
        '
        Me.RibbonTabItem1.Checked = True
        Me.RibbonTabItem1.Name = "RibbonTabItem1"
        Me.RibbonTabItem1.Panel = Me.RibbonPanel1
        Me.RibbonTabItem1.Text = "User"
        '
        'RibbonTabItem2
        '
        Me.RibbonTabItem2.Name = "RibbonTabItem2"
        Me.RibbonTabItem2.Panel = Me.RibbonPanel2
        Me.RibbonTabItem2.Text = "Archive"
        '
        'RibbonTabItem3
        '
        Me.RibbonTabItem3.Name = "RibbonTabItem3"
        Me.RibbonTabItem3.Panel = Me.RibbonPanel3
        Me.RibbonTabItem3.Text = "Journal"
        '
        'RibbonTabItem4
        '
        Me.RibbonTabItem4.Name = "RibbonTabItem4"
        Me.RibbonTabItem4.Panel = Me.RibbonPanel4
        Me.RibbonTabItem4.Text = "FY Year"
        '
        'RibbonTabItem5
        '
        Me.RibbonTabItem5.Name = "RibbonTabItem5"
        Me.RibbonTabItem5.Panel = Me.RibbonPanel5
        Me.RibbonTabItem5.Text = "Alerts"
        '
        'formOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(410, 248)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.Bar2)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "O p t i o n s"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonControl1.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanel5.ResumeLayout(False)
        Me.RibbonPanel4.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabTimeStamp As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabFY As DevComponents.DotNetBar.TabItem
    Friend WithEvents mr_Error As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MultiField5 As multiField
    Friend WithEvents MultiField4 As multiField
    Friend WithEvents MultiField3 As multiField
    Friend WithEvents MultiField2 As multiField
    Friend WithEvents MultiField1 As multiField
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtHistoryFileName As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkStateChange As System.Windows.Forms.CheckBox
    Friend WithEvents cboDateStampFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTimeFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblExampleDate As System.Windows.Forms.Label
    Friend WithEvents chkDateTimeName As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCancel1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkAlertsAllowed As System.Windows.Forms.CheckBox
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents date_FY_Year As System.Windows.Forms.DateTimePicker
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonTabItem1 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem2 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem3 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem4 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem5 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
End Class
