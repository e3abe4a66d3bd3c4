<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class formOptionsCombine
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
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents group2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rdoNewPipeline As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCurrentPipeline As System.Windows.Forms.RadioButton
    Friend WithEvents btnRemoveAll As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents colPipeline As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents colResults As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDuplicates As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSalesOwnerStays As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOwner As System.Windows.Forms.RadioButton
    Friend WithEvents tabPC As DevComponents.DotNetBar.TabItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents colSource As System.Windows.Forms.ColumnHeader
    Friend WithEvents rdoPC As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPPC As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOutlook As System.Windows.Forms.RadioButton
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnCancel1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formOptionsCombine))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rdoDuplicates = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdoOwner = New System.Windows.Forms.RadioButton
        Me.rdoSalesOwnerStays = New System.Windows.Forms.RadioButton
        Me.group2 = New System.Windows.Forms.GroupBox
        Me.rdoNewPipeline = New System.Windows.Forms.RadioButton
        Me.rdoCurrentPipeline = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rdoOutlook = New System.Windows.Forms.RadioButton
        Me.rdoPPC = New System.Windows.Forms.RadioButton
        Me.rdoPC = New System.Windows.Forms.RadioButton
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnRemoveAll = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.colPipeline = New System.Windows.Forms.ColumnHeader
        Me.colResults = New System.Windows.Forms.ColumnHeader
        Me.colSource = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.tabPC = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnCancel1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnOK = New DevComponents.DotNetBar.ButtonItem
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.group2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.rdoDuplicates)
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(5, 373)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(544, 72)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Duplicate Opportunities"
        '
        'rdoDuplicates
        '
        Me.rdoDuplicates.Location = New System.Drawing.Point(9, 40)
        Me.rdoDuplicates.Name = "rdoDuplicates"
        Me.rdoDuplicates.Size = New System.Drawing.Size(355, 24)
        Me.rdoDuplicates.TabIndex = 2
        Me.rdoDuplicates.Text = "Keep duplicates by assigning a new record id"
        '
        'RadioButton4
        '
        Me.RadioButton4.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(9, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(383, 24)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "No duplicates, keep the latest sales opportunity"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.rdoOwner)
        Me.GroupBox2.Controls.Add(Me.rdoSalesOwnerStays)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(5, 301)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(544, 72)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opportunity Sales Ownership"
        '
        'rdoOwner
        '
        Me.rdoOwner.Location = New System.Drawing.Point(9, 40)
        Me.rdoOwner.Name = "rdoOwner"
        Me.rdoOwner.Size = New System.Drawing.Size(542, 24)
        Me.rdoOwner.TabIndex = 2
        Me.rdoOwner.Text = "Make me the sales owner of each sales opportunity"
        '
        'rdoSalesOwnerStays
        '
        Me.rdoSalesOwnerStays.Checked = True
        Me.rdoSalesOwnerStays.Location = New System.Drawing.Point(9, 16)
        Me.rdoSalesOwnerStays.Name = "rdoSalesOwnerStays"
        Me.rdoSalesOwnerStays.Size = New System.Drawing.Size(383, 24)
        Me.rdoSalesOwnerStays.TabIndex = 1
        Me.rdoSalesOwnerStays.TabStop = True
        Me.rdoSalesOwnerStays.Text = "Leave the original sales owner in each sales opportunity"
        '
        'group2
        '
        Me.group2.BackColor = System.Drawing.Color.Transparent
        Me.group2.Controls.Add(Me.rdoNewPipeline)
        Me.group2.Controls.Add(Me.rdoCurrentPipeline)
        Me.group2.Dock = System.Windows.Forms.DockStyle.Top
        Me.group2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.group2.Location = New System.Drawing.Point(5, 229)
        Me.group2.Name = "group2"
        Me.group2.Size = New System.Drawing.Size(544, 72)
        Me.group2.TabIndex = 1
        Me.group2.TabStop = False
        Me.group2.Text = "Destination Pipeline"
        '
        'rdoNewPipeline
        '
        Me.rdoNewPipeline.Location = New System.Drawing.Point(9, 40)
        Me.rdoNewPipeline.Name = "rdoNewPipeline"
        Me.rdoNewPipeline.Size = New System.Drawing.Size(411, 24)
        Me.rdoNewPipeline.TabIndex = 1
        Me.rdoNewPipeline.Text = "Destination is a new pipeline"
        '
        'rdoCurrentPipeline
        '
        Me.rdoCurrentPipeline.Checked = True
        Me.rdoCurrentPipeline.Location = New System.Drawing.Point(9, 16)
        Me.rdoCurrentPipeline.Name = "rdoCurrentPipeline"
        Me.rdoCurrentPipeline.Size = New System.Drawing.Size(514, 24)
        Me.rdoCurrentPipeline.TabIndex = 0
        Me.rdoCurrentPipeline.TabStop = True
        Me.rdoCurrentPipeline.Text = "Destination is the current pipeline"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.ListView1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 224)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Source Pipelines"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.rdoOutlook)
        Me.GroupBox4.Controls.Add(Me.rdoPPC)
        Me.GroupBox4.Controls.Add(Me.rdoPC)
        Me.GroupBox4.Controls.Add(Me.btnAdd)
        Me.GroupBox4.Controls.Add(Me.btnRemoveAll)
        Me.GroupBox4.Controls.Add(Me.btnRemove)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(3, 168)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(538, 48)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Add Pipelines From..."
        '
        'rdoOutlook
        '
        Me.rdoOutlook.Location = New System.Drawing.Point(233, 16)
        Me.rdoOutlook.Name = "rdoOutlook"
        Me.rdoOutlook.Size = New System.Drawing.Size(84, 24)
        Me.rdoOutlook.TabIndex = 18
        Me.rdoOutlook.Text = "Outlook"
        '
        'rdoPPC
        '
        Me.rdoPPC.Location = New System.Drawing.Point(131, 16)
        Me.rdoPPC.Name = "rdoPPC"
        Me.rdoPPC.Size = New System.Drawing.Size(93, 24)
        Me.rdoPPC.TabIndex = 17
        Me.rdoPPC.Text = "Pocket PC"
        '
        'rdoPC
        '
        Me.rdoPC.Checked = True
        Me.rdoPC.Location = New System.Drawing.Point(9, 16)
        Me.rdoPC.Name = "rdoPC"
        Me.rdoPC.Size = New System.Drawing.Size(122, 24)
        Me.rdoPC.TabIndex = 16
        Me.rdoPC.TabStop = True
        Me.rdoPC.Text = "This Computer"
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.Location = New System.Drawing.Point(317, 16)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(56, 26)
        Me.btnAdd.TabIndex = 12
        Me.btnAdd.Text = "Add"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.BackColor = System.Drawing.Color.Transparent
        Me.btnRemoveAll.Location = New System.Drawing.Point(439, 16)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(93, 26)
        Me.btnRemoveAll.TabIndex = 15
        Me.btnRemoveAll.Text = "Remove All"
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.Transparent
        Me.btnRemove.Location = New System.Drawing.Point(373, 16)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(66, 26)
        Me.btnRemove.TabIndex = 13
        Me.btnRemove.Text = "Remove"
        '
        'ListView1
        '
        Me.ListView1.AutoArrange = False
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPipeline, Me.colResults, Me.colSource})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(3, 18)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(538, 150)
        Me.ListView1.TabIndex = 16
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'colPipeline
        '
        Me.colPipeline.Text = "Pipeline"
        Me.colPipeline.Width = 74
        '
        'colResults
        '
        Me.colResults.Text = "Results"
        Me.colResults.Width = 193
        '
        'colSource
        '
        Me.colSource.Text = "Source"
        Me.colSource.Width = 261
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'OpenFileDialog1
        '
        '
        'tabPC
        '
        Me.tabPC.Name = "tabPC"
        Me.tabPC.Text = "Personal Computer"
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "Bar1 (Bar1)"
        Me.Bar1.AccessibleName = "Bar1"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOK, Me.btnCancel1})
        Me.Bar1.Location = New System.Drawing.Point(0, 455)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(554, 41)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Bar1.TabIndex = 40
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btnCancel1
        '
        Me.btnCancel1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCancel1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Default
        Me.btnCancel1.HoverImage = CType(resources.GetObject("btnCancel1.HoverImage"), System.Drawing.Image)
        Me.btnCancel1.Image = CType(resources.GetObject("btnCancel1.Image"), System.Drawing.Image)
        Me.btnCancel1.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnCancel1.Name = "btnCancel1"
        '
        'btnOK
        '
        Me.btnOK.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnOK.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Default
        Me.btnOK.HoverImage = CType(resources.GetObject("btnOK.HoverImage"), System.Drawing.Image)
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnOK.Name = "btnOK"
        '
        'PanelEx1
        '
        Me.PanelEx1.AntiAlias = True
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.PanelEx1.Controls.Add(Me.GroupBox3)
        Me.PanelEx1.Controls.Add(Me.GroupBox2)
        Me.PanelEx1.Controls.Add(Me.group2)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.DockPadding.All = 5
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(554, 455)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Gainsboro
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 41
        '
        'formOptionsCombine
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(554, 496)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formOptionsCombine"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "C o m b i n e   S a l e s   P i p e l i n e s"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.group2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
