''' <summary>
''' Shows a borderless form shaped by Clipping calls on a mask image, then fades it in and out with
''' System.Threading timers. Load runs the Clipping sequence on EmptyMask, then fadein repeats it on
''' mask and starts a timer whose fadingin callback raises fadeinvalue by fadestep. fadeout starts a
''' second timer whose fadingout callback lowers fadeoutvalue until it drops below -0.2, at which
''' point Kill_Splash disposes both timers and closes the form. Timer callbacks run on thread-pool
''' threads, so each opacity change and the close go through BeginInvoke to the form's thread.
''' </summary>
Public Class SplashForm
      Inherits System.Windows.Forms.Form

      Public Sub New()
          MyBase.New()

          'This call is required by the Windows Form Designer.
          InitializeComponent()

          'Add any initialization after the InitializeComponent() call

      End Sub

      Dim ClsClip As New Clipping
      Dim ClsClip1 As New Clipping

#Region "Load Method"

      Private Sub Splash_logo_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
          ' Set border to none
          Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

          ClsClip1.ScanBitmap(DirectCast(EmptyMask.Image, Bitmap))
          ClsClip1.SetFormScannedBitmapSize(Me)
          ClsClip1.ApplyScannedBitmap(Me.BackgroundImage)
          ClsClip1.ApplyScannedBitmapRegion(Me.Region)
          fadein(100, 0.05)
      End Sub

  Public Sub Kill_Splash()
      If Not (fadeouttimer Is Nothing) Then fadeouttimer.Dispose()
      If Not (fadeintimer Is Nothing) Then fadeintimer.Dispose()
      Me.Close()
  End Sub

#End Region


#Region "Fade Out  Methods"
  Private fadeinvalue As Decimal = 0.0
  Private fadeoutvalue As Decimal = 1.0
  ''' <summary>
  ''' Both directions share this step, and it holds whichever amount fadein or fadeout set last.
  ''' With load's fadein(100, 0.05), opacity rises by 0.05 every 100 ms.
  ''' </summary>
  Private fadestep As Decimal = -0.1
  Private fadeintimer As Threading.Timer
  Private fadeouttimer As Threading.Timer


  Public Sub fadein(ByVal fadeinterval As Integer, ByVal fadeamount As Decimal)
      fadestep = fadeamount
      Dim timerdelegate As New Threading.TimerCallback(AddressOf fadingin)
      Me.FormBorderStyle = FormBorderStyle.None

      ClsClip1.ScanBitmap(DirectCast(mask.Image, Bitmap))
      ClsClip1.SetFormScannedBitmapSize(Me)
      ClsClip1.ApplyScannedBitmap(Me.BackgroundImage)
      ClsClip1.ApplyScannedBitmapRegion(Me.Region)


      fadeintimer = New Threading.Timer(timerdelegate, Nothing, _
                                          fadeinterval, fadeinterval)
  End Sub

  Public Sub fadeout(ByVal fadeinterval As Integer, ByVal fadeamount As decimal)
      fadestep = fadeamount
      Dim timerdelegate As New Threading.TimerCallback(AddressOf fadingout)
      fadeouttimer = New Threading.Timer(timerdelegate, Nothing, _
                                          fadeinterval, fadeinterval)
  End Sub

  Private Sub fadingin(ByVal state As Object)
      Dim fadeout As decimal

      ' The limit is tested before the step is added, and Decimal keeps 0.05 exact. Starting from
      ' zero, the value reaches 1.05 on tick 21, and the timer is disposed on tick 22.
      If fadeinvalue > 1 Then
          fadeout = 1.0
          If Not (fadeintimer Is Nothing) Then fadeintimer.Dispose()
      Else
          fadeout = fadeinvalue
      End If


      fadeinvalue += fadestep

      Me.BeginInvoke(New Action(Of Double)(AddressOf SetOpacity), CDbl(fadeinvalue))
  End Sub

  Private Sub fadingout(ByVal state As Object)
      Dim fadeout As Decimal


      fadeoutvalue -= fadestep

      If fadeoutvalue < 0 Then
          fadeout = 0.0
      Else
          fadeout = fadeoutvalue
      End If

      ' With a step of 0.1 from 1.0, the value reaches 0 on tick 10 and -0.2 on tick 12. On tick
      ' 13 it is -0.3, and the form is closed.
      If fadeoutvalue < -0.2 Then
          Me.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf Kill_Splash))
      Else
          Me.BeginInvoke(New Action(Of Double)(AddressOf SetOpacity), CDbl(fadeoutvalue))
      End If


  End Sub

  Public Sub stop_fadingout()
      If Not (fadeouttimer Is Nothing) Then fadeouttimer.Dispose()
  End Sub

  Private Sub SetOpacity(ByVal value As Double)
      Me.Opacity = value
  End Sub

#End Region


End Class
