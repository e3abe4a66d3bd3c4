Imports System.Threading

Public Class form_Splash
    Private ClsClip As New Clipping
    Private ClsClip1 As New Clipping
    ''' <summary>
    ''' fadestep is shared by both fades, so calling fadeout also changes the step of a running
    ''' fade-in.
    ''' </summary>
    Dim fadeinvalue As Decimal = 0
    Dim fadeoutvalue As Decimal = 1
    Dim fadestep As Decimal = -0.1D
    Dim fadeintimer As Threading.Timer
    Dim fadeouttimer As Threading.Timer

    Private Sub Splash_logo_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        'Set a timer that will mimic our splashscreen
        'At the splashscreen's location we set two images
        'one blank and one image.  The blank image is for our
        'region effects. The image is for some eye candy.
        'It's a mask for the splashscreen
        'Starting code for the region effects...Here we build our region out of the
        'blank image
        ClsClip1.ScanBitmap(CType(EmptyMask.Image, Bitmap))
        ClsClip1.SetFormScannedBitmapSize(Me) ' sets the form size to our bitmap dims
        ClsClip1.ApplyScannedBitmap(Me.BackgroundImage)
        ' take the scanned bitmap (the new image) created with ScanBitmap
        ' and shape the form to the picture revealing any masked regions
        ClsClip1.ApplyScannedBitmapRegion(Me.Region)
        ' At 100 ms and 0.05, opacity rises 0.05 per tick and passes 1 after about 20 ticks,
        ' roughly two seconds.
        fadein(100, 0.05) 'call the fade in subroutine
    End Sub

    ''' <summary>
    ''' Both timers are disposed before Close so neither queues further ticks.
    ''' </summary>
    Public Sub Kill_Splash()
        'disposes our splash screen
        If Not fadeouttimer Is Nothing Then fadeouttimer.Dispose()
        If Not fadeintimer Is Nothing Then fadeintimer.Dispose()
        Me.Close()
    End Sub

    Public Sub fadein(ByVal fadeinterval As Integer, ByVal fadeamount As Decimal)
        'make the fade go faster/slower        
        fadestep = fadeamount
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' Rescans from mask.Image, so this shape replaces the one Load built from EmptyMask.
        ClsClip1.ScanBitmap(CType(mask.Image, Bitmap))
        ClsClip1.SetFormScannedBitmapSize(Me) ' sets the form size to our bitmap dims
        ClsClip1.ApplyScannedBitmap(Me.BackgroundImage)
        ' take the scanned bitmap (the new image) created with ScanBitmap
        ' and shape the form to the picture revealing any masked regions
        ClsClip1.ApplyScannedBitmapRegion(Me.Region)
        Dim FadeinterC As New Threading.TimerCallback(AddressOf fadingin) 'call procedure every interval milliseconds
        fadeintimer = New Threading.Timer(FadeinterC, Nothing, fadeinterval, fadeinterval)
    End Sub

    Public Sub fadeout(ByVal fadeinterval As Integer, ByVal fadeamount As Decimal)
        'make the fade go faster/slower
        fadestep = fadeamount
        Dim FadeOuC As New Threading.TimerCallback(AddressOf fadingout)
        fadeouttimer = New Threading.Timer(FadeOuC, Nothing, fadeinterval, fadeinterval)
    End Sub

    Private Sub fadingin(ByVal state As Object)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Threading.TimerCallback(AddressOf fadingin), New Object() {state})
            Exit Sub
        End If
        'does all the fadein biz, could be more optimized
        If fadeinvalue > 1 Then
            If Not fadeintimer Is Nothing Then fadeintimer.Dispose()
        End If
        fadeinvalue = fadeinvalue + fadestep
        Me.Opacity = fadeinvalue
    End Sub

    Private Sub fadingout(ByVal state As Object)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Threading.TimerCallback(AddressOf fadingout), New Object() {state})
            Exit Sub
        End If
        'does all the fadeout biz, could be more optimized
        fadeoutvalue = fadeoutvalue - fadestep
        ' Starting at 1 with a step of 0.05, this is reached on the 25th tick.
        If fadeoutvalue < -0.2 Then
            Call Kill_Splash()
        Else
            Me.Opacity = fadeoutvalue
        End If
    End Sub

    Public Sub stop_fadingout()
        ' Only the fade-out timer stops. Opacity and fadeoutvalue keep their last values, so a
        ' later fadeout resumes from there.
        If Not fadeouttimer Is Nothing Then fadeouttimer.Dispose()
        Exit Sub
    End Sub

End Class
