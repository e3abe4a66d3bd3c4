<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_JournalAppointment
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
    Friend WithEvents rib_Header As Desktop_Sales_Manager.clsRibbonBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Subject As System.Windows.Forms.TextBox
    Friend WithEvents Include_In_Journal As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_Create_Send As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Place As System.Windows.Forms.TextBox
    Friend WithEvents Details As System.Windows.Forms.TextBox
    Friend WithEvents end_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents start_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents cboStart As System.Windows.Forms.ComboBox
    Friend WithEvents cboEnd As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents chkReminder As System.Windows.Forms.CheckBox
    Friend WithEvents cboReminder As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_JournalAppointment))
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.btn_Create_Send = New DevComponents.DotNetBar.ButtonItem
        Me.rib_Header = New Desktop_Sales_Manager.clsRibbonBox
        Me.cboReminder = New System.Windows.Forms.ComboBox
        Me.chkReminder = New System.Windows.Forms.CheckBox
        Me.lblDuration = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboEnd = New System.Windows.Forms.ComboBox
        Me.cboStart = New System.Windows.Forms.ComboBox
        Me.end_Date = New System.Windows.Forms.DateTimePicker
        Me.start_Date = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblLocation = New System.Windows.Forms.Label
        Me.Place = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Subject = New System.Windows.Forms.TextBox
        Me.Include_In_Journal = New System.Windows.Forms.CheckBox
        Me.Details = New System.Windows.Forms.TextBox
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rib_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Create_Send, Me.btnCancel})
        Me.Bar1.Location = New System.Drawing.Point(0, 501)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(784, 41)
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
        'btn_Create_Send
        '
        Me.btn_Create_Send.BeginGroup = True
        Me.btn_Create_Send.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_Create_Send.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btn_Create_Send.HoverImage = CType(resources.GetObject("btn_Create_Send.HoverImage"), System.Drawing.Image)
        Me.btn_Create_Send.Image = CType(resources.GetObject("btn_Create_Send.Image"), System.Drawing.Image)
        Me.btn_Create_Send.ImageIndex = 0
        Me.btn_Create_Send.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_Create_Send.Name = "btn_Create_Send"
        '
        'rib_Header
        '
        Me.rib_Header.BackColor = System.Drawing.Color.Gainsboro
        Me.rib_Header.Controls.Add(Me.cboReminder)
        Me.rib_Header.Controls.Add(Me.chkReminder)
        Me.rib_Header.Controls.Add(Me.lblDuration)
        Me.rib_Header.Controls.Add(Me.Label2)
        Me.rib_Header.Controls.Add(Me.cboEnd)
        Me.rib_Header.Controls.Add(Me.cboStart)
        Me.rib_Header.Controls.Add(Me.end_Date)
        Me.rib_Header.Controls.Add(Me.start_Date)
        Me.rib_Header.Controls.Add(Me.Label4)
        Me.rib_Header.Controls.Add(Me.Label3)
        Me.rib_Header.Controls.Add(Me.lblLocation)
        Me.rib_Header.Controls.Add(Me.Place)
        Me.rib_Header.Controls.Add(Me.Label1)
        Me.rib_Header.Controls.Add(Me.Subject)
        Me.rib_Header.Controls.Add(Me.Include_In_Journal)
        Me.rib_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.rib_Header.Location = New System.Drawing.Point(0, 0)
        Me.rib_Header.Name = "rib_Header"
        Me.rib_Header.Size = New System.Drawing.Size(784, 137)
        Me.rib_Header.TabIndex = 36
        '
        'cboReminder
        '
        Me.cboReminder.Items.AddRange(New Object() {"0 minutes", "5 minutes", "10 minutes", "15 minutes", "30 minutes", "1 hour", "2 hours", "3 hours", "4 hours", "5 hours", "6 hours", "7 hours", "8 hours", "9 hours", "10 hours", "11 hours", "0.5 days", "18 hours", "1 day", "2 days", "3 days", "4 days", "1 week", "2 weeks"})
        Me.cboReminder.Location = New System.Drawing.Point(95, 108)
        Me.cboReminder.Name = "cboReminder"
        Me.cboReminder.Size = New System.Drawing.Size(119, 21)
        Me.cboReminder.TabIndex = 15
        Me.cboReminder.Text = "15 minutes"
        '
        'chkReminder
        '
        Me.chkReminder.Checked = True
        Me.chkReminder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReminder.ForeColor = System.Drawing.Color.DimGray
        Me.chkReminder.Location = New System.Drawing.Point(9, 106)
        Me.chkReminder.Name = "chkReminder"
        Me.chkReminder.Size = New System.Drawing.Size(78, 24)
        Me.chkReminder.TabIndex = 13
        Me.chkReminder.Text = "Reminder"
        '
        'lblDuration
        '
        Me.lblDuration.ForeColor = System.Drawing.Color.DimGray
        Me.lblDuration.Location = New System.Drawing.Point(396, 78)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(345, 15)
        Me.lblDuration.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(325, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 15)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Duration is"
        '
        'cboEnd
        '
        Me.cboEnd.Location = New System.Drawing.Point(217, 74)
        Me.cboEnd.MaxDropDownItems = 24
        Me.cboEnd.Name = "cboEnd"
        Me.cboEnd.Size = New System.Drawing.Size(95, 21)
        Me.cboEnd.TabIndex = 10
        '
        'cboStart
        '
        Me.cboStart.Location = New System.Drawing.Point(217, 49)
        Me.cboStart.MaxDropDownItems = 24
        Me.cboStart.Name = "cboStart"
        Me.cboStart.Size = New System.Drawing.Size(95, 21)
        Me.cboStart.TabIndex = 9
        '
        'end_Date
        '
        Me.end_Date.CalendarMonthBackground = System.Drawing.Color.Gainsboro
        Me.end_Date.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.end_Date.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.end_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.end_Date.Location = New System.Drawing.Point(95, 74)
        Me.end_Date.Name = "end_Date"
        Me.end_Date.Size = New System.Drawing.Size(119, 21)
        Me.end_Date.TabIndex = 3
        '
        'start_Date
        '
        Me.start_Date.CalendarMonthBackground = System.Drawing.Color.Gainsboro
        Me.start_Date.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.start_Date.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.start_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.start_Date.Location = New System.Drawing.Point(95, 49)
        Me.start_Date.Name = "start_Date"
        Me.start_Date.Size = New System.Drawing.Size(119, 21)
        Me.start_Date.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(9, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "End Time"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(9, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Start Time"
        '
        'lblLocation
        '
        Me.lblLocation.ForeColor = System.Drawing.Color.DimGray
        Me.lblLocation.Location = New System.Drawing.Point(325, 52)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(68, 15)
        Me.lblLocation.TabIndex = 4
        Me.lblLocation.Text = "Location is"
        '
        'Place
        '
        Me.Place.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Place.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Place.Location = New System.Drawing.Point(396, 52)
        Me.Place.Name = "Place"
        Me.Place.Size = New System.Drawing.Size(373, 14)
        Me.Place.TabIndex = 5
        Me.Place.Text = ""
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(9, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Subject"
        '
        'Subject
        '
        Me.Subject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Subject.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subject.Location = New System.Drawing.Point(95, 27)
        Me.Subject.Name = "Subject"
        Me.Subject.Size = New System.Drawing.Size(674, 14)
        Me.Subject.TabIndex = 0
        Me.Subject.Text = ""
        '
        'Include_In_Journal
        '
        Me.Include_In_Journal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Include_In_Journal.Checked = True
        Me.Include_In_Journal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Include_In_Journal.ForeColor = System.Drawing.Color.DimGray
        Me.Include_In_Journal.Location = New System.Drawing.Point(220, 109)
        Me.Include_In_Journal.Name = "Include_In_Journal"
        Me.Include_In_Journal.Size = New System.Drawing.Size(145, 19)
        Me.Include_In_Journal.TabIndex = 0
        Me.Include_In_Journal.Text = "Include Item Details"
        '
        'Details
        '
        Me.Details.AcceptsReturn = True
        Me.Details.AcceptsTab = True
        Me.Details.AllowDrop = True
        Me.Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Details.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Details.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Details.Location = New System.Drawing.Point(0, 160)
        Me.Details.Multiline = True
        Me.Details.Name = "Details"
        Me.Details.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Details.Size = New System.Drawing.Size(784, 341)
        Me.Details.TabIndex = 0
        Me.Details.Text = ""
        '
        'PanelEx1
        '
        Me.PanelEx1.AntiAlias = True
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 137)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(784, 23)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 39
        Me.PanelEx1.Text = "Details"
        '
        'form_JournalAppointment
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(784, 542)
        Me.Controls.Add(Me.Details)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.rib_Header)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_JournalAppointment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "A p p o i n t m e n t  W i t h  J o u r n a l   E n t r y"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rib_Header.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
