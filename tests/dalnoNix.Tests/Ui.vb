<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers of the tests: the stand-in renderer and the proxy are set for the whole run, a small web
''' server on 127.0.0.1 answers every page (it is also the proxy, so no request leaves this machine),
''' and Esperar pumps the window's messages until a condition holds.
''' </summary>
Public Module Ui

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
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & puerto & "/")
        Return "http://127.0.0.1:" & puerto
    End Function

    ''' <summary>A page whose title is made of its path, and whose body is the address asked for.</summary>
    Private Sub Responder(ByVal c As Net.HttpListenerContext)
        Dim url As String = c.Request.RawUrl
        Pedidos.Enqueue(url)
        If url.Contains("lento") Then Threading.Thread.Sleep(3000)
        Dim cuerpo = Text.Encoding.UTF8.GetBytes("<html><head><title>Título " & c.Request.Url.AbsolutePath & "</title></head><body>" & url & "</body></html>")
        Try
            c.Response.ContentType = "text/html; charset=utf-8"
            c.Response.OutputStream.Write(cuerpo, 0, cuerpo.Length)
            c.Response.Close()
        Catch ex As Exception
            'El navegador ya cerró la conexión (Detener).
        End Try
    End Sub

    Public Sub Esperar(ByVal condicion As Func(Of Boolean))
        Dim fin As Date = Now.AddSeconds(10)
        Do Until condicion()
            If Now > fin Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Form1 as the program creates it (its default instance), with the given history file and its blank first page loaded.</summary>
    Public Function Abrir(ByVal ParamArray historia As String()) As dalnoNix.Form1
        IO.File.WriteAllLines("Historia.txt", historia)
        Dim f As dalnoNix.Form1 = dalnoNix.My.MyProject.Forms.Form1
        f.Show()
        Esperar(Function() f.cbUrl.Text = "about:blank")
        Return f
    End Function

    Public Sub Cerrar(ByVal f As Form)
        f.Close()
        Esperar(Function() f.IsDisposed)
    End Sub

    ''' <summary>Types an address into the bar, clicks Go and waits for the page.</summary>
    Public Sub Ir(ByVal f As dalnoNix.Form1, ByVal url As String)
        f.cbUrl.Text = url
        f.btGo.PerformClick()
        Esperar(Function() f.lbOn.Text = "")
    End Sub

    ''' <summary>Raises one of a control's own events through its protected On... method.</summary>
    Public Sub Disparar(ByVal control As Object, ByVal metodo As String, ByVal e As EventArgs)
        control.GetType().GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {e})
    End Sub
End Module
