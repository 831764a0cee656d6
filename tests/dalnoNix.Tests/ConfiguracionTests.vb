Imports Microsoft.Win32

Public Class ConfiguracionTests

    ''' <summary>
    ''' The same registry path that regClass writes under the current user, so the test can read
    ''' back what the dialog's button stored.
    ''' </summary>
    Private Const CLAVE = "Software\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION"

    ''' <summary>
    ''' Reads the text of a message box by reflection from its non-public field msgbox_text; if the
    ''' form's type has no such field, GetField gives Nothing and the call fails.
    ''' </summary>
    Private Shared Function Mensaje(ByVal caja As Form) As String
        Return CStr(caja.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(caja))
    End Function

    <Fact>
    Public Sub ConfiguracionMuestraElModoYLosBotonesLoEscribenAlMomento()
        dalnoNix.My.MySettings.Default.Ventana = "full"
        Dim f = Abrir()
        Dim visto As String = Nothing
        AlMostrarse(Sub(v)
                        Dim d = CType(v, dalnoNix.Dialog1)
                        visto = d.rbFull.Checked & " " & d.rbFullno.Checked & " " & d.cbIdiomas.Text
                        d.rbFullno.PerformClick()
                        visto &= " " & dalnoNix.My.MySettings.Default.Ventana
                        d.Cancel_Button.PerformClick()
                    End Sub)
        ' visto is checked as soon as this click returns, so the test relies on the dialog being
        ' shown modally. AlMostrarse's timer then fires inside that dialog's loop and closes it
        ' before the click ends.
        f.ConfiguraciónToolStripMenuItem.PerformClick()
        Assert.Equal("True False Idiomas disponibles: full_no", visto)
        Assert.Equal("full_no", dalnoNix.My.MySettings.Default.Ventana)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ElBotonDelRegistroEscribeElValorYAvisa()
        ' Passing False means no error if the key is absent, so the test always starts with no key
        ' and the button must create it.
        Registry.CurrentUser.DeleteSubKeyTree(CLAVE, False)
        Dim d As New dalnoNix.Dialog1()
        d.Show()
        ' Set up before the click, because the message box is modal and the click only returns
        ' once its OK has been pressed.
        ResponderDialogo("OK")
        d.btReg.PerformClick()
        ' The value name is the program's executable file name. It is stored as a DWord and read
        ' back as the Integer 11001.
        Assert.Equal(11001, Registry.CurrentUser.OpenSubKey(CLAVE).GetValue("dalnoNix.exe"))
        Assert.Equal("Operación completada correctamente.", Mensaje(Respondido))
        Cerrar(d)
    End Sub

    ''' <summary>
    ''' Runs in its own application domain. The server address comes from the domain data that
    ''' EnOtroInicio sets, since Web.Servidor in this domain would be a separate field.
    ''' </summary>
    Private Shared Sub ElegirIngles()
        Dim servidor = CStr(AppDomain.CurrentDomain.GetData("Servidor"))
        dalnoNix.My.MySettings.Default.Ventana = "full_no"
        Dim f = Abrir(servidor & "/antes")
        Ir(f, servidor & "/idioma")
        ' Bounds are set before the language change, so the check below shows the rebuilt window
        ' keeps them.
        f.Bounds = New Drawing.Rectangle(40, 50, 640, 480)
        AlMostrarse(Sub(v) CType(v, dalnoNix.Dialog1).cbIdiomas.SelectedIndex = 1)
        f.ConfiguraciónToolStripMenuItem.PerformClick()
        Assert.False(Respondido.Visible)
        Assert.Equal("en-US", dalnoNix.My.MySettings.Default.Cultura)
        ' The default Form1 is still the same object, so the window is redone in place, not
        ' replaced by a new form.
        Assert.Same(f, dalnoNix.My.MyProject.Forms.Form1)
        Assert.Equal({"&File", "Back", "Address:"}, {f.ArchivoToolStripMenuItem1.Text, f.btBack.Text, f.lbUrl.Text})
        Assert.Equal(New Drawing.Rectangle(40, 50, 640, 480), f.Bounds)
        ' The page is loaded again after the rebuild; the history keeps both entries in order.
        Esperar(Function() f.cbUrl.Text = servidor & "/idioma")
        Assert.Equal({servidor & "/antes", servidor & "/idioma"}, f.cbUrl.Items.Cast(Of String)())
        f.cbUrl.Text = servidor & "/otra"
        f.btGo.PerformClick()
        Assert.Equal("Browsing...", f.lbOn.Text)
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' A fresh domain, so the English texts can only come from the Cultura setting saved by
    ''' ElegirIngles.
    ''' </summary>
    Private Shared Sub SiguienteInicioEnIngles()
        Dim f = Abrir()
        Assert.Equal("&File", f.ArchivoToolStripMenuItem1.Text)
        Dim d As New dalnoNix.Dialog1()
        d.Show()
        Assert.Equal({"Settings", "Window", "Available languages:"}, {d.Text, d.GroupBox2.Text, d.cbIdiomas.Text})
        ResponderDialogo("OK")
        d.btReg.PerformClick()
        Assert.Equal("Operation succesfully completed.", Mensaje(Respondido))
        Cerrar(d)
        Dim c As New dalnoNix.codeForm()
        c.Show()
        Assert.Equal("Lines:", c.lb2.Text)
        Cerrar(c)
        ' Puts back es-ES, the culture whose Spanish texts the other tests expect.
        dalnoNix.My.MySettings.Default.Cultura = "es-ES"
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub ElegirUnIdiomaRehaceLaVentanaYElSiguienteInicioLoConserva()
        EnOtroInicio(AddressOf ElegirIngles)
        EnOtroInicio(AddressOf SiguienteInicioEnIngles)
    End Sub

    Private Shared Sub AcercaDe()
        Dim f = Abrir()
        Dim visto As String = Nothing
        AlMostrarse(Sub(v)
                        Dim a = CType(v, dalnoNix.About)
                        visto = a.Text & "|" & a.lbTitulo.Text & "|" & a.lbVersion.Text
                        a.OK_Button.PerformClick()
                    End Sub)
        f.AcercaDeToolStripMenuItem1.PerformClick()
        ' Built as in About_Load: "Acerca de " plus the assembly title, the title alone, and
        ' "Versión " plus the assembly version.
        Assert.Equal("Acerca de dalnoNix|dalnoNix|Versión 1.0.0.0", visto)
        Assert.Equal(DialogResult.OK, Respondido.DialogResult)
        Cerrar(f)
    End Sub

    <Fact>
    Public Sub AcercaDeMuestraElTituloYLaVersionDelPrograma()
        EnOtroInicio(AddressOf AcercaDe)
    End Sub
End Class
