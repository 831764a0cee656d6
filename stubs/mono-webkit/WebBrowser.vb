''' <summary>
''' Stand-in renderer, not a real engine: Mono's WebBrowser control creates this class from the
''' assembly mono-webkit when MONO_BROWSER_ENGINE is "webkit", and uses it as its IWebBrowser.
''' Visual Basic cannot declare IWebBrowser's CreateNewWindow event (its delegate returns a value),
''' so the class is created as a proxy (Motor) that answers IWebBrowser through Navegador.
''' </summary>
<Motor>
Public Class WebBrowser
    Inherits ContextBoundObject
End Class

''' <summary>Part of the stand-in renderer: creates WebBrowser as an Intermediario proxy over a Navegador.</summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class Motor
    Inherits System.Runtime.Remoting.Proxies.ProxyAttribute

    Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
        Dim proxy As New Intermediario(serverType, New Navegador())
        'Mono calls a context-bound proxy's members straight on its (absent) object when the caller's
        'context is the proxy's, as on the finalizer thread at exit; a context of its own avoids that.
        GetType(System.Runtime.Remoting.Proxies.RealProxy).GetField("_targetContext", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(proxy, New System.Runtime.Remoting.Contexts.Context())
        Return CType(proxy.GetTransparentProxy(), MarshalByRefObject)
    End Function
End Class

''' <summary>
''' Part of the stand-in renderer: fetches a page (http:// through the system proxy, file:// from
''' disk), shows its text without the tags in a box inside the WebBrowser control, keeps the back
''' and forward list and raises the load events on the window's thread.
''' </summary>
Public Class Navegador

    Public ReadOnly Eventos As New Dictionary(Of String, [Delegate])
    Private historia As New List(Of String)
    Private posicion As Integer = -1
    Private carga As Integer
    Private cliente As System.Net.WebClient
    Private pagina As Pagina
    Private vista As System.Windows.Forms.TextBox

    Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
        vista = New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = System.Windows.Forms.ScrollBars.Both, .Dock = System.Windows.Forms.DockStyle.Fill}
        System.Windows.Forms.Control.FromHandle(handle).Controls.Add(vista)
        Return True
    End Function

    Public ReadOnly Property Navigation As INavigation
        Get
            Return Intermediario.Crear(Of INavigation)(Me)
        End Get
    End Property

    Public ReadOnly Property Document As IDocument
        Get
            If pagina Is Nothing Then Return Nothing
            Return Intermediario.Crear(Of IDocument)(pagina)
        End Get
    End Property

    Public Sub Go(ByVal url As String)
        historia.RemoveRange(posicion + 1, historia.Count - posicion - 1)
        historia.Add(If(String.IsNullOrEmpty(url), "about:blank", url))
        posicion = historia.Count - 1
        Cargar()
    End Sub

    Public Function Back() As Boolean
        If Not CanGoBack Then Return False
        posicion -= 1
        Cargar()
        Return True
    End Function

    Public Function Forward() As Boolean
        If Not CanGoForward Then Return False
        posicion += 1
        Cargar()
        Return True
    End Function

    Public Sub Reload(ByVal opcion As ReloadOption)
        If posicion >= 0 Then Cargar()
    End Sub

    Public Sub [Stop]()
        carga += 1
        If cliente IsNot Nothing Then cliente.CancelAsync()
    End Sub

    Public ReadOnly Property CanGoBack As Boolean
        Get
            Return posicion > 0
        End Get
    End Property

    Public ReadOnly Property CanGoForward As Boolean
        Get
            Return posicion < historia.Count - 1
        End Get
    End Property

    ''' <summary>Starts loading the current history entry; Terminar ends it unless a newer load or Stop came first.</summary>
    Private Sub Cargar()
        Dim url As String = historia(posicion)
        [Stop]()
        Dim n As Integer = carga
        Disparar("LoadStarted", New LoadStartedEventArgs(url, ""))
        Disparar("StatusChanged", New StatusChangedEventArgs(url, 0))
        If url = "about:blank" Then
            vista.BeginInvoke(New Action(Sub() Terminar(n, url, "")))
            Exit Sub
        End If
        cliente = New System.Net.WebClient With {.Encoding = System.Text.Encoding.UTF8}
        AddHandler cliente.DownloadStringCompleted, Sub(sender, e)
                                                        'Una descarga fallida muestra el texto del error:
                                                        If Not e.Cancelled Then Terminar(n, url, If(e.Error Is Nothing, e.Result, e.Error.Message))
                                                    End Sub
        cliente.DownloadStringAsync(New Uri(url))
    End Sub

    Private Sub Terminar(ByVal n As Integer, ByVal url As String, ByVal html As String)
        If n <> carga Then Exit Sub
        pagina = New Pagina(url, html)
        vista.Text = System.Net.WebUtility.HtmlDecode(System.Text.RegularExpressions.Regex.Replace(html, "<[^>]*>", " "))
        Disparar("LoadCommited", New LoadCommitedEventArgs(url))
        Disparar("StatusChanged", New StatusChangedEventArgs("", 0))
        Disparar("LoadFinished", New LoadFinishedEventArgs(url))
    End Sub

    Private Sub Disparar(ByVal evento As String, ByVal e As EventArgs)
        Dim manejador As [Delegate] = Nothing
        If Eventos.TryGetValue(evento, manejador) AndAlso manejador IsNot Nothing Then manejador.DynamicInvoke(Me, e)
    End Sub
End Class
