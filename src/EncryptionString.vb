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
            Dim strOne As Integer = Asc(Mid$(DataIn, i, 1))
            Dim strKey As Integer = Asc(Mid$(DataKey, i Mod Len(DataKey) + 1, 1))
            Dim strCombine As Integer = strOne Xor strKey
            Dim strTempCombine As String = Hex(strCombine)
            If Len(strTempCombine) = 1 Then
                strTempCombine = "0" & strTempCombine
            End If
            DataStr = DataStr & strTempCombine

        Next

        EncryptString = DataStr
    End Function

    Public Function DecryptString(ByVal DataIn As String) As String

        Dim i As Long
        Dim DataStr As String = String.Empty
        Dim DataKey As String
        DataKey = Gen_Cipher()
        For i = 1 To Len(DataIn) / 2

            Dim strOne As Integer
            strOne = Val("&H" & Mid$(DataIn, 2 * i - 1, 2))

            Dim strKey As Integer = Asc(Mid$(DataKey, i Mod Len(DataKey) + 1, 1))
            Dim strCombine As Integer = strOne Xor strKey
            DataStr = DataStr & Chr(strCombine)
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
