Imports System.Threading

''' <summary>
''' Runs the program through its start (My.MyApplication: the licence check, then the main window) on a
''' UI thread of its own, and runs each test's steps there. Dialogs are answered in code with Answer.
''' </summary>
Friend Module Program

    Private myMain As formMain
    Private ReadOnly myAnswered As New List(Of Form)
    Private myAnswerFailure As Exception

    ''' <summary>The text of the last message box answered.</summary>
    Friend LastMessage As String = ""
    Private ReadOnly myReady As New ManualResetEvent(False)

    Friend ReadOnly Property Main() As formMain
        Get
            Start()
            Return myMain
        End Get
    End Property

    Private Sub Start()
        If myMain IsNot Nothing Then Return
        Dim ui As New Thread(Sub() Call New ProgramStart().Run(New String() {}))
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        If Not myReady.WaitOne(60000) Then Throw New TimeoutException("the main window did not open")
    End Sub

    ''' <summary>The program's start (My.MyApplication), handing the main window it creates to the tests.</summary>
    Friend Class ProgramStart
        Inherits Desktop_Sales_Manager.My.MyApplication

        Protected Overrides Sub OnCreateMainForm()
            MyBase.OnCreateMainForm()
            myMain = CType(MainForm, formMain)
            AddHandler myMain.Shown, Sub() myReady.Set()
        End Sub

        ''' <summary>The start's first step as Run takes it: False when the start ends there.</summary>
        Friend Function Starts() As Boolean
            Return OnStartup(New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {})))
        End Function
    End Class

    ''' <summary>Runs steps on the program's UI thread and passes on what they throw.</summary>
    Friend Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Main.Invoke(Sub()
                        Try
                            steps()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        If failure Is Nothing Then failure = myAnswerFailure
        myAnswerFailure = Nothing
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Answers the next window of type T that opens (a dialog) with the given steps.</summary>
    Friend Sub Answer(Of T As Form)(ByVal steps As Action(Of T), Optional ByVal typeName As String = "")
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        myAnswered.RemoveAll(Function(answered) Not answered.Visible)
        AddHandler timer.Tick, Sub()
                                   ' A window answered before and shown again (the editor is one window) is answered anew.
                                   myAnswered.RemoveAll(Function(answered) Not answered.Visible)
                                   For Each f As Form In Application.OpenForms
                                       If TypeOf f Is T AndAlso f.Visible AndAlso f.GetType.Name.Contains(typeName) AndAlso f.Modal AndAlso Not myAnswered.Contains(f) Then
                                           timer.Dispose()
                                           myAnswered.Add(f)
                                           Try
                                               steps(CType(f, T))
                                           Catch ex As Exception
                                               ' A failed answer closes its dialog, and Run fails with it, rather than leave the test waiting.
                                               myAnswerFailure = ex
                                               f.DialogResult = DialogResult.Cancel
                                           End Try
                                           Return
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next message box with the given button.</summary>
    Friend Sub AnswerMessage(ByVal result As DialogResult)
        Answer(Of Form)(Sub(f)
                            ' Mono's message box draws its text itself and keeps it in msgbox_text.
                            LastMessage = f.Text & " " & MessageText(f) & f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)
                            f.DialogResult = result
                        End Sub, "MessageBox")
    End Sub

    ''' <summary>Raises a control's event as the mouse does, through Control's protected method (OnClick, OnMouseUp, ...).</summary>
    Friend Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {e})
    End Sub

    Friend Function GroupCount(ByVal navigator As PureComponents.Navigator.Navigator, ByVal text As String) As Integer
        For i As Integer = 0 To navigator.Groups.Count - 1
            If navigator.Groups(i).Text = text Then GroupCount += 1
        Next
        Return GroupCount
    End Function

    ''' <summary>
    ''' Opportunities > Stage shows the Stage category unless the window shows it; returns its caption.
    ''' </summary>
    Friend Function ShowStage(ByVal w As formPipeline) As String
        Dim stage As String = common.globalLabels.Label(common.globalLabels.StageIndex)
        If GroupCount(w.Navigator, stage) = 0 Then Main.rbtn_Opp_Cat_Stage.RaiseClick()
        Return stage
    End Function

    ''' <summary>
    ''' The mouse enters the navigator's group header with that text.
    ''' </summary>
    Friend Sub PointAt(ByVal navigator As PureComponents.Navigator.Navigator, ByVal text As String)
        For Each headers As Control In navigator.Controls
            For Each header As Control In headers.Controls
                If header.Text = text Then Raise(header, "OnMouseEnter", EventArgs.Empty)
            Next
        Next
    End Sub

    Private Function MessageText(ByVal c As Control) As String
        Dim text As String = ""
        For Each child As Control In c.Controls
            text &= child.Text & " " & MessageText(child)
        Next
        Return text
    End Function

    ''' <summary>A pipeline window opened in the main window, with the given opportunities (field 1 = name).</summary>
    Friend Function NewPipelineWindow(ByVal ParamArray names() As String) As formPipeline
        Dim p As New Pipeline
        For Each name As String In names
            Dim o As New Opportunity
            o.Data(1) = name
            p.Opportunities.Add(o, o.Key)
        Next
        Main.PipelineOpen(p)
        Return Main.ActivePipelineWindow
    End Function

    Friend Function TempFile(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString & extension)
    End Function

End Module
