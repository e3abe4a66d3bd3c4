Partial Class clsEmailAddress_Alert
    Inherits DevComponents.DotNetBar.Balloon

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents OK_Normal As System.Windows.Forms.PictureBox
    Friend WithEvents txt_Email As System.Windows.Forms.TextBox
    Friend WithEvents OK_Hover As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsEmailAddress_Alert))
        Me.OK_Normal = New System.Windows.Forms.PictureBox
        Me.OK_Hover = New System.Windows.Forms.PictureBox
        Me.txt_Email = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'OK_Normal
        '
        Me.OK_Normal.BackColor = System.Drawing.Color.Transparent
        Me.OK_Normal.Image = CType(resources.GetObject("OK_Normal.Image"), System.Drawing.Image)
        Me.OK_Normal.Location = New System.Drawing.Point(205, 6)
        Me.OK_Normal.Name = "OK_Normal"
        Me.OK_Normal.Size = New System.Drawing.Size(16, 19)
        Me.OK_Normal.TabIndex = 5
        Me.OK_Normal.TabStop = False
        '
        'OK_Hover
        '
        Me.OK_Hover.BackColor = System.Drawing.Color.Transparent
        Me.OK_Hover.Image = CType(resources.GetObject("OK_Hover.Image"), System.Drawing.Image)
        Me.OK_Hover.Location = New System.Drawing.Point(205, 6)
        Me.OK_Hover.Name = "OK_Hover"
        Me.OK_Hover.Size = New System.Drawing.Size(16, 19)
        Me.OK_Hover.TabIndex = 6
        Me.OK_Hover.TabStop = False
        Me.OK_Hover.Visible = False
        '
        'txt_Email
        '
        Me.txt_Email.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Email.Location = New System.Drawing.Point(8, 28)
        Me.txt_Email.Name = "txt_Email"
        Me.txt_Email.Size = New System.Drawing.Size(232, 14)
        Me.txt_Email.TabIndex = 7
        Me.txt_Email.Text = ""
        '
        'clsEmailAddress_Alert
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.BackColor2 = System.Drawing.Color.Gainsboro
        Me.BorderColor = System.Drawing.Color.DimGray
        Me.CaptionColor = System.Drawing.Color.DimGray
        Me.CaptionFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionText = "Send preview email to:"
        Me.ClientSize = New System.Drawing.Size(248, 72)
        Me.Controls.Add(Me.txt_Email)
        Me.Controls.Add(Me.OK_Hover)
        Me.Controls.Add(Me.OK_Normal)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "clsEmailAddress_Alert"
        Me.TipOffset = 20
        Me.TipPosition = DevComponents.DotNetBar.eTipPosition.Bottom
        Me.ResumeLayout(False)

    End Sub

End Class
