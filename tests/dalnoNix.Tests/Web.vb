''' <summary>
''' The tests' web server on 127.0.0.1: it answers every page, and it is also the proxy (http_proxy),
''' so the fixed outside addresses of the program reach it and no request leaves this machine.
''' </summary>
Public Module Web

    Public ReadOnly Pedidos As New Concurrent.ConcurrentQueue(Of String)
    Public ReadOnly Servidor As String = Iniciar()

    Private Function Iniciar() As String
        Dim puerto As Integer = New Random().Next(20000, 40000)
        Dim escucha As New Net.HttpListener()
        escucha.Prefixes.Add("http://*:" & puerto & "/")
        escucha.Start()
        Dim hilo As New Threading.Thread(Sub()
                                             Do
                                                 Dim c = escucha.GetContext()
                                                 Threading.ThreadPool.QueueUserWorkItem(Sub() Responder(c))
                                             Loop
                                         End Sub) With {.IsBackground = True}
        hilo.Start()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & puerto & "/")
        Return "http://127.0.0.1:" & puerto
    End Function

    ''' <summary>A page of three lines whose title is made of its path, and whose body is the address asked for.</summary>
    Private Sub Responder(ByVal c As Net.HttpListenerContext)
        Dim url As String = c.Request.RawUrl
        Pedidos.Enqueue(url)
        If url.Contains("lento") Then Threading.Thread.Sleep(3000)
        Dim cuerpo = Text.Encoding.UTF8.GetBytes("<html>" & vbLf & "<head><title>Título " & c.Request.Url.AbsolutePath & "</title></head>" & vbLf & "<body>" & url & "</body></html>")
        Try
            c.Response.ContentType = "text/html; charset=utf-8"
            c.Response.OutputStream.Write(cuerpo, 0, cuerpo.Length)
            c.Response.Close()
        Catch ex As Exception
            'El navegador ya cerró la conexión (Detener).
        End Try
    End Sub
End Module
