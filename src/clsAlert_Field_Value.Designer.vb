Partial Class clsAlert_Field_Value
    Inherits DevComponents.DotNetBar.Balloon

    Friend WithEvents OK_Hover As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OK_Normal As System.Windows.Forms.PictureBox
    Friend WithEvents Validator As System.Windows.Forms.ErrorProvider
    Friend WithEvents MultiField1 As multiField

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsAlert_Field_Value))
        Me.OK_Normal = New System.Windows.Forms.PictureBox
        Me.OK_Hover = New System.Windows.Forms.PictureBox
        Me.MultiField1 = New Desktop_Sales_Manager.multiField
        Me.Validator = New System.Windows.Forms.ErrorProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'OK_Normal
        '
        Me.OK_Normal.BackColor = System.Drawing.Color.Transparent
        Me.OK_Normal.Image = CType(resources.GetObject("OK_Normal.Image"), System.Drawing.Image)
        Me.OK_Normal.Location = New System.Drawing.Point(395, 22)
        Me.OK_Normal.Name = "OK_Normal"
        Me.OK_Normal.Size = New System.Drawing.Size(16, 16)
        Me.OK_Normal.TabIndex = 5
        Me.OK_Normal.TabStop = False
        '
        'OK_Hover
        '
        Me.OK_Hover.BackColor = System.Drawing.Color.Transparent
        Me.OK_Hover.Image = CType(resources.GetObject("OK_Hover.Image"), System.Drawing.Image)
        Me.OK_Hover.Location = New System.Drawing.Point(395, 22)
        Me.OK_Hover.Name = "OK_Hover"
        Me.OK_Hover.Size = New System.Drawing.Size(16, 16)
        Me.OK_Hover.TabIndex = 6
        Me.OK_Hover.TabStop = False
        Me.OK_Hover.Visible = False
        '
        'MultiField1
        '
        Me.MultiField1.BackColor = System.Drawing.Color.Gainsboro
        Me.MultiField1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField1.ForeColor = System.Drawing.SystemColors.Control
        Me.MultiField1.Location = New System.Drawing.Point(12, 48)
        Me.MultiField1.mLabel = ""
        Me.MultiField1.Name = "MultiField1"
        Me.MultiField1.Size = New System.Drawing.Size(396, 24)
        Me.MultiField1.SplitterPosition = 0
        Me.MultiField1.Style = Desktop_Sales_Manager.multiField.ControlStyle.TextControl
        Me.MultiField1.TabIndex = 7
        Me.MultiField1.Validation = Desktop_Sales_Manager.multiField.ValidationType.TextType
        '
        'Validator
        '
        Me.Validator.ContainerControl = Me
        Me.Validator.Icon = CType(resources.GetObject("Validator.Icon"), System.Drawing.Icon)
        '
        'clsAlert_Field_Value
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BackColor2 = System.Drawing.Color.Gainsboro
        Me.BorderColor = System.Drawing.Color.DimGray
        Me.CaptionColor = System.Drawing.Color.DimGray
        Me.CaptionFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionText = "Set the new value to be"
        Me.ClientSize = New System.Drawing.Size(440, 88)
        Me.Controls.Add(Me.MultiField1)
        Me.Controls.Add(Me.OK_Hover)
        Me.Controls.Add(Me.OK_Normal)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "clsAlert_Field_Value"
        Me.TipOffset = 150
        Me.ResumeLayout(False)

    End Sub

End Class
