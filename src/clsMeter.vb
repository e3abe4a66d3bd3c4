''' <summary>
''' A user control that shows one gauge for a five-item slice of a 16-entry integer analysis array.
''' The meter type picks the slice through StartIndex: Rating uses entries 0–4, Solution 5–9 and
''' Sales 10–14. RefreshGauge combines that slice through globalLabels.AnalysisValue, shows the
''' matching description text, and shows exactly one of the pictures pic0–pic6. Clicking Edit or any
''' picture opens a judgement pop-up loaded with the slice. When that dialog returns OK, the gauge
''' is redrawn, while Reset sets the slice back to neutral.
''' </summary>
Public Class clsMeter

    Public Enum Meter_Type As Integer
        Rating = 0
        Sales = 1
        Solution = 2
    End Enum
    Private myAnalysisItem(0 To 16 - 1) As Integer
    Private myMeterType As Meter_Type
    Private myDescriptionColor As Color
    Public Property MeterType() As Meter_Type
        Get
            Return myMeterType
        End Get
        Set(ByVal Value As Meter_Type)
            myMeterType = Value
        End Set
    End Property
    ''' <summary>
    ''' Sets each of the five entries in this meter's slice to the midpoint 50, then redraws. With
    ''' Sales, for example, entries 10 through 14 become 50.
    ''' </summary>
    Friend Sub Judgement_Neutral()
        Dim i As Int32
        For i = 0 To 4
            myAnalysisItem(StartIndex() + i) = 50
        Next
        RefreshGauge()
    End Sub
    ''' <summary>
    ''' Replaces the whole array, not just this meter's slice, and redraws from it.
    ''' </summary>
    Friend Sub Meter_Load(ByRef AnalysisArray As System.Array)
        myAnalysisItem = AnalysisArray
        RefreshGauge()
    End Sub
    ''' <summary>
    ''' Passes the full array plus the five slice values and their labels to the pop-up's sliders. A
    ''' slider whose label is empty is hidden.
    ''' </summary>
    Private Sub _Judgement_Load(ByVal JudgePopUp As clsJudgementPopUp)
        JudgePopUp.AnalysisItems = myAnalysisItem
        JudgePopUp.jdg1.JudgementValue = myAnalysisItem(StartIndex())
        JudgePopUp.jdg2.JudgementValue = myAnalysisItem(StartIndex() + 1)
        JudgePopUp.jdg3.JudgementValue = myAnalysisItem(StartIndex() + 2)
        JudgePopUp.jdg4.JudgementValue = myAnalysisItem(StartIndex() + 3)
        JudgePopUp.jdg5.JudgementValue = myAnalysisItem(StartIndex() + 4)

        JudgePopUp.jdg1.lblJudgement.Text = globalLabels.AnalysisLabel(StartIndex())
        JudgePopUp.jdg2.lblJudgement.Text = globalLabels.AnalysisLabel(StartIndex() + 1)
        JudgePopUp.jdg3.lblJudgement.Text = globalLabels.AnalysisLabel(StartIndex() + 2)
        JudgePopUp.jdg4.lblJudgement.Text = globalLabels.AnalysisLabel(StartIndex() + 3)
        JudgePopUp.jdg5.lblJudgement.Text = globalLabels.AnalysisLabel(StartIndex() + 4)
        If (globalLabels.AnalysisLabel(StartIndex()).Length = 0) Then JudgePopUp.jdg1.Visible = False
        If (globalLabels.AnalysisLabel(StartIndex() + 1).Length = 0) Then JudgePopUp.jdg2.Visible = False
        If (globalLabels.AnalysisLabel(StartIndex() + 2).Length = 0) Then JudgePopUp.jdg3.Visible = False
        If (globalLabels.AnalysisLabel(StartIndex() + 3).Length = 0) Then JudgePopUp.jdg4.Visible = False
        If (globalLabels.AnalysisLabel(StartIndex() + 4).Length = 0) Then JudgePopUp.jdg5.Visible = False

    End Sub
    ''' <summary>
    ''' Has no Case Else, so a value outside the three enum members falls through and the function
    ''' returns the Int32 default of 0, the Rating slice.
    ''' </summary>
    Private Function StartIndex() As Int32
        Select Case MeterType
            Case Meter_Type.Rating
                Return 0
            Case Meter_Type.Sales
                Return 10
            Case Meter_Type.Solution
                Return 5
        End Select
    End Function

    Friend Sub SetVisible(ByVal Dummy As Double)

    End Sub
    ''' <summary>
    ''' Redraws the description text and the gauge picture from the current slice.
    ''' </summary>
    Friend Sub RefreshGauge()
        Dim myValue As Double
        Dim mJudgementIndex As Int32

        myValue = globalLabels.AnalysisValue(myAnalysisItem, StartIndex, StartIndex + 4)
        lblJudgementDescription.Text = globalJudgementDescription(myValue)

        ' Shows pic0 and hides the rest. Any index outside 0–6 therefore leaves pic0 as the only
        ' picture shown.
        pic0.Visible = True
        pic1.Visible = False
        pic2.Visible = False
        pic3.Visible = False
        pic4.Visible = False
        pic5.Visible = False
        pic6.Visible = False
        mJudgementIndex = globalJudgementIndex(myValue)
        ' Each case from 1 to 6 shows its own picture and hides pic0 again. For example, an index
        ' of 3 leaves only pic3 visible.
        Select Case mJudgementIndex
            Case 0
                pic0.Visible = True
            Case 1
                pic1.Visible = True
                pic0.Visible = False
            Case 2
                pic2.Visible = True
                pic0.Visible = False
            Case 3
                pic3.Visible = True
                pic0.Visible = False
            Case 4
                pic4.Visible = True
                pic0.Visible = False
            Case 5
                pic5.Visible = True
                pic0.Visible = False
            Case 6
                pic6.Visible = True
                pic0.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' When true, the description turns red and the competitive label shows. When false, the
    ''' description colour saved in New is restored.
    ''' </summary>
    Friend Sub IsCompetitive(ByVal flipMe As Boolean)
        If flipMe Then
            lblJudgementDescription.ForeColor = Color.Red
        Else
            lblJudgementDescription.ForeColor = myDescriptionColor
        End If
        lblCompetitive.Visible = flipMe
    End Sub
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        myDescriptionColor = lblJudgementDescription.ForeColor
        pic3.Visible = True
    End Sub


    Private Sub Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit.Click, pic5.Click, pic4.Click, pic3.Click, pic2.Click, pic1.Click, pic0.Click, pic6.Click
        Dim mJudgementPopUp As New clsJudgementPopUp
        Dim topLeft As Point

        _Judgement_Load(mJudgementPopUp)

        topLeft = New Point
        ' Places the pop-up at the control's offset inside the parent form, then moves it down by
        ' half the pop-up's height.
        topLeft.X = Me.ParentForm.Location.X + Me.Location.X
        topLeft.Y = Me.ParentForm.Location.Y + Me.Location.Y + (mJudgementPopUp.Height / 2)
        mJudgementPopUp.Location = topLeft

        mJudgementPopUp.AnalysisIndex = StartIndex()
        If mJudgementPopUp.ShowDialog() = DialogResult.OK Then
            RefreshGauge()
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        mJudgementPopUp.Dispose()
    End Sub


    Private Sub Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reset.Click
        Judgement_Neutral()
    End Sub

End Class
