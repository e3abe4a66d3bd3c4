<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formAddMessage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Message As System.Windows.Forms.TextBox
    Friend WithEvents Subject As System.Windows.Forms.TextBox
    Friend WithEvents chkOptions As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblMessage As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMailbox As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnContinue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtPO_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(formAddMessage))
        Me.lblMessage = New System.Windows.Forms.GroupBox
        Me.Message = New System.Windows.Forms.TextBox
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem
        Me.btnContinue = New DevComponents.DotNetBar.ButtonItem
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtPO_Name = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtMailbox = New System.Windows.Forms.TextBox
        Me.chkOptions = New System.Windows.Forms.CheckBox
        Me.Subject = New System.Windows.Forms.TextBox
        Me.lblSubject = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblMessage.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Controls.Add(Me.Message)
        Me.lblMessage.[Dock] = System.Windows.Forms.DockStyle.Fill
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMessage.Location = New System.Drawing.Point(0, 176)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(487, 127)
        Me.lblMessage.TabIndex = 30
        Me.lblMessage.TabStop = False
        Me.lblMessage.Text = " M e s s a g e "
        '
        'Message
        '
        Me.Message.[Dock] = System.Windows.Forms.DockStyle.Fill
        Me.Message.Location = New System.Drawing.Point(3, 18)
        Me.Message.Multiline = True
        Me.Message.Name = "Message"
        Me.Message.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Message.Size = New System.Drawing.Size(481, 106)
        Me.Message.TabIndex = 0
        Me.Message.Text = ""
        '
        'Bar1
        '
        Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar1.[Dock] = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnContinue, Me.btnCancel})
        Me.Bar1.Location = New System.Drawing.Point(0, 303)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(487, 41)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 33
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btnCancel
        '
        Me.btnCancel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCancel.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnCancel.HoverImage = CType(resources.GetObject("btnCancel.HoverImage"), System.Drawing.Image)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnCancel.Name = "btnCancel"
        '
        'btnContinue
        '
        Me.btnContinue.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnContinue.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnContinue.HoverImage = CType(resources.GetObject("btnContinue.HoverImage"), System.Drawing.Image)
        Me.btnContinue.Image = CType(resources.GetObject("btnContinue.Image"), System.Drawing.Image)
        Me.btnContinue.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnContinue.Name = "btnContinue"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.[Dock] = System.Windows.Forms.DockStyle.Top
        Me.Panel2.DockPadding.All = 5
        Me.Panel2.Location = New System.Drawing.Point(0, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(487, 120)
        Me.Panel2.TabIndex = 32
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(116, 99)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPO_Name)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(140, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(339, 48)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "P o s t  O f f i c e"
        Me.GroupBox2.Visible = False
        '
        'txtPO_Name
        '
        Me.txtPO_Name.[Dock] = System.Windows.Forms.DockStyle.Fill
        Me.txtPO_Name.Location = New System.Drawing.Point(3, 18)
        Me.txtPO_Name.Name = "txtPO_Name"
        Me.txtPO_Name.Size = New System.Drawing.Size(333, 22)
        Me.txtPO_Name.TabIndex = 0
        Me.txtPO_Name.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.txtMailbox)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(140, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(339, 48)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "M a i l b o x   a n d   P a s s w o r d"
        Me.GroupBox1.Visible = False
        '
        'txtPassword
        '
        Me.txtPassword.[Dock] = System.Windows.Forms.DockStyle.Fill
        Me.txtPassword.Location = New System.Drawing.Point(68, 18)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(268, 22)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.Text = ""
        '
        'Panel1
        '
        Me.Panel1.[Dock] = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(56, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(12, 27)
        Me.Panel1.TabIndex = 1
        '
        'txtMailbox
        '
        Me.txtMailbox.[Dock] = System.Windows.Forms.DockStyle.Left
        Me.txtMailbox.Location = New System.Drawing.Point(3, 18)
        Me.txtMailbox.Name = "txtMailbox"
        Me.txtMailbox.Size = New System.Drawing.Size(53, 22)
        Me.txtMailbox.TabIndex = 0
        Me.txtMailbox.Text = ""
        Me.txtMailbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkOptions
        '
        Me.chkOptions.BackColor = System.Drawing.Color.Transparent
        Me.chkOptions.[Dock] = System.Windows.Forms.DockStyle.Top
        Me.chkOptions.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOptions.Location = New System.Drawing.Point(0, 32)
        Me.chkOptions.Name = "chkOptions"
        Me.chkOptions.Size = New System.Drawing.Size(487, 24)
        Me.chkOptions.TabIndex = 1
        Me.chkOptions.Visible = False
        '
        'Subject
        '
        Me.Subject.[Dock] = System.Windows.Forms.DockStyle.Fill
        Me.Subject.Location = New System.Drawing.Point(131, 0)
        Me.Subject.Name = "Subject"
        Me.Subject.Size = New System.Drawing.Size(356, 22)
        Me.Subject.TabIndex = 0
        Me.Subject.Text = ""
        '
        'lblSubject
        '
        Me.lblSubject.[Dock] = System.Windows.Forms.DockStyle.Left
        Me.lblSubject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubject.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSubject.Location = New System.Drawing.Point(0, 0)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(131, 32)
        Me.lblSubject.TabIndex = 33
        Me.lblSubject.Text = "S u b j e c t"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Subject)
        Me.Panel3.Controls.Add(Me.lblSubject)
        Me.Panel3.[Dock] = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(487, 32)
        Me.Panel3.TabIndex = 34
        '
        'formAddMessage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(487, 344)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.chkOptions)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "formAddMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Y o u r   M e s s a g e"
        Me.lblMessage.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
