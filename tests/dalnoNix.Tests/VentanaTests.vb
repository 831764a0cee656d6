Imports System.Drawing
Imports System.IO

Public Class VentanaTests

    ''' <summary>
    ''' The shared settings instance; values set here stay for later tests in this domain.
    ''' </summary>
    Private ReadOnly Ajustes As dalnoNix.My.MySettings = dalnoNix.My.MySettings.Default

    <Fact>
    Public Sub VaciarHistorialDejaElArchivoVacioAlCerrar()
        Dim f = Abrir("http://a.example/", "http://b.example/")
        f.VaciarHistorialToolStripMenuItem.PerformClick()
        Assert.Empty(f.cbUrl.Items)
        Cerrar(f)
        ' After the history is cleared, closing must write the history file with no lines.
        Assert.Empty(File.ReadAllLines("Historia.txt"))
    End Sub

    <Fact>
    Public Sub AbrirArchivoMuestraElElegidoYCancelarNada()
        'En una carpeta sin imágenes: el diálogo de Mono se bloquea si se cierra mientras crea miniaturas.
        Dim ruta = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "dalnoNix-abrir")).FullName, "local.html")
        File.WriteAllText(ruta, "<html><head><title>Local</title></head><body>local</body></html>")
        Dim f = Abrir()
        ' The file name is preset, so the dialog's Open button picks it. Cancel must leave the
        ' blank page.
        f.dlgFile.FileName = ruta
        ResponderDialogo("Cancel")
        f.AbrirArchivoToolStripMenuItem.PerformClick()
        Assert.Equal("about:blank", f.cbUrl.Text)
        ResponderDialogo("Open")
        f.AbrirArchivoToolStripMenuItem.PerformClick()
        Esperar(Function() f.cbUrl.Text = New Uri(ruta).ToString())
        Assert.Contains("<title>Local</title>", f.wbHtml.DocumentText)
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Deletes the history file after startup, so a file found after this domain ends was written
    ''' on exit.
    ''' </summary>
    Private Shared Sub SalirTrasMover()
        Dim f = Abrir("http://uno.example/", "http://dos.example/")
        IO.File.Delete("Historia.txt")
        dalnoNix.My.MySettings.Default.Ventana = "full_no"
        f.Bounds = New Rectangle(30, 40, 700, 500)
        f.SalirToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    Private Shared Sub SiguienteInicio()
        ' Uses the default instance directly instead of Abrir, which would overwrite Historia.txt
        ' before the program reads it.
        Dim f As dalnoNix.Form1 = dalnoNix.My.MyProject.Forms.Form1
        f.Show()
        Assert.Equal({"http://uno.example/", "http://dos.example/"}, f.cbUrl.Items.Cast(Of String)())
        Assert.Equal(New Rectangle(30, 40, 700, 500), f.Bounds)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub SalirGuardaAjustesEHistorialQueElSiguienteInicioLee()
        EnOtroInicio(AddressOf SalirTrasMover)
        Assert.Equal({"http://uno.example/", "http://dos.example/"}, File.ReadAllLines("Historia.txt"))
        EnOtroInicio(AddressOf SiguienteInicio)
    End Sub

    <Theory>
    <InlineData("full_no")>
    <InlineData("full")>
    <InlineData("")>
    Public Sub AlIniciarRestauraMaximizaODejaElTamanoDelDiseno(ByVal modo As String)
        Ajustes.Ventana = modo
        Ajustes.Izquierda = 10
        Ajustes.Arriba = 20
        Ajustes.Anchura = 640
        Ajustes.Altura = 480
        Dim f = Abrir()
        Select Case modo
            Case "full_no"
                Assert.Equal(New Rectangle(10, 20, 640, 480), f.Bounds)
            Case "full"
                Esperar(Function() f.Width >= Screen.PrimaryScreen.WorkingArea.Width)
            Case Else
                Assert.Equal(New Size(784, 561), f.ClientSize)
                Assert.Equal(FormWindowState.Normal, f.WindowState)
        End Select
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub MoverGuardaLasDimensionesYCerrarSoloEnModoNormal()
        Ajustes.Ventana = ""
        Dim f = Abrir()
        f.Bounds = New Rectangle(15, 25, 600, 400)
        ' In "" mode the end of a resize saves the bounds.
        Disparar(f, "OnResizeEnd", EventArgs.Empty)
        Assert.Equal({15, 25, 600, 400}, {Ajustes.Izquierda, Ajustes.Arriba, Ajustes.Anchura, Ajustes.Altura})
        Ajustes.Ventana = "full"
        ' In "full" mode neither the new bounds nor the close overwrite the saved values.
        f.Bounds = New Rectangle(5, 5, 500, 300)
        Cerrar(f)
        Assert.Equal({15, 25, 600, 400}, {Ajustes.Izquierda, Ajustes.Arriba, Ajustes.Anchura, Ajustes.Altura})
    End Sub

    <Fact>
    Public Sub ElCodigoFuenteMuestraLaPaginaDentroDeLaVentanaGuardada()
        Dim f = Abrir()
        Ir(f, Servidor & "/codigo")
        ' Set after Form1 opened, so codeForm must read them when it is created. The expected
        ' bounds 120, 120, 760, 560 are the saved 100, 100, 800, 600 moved in by 20 at left and
        ' top and made 40 smaller in width and height.
        Ajustes.Izquierda = 100
        Ajustes.Arriba = 100
        Ajustes.Anchura = 800
        Ajustes.Altura = 600
        Dim c As New dalnoNix.codeForm()
        c.Show()
        Assert.Equal(f.wbHtml.DocumentText, c.rtBox.Text)
        Assert.Equal("Url: " & Servidor & "/codigo", c.lb1.Text)
        ' The test page's text has two line feeds, so it has three lines.
        Assert.Equal("Líneas: 3", c.lb2.Text)
        Assert.Equal(New Rectangle(120, 120, 760, 560), c.Bounds)
        c.mnSeleccionar.PerformClick()
        Assert.Equal(c.rtBox.Text, c.rtBox.SelectedText)
        c.mnCopiar.PerformClick()
        Assert.Equal(c.rtBox.Text, Clipboard.GetText())
        c.mnCerrar.PerformClick()
        Esperar(Function() c.IsDisposed)
        ' A second source window must also close, this time through its button.
        Dim otra As New dalnoNix.codeForm()
        otra.Show()
        otra.btCerrar.PerformClick()
        Esperar(Function() otra.IsDisposed)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub EnUnaPaginaVaciaElCodigoFuenteQuedaVacio()
        ' Only the blank page is loaded, so the source view is empty and both labels show no value
        ' after their captions.
        Dim f = Abrir()
        Dim c As New dalnoNix.codeForm()
        c.Show()
        Assert.Equal("", c.rtBox.Text)
        Assert.Equal({"Url:", "Líneas:"}, {c.lb1.Text, c.lb2.Text})
        Cerrar(c)
        Cerrar(f)
    End Sub
End Class
