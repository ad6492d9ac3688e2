Imports System.Threading

''' <summary>
''' Dyn DNS stand-in: the check-IP page (any path) shows the caller's address; /nic/update takes
''' hostname and myip with HTTP Basic credentials checked against a file of "user:password:host"
''' lines, and records the IP of each host while it runs.
''' </summary>
Public Module DynDnsStub
    Private AccountsFile As String
    Private ReadOnly Recorded As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Sub Start(ByVal File As String, ByVal Port As Integer)
        AccountsFile = File
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        Listener.Start()
        Dim T As New Thread(Sub()
                                Do
                                    Serve(Listener.GetContext())
                                Loop
                            End Sub) With {.IsBackground = True}
        T.Start()
    End Sub

    Private Sub Serve(ByVal Context As HttpListenerContext)
        Dim Request As HttpListenerRequest = Context.Request
        Dim Caller As String = Request.RemoteEndPoint.Address.ToString()
        Dim Reply As String
        If Request.Url.AbsolutePath = "/nic/update" Then
            Reply = Update(Request, Caller, Context.Response)
        Else
            Reply = "<html><head><title>Current IP Check</title></head><body>Current IP Address: " & Caller & "</body></html>"
        End If
        Dim Body As Byte() = Encoding.UTF8.GetBytes(Reply)
        Context.Response.ContentType = "text/html"
        Context.Response.OutputStream.Write(Body, 0, Body.Length)
        Context.Response.Close()
    End Sub

    Private Function Update(ByVal Request As HttpListenerRequest, ByVal Caller As String, ByVal Response As HttpListenerResponse) As String
        Dim Auth As String = Request.Headers("Authorization")
        If Auth Is Nothing OrElse Not Auth.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase) Then
            Response.StatusCode = 401
            Response.AddHeader("WWW-Authenticate", "Basic realm=""DynDNS API Access""")
            Return "badauth"
        End If
        Dim UserPass As String = Encoding.UTF8.GetString(Convert.FromBase64String(Auth.Substring(6).Trim()))
        Dim Hosts As String() = File.ReadAllLines(AccountsFile).Select(Function(L) L.Trim().Split(":"c)) _
            .Where(Function(P) P.Length = 3 AndAlso P(0) & ":" & P(1) = UserPass).Select(Function(P) P(2)).ToArray()
        If Hosts.Length = 0 Then Return "badauth"
        Dim Host As String = Request.QueryString("hostname")
        If Not Hosts.Contains(Host, StringComparer.OrdinalIgnoreCase) Then Return "nohost"
        Dim Ip As String = If(String.IsNullOrEmpty(Request.QueryString("myip")), Caller, Request.QueryString("myip"))
        SyncLock Recorded
            ' Recorded starts empty at every start, so a host's first update after a restart gives
            ' good even when the IP is unchanged, where Dyn, which keeps its records, would give
            ' nochg.
            If Recorded.ContainsKey(Host) AndAlso Recorded(Host) = Ip Then Return "nochg " & Ip
            Recorded(Host) = Ip
        End SyncLock
        Return "good " & Ip
    End Function
End Module
