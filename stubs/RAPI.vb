' Stand-in for OpenNETCF.Desktop.Communication's RAPI (ActiveSync access to a Pocket PC, which can't be had here).
' The device is a folder of this machine named by the environment variable DSM_POCKETPC_DIR: the device is present
' when that folder exists, and its files are the device's files ("My Documents\x.xml" is <folder>/My Documents/x.xml).
Imports System.IO

Namespace OpenNETCF.Desktop.Communication

    Public Delegate Sub RAPIConnectedHandler()

    Public Class FileInformation
        Public FileName As String
        Public FileSize As Long
        Public CreateTime As Date
    End Class

    Public Class FileList
        Inherits List(Of FileInformation)
    End Class

    Public Class RAPI
        Implements IDisposable
        Private myConnected As Boolean
        Public Event RAPIConnected As RAPIConnectedHandler
        Public Event RAPIDisconnected As RAPIConnectedHandler

        ''' <summary>The folder that holds the device's files.</summary>
        Public Shared ReadOnly Property DeviceFolder() As String
            Get
                Return Environment.GetEnvironmentVariable("DSM_POCKETPC_DIR")
            End Get
        End Property

        Private Shared Function LocalPath(ByVal devicePath As String) As String
            Return Path.Combine(DeviceFolder, devicePath.TrimStart("\"c).Replace("\"c, Path.DirectorySeparatorChar))
        End Function

        Public ReadOnly Property DevicePresent() As Boolean
            Get
                Return Not String.IsNullOrEmpty(DeviceFolder) AndAlso Directory.Exists(DeviceFolder)
            End Get
        End Property

        Public ReadOnly Property Connected() As Boolean
            Get
                Return myConnected AndAlso DevicePresent
            End Get
        End Property

        Public Sub Connect(ByVal sync As Boolean, ByVal timeoutSeconds As Integer)
            If Not DevicePresent Then Throw New IOException("No device is connected.")
            myConnected = True
            RaiseEvent RAPIConnected()
        End Sub

        Public Sub Disconnect()
            If myConnected Then
                myConnected = False
                RaiseEvent RAPIDisconnected()
            End If
        End Sub

        ''' <summary>The files matching a device path pattern such as "My Documents\*.xml".</summary>
        Public Function EnumFiles(ByVal pattern As String) As FileList
            Dim result As New FileList
            Dim folder As String = LocalPath(Path.GetDirectoryName(pattern.Replace("\"c, "/"c)))
            If Not Directory.Exists(folder) Then Return result
            For Each f As String In Directory.GetFiles(folder, Path.GetFileName(pattern.Replace("\"c, "/"c)))
                Dim info As New FileInfo(f)
                result.Add(New FileInformation With {.FileName = info.Name, .FileSize = info.Length, .CreateTime = info.CreationTime})
            Next
            Return result
        End Function

        Public Sub CopyFileFromDevice(ByVal localFile As String, ByVal remoteFile As String)
            If Not Connected Then Throw New IOException("No device is connected.")
            File.Copy(LocalPath(remoteFile), localFile, True)
        End Sub

        Public Sub CopyFileToDevice(ByVal localFile As String, ByVal remoteFile As String)
            If Not Connected Then Throw New IOException("No device is connected.")
            Directory.CreateDirectory(Path.GetDirectoryName(LocalPath(remoteFile)))
            File.Copy(localFile, LocalPath(remoteFile), True)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            myConnected = False
        End Sub
    End Class

End Namespace
