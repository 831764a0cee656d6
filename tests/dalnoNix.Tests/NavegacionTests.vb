Imports System.Drawing

Public Class NavegacionTests

    ''' <summary>
    ''' Copies the logo image and tests its top-left pixel. A colour such as (200, 0, 0) counts as
    ''' red because R is greater than B; this tells the loading logo from the idle one.
    ''' </summary>
    Private Shared Function Rojo(ByVal logo As PictureBox) As Boolean
        Dim color = New Bitmap(logo.Image).GetPixel(0, 0)
        Return color.R > color.B
    End Function

    <Fact>
    Public Sub IrCargaLaPaginaYLaAnadeAlHistorialUnaVez()
        Dim f = Abrir()
        ' Abrir was given no addresses, so the history file and the list start empty.
        Assert.Empty(f.cbUrl.Items)
        f.cbUrl.Text = Servidor & "/a"
        f.btGo.PerformClick()
        ' While the page loads, the status label shows the address and the logo turns red; both
        ' are cleared once the load finishes.
        Assert.Equal("Leyendo...", f.lbOn.Text)
        Assert.True(Rojo(f.pictLogo))
        Assert.Equal(Servidor & "/a", f.lbEstado.Text)
        Esperar(Function() f.lbOn.Text = "")
        Assert.False(Rojo(f.pictLogo))
        Assert.Equal("", f.lbEstado.Text)
        Assert.Equal(Servidor & "/a", f.cbUrl.Text)
        ' Going to the same address again must not add a second entry.
        Ir(f, Servidor & "/a")
        Assert.Equal({Servidor & "/a"}, f.cbUrl.Items.Cast(Of String)())
        ' An https address still ends its load even though the test server cannot serve it;
        ' Leyendo... must clear either way.
        f.cbUrl.Text = "https://seguro.example/"
        f.btGo.PerformClick()
        Assert.Equal("Leyendo...", f.lbOn.Text)
        Esperar(Function() f.lbOn.Text = "")
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub IntroEnLaBarraNavegaOtraTeclaNoYWwwLlevaHttp()
        Dim f = Abrir()
        f.cbUrl.Text = "www.pagina.example"
        Disparar(f.cbUrl, "OnKeyDown", New KeyEventArgs(Keys.A))
        Assert.Equal("", f.lbOn.Text)
        Disparar(f.cbUrl, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Esperar(Function() f.lbOn.Text = "")
        Assert.Equal("http://www.pagina.example/", f.cbUrl.Text)
        Assert.Contains("http://www.pagina.example/", Pedidos)
        Cerrar(f)
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("about:blank")>
    <InlineData("ftp://127.0.0.1/a")>
    Public Sub OtrosTextosNoNavegan(ByVal texto As String)
        Dim f = Abrir()
        f.cbUrl.Text = texto
        f.btGo.PerformClick()
        Disparar(f.cbUrl, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("", f.lbOn.Text)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ElTituloDeLaVentanaSigueAlDePagina()
        Dim f = Abrir()
        ' With no page title yet the window keeps "dalnoNix". After /titulo, the server's title
        ' "Título /titulo" becomes the window's.
        Disparar(f.wbHtml, "OnDocumentTitleChanged", EventArgs.Empty)
        Assert.Equal("dalnoNix", f.Text)
        Ir(f, Servidor & "/titulo")
        Disparar(f.wbHtml, "OnDocumentTitleChanged", EventArgs.Empty)
        Assert.Equal("Título /titulo", f.Text)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub AtrasYAdelanteDesdeElMenu()
        Dim f = Abrir()
        ' On the blank first page both back controls are off. After /uno they turn on. After /dos
        ' forward stays off until Back returns to /uno.
        Disparar(f.wbHtml, "OnCanGoBackChanged", EventArgs.Empty)
        Assert.False(f.btBack.Enabled OrElse f.AtrásToolStripMenuItem.Enabled)
        Ir(f, Servidor & "/uno")
        Disparar(f.wbHtml, "OnCanGoBackChanged", EventArgs.Empty)
        Assert.True(f.btBack.Enabled AndAlso f.AtrásToolStripMenuItem.Enabled)
        Ir(f, Servidor & "/dos")
        Disparar(f.wbHtml, "OnCanGoForwardChanged", EventArgs.Empty)
        Assert.False(f.btForw.Enabled OrElse f.AdelanteToolStripMenuItem.Enabled)
        f.AtrásToolStripMenuItem.PerformClick()
        Esperar(Function() f.cbUrl.Text = Servidor & "/uno")
        Disparar(f.wbHtml, "OnCanGoForwardChanged", EventArgs.Empty)
        Assert.True(f.btForw.Enabled AndAlso f.AdelanteToolStripMenuItem.Enabled)
        f.AdelanteToolStripMenuItem.PerformClick()
        Esperar(Function() f.cbUrl.Text = Servidor & "/dos")
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ActualizarPideLaPaginaOtraVezSoloConUnaDireccionValida()
        Dim f = Abrir()
        Ir(f, Servidor & "/recarga")
        f.btRecargar.PerformClick()
        Esperar(Function() f.lbOn.Text = "")
        ' One request comes from Ir and a second from the refresh button, so the path is seen
        ' twice.
        Assert.Equal(2, Pedidos.Where(Function(p) p = "/recarga").Count())
        ' The menu refresh starts no load when the bar holds something that is not an address.
        f.cbUrl.Text = "otra cosa"
        f.ActualizarToolStripMenuItem.PerformClick()
        Assert.Equal("", f.lbOn.Text)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub DetenerTerminaUnaCargaLenta()
        Dim f = Abrir()
        f.cbUrl.Text = Servidor & "/lento"
        f.btGo.PerformClick()
        f.btParar.PerformClick()
        Threading.Thread.Sleep(3500)
        Application.DoEvents()
        Assert.Equal("Leyendo...", f.lbOn.Text)
        Assert.Empty(f.cbUrl.Items)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub InicioYLosAccesosDelHistorialVanASusDirecciones()
        Dim f = Abrir()
        For Each opcion In {f.btStart, f.InicioToolStripMenuItem, f.IrAGoogleToolStripMenuItem, f.IrAElGuilleToolStripMenuItem, f.IrARenmerixToolStripMenuItem}
            CallByName(opcion, "PerformClick", CallType.Method)
            Esperar(Function() f.lbOn.Text = "")
        Next
        Assert.Equal({"http://www.google.com/", "http://www.google.com/", "http://www.google.com/", "http://www.tutoriales-vb.example/", "http://www.blog-personal.example/"}, Pedidos.Where(Function(p) p.StartsWith("http://www.")).Reverse().Take(5).Reverse())
        Cerrar(f)
    End Sub
End Class
