Partial Class SplashForm

#Region " Windows Form Designer generated code "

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
      Private components As System.ComponentModel.Container
      Friend WithEvents mask As System.Windows.Forms.PictureBox
      Friend WithEvents EmptyMask As System.Windows.Forms.PictureBox

      'NOTE: The following procedure is required by the Windows Form Designer
      'It can be modified using the Windows Form Designer.  
      'Do not modify it using the code editor.
      <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
          Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SplashForm))
          Me.mask = New System.Windows.Forms.PictureBox
          Me.EmptyMask = New System.Windows.Forms.PictureBox
          Me.SuspendLayout()
          '
          'mask
          '
          Me.mask.Image = CType(resources.GetObject("mask.Image"), System.Drawing.Image)
          Me.mask.Location = New System.Drawing.Point(0, 0)
          Me.mask.Name = "mask"
          Me.mask.Size = New System.Drawing.Size(8, 8)
          Me.mask.TabIndex = 2
          Me.mask.TabStop = False
          '
          'EmptyMask
          '
          Me.EmptyMask.Image = CType(resources.GetObject("EmptyMask.Image"), System.Drawing.Image)
          Me.EmptyMask.Location = New System.Drawing.Point(16, 0)
          Me.EmptyMask.Name = "EmptyMask"
          Me.EmptyMask.Size = New System.Drawing.Size(8, 8)
          Me.EmptyMask.TabIndex = 2
          Me.EmptyMask.TabStop = False
          '
          'SplashForm
          '
          Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
          Me.ClientSize = New System.Drawing.Size(210, 210)
          Me.Controls.Add(CType(Me.mask, System.Windows.Forms.Control))
          Me.Controls.Add(CType(Me.EmptyMask, System.Windows.Forms.Control))
          Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
          Me.Name = "SplashForm"
          Me.Opacity = 0
          Me.ShowInTaskbar = False
          Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
          Me.TopMost = True
          Me.ResumeLayout(False)

      End Sub

#End Region

End Class
