<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formOpportunityClose
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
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

  Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents rdoPostponed As System.Windows.Forms.RadioButton
  Friend WithEvents rdoLost As System.Windows.Forms.RadioButton
  Friend WithEvents rdoWin As System.Windows.Forms.RadioButton
  Friend WithEvents dateClosing As System.Windows.Forms.DateTimePicker
  Friend WithEvents lblClosingDate As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
  Friend WithEvents btnCancel1 As DevComponents.DotNetBar.ButtonItem
  Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formOpportunityClose))
    Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.lblClosingDate = New System.Windows.Forms.Label()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.rdoPostponed = New System.Windows.Forms.RadioButton()
    Me.rdoLost = New System.Windows.Forms.RadioButton()
    Me.rdoWin = New System.Windows.Forms.RadioButton()
    Me.dateClosing = New System.Windows.Forms.DateTimePicker()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Bar2 = New DevComponents.DotNetBar.Bar()
    Me.btnCancel1 = New DevComponents.DotNetBar.ButtonItem()
    Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
    Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
    Me.PanelEx1.SuspendLayout()
    CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PanelEx1
    '
    Me.PanelEx1.AntiAlias = True
    Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx1.Controls.Add(Me.Label1)
    Me.PanelEx1.Controls.Add(Me.Label3)
    Me.PanelEx1.Controls.Add(Me.lblClosingDate)
    Me.PanelEx1.Controls.Add(Me.PictureBox1)
    Me.PanelEx1.Controls.Add(Me.rdoPostponed)
    Me.PanelEx1.Controls.Add(Me.rdoLost)
    Me.PanelEx1.Controls.Add(Me.rdoWin)
    Me.PanelEx1.Controls.Add(Me.dateClosing)
    Me.PanelEx1.Controls.Add(Me.Label2)
    Me.PanelEx1.Controls.Add(Me.Bar2)
    Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
    Me.PanelEx1.Name = "PanelEx1"
    Me.PanelEx1.Size = New System.Drawing.Size(314, 216)
    Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
    Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
    Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx1.Style.GradientAngle = 90
    Me.PanelEx1.TabIndex = 3
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(56, 16)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(232, 16)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Close This Sales Opportunity?"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Location = New System.Drawing.Point(25, 64)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(264, 24)
    Me.Label3.TabIndex = 15
    Me.Label3.Text = "Choose a closing date for this opportunity that is equal to or later than:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblClosingDate
    '
    Me.lblClosingDate.BackColor = System.Drawing.Color.Transparent
    Me.lblClosingDate.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblClosingDate.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblClosingDate.Location = New System.Drawing.Point(48, 96)
    Me.lblClosingDate.Name = "lblClosingDate"
    Me.lblClosingDate.Size = New System.Drawing.Size(216, 17)
    Me.lblClosingDate.TabIndex = 14
    Me.lblClosingDate.Text = "...a date goes here..."
    Me.lblClosingDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'PictureBox1
    '
    Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(8, 9)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(56, 42)
    Me.PictureBox1.TabIndex = 13
    Me.PictureBox1.TabStop = False
    '
    'rdoPostponed
    '
    Me.rdoPostponed.BackColor = System.Drawing.Color.Transparent
    Me.rdoPostponed.Location = New System.Drawing.Point(184, 35)
    Me.rdoPostponed.Name = "rdoPostponed"
    Me.rdoPostponed.Size = New System.Drawing.Size(88, 26)
    Me.rdoPostponed.TabIndex = 12
    Me.rdoPostponed.Text = "Postponed"
    '
    'rdoLost
    '
    Me.rdoLost.BackColor = System.Drawing.Color.Transparent
    Me.rdoLost.Location = New System.Drawing.Point(128, 35)
    Me.rdoLost.Name = "rdoLost"
    Me.rdoLost.Size = New System.Drawing.Size(56, 25)
    Me.rdoLost.TabIndex = 11
    Me.rdoLost.Text = "Lost"
    '
    'rdoWin
    '
    Me.rdoWin.BackColor = System.Drawing.Color.Transparent
    Me.rdoWin.Checked = True
    Me.rdoWin.Location = New System.Drawing.Point(64, 35)
    Me.rdoWin.Name = "rdoWin"
    Me.rdoWin.Size = New System.Drawing.Size(112, 26)
    Me.rdoWin.TabIndex = 10
    Me.rdoWin.TabStop = True
    Me.rdoWin.Text = "Won"
    '
    'dateClosing
    '
    Me.dateClosing.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
    Me.dateClosing.Location = New System.Drawing.Point(29, 144)
    Me.dateClosing.Name = "dateClosing"
    Me.dateClosing.Size = New System.Drawing.Size(256, 22)
    Me.dateClosing.TabIndex = 9
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label2.Location = New System.Drawing.Point(8, 120)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(288, 17)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "The closing date for this sales opportunity is:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Bar2
    '
    Me.Bar2.AccessibleDescription = "Bar1 (Bar1)"
    Me.Bar2.AccessibleName = "Bar1"
    Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
    Me.Bar2.BackgroundImageAlpha = CType(255, Byte)
    Me.Bar2.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Bar2.DockSide = DevComponents.DotNetBar.eDockSide.Document
    Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSave, Me.btnCancel1})
    Me.Bar2.Location = New System.Drawing.Point(0, 175)
    Me.Bar2.Name = "Bar2"
    Me.Bar2.Size = New System.Drawing.Size(314, 41)
    Me.Bar2.Stretch = True
    Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.Bar2.TabIndex = 42
    Me.Bar2.TabStop = False
    Me.Bar2.Text = "Bar2"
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
    'btnSave
    '
    Me.btnSave.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
    Me.btnSave.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
    Me.btnSave.HoverImage = CType(resources.GetObject("btnSave.HoverImage"), System.Drawing.Image)
    Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
    Me.btnSave.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
    Me.btnSave.Name = "btnSave"
    '
    'ImageList1
    '
    Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
    Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
    Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
    '
    'formOpportunityClose
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
    Me.ClientSize = New System.Drawing.Size(314, 216)
    Me.Controls.Add(Me.PanelEx1)
    Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "formOpportunityClose"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "C l o s e   A   S a l e s   O p p o r t u n i t y"
    Me.PanelEx1.ResumeLayout(False)
    CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
