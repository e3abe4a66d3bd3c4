Partial Class clsWebLink
    Inherits DevComponents.DotNetBar.Balloon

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

    Friend WithEvents txt_URL As System.Windows.Forms.TextBox
    Friend WithEvents cbo_Description As System.Windows.Forms.ComboBox
    Friend WithEvents mr_error As System.Windows.Forms.ErrorProvider
    Friend WithEvents btn_Test As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdo_Website As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Document As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_URL As System.Windows.Forms.Label
    Friend WithEvents lbl_URL_Description As System.Windows.Forms.Label
    Friend WithEvents btn_Save As DevComponents.DotNetBar.ButtonX
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsWebLink))
        Me.txt_URL = New System.Windows.Forms.TextBox
        Me.lbl_URL = New System.Windows.Forms.Label
        Me.cbo_Description = New System.Windows.Forms.ComboBox
        Me.mr_error = New System.Windows.Forms.ErrorProvider
        Me.btn_Test = New DevComponents.DotNetBar.ButtonX
        Me.lbl_URL_Description = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.rdo_Website = New System.Windows.Forms.RadioButton
        Me.rdo_Document = New System.Windows.Forms.RadioButton
        Me.btn_Save = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'txt_URL
        '
        Me.txt_URL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mr_error.SetIconPadding(Me.txt_URL, 5)
        Me.txt_URL.Location = New System.Drawing.Point(8, 112)
        Me.txt_URL.Name = "txt_URL"
        Me.txt_URL.Size = New System.Drawing.Size(410, 14)
        Me.txt_URL.TabIndex = 8
        Me.txt_URL.Text = ""
        '
        'lbl_URL
        '
        Me.lbl_URL.BackColor = System.Drawing.Color.Transparent
        Me.lbl_URL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_URL.Location = New System.Drawing.Point(8, 76)
        Me.lbl_URL.Name = "lbl_URL"
        Me.lbl_URL.Size = New System.Drawing.Size(176, 16)
        Me.lbl_URL.TabIndex = 9
        Me.lbl_URL.Text = "Website Address/URL"
        '
        'cbo_Description
        '
        Me.mr_error.SetIconPadding(Me.cbo_Description, 5)
        Me.cbo_Description.Items.AddRange(New Object() {"k"})
        Me.cbo_Description.Location = New System.Drawing.Point(8, 40)
        Me.cbo_Description.Name = "cbo_Description"
        Me.cbo_Description.Size = New System.Drawing.Size(292, 21)
        Me.cbo_Description.TabIndex = 10
        '
        'mr_error
        '
        Me.mr_error.ContainerControl = Me
        Me.mr_error.Icon = CType(resources.GetObject("mr_error.Icon"), System.Drawing.Icon)
        '
        'btn_Test
        '
        Me.btn_Test.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btn_Test.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_Test.Location = New System.Drawing.Point(220, 136)
        Me.btn_Test.Name = "btn_Test"
        Me.btn_Test.Size = New System.Drawing.Size(96, 16)
        Me.btn_Test.TabIndex = 11
        Me.btn_Test.Text = "Test"
        '
        'lbl_URL_Description
        '
        Me.lbl_URL_Description.BackColor = System.Drawing.Color.Transparent
        Me.lbl_URL_Description.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_URL_Description.Location = New System.Drawing.Point(8, 94)
        Me.lbl_URL_Description.Name = "lbl_URL_Description"
        Me.lbl_URL_Description.Size = New System.Drawing.Size(420, 16)
        Me.lbl_URL_Description.TabIndex = 12
        Me.lbl_URL_Description.Text = "e.g. www.yourcompany.example"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(286, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Enter a description or choose one from the list"
        '
        'rdo_Website
        '
        Me.rdo_Website.BackColor = System.Drawing.Color.Transparent
        Me.rdo_Website.Checked = True
        Me.rdo_Website.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdo_Website.Location = New System.Drawing.Point(322, 36)
        Me.rdo_Website.Name = "rdo_Website"
        Me.rdo_Website.Size = New System.Drawing.Size(96, 12)
        Me.rdo_Website.TabIndex = 14
        Me.rdo_Website.TabStop = True
        Me.rdo_Website.Text = "Website/URL"
        '
        'rdo_Document
        '
        Me.rdo_Document.BackColor = System.Drawing.Color.Transparent
        Me.rdo_Document.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdo_Document.Location = New System.Drawing.Point(322, 52)
        Me.rdo_Document.Name = "rdo_Document"
        Me.rdo_Document.Size = New System.Drawing.Size(108, 12)
        Me.rdo_Document.TabIndex = 15
        Me.rdo_Document.Text = "Document/File"
        '
        'btn_Save
        '
        Me.btn_Save.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btn_Save.Location = New System.Drawing.Point(324, 136)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(96, 16)
        Me.btn_Save.TabIndex = 16
        Me.btn_Save.Text = "Save"
        '
        'clsWebLink
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.CaptionColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.CaptionFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionText = "Description"
        Me.ClientSize = New System.Drawing.Size(448, 180)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.rdo_Document)
        Me.Controls.Add(Me.rdo_Website)
        Me.Controls.Add(Me.txt_URL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_URL_Description)
        Me.Controls.Add(Me.btn_Test)
        Me.Controls.Add(Me.cbo_Description)
        Me.Controls.Add(Me.lbl_URL)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "clsWebLink"
        Me.TipOffset = 225
        Me.TipPosition = DevComponents.DotNetBar.eTipPosition.Bottom
        Me.ResumeLayout(False)

    End Sub

End Class
