''' <summary>
''' Registry entry of the embedded WebBrowser control: FEATURE_BROWSER_EMULATION under the current
''' user, keyed by the program's executable name, with 11001 so pages render in the newest mode.
''' </summary>
Public Class regClass

    Const CLAVE = "Software\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION"

    Public Shared Sub manejarReg()
        'Crear la clave si no existe y escribir el valor del programa:
        Dim reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(CLAVE)
        reg.SetValue(System.IO.Path.GetFileName(GetType(regClass).Assembly.Location), 11001, Microsoft.Win32.RegistryValueKind.DWord)
        reg.Close()
    End Sub
End Class
