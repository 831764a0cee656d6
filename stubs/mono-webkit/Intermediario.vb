' Intermediario makes an object answer an interface through a transparent proxy: a call runs the
' target's first public method with the same name and argument count, found by reflection, and a
' Navegador's unmatched add_/remove_ calls combine delegates by event name. Pagina is one such
' target, holding a page's address and HTML; DocumentElement proxies that same Pagina.
Imports System.Runtime.Remoting.Messaging

''' <summary>
''' Part of the stand-in renderer: answers the browser's interfaces (IWebBrowser, INavigation,
''' IDocument, IElement) by calling the public member of the same name and argument count on its
''' target, and keeps the handlers of IWebBrowser's events in Navegador.Eventos. Any other member
''' does nothing and returns its type's default.
''' </summary>
Friend Class Intermediario
    Inherits System.Runtime.Remoting.Proxies.RealProxy
    Implements System.Runtime.Remoting.IRemotingTypeInfo

    Private destino As Object

    Public Sub New(ByVal tipo As Type, ByVal destino As Object)
        MyBase.New(tipo)
        Me.destino = destino
    End Sub

    Public Shared Function Crear(Of T)(ByVal destino As Object) As T
        Return CType(New Intermediario(GetType(T), destino).GetTransparentProxy(), T)
    End Function

    Public Property TypeName As String Implements System.Runtime.Remoting.IRemotingTypeInfo.TypeName

    Public Function CanCastTo(ByVal tipo As Type, ByVal o As Object) As Boolean Implements System.Runtime.Remoting.IRemotingTypeInfo.CanCastTo
        Return tipo.IsInterface
    End Function

    Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
        If TypeOf msg Is System.Runtime.Remoting.Activation.IConstructionCallMessage Then
            Return System.Runtime.Remoting.Services.EnterpriseServicesHelper.CreateConstructionReturnMessage(CType(msg, System.Runtime.Remoting.Activation.IConstructionCallMessage), CType(GetTransparentProxy(), MarshalByRefObject))
        End If
        Dim llamada = CType(msg, IMethodCallMessage)
        Dim nombre As String = llamada.MethodName
        Dim tipo As Type = CType(llamada.MethodBase, Reflection.MethodInfo).ReturnType
        Dim propio = destino.GetType().GetMethods().FirstOrDefault(Function(m) m.Name = nombre AndAlso m.GetParameters().Length = llamada.ArgCount)
        Dim resultado As Object = Nothing
        If propio IsNot Nothing Then
            resultado = propio.Invoke(destino, llamada.Args)
        ElseIf TypeOf destino Is Navegador AndAlso (nombre.StartsWith("add_") OrElse nombre.StartsWith("remove_")) Then
            Dim eventos = CType(destino, Navegador).Eventos
            Dim evento As String = nombre.Substring(nombre.IndexOf("_") + 1)
            Dim actual As [Delegate] = Nothing
            eventos.TryGetValue(evento, actual)
            eventos(evento) = If(nombre.StartsWith("add_"), [Delegate].Combine(actual, llamada.Args(0)), [Delegate].Remove(actual, llamada.Args(0)))
        ElseIf tipo.IsValueType AndAlso tipo IsNot GetType(Void) Then
            resultado = Activator.CreateInstance(tipo)
        End If
        Return New ReturnMessage(resultado, Nothing, 0, llamada.LogicalCallContext, llamada)
    End Function
End Class

''' <summary>Part of the stand-in renderer: the loaded page, as document and as its root element.</summary>
Public Class Pagina

    Public ReadOnly Property Url As String
    Public ReadOnly Property OuterHTML As String

    Public Sub New(ByVal url As String, ByVal html As String)
        Me.Url = url
        Me.OuterHTML = html
    End Sub

    Public ReadOnly Property Title As String
        Get
            Dim m = System.Text.RegularExpressions.Regex.Match(OuterHTML, "<title[^>]*>(.*?)</title>", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
            Return System.Net.WebUtility.HtmlDecode(m.Groups(1).Value.Trim())
        End Get
    End Property

    Public ReadOnly Property DocumentElement As IElement
        Get
            Return Intermediario.Crear(Of IElement)(Me)
        End Get
    End Property
End Class
