Option Explicit On

Partial Public Class formMDIMaster
    Inherits System.Windows.Forms.Form

  Friend myLocalOpp As New Opportunity
  Friend myStatus As New Status
  Friend Pipeline As New Pipeline
  Friend iAmPipelineWindow As Boolean = True

  Public Sub RefreshWindow()
    Display()
  End Sub

  ''' <summary>
  ''' Empty here; derived windows override it. RefreshWindow and Show_All both redraw through it.
  ''' </summary>
  Protected Overridable Sub Display()
  End Sub

  Friend Filter_Ignore As Boolean = False

  Friend Sub Show_All()

    ' filter is ignored throughout whole window :-)
    Filter_Ignore = True
    ' The loop variable is the myLocalOpp field, so afterwards it refers to the last opportunity.
    For Each myLocalOpp In Pipeline.Opportunities
      myLocalOpp.IsVisibleInList = True
    Next myLocalOpp

    Display()

  End Sub

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

End Class
