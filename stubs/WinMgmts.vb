' Stand-in for Windows Management Instrumentation, a host service that isn't here (Mono has no COM
' monikers, so Microsoft.VisualBasic's GetObject with a path always fails). Compiled into the program,
' in its root namespace, so that EncryptionString.Gen_Cipher's GetObject call finds it first. It
' answers only a "WinMgmts:Win32_LogicalDisk='X:'" path, with a disk whose VolumeSerialNumber is
' 8 hex digits, always the same for the same disk name.
Module WinMgmts

  Public Function GetObject(ByVal PathName As String) As Object
    Dim Prefix As String = "WinMgmts:Win32_LogicalDisk='"
    If Not PathName.StartsWith(Prefix, StringComparison.OrdinalIgnoreCase) Then
      Throw New ArgumentException("Only Win32_LogicalDisk is served by this stand-in.", "PathName")
    End If
    Return New LogicalDisk(PathName.Substring(Prefix.Length).TrimEnd("'"c))
  End Function

  Public Class LogicalDisk

    Private ReadOnly _DeviceID As String

    Public Sub New(ByVal DeviceID As String)
      _DeviceID = DeviceID
    End Sub

    Public ReadOnly Property VolumeSerialNumber() As String
      Get
        Dim Serial As Long = 2166136261
        For Each Letter As Char In _DeviceID.ToUpperInvariant()
          Serial = ((Serial Xor AscW(Letter)) * 16777619) Mod 4294967296L
        Next
        Return Serial.ToString("X8")
      End Get
    End Property

  End Class

End Module
