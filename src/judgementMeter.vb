' A panel control that shows a judgement value from 0 to 100 in three ways: the splitter position,
' a red-to-green background colour and a description label. Setting JudgementValue from code
' resizes panelLeft and updates the colour and text. Dragging the splitter instead recomputes the
' value from its X position, updating the colour, label and tooltip as it moves. Both paths store
' the value in myGoodness, and JudgementSet is raised only when the mouse is released on the
' splitter.
Option Strict On

Public Class judgementMeter
    Inherits System.Windows.Forms.Panel

#Region " Windows Form Designer generated code "

    Public Event JudgementSet(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    Public Overrides Property Text() As String
        Get
            Return Me.lblJudgement.Text
        End Get
        Set(ByVal Value As String)
            Me.lblJudgement.Text = Value
        End Set
    End Property

    Friend Sub Competitive()
        Me.lblJudgement.ForeColor = System.Drawing.Color.Red

    End Sub

    Friend Property JudgementValue() As Double
        Get
            Return Me.myGoodness
        End Get

        Set(ByVal Value As Double)
            Dim meterWidth As Double

            meterWidth = CDbl(Me.panelMeter.Width)
            ' The splitter width is subtracted so its left edge lands at the value's share of the
            ' meter; for example, value 50, width 200 and splitter 4 give panelLeft a width of 96.
            Me.panelLeft.Width = CInt((Value * (meterWidth / 100)) - Me.Splitter1.Width)
            Me.panelMeter.BackColor = Colorizer(CInt(Value))
            Me.label.Text = globalJudgementDescription(CInt(Value))
            Me.myGoodness = Value


        End Set
    End Property

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.label.Font = Me.mySmallFont

    End Sub

#End Region

    Private myGoodness As Double = 50
    Private mySmallFont As New System.Drawing.Font("Verdana", 8)

    ''' <summary>
    ''' Red stays 255 up to 50, then falls; green rises up to 50. So 0 is red, 50 yellow and 60
    ''' gives (204, 255, 0); inputs outside 0 to 100 make FromArgb throw.
    ''' </summary>
    Private Function Colorizer(ByVal theGoodnessValue As Integer) As System.Drawing.Color
        Dim newColor As System.Drawing.Color
        Dim myRed As Integer = 255
        Dim myGreen As Integer = 255

        If theGoodnessValue > 50 Then
            myRed = CInt(255 - ((theGoodnessValue - 50) * 5.1))
        Else
            myGreen = CInt(theGoodnessValue * 5.1)
        End If

        newColor = System.Drawing.Color.FromArgb(255, myRed, myGreen, 0)

        Return newColor

    End Function


    Private Sub Splitter1_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) _
    Handles Splitter1.SplitterMoving
        'The JudgementValue will be set by the calculation
        'of the proporation of the splitter position to the total width of the panel.

        Me.myGoodness = CDbl(Goodness(e.SplitX))
        Me.panelMeter.BackColor = Colorizer(CInt(Me.myGoodness))

        Dim theDescription As String = globalJudgementDescription(CInt(Me.myGoodness))
        Me.ToolTip1.SetToolTip(Me.Splitter1, theDescription)

        Me.label.Text = theDescription


    End Sub

    ''' <summary>
    ''' Also writes the unrounded value into myGoodness; with width 204, splitter 4 and SplitX 98,
    ''' this gives 100 * 98 / 196 = 50.
    ''' </summary>
    Private Function Goodness(ByVal theSplitterX As Integer) As Integer

        Dim adjMeterWidth As Integer = Me.panelMeter.Width - (Me.Splitter1.Width + 4)

        Me.myGoodness = 100 * (CDbl(theSplitterX) / CDbl(adjMeterWidth))

        Return CInt(Me.myGoodness)

    End Function

    Private Sub Splitter1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Splitter1.MouseDown
        Me.Splitter1.Visible = False
        ' ShowAlways keeps the description tooltip visible during the drag, even if the form is
        ' inactive.
        Me.ToolTip1.ShowAlways = True
    End Sub

    Private Sub Splitter1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Splitter1.MouseUp
        Me.Splitter1.Visible = True
        Me.ToolTip1.ShowAlways = False

        ' Listeners read JudgementValue here, after the final drag position is stored.
        RaiseEvent JudgementSet(sender, e)
    End Sub
End Class
