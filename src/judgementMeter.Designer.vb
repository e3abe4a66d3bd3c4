<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class judgementMeter
    Inherits System.Windows.Forms.Panel

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents lblJudgement As System.Windows.Forms.Label
    Friend WithEvents panelMeter As System.Windows.Forms.Panel
    Friend WithEvents panelLeft As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.label = New System.Windows.Forms.Label
        Me.lblJudgement = New System.Windows.Forms.Label
        Me.panelMeter = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.panelLeft = New System.Windows.Forms.Panel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panelMeter.SuspendLayout()
        Me.SuspendLayout()
        '
        'label
        '
        Me.label.BackColor = System.Drawing.Color.Transparent
        Me.label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.label.Location = New System.Drawing.Point(128, 0)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(120, 24)
        Me.label.TabIndex = 1
        Me.label.Text = "Neutral"
        Me.label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgement
        '
        Me.lblJudgement.BackColor = System.Drawing.Color.Transparent
        Me.lblJudgement.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblJudgement.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgement.Location = New System.Drawing.Point(0, 0)
        Me.lblJudgement.Name = "lblJudgement"
        Me.lblJudgement.Size = New System.Drawing.Size(128, 24)
        Me.lblJudgement.TabIndex = 2
        Me.lblJudgement.Text = "The Judgement"
        Me.lblJudgement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelMeter
        '
        Me.panelMeter.BackColor = System.Drawing.Color.Yellow
        Me.panelMeter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelMeter.Controls.Add(Me.Splitter1)
        Me.panelMeter.Controls.Add(Me.panelLeft)
        Me.panelMeter.Dock = System.Windows.Forms.DockStyle.Right
        Me.panelMeter.Location = New System.Drawing.Point(248, 0)
        Me.panelMeter.Name = "panelMeter"
        Me.panelMeter.Size = New System.Drawing.Size(80, 24)
        Me.panelMeter.TabIndex = 4
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter1.Cursor = System.Windows.Forms.Cursors.NoMoveHoriz
        Me.Splitter1.Location = New System.Drawing.Point(32, 0)
        Me.Splitter1.MinExtra = 0
        Me.Splitter1.MinSize = 0
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(7, 20)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'panelLeft
        '
        Me.panelLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.panelLeft.ForeColor = System.Drawing.Color.Transparent
        Me.panelLeft.Location = New System.Drawing.Point(0, 0)
        Me.panelLeft.Name = "panelLeft"
        Me.panelLeft.Size = New System.Drawing.Size(32, 20)
        Me.panelLeft.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 0
        '
        'judgementMeter
        '
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.label)
        Me.Controls.Add(Me.panelMeter)
        Me.Controls.Add(Me.lblJudgement)
        Me.Size = New System.Drawing.Size(328, 24)
        Me.panelMeter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
