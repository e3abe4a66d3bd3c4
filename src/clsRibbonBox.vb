''' <summary>
''' A box of controls with a caption strip on top, as the ribbon shows its groups.
''' </summary>
Public Class clsRibbonBox
    Inherits System.Windows.Forms.UserControl

    Public WithEvents TopPanel As New DevComponents.DotNetBar.PanelEx

    Public Sub New()
        MyBase.New()
        TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        TopPanel.Height = 19
        TopPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        TopPanel.Style.ForeColor.Color = System.Drawing.Color.White
        TopPanel.BackColor = System.Drawing.Color.FromArgb(106, 112, 128)
        Me.Controls.Add(TopPanel)
    End Sub

End Class
