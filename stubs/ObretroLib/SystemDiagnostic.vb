' Stand-in for ObretroLib.Utils.SystemDiagnostic, a library of the program's maker that no registry
' serves. It holds only what O.T.I.I.S Update calls: the total and free space, in MB, of the disk
' that holds the program's folder.
Imports System.IO
Imports System.Linq

Namespace ObretroLib.Utils

  Public Class SystemDiagnostic

    Public ReadOnly Property TotalDiskSpace() As Integer
      Get
        Return CInt(ProgramDisk().TotalSize \ 1048576)
      End Get
    End Property

    Public ReadOnly Property TotalFreeDiskSpace() As Integer
      Get
        Return CInt(ProgramDisk().AvailableFreeSpace \ 1048576)
      End Get
    End Property

    ' The mounted disk whose root is the longest start of the program's folder.
    Private Function ProgramDisk() As DriveInfo
      Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
      Return DriveInfo.GetDrives().Where(Function(Disk) Disk.IsReady AndAlso Folder.StartsWith(Disk.RootDirectory.FullName, StringComparison.OrdinalIgnoreCase)) _
        .OrderByDescending(Function(Disk) Disk.RootDirectory.FullName.Length).First()
    End Function

  End Class

End Namespace
