' Stand-in for the Windows COM class Scripting.FileSystemObject, which is not here. Mono's
' CreateObject makes the class whose ProgId fits from the assemblies beside the program. Only the
' members that the setup calls, working on the real volume (mount) that holds a path.

<ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    ''' <summary>
    ''' The root of the mounted volume that holds the path: the longest mount point before it.
    ''' </summary>
    Public Function GetDriveName(ByVal PathSpec As String) As String
        Dim Full As String = Path.GetFullPath(PathSpec)
        Return DriveInfo.GetDrives().Select(Function(d) d.RootDirectory.FullName).
            Where(Function(r) Full.StartsWith(r.TrimEnd("/"c) & "/") OrElse Full = r).
            OrderBy(Function(r) r.Length).Last()
    End Function

    Public Function GetDrive(ByVal DriveSpec As String) As Drive
        Return New Drive(New DriveInfo(DriveSpec))
    End Function
End Class

Public Class Drive
    Private ReadOnly Info As DriveInfo

    Public Sub New(ByVal Info As DriveInfo)
        Me.Info = Info
    End Sub

    Public ReadOnly Property IsReady As Boolean
        Get
            Return Info.IsReady
        End Get
    End Property

    ''' <summary>
    ''' A whole number of the volume that stays the same on one machine: its size in bytes,
    ''' folded into an Integer.
    ''' </summary>
    Public ReadOnly Property SerialNumber As Integer
        Get
            Return CInt(Info.TotalSize Mod Integer.MaxValue)
        End Get
    End Property
End Class
