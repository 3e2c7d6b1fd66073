' Stand-in for the O.T.I.I.S update web server (an IIS site with directory browsing and Basic
' authentication), for runs and tests on this machine only.
' Usage: UpdateServer.exe FOLDER PORT USER PASSWORD
' On 127.0.0.1/localhost at PORT it answers "/" to anyone (a Test_Site for the connection check), and
' serves FOLDER at "/otiis/" to USER with PASSWORD only: the folder's listing, one line a file with
' its size before its link, and each file's bytes. Anything else under /otiis/ is 404; no or wrong
' credentials get 401 with a Basic challenge.
Imports System.IO
Imports System.Net
Imports System.Text

Module UpdateServer

  Private Const FOLDER_PATH As String = "/otiis/"

  Sub Main(ByVal Args() As String)
    Dim Folder As String = Args(0)
    Dim Listener As New HttpListener
    Listener.Prefixes.Add("http://127.0.0.1:" & Args(1) & "/")
    Listener.Prefixes.Add("http://localhost:" & Args(1) & "/")
    Listener.Start()
    Console.WriteLine("Serving " & Folder & " on http://localhost:" & Args(1) & FOLDER_PATH)
    Dim Login As String = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(Args(2) & ":" & Args(3)))
    Do
      Dim Context As HttpListenerContext = Listener.GetContext()
      Try
        Answer(Context, Folder, Login)
      Catch ex As Exception
        Console.WriteLine(ex.Message)
      End Try
      Context.Response.Close()
    Loop
  End Sub

  Private Sub Answer(ByVal Context As HttpListenerContext, ByVal Folder As String, ByVal Login As String)
    Dim Path As String = Context.Request.Url.AbsolutePath
    Console.WriteLine(Context.Request.HttpMethod & " " & Path)
    If Path = "/" Then
      Send(Context, 200, Encoding.UTF8.GetBytes("<html><body>O.T.I.I.S update server</body></html>"))
    ElseIf Not Path.StartsWith(FOLDER_PATH) Then
      Send(Context, 404, New Byte() {})
    ElseIf Context.Request.Headers("Authorization") <> Login Then
      Context.Response.AddHeader("WWW-Authenticate", "Basic realm=""otiis""")
      Send(Context, 401, New Byte() {})
    ElseIf Path = FOLDER_PATH Then
      Send(Context, 200, Encoding.UTF8.GetBytes(Listing(Folder)))
    Else
      Dim FileName As String = IO.Path.Combine(Folder, Uri.UnescapeDataString(Path.Substring(FOLDER_PATH.Length)))
      If File.Exists(FileName) Then
        Send(Context, 200, File.ReadAllBytes(FileName))
      Else
        Send(Context, 404, New Byte() {})
      End If
    End If
  End Sub

  Private Function Listing(ByVal Folder As String) As String
    Dim Page As New StringBuilder("<html><head><title>localhost - " & FOLDER_PATH & "</title></head><body><pre>" & vbCrLf)
    For Each Item As FileInfo In New DirectoryInfo(Folder).GetFiles()
      Page.AppendFormat("{0:dddd, MMMM dd, yyyy h:mm tt} {1,12} <A HREF=""{2}{3}"">{3}</A><br>" & vbCrLf, Item.LastWriteTime, Item.Length, FOLDER_PATH, Item.Name)
    Next
    Return Page.Append("</pre></body></html>").ToString()
  End Function

  Private Sub Send(ByVal Context As HttpListenerContext, ByVal Status As Integer, ByVal Body() As Byte)
    Context.Response.StatusCode = Status
    Context.Response.ContentLength64 = Body.Length
    Context.Response.OutputStream.Write(Body, 0, Body.Length)
  End Sub

End Module
