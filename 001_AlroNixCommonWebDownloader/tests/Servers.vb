Imports System.IO
Imports System.Net
Imports System.Threading

''' <summary>
''' HTTP server on 127.0.0.1 for the tests: GET sends Content in chunks, a delay after each; POST
''' keeps the request body in Received, or with a delay reads nothing and waits for the client to
''' give up.
''' </summary>
Friend NotInheritable Class HttpServer
    Implements IDisposable

    Private ReadOnly listener As New HttpListener()
    Private ReadOnly content As Byte()
    Private ReadOnly delay As Integer
    Friend ReadOnly Url As String
    Friend Received As Byte()

    Friend Sub New(ByVal content As Byte(), Optional ByVal delay As Integer = 0)
        Me.content = content
        Me.delay = delay
        Url = "http://127.0.0.1:" & FreePort() & "/"
        listener.Prefixes.Add(Url)
        listener.Start()
        Dim loopThread As New Thread(AddressOf Serve) With {.IsBackground = True}
        loopThread.Start()
    End Sub

    Private Sub Serve()
        Try
            While listener.IsListening
                Dim context As HttpListenerContext = listener.GetContext()
                ThreadPool.QueueUserWorkItem(Sub() Answer(context))
            End While
        Catch ex As HttpListenerException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Try
            If context.Request.HttpMethod = "POST" Then
                If delay > 0 Then
                    Thread.Sleep(30000)
                Else
                    Using body As New MemoryStream()
                        context.Request.InputStream.CopyTo(body)
                        Received = body.ToArray()
                    End Using
                End If
            Else
                context.Response.ContentLength64 = content.Length
                For offset As Integer = 0 To content.Length - 1 Step 16384
                    context.Response.OutputStream.Write(content, offset, Math.Min(16384, content.Length - offset))
                    context.Response.OutputStream.Flush()
                    Thread.Sleep(delay)
                Next
            End If
            context.Response.Close()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub

    Friend Shared Function FreePort() As Integer
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

End Class

''' <summary>
''' FTP server on 127.0.0.1 for the tests: Debian's pyftpdlib, with write access to Root for one
''' user.
''' </summary>
Friend NotInheritable Class FtpServer
    Implements IDisposable

    Friend Const User As String = "utente"
    Friend Const Secret As String = "segreta"
    Friend ReadOnly Root As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Friend ReadOnly Port As Integer = HttpServer.FreePort()
    Private ReadOnly server As Process

    Friend Sub New()
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3", String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -w -d {1} -u {2} -P {3}", Port, Root, User, Secret)) With {.UseShellExecute = False})
        Dim limit As Date = Date.Now.AddSeconds(20)
        Do
            Try
                Using probe As New Sockets.TcpClient("127.0.0.1", Port)
                    Exit Do
                End Using
            Catch ex As Sockets.SocketException
                If Date.Now > limit Then Throw
                Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        server.WaitForExit()
    End Sub

End Class
