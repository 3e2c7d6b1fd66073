''' <summary>
''' Runs a self-update for an installed program and writes each step to a log file in the
''' application folder. LaunchAutoUpdate drives the whole flow: check free disk space, test the
''' network, compare the server's VersionInfo.xml with the installed exe's file version, delete any
''' earlier download, read the update's size from the server's listing, download it into the temp
''' folder, check its length, and start it with "/silent". Globals.UpdateSize is the shared state
''' between steps: GetFileSize or GetLocalSize sets it, and VerifyUpdate and CalcUpdateSizeKB read
''' it. Every check method reports failure by returning False or "Error" rather than throwing.
''' </summary>
Public Class DownLoadUpdate

    ''' <summary>
    ''' Raised during DownLoadFile after each read, carrying the total bytes received so far rather
    ''' than a percentage.
    ''' </summary>
    Public Event Progress_Bar(ByVal Download_Progress As Integer)

    Private _systemDiag As ObretroLib.Utils.SystemDiagnostic

    Public Function GetInstalledVersion() As String
        ' Reads the FileVersion resource of the installed exe in the startup folder, so the result
        ' is compared as a string and not as a number.
        Return FileVersionInfo.GetVersionInfo(Application.StartupPath & "\" & Globals.OTIISExeName).FileVersion
    End Function

    Public Function GetInstallDate() As String
        Dim InstalledFile As New IO.FileInfo(Application.StartupPath & "\" & Globals.OTIISExeName)
        ' A missing exe gives the text "N/A" instead of an exception; otherwise the file's
        ' creation time serves as the install date.
        If Not InstalledFile.Exists Then
            Return "N/A"
        Else
            Return InstalledFile.CreationTime.ToString
        End If
    End Function

    Public Function CheckNetConnection() As Boolean
        Dim myUri As System.Uri
        Dim FileResponse As System.Net.WebResponse
        Dim RequestObj As System.Net.WebRequest

        ' Any failure to build the URI or get a response from Globals.Test_Site counts as no
        ' connection; the response is only opened and closed, and its content is never read.
        Try
            myUri = New System.Uri(Globals.Test_Site)
            RequestObj = System.Net.WebRequest.Create(myUri)
            FileResponse = RequestObj.GetResponse()
            FileResponse.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function CheckNewVersion() As String
        Dim HttpWResp As System.Net.HttpWebResponse = Nothing
        Try
            'Declare variables to be used
            Dim HttpWReq As System.Net.HttpWebRequest
            Dim MyStream As IO.Stream
            Dim StreamRead As IO.StreamReader
            Dim BufferRead As Char()
            Dim Count As Integer

            'Create a new file request to a known file
            HttpWReq = DirectCast(System.Net.WebRequest.Create(Globals.Base_Url + "VersionInfo.xml"), System.Net.HttpWebRequest)

            'Add credentials to use to login to the server
            HttpWReq.Credentials = New Net.NetworkCredential(Globals.User_Name, Globals.User_Auth)

            'Create a new response to ther file request
            HttpWResp = HttpWReq.GetResponse()

            'Get the Stream returned from the response
            MyStream = HttpWResp.GetResponseStream

            'Define the Encoding
            StreamRead = New IO.StreamReader(MyStream, System.Text.Encoding.GetEncoding("utf-8"))
            BufferRead = New [Char](10240) {}

            ' Read the first block of data into a buffer.
            Count = StreamRead.Read(BufferRead, 0, 10240) '10max

            Dim RawResponses As New [String](BufferRead, 0, Count)
            Count = StreamRead.Read(BufferRead, 0, 10240)

            'Close the resources still being used
            StreamRead.Close()
            HttpWResp.Close()

            'Put data in dataset
            Dim ds As New DataSet
            Dim strStream As New System.IO.StringReader(RawResponses)
            Dim objXMLReader As New Xml.XmlTextReader(strStream)
            ' The schema is inferred from the XML itself, so the first element that repeats or has
            ' children becomes Tables(0), and it must contain a Current_Version column.
            ds.ReadXml(objXMLReader, System.Data.XmlReadMode.InferSchema)

            'Check if installed version is ok
            If GetInstalledVersion().ToString = "False" Then
                Return "Error"
            End If

            'Check if version is up to date
            If ds.Tables(0).Rows(0).Item("Current_Version") = GetInstalledVersion().ToString Then
                Return "NoUpdateAvailable"
            End If


            'No checks passed executive
            Return "UpdateAvailable"

            'No connection to update server
        Catch ex As Exception
            If Not HttpWResp Is Nothing Then HttpWResp.Close()
            Return "Error"
        End Try
    End Function

    Public Function RemoveOldVersion() As Boolean
        Try
            'Check if file exists, delete if found
            If IO.File.Exists(Environment.GetEnvironmentVariable("temp") & "\" & Globals.Update_FileName) Then
                IO.File.Delete(Environment.GetEnvironmentVariable("temp") & "\" & Globals.Update_FileName)
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function GetFileSize() As Boolean
        Dim HttpWResp As System.Net.HttpWebResponse = Nothing
        Try
            'Declare variables to be used
            Dim HttpWReq As System.Net.HttpWebRequest
            Dim MyStream As IO.Stream
            Dim StreamRead As IO.StreamReader
            Dim BufferRead As Char()
            Dim Count As Integer

            'Create a new file request to a known file
            HttpWReq = DirectCast(System.Net.WebRequest.Create(Globals.Base_Url), System.Net.HttpWebRequest)

            'Add credentials to use to login to the server
            HttpWReq.Credentials = New Net.NetworkCredential(Globals.User_Name, Globals.User_Auth)

            'Create a new response to ther file request
            HttpWResp = HttpWReq.GetResponse()

            'Get the Stream returned from the response
            MyStream = HttpWResp.GetResponseStream

            'Define the Encoding
            StreamRead = New IO.StreamReader(MyStream, System.Text.Encoding.GetEncoding("utf-8"))
            BufferRead = New [Char](10240) {}

            ' Read the first block of data into a buffer.
            Count = StreamRead.Read(BufferRead, 0, 10240)

            Dim RawResponses As New [String](BufferRead, 0, Count)
            ' Unlike CheckNewVersion, the rest of the stream is appended, so the file name can
            ' appear anywhere in the response.
            RawResponses &= StreamRead.ReadToEnd()

            'Close the resources still being used
            StreamRead.Close()
            HttpWResp.Close()

            '------------------- stripp data -------------------

            Dim EndOfUpdateLine As Integer
            Dim EndOfSpace As Integer
            Dim EndOfAngle As Integer
            Dim Skip As Integer

            Dim CopyEndLine As Integer


            ' InStr is 1-based and ignores case. If the name is not found it returns 0, the InStr
            ' call below then rejects a start of 0, and the Catch returns False.
            EndOfUpdateLine = InStr(RawResponses, Globals.Update_FileName, CompareMethod.Text)

            Skip = EndOfUpdateLine
            ' InStr is given the text cut at Skip and also starts at Skip, so it tests only the
            ' single character at Skip. Each pass steps one character back until it reaches the
            ' nearest "<" before the file name.
            While EndOfAngle = 0

                EndOfAngle = InStr(Skip, Microsoft.VisualBasic.Left(RawResponses, Skip), "<", CompareMethod.Text)
                Skip = Skip - 1

            End While

            ' Starting two characters before the "<" steps over the one character just before it,
            ' so that separator is not itself taken as the space.
            CopyEndLine = EndOfAngle - 2

            While EndOfSpace = 0

                EndOfSpace = InStr(CopyEndLine, Microsoft.VisualBasic.Left(RawResponses, CopyEndLine), " ", CompareMethod.Text)
                CopyEndLine = CopyEndLine - 1

            End While

            ' Example: in "x 4096 <a", "<" is at 8, and the search starts at 6 and walks back to
            ' the space at 2. Mid(text, 2, 6) gives " 4096 ", and Integer.Parse accepts the
            ' surrounding spaces, so UpdateSize is 4096.
            Globals.UpdateSize = Integer.Parse(Microsoft.VisualBasic.Mid(RawResponses, EndOfSpace, EndOfAngle - EndOfSpace))

            Return True

        Catch ex As Exception
            If Not HttpWResp Is Nothing Then HttpWResp.Close()
            Return False
        End Try
    End Function

    Public Function DownLoadFile() As Boolean
        Dim MyStream As IO.Stream = Nothing
        Dim oWrite As IO.FileStream = Nothing
        Try
            Dim HttpWReq As System.Net.HttpWebRequest
            Dim HttpWResp As System.Net.HttpWebResponse
            Dim Stream_size As Integer
            Dim Progress_Count As Integer
            ' A VB upper bound of 50000000 gives 50000001 bytes, and the whole download is held in
            ' memory before anything is written to disk.
            Dim storeAll(50000000) As Byte

            'Create a new file request to a known file
            HttpWReq = DirectCast(System.Net.WebRequest.Create(Globals.Base_Url + Globals.Update_FileName), System.Net.HttpWebRequest)

            'Add credentials to use to login to the server
            HttpWReq.Credentials = New Net.NetworkCredential(Globals.User_Name, Globals.User_Auth)

            'Create a new response to ther file request
            HttpWResp = HttpWReq.GetResponse()

            'Get the Stream returned from the response
            MyStream = HttpWResp.GetResponseStream
            Stream_size = storeAll.Length

            Dim iRead As Integer

            Progress_Count = 0
            ' Reads continue until the stream returns 0 or the buffer is full. Each read is placed
            ' at the current offset, and it may fill only part of the space requested.
            While Stream_size > 0
                iRead = MyStream.Read(storeAll, Progress_Count, Stream_size)
                If iRead = 0 Then
                    Exit While
                End If
                Progress_Count = Progress_Count + iRead
                Stream_size = Stream_size - iRead

                RaiseEvent Progress_Bar(Progress_Count)

            End While

            ' OpenOrCreate does not truncate an existing file, which is why LaunchAutoUpdate calls
            ' RemoveOldVersion first. Only the Progress_Count bytes received are written.
            oWrite = New IO.FileStream(Environment.GetEnvironmentVariable("temp") & "\" & Globals.Update_FileName, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            oWrite.Write(storeAll, 0, Progress_Count)
            MyStream.Close()
            oWrite.Close()

            Return True

        Catch ex As Exception
            If Not MyStream Is Nothing Then MyStream.Close()
            If Not oWrite Is Nothing Then oWrite.Close()
            Return False
        End Try
    End Function

    Public Function VerifyUpdate() As Boolean
        Try
            If Not IO.File.Exists(Environment.GetEnvironmentVariable("temp") & "\" & Globals.Update_FileName) Then
                Return False
            End If

            Dim CheckFile As New IO.FileInfo(Environment.GetEnvironmentVariable("temp") & "\" & Globals.Update_FileName)

            ' The only check is that the downloaded length equals the size parsed by GetFileSize
            ' or read by GetLocalSize; the content itself is not compared.
            If CheckFile.Length <> Globals.UpdateSize Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function VerifyLocal() As Boolean
        Try
            If Not IO.File.Exists(Globals.Local_File) Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub GetLocalSize()
        ' Sets the shared size from the local installer so that VerifyUpdate and CalcUpdateSizeKB
        ' work for the local source as well.
        Globals.UpdateSize = CInt(FileLen(Globals.Local_File))
    End Sub

    Public Function CalcUpdateSizeKB() As String
        ' The size is rounded up to whole kilobytes: 1500 bytes gives 1.46, and the result is "2
        ' KB".
        Return Math.Ceiling(Globals.UpdateSize / 1024).ToString & " KB"
    End Function

    Public Function LaunchUpdate() As Boolean
        Try
            ' Source_Net chooses what to run: "1" runs the downloaded file, "0" runs
            ' Globals.Local_File, "3" runs the downloaded file with "/silent", and any other value
            ' returns False without starting anything.
            If Globals.Source_Net = "1" Then
                Process.Start(Environment.GetEnvironmentVariable("temp") & "\" & Globals.Update_FileName)
                Return True
            ElseIf Globals.Source_Net = "0" Then
                Process.Start(Globals.Local_File)
                Return True
            ElseIf Globals.Source_Net = "3" Then
                Process.Start(Environment.GetEnvironmentVariable("temp") & "\" & Globals.Update_FileName, "/silent")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private ReadOnly Property MySystemDiagnostic() As ObretroLib.Utils.SystemDiagnostic
        Get
            ' The diagnostic object is created on first use and then reused by both disk-space
            ' methods.
            If _systemDiag Is Nothing Then
                _systemDiag = New ObretroLib.Utils.SystemDiagnostic
            End If
            Return _systemDiag
        End Get
    End Property

    Public Function GetTotalDiskSpaceMB() As Integer
        Try
            ' Any failure reports 0, and with 0 free space LaunchAutoUpdate stops before touching
            ' the network.
            Return MySystemDiagnostic.TotalDiskSpace
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function GetFreeDiskSpaceMB() As Integer
        Try
            Return MySystemDiagnostic.TotalFreeDiskSpace
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function LaunchAutoUpdate() As Boolean
        Try
            'start logfile
            OpenLog()

            'load config
            InitialiseConfig.Load_Config()

            'write log to say config reloaded
            WriteLog("Configuration file loaded")

            'Check for free disk space
            If GetFreeDiskSpaceMB() < 20 Then
                WriteLog("Update failed! Insufficent disk space!")
                CloseLog(False)
                ' Exit Function returns the Boolean default, False, as the later failure branches
                ' do explicitly.
                Exit Function
            Else
                WriteLog("Sufficent disk space available for update")
            End If

            'Check for internet connection
            If CheckNetConnection() = False Then
                WriteLog("Update failed! Unable to connect via Internet!")
                CloseLog(False)
                Exit Function
            Else
                WriteLog("Internet connection available and tested")
            End If

            'Check if new version is available
            Select Case CheckNewVersion()
                Case "UpdateAvailable"
                    WriteLog("New update available")
                Case "NoUpdateAvailable"
                    WriteLog("O.T.I.I.S version is up to date, no update required.")
                    CloseLog(True)
                    Return False
                Case Else
                    WriteLog("Update failed! Unable to determine if new version is available!")
                    CloseLog(False)
                    Return False
            End Select

            'Remove old version
            If RemoveOldVersion() = False Then
                WriteLog("Update failed! Unable to remove Old version!")
                CloseLog(False)
                Return False
            Else
                WriteLog("Old update removed successfully")
            End If

            'Get file size
            If GetFileSize() = False Then
                WriteLog("Update failed! Unable to get update size!")
                CloseLog(False)
                Return False
            Else
                WriteLog("Update size calculated from O.T.I.I.S Update server")
            End If

            'Download file
            If DownLoadFile() = False Then
                WriteLog("Update failed! Unable to download update!")
                CloseLog(False)
                Return False
            Else
                WriteLog("Update downloaded successfully")
            End If

            'Verify file
            If VerifyUpdate() = False Then
                WriteLog("Update failed! Unable to verify update!")
                CloseLog(False)
                Return False
            Else
                WriteLog("Update verified successfully")
            End If

            'Launch update manager
            Globals.Source_Net = "3"
            If LaunchUpdate() = False Then
                WriteLog("Update failed! Unable to launch update!")
                CloseLog(False)
                Return False
            Else
                WriteLog("Update launched successfully, process complete.")
                CloseLog(True)
            End If

            Return True

        Catch ex As Exception
            'Failure: log its cause where the log can be written
            Try
                WriteLog("Update failed! " & ex.Message)
                CloseLog(False)
            Catch
            End Try
            Return False
        End Try
    End Function

    Public Sub OpenLog()
        'file handle 
        Dim objFileStream As New System.IO.FileStream(Application.StartupPath & "\OTIISUpdate.log", IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.ReadWrite)
        'Hook to create stream Writer 
        Dim objStreamWriter As New System.IO.StreamWriter(objFileStream)
        'Write to steam 
        objStreamWriter.WriteLine("      -= O.T.I.I.S Update Version " & Application.ProductVersion & " =-" & vbCrLf)
        objStreamWriter.WriteLine("--------------------------------------------------------" & vbCrLf)
        objStreamWriter.WriteLine(" + Autoupdate started on " & DateTime.Now.ToString)
        'close stream 
        objStreamWriter.Close()
        objFileStream.Close()
    End Sub

    Public Sub WriteLog(ByVal [Text] As String)
        'file handle 
        Dim objFileStream As New System.IO.FileStream(Application.StartupPath & "\OTIISUpdate.log", IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.ReadWrite)
        'Hook to create stream Writer 
        Dim objStreamWriter As New System.IO.StreamWriter(objFileStream)
        'Write to steam 
        objStreamWriter.WriteLine("   - " & [Text])
        'close stream 
        objStreamWriter.Close()
        objFileStream.Close()
    End Sub

    Public Sub CloseLog(ByVal UpdateOk As Boolean)
        'file handle 
        Dim objFileStream As New System.IO.FileStream(Application.StartupPath & "\OTIISUpdate.log", IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.ReadWrite)
        'Hook to create stream Writer 
        Dim objStreamWriter As New System.IO.StreamWriter(objFileStream)
        'Write to steam 
        objStreamWriter.WriteLine("--------------------------------------------------------" & vbCrLf)
        ' The flag only chooses the closing line; both branches write the separator and the
        ' timestamp.
        If UpdateOk Then
            objStreamWriter.WriteLine("Update process completed at " & DateTime.Now.ToString)
        Else
            objStreamWriter.WriteLine("Update process failed at " & DateTime.Now.ToString)
        End If
        'close stream 
        objStreamWriter.Close()
        objFileStream.Close()
    End Sub
End Class
