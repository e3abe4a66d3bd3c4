''' <summary>
''' Alert whose OK button swaps between a normal and a hover control as the pointer moves; clicking
''' either one closes the alert with an OK result.
''' </summary>
Public Class clsEmailAddress_Alert

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub OK_Hover_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Normal.MouseEnter
        OK_Hover.Visible = True
        OK_Normal.Visible = False
    End Sub

    ''' <summary>
    ''' Leave is handled on the hover control, because the normal one is hidden while the pointer is
    ''' over it.
    ''' </summary>
    Private Sub OK_Hover_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Hover.MouseLeave
        OK_Hover.Visible = False
        OK_Normal.Visible = True
    End Sub

    Private Sub OK_Hover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Normal.Click, OK_Hover.Click
        ' Set before Close so a ShowDialog caller receives OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
