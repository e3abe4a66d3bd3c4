' A pop-up where five judgement controls each give a value, shown under a caption that sums up the
' judgement. Their values go into five slots of the shared AnalysisItems array, starting at
' AnalysisIndex. RefreshTitle copies them there and looks up the caption; it runs on load and each
' time any of the five controls raises JudgementSet. OK is drawn as two overlapping images that
' swap on mouse enter and leave; clicking either closes the form with an OK result.
Partial Public Class clsJudgementPopUp
    Friend StartUp As Boolean
    ''' <summary>
    ''' The array has 16 slots (0 to 15), so AnalysisIndex must be 11 or less for all five writes to
    ''' fit.
    ''' </summary>
    Friend AnalysisItems(15) As Integer
    Friend AnalysisIndex As Integer
    Private Sub RefreshTitle()
        AnalysisItems(AnalysisIndex) = CInt(jdg1.JudgementValue)
        AnalysisItems(AnalysisIndex + 1) = CInt(jdg2.JudgementValue)
        AnalysisItems(AnalysisIndex + 2) = CInt(jdg3.JudgementValue)
        AnalysisItems(AnalysisIndex + 3) = CInt(jdg4.JudgementValue)
        AnalysisItems(AnalysisIndex + 4) = CInt(jdg5.JudgementValue)
        ' The value comes back as a Double, and CInt rounds it to the nearest whole number to pick
        ' a description.
        Dim theIndex As Double = globalLabels.AnalysisValue(AnalysisItems, AnalysisIndex, AnalysisIndex + 4)
        Me.CaptionText = globalJudgementDescription(CInt(theIndex))
        Me.Refresh()
    End Sub
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub OK_Hover_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Normal.MouseEnter
        Me.OK_Hover.Visible = True
        Me.OK_Normal.Visible = False
    End Sub

    Private Sub OK_Hover_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Hover.MouseLeave
        Me.OK_Hover.Visible = False
        Me.OK_Normal.Visible = True
    End Sub

    Private Sub OK_Hover_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Hover.Click, OK_Normal.Click
        ' The result is set before Close so the caller sees OK from ShowDialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub clsJudgementPopUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshTitle()
    End Sub

    Private Sub jdg1_JudgementSet(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles jdg5.JudgementSet, jdg4.JudgementSet, jdg3.JudgementSet, jdg2.JudgementSet, jdg1.JudgementSet
        RefreshTitle()
    End Sub
End Class
