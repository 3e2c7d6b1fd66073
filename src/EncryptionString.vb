''' <summary>
''' XORs each character of a string with the volume serial number of the drive holding the
''' application, read through WMI, and writes each result as two hex digits. Text encrypted this way
''' only decrypts on a drive with the same serial. The multi-pass functions repeat a single pass Num
''' times, so decryption needs the same count.
''' </summary>
Module EncryptionString
    Public Function Gen_Cipher() As String
        Gen_Cipher = GetObject("WinMgmts:Win32_LogicalDisk='" & Left$(Application.StartupPath, 2) & "'").VolumeSerialNumber
    End Function
    Public Function EncryptString(ByVal DataIn As String) As String

        Dim i As Long
        Dim DataStr As String = String.Empty
        Dim DataKey As String

        DataKey = Gen_Cipher()
        For i = 1 To Len(DataIn)
            Dim DataCode As Integer = Asc(Mid$(DataIn, i, 1))
            ' Key characters are taken from position 2 onward and wrap around: with a key of
            ' length 8, i=1 uses 2, i=7 uses 8, and i=8 uses 1.
            Dim KeyCode As Integer = Asc(Mid$(DataKey, i Mod Len(DataKey) + 1, 1))
            Dim XorCode As Integer = DataCode Xor KeyCode
            Dim HexPair As String = Hex(XorCode)
            ' Padding keeps every pair at two digits, so XorCode 10 becomes "0A", which is what
            ' DecryptString's fixed pairs need.
            If Len(HexPair) = 1 Then
                HexPair = "0" & HexPair
            End If
            DataStr = DataStr & HexPair

        Next

        EncryptString = DataStr
    End Function

    Public Function DecryptString(ByVal DataIn As String) As String

        Dim i As Long
        Dim DataStr As String = String.Empty
        Dim DataKey As String
        DataKey = Gen_Cipher()
        For i = 1 To Len(DataIn) / 2

            Dim DataCode As Integer
            DataCode = Val("&H" & Mid$(DataIn, 2 * i - 1, 2))

            Dim KeyCode As Integer = Asc(Mid$(DataKey, i Mod Len(DataKey) + 1, 1))
            Dim XorCode As Integer = DataCode Xor KeyCode
            DataStr = DataStr & Chr(XorCode)
        Next
        DecryptString = DataStr

    End Function

    Public Function EncryptStringMultiPass(ByVal DataIn As String, ByVal Num As Integer) As String
        Do While Num > 0
            DataIn = EncryptString(DataIn)
            Num = Num - 1
        Loop
        EncryptStringMultiPass = DataIn
    End Function

    Public Function DecryptStringMultiPass(ByVal DataIn As String, ByVal Num As Integer) As String
        Do While Num > 0
            DataIn = DecryptString(DataIn)
            Num = Num - 1
        Loop
        DecryptStringMultiPass = DataIn
    End Function
End Module
