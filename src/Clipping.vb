Imports System.Drawing.Drawing2D

''' <summary>
''' Shapes a form after a mask bitmap: the pixels of the mask's top-left colour are left out of the
''' form's region. With no mask the form keeps its shape.
''' </summary>
Friend Class Clipping

    Private myBitmap As Bitmap
    Private myRegion As Region

    Friend Sub ScanBitmap(ByVal theBitmap As Bitmap)
        myBitmap = theBitmap
        myRegion = Nothing
        If theBitmap Is Nothing Then Exit Sub
        Dim transparent As Color = theBitmap.GetPixel(0, 0)
        Dim path As New GraphicsPath
        For y As Integer = 0 To theBitmap.Height - 1
            Dim x As Integer = 0
            While x < theBitmap.Width
                If theBitmap.GetPixel(x, y) = transparent Then
                    x += 1
                Else
                    Dim start As Integer = x
                    While x < theBitmap.Width AndAlso theBitmap.GetPixel(x, y) <> transparent
                        x += 1
                    End While
                    path.AddRectangle(New Rectangle(start, y, x - start, 1))
                End If
            End While
        Next
        myRegion = New Region(path)
    End Sub

    Friend Sub SetFormScannedBitmapSize(ByVal theForm As Form)
        If Not myBitmap Is Nothing Then theForm.ClientSize = myBitmap.Size
    End Sub

    Friend Sub ApplyScannedBitmap(ByRef theImage As Image)
        If Not myBitmap Is Nothing Then theImage = myBitmap
    End Sub

    Friend Sub ApplyScannedBitmapRegion(ByRef theRegion As Region)
        If Not myRegion Is Nothing Then theRegion = myRegion
    End Sub

End Class
