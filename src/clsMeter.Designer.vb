<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clsMeter
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pic0 As System.Windows.Forms.PictureBox
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblJudgementDescription As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
    Public WithEvents TopPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Reset As System.Windows.Forms.PictureBox
    Friend WithEvents Edit As System.Windows.Forms.PictureBox
    Friend WithEvents lblCompetitive As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsMeter))
        Me.pic0 = New System.Windows.Forms.PictureBox
        Me.pic1 = New System.Windows.Forms.PictureBox
        Me.pic2 = New System.Windows.Forms.PictureBox
        Me.pic3 = New System.Windows.Forms.PictureBox
        Me.pic4 = New System.Windows.Forms.PictureBox
        Me.pic5 = New System.Windows.Forms.PictureBox
        Me.pic6 = New System.Windows.Forms.PictureBox
        Me.lblJudgementDescription = New System.Windows.Forms.Label
        Me.Reset = New System.Windows.Forms.PictureBox
        Me.Edit = New System.Windows.Forms.PictureBox
        Me.TopPanel = New DevComponents.DotNetBar.PanelEx
        Me.lblCompetitive = New System.Windows.Forms.Label
        Me.TopPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'pic0
        '
        Me.pic0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic0.Image = CType(resources.GetObject("pic0.Image"), System.Drawing.Image)
        Me.pic0.Location = New System.Drawing.Point(8, 40)
        Me.pic0.Name = "pic0"
        Me.pic0.Size = New System.Drawing.Size(88, 88)
        Me.pic0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic0.TabIndex = 5
        Me.pic0.TabStop = False
        Me.pic0.Visible = False
        '
        'pic1
        '
        Me.pic1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic1.Image = CType(resources.GetObject("pic1.Image"), System.Drawing.Image)
        Me.pic1.Location = New System.Drawing.Point(8, 40)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(88, 88)
        Me.pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic1.TabIndex = 7
        Me.pic1.TabStop = False
        Me.pic1.Visible = False
        '
        'pic2
        '
        Me.pic2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic2.Image = CType(resources.GetObject("pic2.Image"), System.Drawing.Image)
        Me.pic2.Location = New System.Drawing.Point(8, 40)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(88, 88)
        Me.pic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic2.TabIndex = 8
        Me.pic2.TabStop = False
        Me.pic2.Visible = False
        '
        'pic3
        '
        Me.pic3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic3.Image = CType(resources.GetObject("pic3.Image"), System.Drawing.Image)
        Me.pic3.Location = New System.Drawing.Point(8, 40)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(88, 88)
        Me.pic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic3.TabIndex = 9
        Me.pic3.TabStop = False
        Me.pic3.Visible = False
        '
        'pic4
        '
        Me.pic4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic4.Image = CType(resources.GetObject("pic4.Image"), System.Drawing.Image)
        Me.pic4.Location = New System.Drawing.Point(8, 40)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(88, 88)
        Me.pic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic4.TabIndex = 10
        Me.pic4.TabStop = False
        Me.pic4.Visible = False
        '
        'pic5
        '
        Me.pic5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic5.Image = CType(resources.GetObject("pic5.Image"), System.Drawing.Image)
        Me.pic5.Location = New System.Drawing.Point(8, 40)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(88, 88)
        Me.pic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic5.TabIndex = 11
        Me.pic5.TabStop = False
        Me.pic5.Visible = False
        '
        'pic6
        '
        Me.pic6.BackColor = System.Drawing.Color.Transparent
        Me.pic6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic6.Image = CType(resources.GetObject("pic6.Image"), System.Drawing.Image)
        Me.pic6.Location = New System.Drawing.Point(8, 40)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(88, 88)
        Me.pic6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic6.TabIndex = 12
        Me.pic6.TabStop = False
        Me.pic6.Visible = False
        '
        'lblJudgementDescription
        '
        Me.lblJudgementDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblJudgementDescription.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgementDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgementDescription.Location = New System.Drawing.Point(0, 19)
        Me.lblJudgementDescription.Name = "lblJudgementDescription"
        Me.lblJudgementDescription.Size = New System.Drawing.Size(104, 16)
        Me.lblJudgementDescription.TabIndex = 13
        Me.lblJudgementDescription.Text = "Worst Possible"
        Me.lblJudgementDescription.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Reset
        '
        Me.Reset.BackColor = System.Drawing.Color.Transparent
        Me.Reset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Reset.Dock = System.Windows.Forms.DockStyle.Right
        Me.Reset.Image = CType(resources.GetObject("Reset.Image"), System.Drawing.Image)
        Me.Reset.Location = New System.Drawing.Point(88, 0)
        Me.Reset.Name = "Reset"
        Me.Reset.Size = New System.Drawing.Size(16, 19)
        Me.Reset.TabIndex = 14
        Me.Reset.TabStop = False
        '
        'Edit
        '
        Me.Edit.BackColor = System.Drawing.Color.Transparent
        Me.Edit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Edit.Dock = System.Windows.Forms.DockStyle.Right
        Me.Edit.Image = CType(resources.GetObject("Edit.Image"), System.Drawing.Image)
        Me.Edit.Location = New System.Drawing.Point(72, 0)
        Me.Edit.Name = "Edit"
        Me.Edit.Size = New System.Drawing.Size(16, 19)
        Me.Edit.TabIndex = 15
        Me.Edit.TabStop = False
        '
        'TopPanel
        '
        Me.TopPanel.AntiAlias = True
        Me.TopPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.TopPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.TopPanel.Controls.Add(Me.Edit)
        Me.TopPanel.Controls.Add(Me.Reset)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(104, 19)
        Me.TopPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TopPanel.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TopPanel.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TopPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TopPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelGridLine
        Me.TopPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.TopPanel.Style.GradientAngle = 90
        Me.TopPanel.TabIndex = 16
        '
        'lblCompetitive
        '
        Me.lblCompetitive.BackColor = System.Drawing.Color.Transparent
        Me.lblCompetitive.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblCompetitive.ForeColor = System.Drawing.Color.Gray
        Me.lblCompetitive.Location = New System.Drawing.Point(0, 133)
        Me.lblCompetitive.Name = "lblCompetitive"
        Me.lblCompetitive.Size = New System.Drawing.Size(104, 16)
        Me.lblCompetitive.TabIndex = 17
        Me.lblCompetitive.Text = "Competition"
        Me.lblCompetitive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCompetitive.Visible = False
        '
        'clsMeter
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.lblCompetitive)
        Me.Controls.Add(Me.lblJudgementDescription)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.pic6)
        Me.Controls.Add(Me.pic5)
        Me.Controls.Add(Me.pic4)
        Me.Controls.Add(Me.pic3)
        Me.Controls.Add(Me.pic2)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.pic0)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "clsMeter"
        Me.Size = New System.Drawing.Size(104, 149)
        Me.TopPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
