<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers of the tests: Form1 as the program creates it, with the stand-in renderer; pumping the
''' window's messages until a condition holds; raising a control's own events; answering a modal window.
''' </summary>
Public Module Ui

    ''' <summary>Form1's default instance, new, with the given history file and its blank first page loaded.</summary>
    Public Function Abrir(ByVal ParamArray historia As String()) As dalnoNix.Form1
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        IO.File.WriteAllLines("Historia.txt", historia)
        dalnoNix.My.MyProject.Forms.Form1 = Nothing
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

    Public Sub Esperar(ByVal condicion As Func(Of Boolean))
        Dim fin As Date = Now.AddSeconds(10)
        Do Until condicion()
            If Now > fin Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Raises one of a control's own events through its protected On... method.</summary>
    Public Sub Disparar(ByVal control As Object, ByVal metodo As String, ByVal e As EventArgs)
        control.GetType().GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    Public Respondido As Form

    ''' <summary>Runs an action on the next modal window (a dialog or a message box) once it shows, and keeps the window in Respondido.</summary>
    Public Sub AlMostrarse(ByVal accion As Action(Of Form))
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   For Each ventana In Application.OpenForms.Cast(Of Form)().Where(Function(v) v.Modal AndAlso v.Visible).ToArray()
                                       reloj.Stop()
                                       Respondido = ventana
                                       accion(ventana)
                                       Exit For
                                   Next
                               End Sub
        reloj.Start()
    End Sub

    Public Sub ResponderDialogo(ByVal boton As String)
        AlMostrarse(Sub(v) Botones(v).First(Function(b) b.Text.Replace("&", "") = boton).PerformClick())
    End Sub

    Private Function Botones(ByVal c As Control) As IEnumerable(Of Button)
        Return c.Controls.OfType(Of Button)().Concat(c.Controls.Cast(Of Control)().SelectMany(AddressOf Botones))
    End Function

    ''' <summary>
    ''' Runs steps as a start of the program of its own: in a new application domain, with fresh
    ''' shared fields, whose Application.Exit does not end the other tests' windows. The web
    ''' server's address is in the domain's data "Servidor".
    ''' </summary>
    Public Sub EnOtroInicio(ByVal pasos As Action)
        Dim dominio = AppDomain.CreateDomain("inicio", Nothing, AppDomain.CurrentDomain.SetupInformation)
        dominio.SetData("Servidor", Servidor)
        Try
            CType(dominio.CreateInstanceAndUnwrap(GetType(Inicio).Assembly.FullName, GetType(Inicio).FullName), Inicio).Correr(pasos)
        Finally
            AppDomain.Unload(dominio)
        End Try
    End Sub

    ''' <summary>Runs the steps inside the other domain; a failure comes back as its text, since xunit's exceptions don't cross domains.</summary>
    Public Class Inicio
        Inherits MarshalByRefObject

        Public Sub Correr(ByVal pasos As Action)
            Try
                pasos()
            Catch ex As Exception
                Throw New Exception(ex.ToString())
            End Try
        End Sub
    End Class
End Module
