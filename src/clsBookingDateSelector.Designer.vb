<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class clsBookingDateSelector
    Inherits DevComponents.DotNetBar.Balloon

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents rdoCreated As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents rdoModified As System.Windows.Forms.RadioButton
    Friend WithEvents rdoClosed As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOverdue As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rdoOrder As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNone As System.Windows.Forms.RadioButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsBookingDateSelector))
        Me.rdoCreated = New System.Windows.Forms.RadioButton
        Me.rdoModified = New System.Windows.Forms.RadioButton
        Me.rdoClosed = New System.Windows.Forms.RadioButton
        Me.rdoOverdue = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.rdoOrder = New System.Windows.Forms.RadioButton
        Me.rdoNone = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'rdoCreated
        '
        Me.rdoCreated.BackColor = System.Drawing.Color.Transparent
        Me.rdoCreated.Location = New System.Drawing.Point(24, 64)
        Me.rdoCreated.Name = "rdoCreated"
        Me.rdoCreated.Size = New System.Drawing.Size(72, 24)
        Me.rdoCreated.TabIndex = 0
        Me.rdoCreated.Text = "Created"
        '
        'rdoModified
        '
        Me.rdoModified.BackColor = System.Drawing.Color.Transparent
        Me.rdoModified.Location = New System.Drawing.Point(24, 88)
        Me.rdoModified.Name = "rdoModified"
        Me.rdoModified.Size = New System.Drawing.Size(72, 24)
        Me.rdoModified.TabIndex = 1
        Me.rdoModified.Text = "Modified"
        '
        'rdoClosed
        '
        Me.rdoClosed.BackColor = System.Drawing.Color.Transparent
        Me.rdoClosed.Location = New System.Drawing.Point(24, 136)
        Me.rdoClosed.Name = "rdoClosed"
        Me.rdoClosed.Size = New System.Drawing.Size(64, 24)
        Me.rdoClosed.TabIndex = 2
        Me.rdoClosed.Text = "Closed"
        '
        'rdoOverdue
        '
        Me.rdoOverdue.BackColor = System.Drawing.Color.Transparent
        Me.rdoOverdue.Location = New System.Drawing.Point(24, 160)
        Me.rdoOverdue.Name = "rdoOverdue"
        Me.rdoOverdue.Size = New System.Drawing.Size(72, 24)
        Me.rdoOverdue.TabIndex = 3
        Me.rdoOverdue.Text = "Overdue"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(40, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "OK"
        '
        'rdoOrder
        '
        Me.rdoOrder.BackColor = System.Drawing.Color.Transparent
        Me.rdoOrder.Location = New System.Drawing.Point(24, 112)
        Me.rdoOrder.Name = "rdoOrder"
        Me.rdoOrder.Size = New System.Drawing.Size(72, 24)
        Me.rdoOrder.TabIndex = 5
        Me.rdoOrder.Text = "Order"
        '
        'rdoNone
        '
        Me.rdoNone.BackColor = System.Drawing.Color.Transparent
        Me.rdoNone.Checked = True
        Me.rdoNone.Location = New System.Drawing.Point(24, 40)
        Me.rdoNone.Name = "rdoNone"
        Me.rdoNone.Size = New System.Drawing.Size(72, 24)
        Me.rdoNone.TabIndex = 6
        Me.rdoNone.Text = "None"
        '
        'clsBookingDateSelector
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.CaptionColor = System.Drawing.SystemColors.ControlText
        Me.CaptionFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionText = "Choose which date to use..."
        Me.ClientSize = New System.Drawing.Size(144, 232)
        Me.Controls.Add(Me.rdoNone)
        Me.Controls.Add(Me.rdoOrder)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rdoOverdue)
        Me.Controls.Add(Me.rdoClosed)
        Me.Controls.Add(Me.rdoModified)
        Me.Controls.Add(Me.rdoCreated)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "clsBookingDateSelector"
        Me.TipPosition = DevComponents.DotNetBar.eTipPosition.Right
        Me.ResumeLayout(False)

    End Sub

End Class
