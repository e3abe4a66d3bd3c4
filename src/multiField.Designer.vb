Partial Class multiField
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents myComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents myTextbox As System.Windows.Forms.TextBox
    Friend WithEvents myDater As System.Windows.Forms.DateTimePicker
    Friend WithEvents myCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents panelControlsContainer As System.Windows.Forms.Panel
    Friend WithEvents panLabelContainer As System.Windows.Forms.Panel
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(multiField))
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.panelControlsContainer = New System.Windows.Forms.Panel
        Me.myComboBox = New System.Windows.Forms.ComboBox
        Me.myTextbox = New System.Windows.Forms.TextBox
        Me.myCheckBox = New System.Windows.Forms.CheckBox
        Me.myDater = New System.Windows.Forms.DateTimePicker
        Me.panLabelContainer = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.panelControlsContainer.SuspendLayout()
        Me.panLabelContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Gainsboro
        Me.Splitter1.Location = New System.Drawing.Point(144, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 24)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'panelControlsContainer
        '
        Me.panelControlsContainer.BackColor = System.Drawing.Color.Transparent
        Me.panelControlsContainer.Controls.Add(Me.myComboBox)
        Me.panelControlsContainer.Controls.Add(Me.myTextbox)
        Me.panelControlsContainer.Controls.Add(Me.myCheckBox)
        Me.panelControlsContainer.Controls.Add(Me.myDater)
        Me.panelControlsContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelControlsContainer.Location = New System.Drawing.Point(149, 0)
        Me.panelControlsContainer.Name = "panelControlsContainer"
        Me.panelControlsContainer.Size = New System.Drawing.Size(267, 24)
        Me.panelControlsContainer.TabIndex = 7
        '
        'myComboBox
        '
        Me.myComboBox.BackColor = System.Drawing.SystemColors.Window
        Me.myComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myComboBox.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myComboBox.IntegralHeight = False
        Me.myComboBox.Location = New System.Drawing.Point(0, 0)
        Me.myComboBox.Name = "myComboBox"
        Me.myComboBox.Size = New System.Drawing.Size(267, 22)
        Me.myComboBox.TabIndex = 0
        '
        'myTextbox
        '
        Me.myTextbox.AcceptsReturn = True
        Me.myTextbox.AllowDrop = True
        Me.myTextbox.BackColor = System.Drawing.SystemColors.Window
        Me.myTextbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myTextbox.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myTextbox.Location = New System.Drawing.Point(0, 0)
        Me.myTextbox.Multiline = True
        Me.myTextbox.Name = "myTextbox"
        Me.myTextbox.Size = New System.Drawing.Size(267, 24)
        Me.myTextbox.TabIndex = 0
        Me.myTextbox.TabStop = False
        Me.myTextbox.Text = ""
        '
        'myCheckBox
        '
        Me.myCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.myCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myCheckBox.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myCheckBox.Location = New System.Drawing.Point(0, 0)
        Me.myCheckBox.Name = "myCheckBox"
        Me.myCheckBox.Size = New System.Drawing.Size(267, 24)
        Me.myCheckBox.TabIndex = 1
        '
        'myDater
        '
        Me.myDater.CalendarFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myDater.CalendarMonthBackground = System.Drawing.SystemColors.Window
        Me.myDater.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.myDater.CalendarTrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.myDater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myDater.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myDater.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.myDater.Location = New System.Drawing.Point(0, 0)
        Me.myDater.Name = "myDater"
        Me.myDater.Size = New System.Drawing.Size(267, 22)
        Me.myDater.TabIndex = 0
        '
        'panLabelContainer
        '
        Me.panLabelContainer.Controls.Add(Me.Label1)
        Me.panLabelContainer.Controls.Add(Me.PictureBox1)
        Me.panLabelContainer.Dock = System.Windows.Forms.DockStyle.Left
        Me.panLabelContainer.Location = New System.Drawing.Point(0, 0)
        Me.panLabelContainer.Name = "panLabelContainer"
        Me.panLabelContainer.Size = New System.Drawing.Size(144, 24)
        Me.panLabelContainer.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 24)
        Me.Label1.TabIndex = 10
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(136, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(8, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'multiField
        '
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.Controls.Add(Me.panelControlsContainer)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.panLabelContainer)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.Control
        Me.Name = "multiField"
        Me.Size = New System.Drawing.Size(416, 24)
        Me.panelControlsContainer.ResumeLayout(False)
        Me.panLabelContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
