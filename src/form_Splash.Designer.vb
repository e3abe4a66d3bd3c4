Partial Class form_Splash
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents mask As System.Windows.Forms.PictureBox
    Friend WithEvents EmptyMask As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form_Splash))
        Me.mask = New System.Windows.Forms.PictureBox
        Me.EmptyMask = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'mask
        '
        Me.mask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mask.Image = CType(resources.GetObject("mask.Image"), System.Drawing.Image)
        Me.mask.Location = New System.Drawing.Point(4, 4)
        Me.mask.Name = "mask"
        Me.mask.Size = New System.Drawing.Size(391, 291)
        Me.mask.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.mask.TabIndex = 2
        Me.mask.TabStop = False
        '
        'EmptyMask
        '
        Me.EmptyMask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmptyMask.Image = CType(resources.GetObject("EmptyMask.Image"), System.Drawing.Image)
        Me.EmptyMask.Location = New System.Drawing.Point(4, 4)
        Me.EmptyMask.Name = "EmptyMask"
        Me.EmptyMask.Size = New System.Drawing.Size(391, 291)
        Me.EmptyMask.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EmptyMask.TabIndex = 2
        Me.EmptyMask.TabStop = False
        '
        'form_Splash
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(399, 299)
        Me.Controls.Add(Me.EmptyMask)
        Me.Controls.Add(Me.mask)
        Me.DockPadding.All = 4
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "form_Splash"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
