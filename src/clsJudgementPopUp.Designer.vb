Imports DevComponents.DotNetBar

Partial Public Class clsJudgementPopUp
    Inherits DevComponents.DotNetBar.Balloon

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
    Friend WithEvents OK_Normal As System.Windows.Forms.PictureBox
    Friend WithEvents OK_Hover As System.Windows.Forms.PictureBox
    Public WithEvents jdg5 As judgementMeter
    Public WithEvents jdg4 As judgementMeter
    Public WithEvents jdg3 As judgementMeter
    Public WithEvents jdg2 As judgementMeter
    Public WithEvents jdg1 As judgementMeter
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(clsJudgementPopUp))
        Me.jdg5 = New judgementMeter
        Me.jdg4 = New judgementMeter
        Me.jdg3 = New judgementMeter
        Me.jdg2 = New judgementMeter
        Me.jdg1 = New judgementMeter
        Me.OK_Normal = New System.Windows.Forms.PictureBox
        Me.OK_Hover = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'jdg5
        '
        Me.jdg5.BackColor = System.Drawing.Color.Transparent
        Me.jdg5.Location = New System.Drawing.Point(16, 114)
        Me.jdg5.Name = "jdg5"
        Me.jdg5.Size = New System.Drawing.Size(300, 17)
        Me.jdg5.TabIndex = 4
        Me.jdg5.Text = "The Judgement"
        '
        'jdg4
        '
        Me.jdg4.BackColor = System.Drawing.Color.Transparent
        Me.jdg4.Location = New System.Drawing.Point(16, 98)
        Me.jdg4.Name = "jdg4"
        Me.jdg4.Size = New System.Drawing.Size(300, 17)
        Me.jdg4.TabIndex = 3
        Me.jdg4.Text = "The Judgement"
        '
        'jdg3
        '
        Me.jdg3.BackColor = System.Drawing.Color.Transparent
        Me.jdg3.Location = New System.Drawing.Point(16, 80)
        Me.jdg3.Name = "jdg3"
        Me.jdg3.Size = New System.Drawing.Size(300, 18)
        Me.jdg3.TabIndex = 2
        Me.jdg3.Text = "The Judgement"
        '
        'jdg2
        '
        Me.jdg2.BackColor = System.Drawing.Color.Transparent
        Me.jdg2.Location = New System.Drawing.Point(16, 64)
        Me.jdg2.Name = "jdg2"
        Me.jdg2.Size = New System.Drawing.Size(300, 17)
        Me.jdg2.TabIndex = 1
        Me.jdg2.Text = "The Judgement"
        '
        'jdg1
        '
        Me.jdg1.BackColor = System.Drawing.Color.Transparent
        Me.jdg1.Location = New System.Drawing.Point(16, 48)
        Me.jdg1.Name = "jdg1"
        Me.jdg1.Size = New System.Drawing.Size(300, 17)
        Me.jdg1.TabIndex = 0
        Me.jdg1.Text = "The Judgement"
        '
        'OK_Normal
        '
        Me.OK_Normal.BackColor = System.Drawing.Color.Transparent
        Me.OK_Normal.Image = CType(resources.GetObject("OK_Normal.Image"), System.Drawing.Image)
        Me.OK_Normal.Location = New System.Drawing.Point(282, 22)
        Me.OK_Normal.Name = "OK_Normal"
        Me.OK_Normal.Size = New System.Drawing.Size(16, 19)
        Me.OK_Normal.TabIndex = 5
        Me.OK_Normal.TabStop = False
        '
        'OK_Hover
        '
        Me.OK_Hover.BackColor = System.Drawing.Color.Transparent
        Me.OK_Hover.Image = CType(resources.GetObject("OK_Hover.Image"), System.Drawing.Image)
        Me.OK_Hover.Location = New System.Drawing.Point(282, 22)
        Me.OK_Hover.Name = "OK_Hover"
        Me.OK_Hover.Size = New System.Drawing.Size(16, 19)
        Me.OK_Hover.TabIndex = 6
        Me.OK_Hover.TabStop = False
        Me.OK_Hover.Visible = False
        '
        'clsJudgementPopUp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.BackColor2 = System.Drawing.Color.Gainsboro
        Me.BorderColor = System.Drawing.Color.DimGray
        Me.CaptionColor = System.Drawing.Color.DimGray
        Me.CaptionFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionText = "Rating"
        Me.ClientSize = New System.Drawing.Size(328, 144)
        Me.Controls.Add(Me.OK_Hover)
        Me.Controls.Add(Me.OK_Normal)
        Me.Controls.Add(Me.jdg3)
        Me.Controls.Add(Me.jdg2)
        Me.Controls.Add(Me.jdg1)
        Me.Controls.Add(Me.jdg5)
        Me.Controls.Add(Me.jdg4)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "clsJudgementPopUp"
        Me.TipOffset = 80
        Me.ResumeLayout(False)

    End Sub
End Class
