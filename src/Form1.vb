Imports System.IO
Imports System.Globalization

''' <summary>
''' Main browser window. History lives in cbUrl and in FILE_NAME, while window bounds and language
''' live in My.Settings.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Relative path, resolved against the current directory.
    ''' </summary>
    Const FILE_NAME = "Historia.txt" 'Nombre del archivo donde se guardan las Url

    'Cambiar idioma:
    Public Shared lengua As String = My.Settings.Cultura

    ''' <summary>
    ''' The culture is set before InitializeComponent so ApplyResources loads the texts for the
    ''' saved language.
    ''' </summary>
    Public Sub New()
        'Aplicar el idioma guardado si es distinto al actual:
        If System.Threading.Thread.CurrentThread.CurrentCulture.Name <> lengua Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo(lengua)
            System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo(lengua)
        End If
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'si la ventana no es maximizada ajuste las dimensiones anteriores:
            Dim str_ven As String = My.Settings.Ventana
            ' "full_no" restores the stored bounds, "full" maximizes, and any other value keeps
            ' the designer size.
            If str_ven = "full_no" Then
                Me.Width = My.Settings.Anchura
                Me.Height = My.Settings.Altura
                Me.Left = My.Settings.Izquierda
                Me.Top = My.Settings.Arriba
            ElseIf str_ven = "full" Then
                Me.WindowState = FormWindowState.Maximized
            End If
            ' These stay disabled until the CanGoBackChanged and CanGoForwardChanged handlers
            ' enable them.
            btBack.Enabled = False
            btForw.Enabled = False
            lbOn.Text = ""

            'cargar historial-------------------------------------------
            'logica:
            'Verificar si existe el archivo. Si no existe, suspender.

            If Not File.Exists(FILE_NAME) Then
                ' With no history file the list stays empty.
                Exit Sub
            End If

            Dim sr As New System.IO.StreamReader(FILE_NAME)	    'Crear objeto StreamReader.
            Dim strLine As String = Nothing						'Declarar variable string.
            Dim I As Integer = 0
            Do
                strLine = sr.ReadLine()							'Leer el archivo.
                I = cbUrl.FindStringExact(strLine)
                If Not strLine Is Nothing Then					'Consultar la cadena.
                    If I = -1 Then
                        cbUrl.Items.Add(strLine)				'Añadir el Url si no existe.
                    End If
                End If
            Loop Until strLine Is Nothing					    'Continuar hasta el final del archivo.
            sr.Close()											        'Cerrar el objeto StreamReader.

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Error")
        End Try


    End Sub

    ''' <summary>
    ''' ResizeEnd also fires after a move, so the position is kept too. These values are persisted
    ''' only by My.Settings.Save.
    ''' </summary>
    Private Sub Form1_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        My.Settings.Altura = Me.Height
        My.Settings.Anchura = Me.Width
        My.Settings.Izquierda = Me.Left
        My.Settings.Arriba = Me.Top
    End Sub

    ''' <summary>
    ''' Order matters here. The URL and the normal-state bounds are stored before the controls are
    ''' rebuilt, because InitializeComponent reapplies the form's resource values.
    ''' </summary>
    Public Shared Sub cambiarIdioma()


        My.Settings.urlIdioma = Form1.wbHtml.Url.ToString
        If Form1.WindowState = FormWindowState.Normal Then
            My.Settings.Altura = Form1.Height
            My.Settings.Anchura = Form1.Width
            My.Settings.Izquierda = Form1.Left
            My.Settings.Arriba = Form1.Top
        End If
        'Cambiar idioma:

        System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo(lengua)
        System.Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo(lengua)

        'Quitar todos los componentes del formulario principal:
        Dim historial(Form1.cbUrl.Items.Count - 1) As Object
        Form1.cbUrl.Items.CopyTo(historial, 0)
        Form1.Controls.Clear()

        ' Rebuilds every control. Assigning the WithEvents fields re-attaches the Handles clauses,
        ' and the history list is carried over to the new cbUrl.
        Form1.InitializeComponent()
        Form1.cbUrl.Items.AddRange(historial)


        ' Bounds are restored after InitializeComponent so the resource values don't override
        ' them.
        Dim str_ven As String = My.Settings.Ventana
        If str_ven = "full_no" Then
            Form1.Width = My.Settings.Anchura
            Form1.Height = My.Settings.Altura
            Form1.Left = My.Settings.Izquierda
            Form1.Top = My.Settings.Arriba
        ElseIf str_ven = "full" Then
            Form1.WindowState = FormWindowState.Maximized
        End If
        Form1.Navegar(My.Settings.urlIdioma)
    End Sub
    Private Sub btGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGo.Click
        'Ver si es una cadena vacia y si es asi no hacer nada:
        If String.IsNullOrEmpty(cbUrl.Text) Then
            Exit Sub
        End If

        'No navegar a la pagina en blanco
        If cbUrl.Text.Equals("about:blank") Then
            Exit Sub
        End If

        'Desde la barra de direcciones, se debe saber si la cadena empieza 
        'por el texto http://, https:// o www. Sino se comprueba, salir.
        If (Not cbUrl.Text.StartsWith("http://") And _
            Not cbUrl.Text.StartsWith("https://") And _
            Not cbUrl.Text.StartsWith("www.")) Then

            Exit Sub
        End If

        'Navegar a la página internet pasada por parametros
        Navegar(Me.cbUrl.Text)
    End Sub

    Private Sub btBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBack.Click, AtrásToolStripMenuItem.Click
        'Retroceder a la página anterior
        wbHtml.GoBack()
    End Sub

    Private Sub btForw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btForw.Click, AdelanteToolStripMenuItem.Click
        'Avanzar a la página siguiente
        wbHtml.GoForward()
    End Sub

    Private Sub btStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStart.Click, InicioToolStripMenuItem.Click
        'Ir a la página de google
        Navegar("http://www.google.com")
    End Sub

    Private Sub btParar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btParar.Click, DetenerToolStripMenuItem.Click
        'Parar de cargar el contenido de la página
        wbHtml.Stop()
    End Sub

    ''' <summary>
    ''' The checks look only at the address bar. Refresh reloads the page currently loaded, not the
    ''' typed text.
    ''' </summary>
    Private Sub btRecargar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRecargar.Click, ActualizarToolStripMenuItem.Click
        'Ver si es una cadena vacia y si es asi no hacer nada:
        If String.IsNullOrEmpty(cbUrl.Text) Then
            Exit Sub
        End If

        'No navegar a la pagina en blanco
        If cbUrl.Text.Equals("about:blank") Then
            Exit Sub
        End If

        'Desde la barra de direcciones, se debe saber si la cadena empieza 
        'por el texto http://, https:// o www. Sino se comprueba, salir.
        If (Not cbUrl.Text.StartsWith("http://") And _
            Not cbUrl.Text.StartsWith("https://") And _
            Not cbUrl.Text.StartsWith("www.")) Then

            Exit Sub
        End If
        'Recargar el contenido del control web browser al Url actual
        wbHtml.Refresh()
    End Sub
    Private Sub wbHtml_CanGoBackChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wbHtml.CanGoBackChanged
        btBack.Enabled = wbHtml.CanGoBack
        AtrásToolStripMenuItem.Enabled = wbHtml.CanGoBack
    End Sub

    Private Sub wbHtml_CanGoForwardChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wbHtml.CanGoForwardChanged
        btForw.Enabled = wbHtml.CanGoForward
        AdelanteToolStripMenuItem.Enabled = wbHtml.CanGoForward
    End Sub

    Private Sub wbHtml_StatusTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wbHtml.StatusTextChanged
        'Capturar el estado de navegación en la barra de estado
        lbEstado.Text = wbHtml.StatusText
    End Sub

    Private Sub wbHtml_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wbHtml.DocumentTitleChanged
        'Capturar el título del documento
        If Not String.IsNullOrEmpty(wbHtml.DocumentTitle) Then
            Me.Text = Me.wbHtml.DocumentTitle
        End If
    End Sub

    ''' <summary>
    ''' The red logo marks loading until DocumentCompleted restores the blue one. The image is read
    ''' from a path relative to the current directory.
    ''' </summary>
    Private Sub wbHtml_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles wbHtml.Navigating

        'Cambiar el logo
        If pictLogo.Image IsNot Nothing Then pictLogo.Image.Dispose()
        pictLogo.Image = System.Drawing.Image.FromFile("Resources/Mundo_rojo.png")
        ' lengua needs at least two characters or Substring throws. Any prefix other than "en"
        ' shows the Spanish text.
        Select Case lengua.Substring(0, 2)
            Case "es"
                lbOn.Text = "Leyendo..."
            Case "en"
                lbOn.Text = "Browsing..."
            Case Else
                lbOn.Text = "Leyendo..."
        End Select
    End Sub
    Private Sub wbHtml_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles wbHtml.Navigated
        If pictLogo.Image IsNot Nothing Then pictLogo.Image.Dispose()
        pictLogo.Image = System.Drawing.Image.FromFile("Resources/Mundo_rojo.png")


        Select Case lengua.Substring(0, 2)
            Case "es"
                lbOn.Text = "Leyendo..."
            Case "en"
                lbOn.Text = "Browsing..."
            Case Else
                lbOn.Text = "Leyendo..."
        End Select
    End Sub
    ''' <summary>
    ''' Overwrites the address bar with the browser's final URL and adds that URL to the history
    ''' list.
    ''' </summary>
    Private Sub wbHtml_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbHtml.DocumentCompleted
        If pictLogo.Image IsNot Nothing Then pictLogo.Image.Dispose()
        pictLogo.Image = System.Drawing.Image.FromFile("Resources/Mundo_azul.png")
        lbOn.Text = ""
        cbUrl.Text = Me.wbHtml.Url.ToString
        Try
            Dim I As Integer

            'Capturar si después de navegar la dirección Url existe en la lista del 
            'combo box.
            I = cbUrl.FindStringExact(cbUrl.Text)

            'Agregar el Url introducido si es la primera vez visitado
            'y si la visita no apunta a una primera página visitada en blanco.
            If I = -1 And (Not wbHtml.Document.Url.ToString.Equals("about:blank")) Then
                ' Same whole-text match as when loading.
                cbUrl.Items.Add(cbUrl.Text)
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Error")
            Exit Sub
        End Try
    End Sub

    Private Sub Navegar(ByVal cadenaUrl As String)
        'Ver si es una cadena vacia y si es asi no hacer nada:
        If String.IsNullOrEmpty(cadenaUrl) Then
            Exit Sub
        End If

        'No navegar a la pagina en blanco
        If cadenaUrl.Equals("about:blank") Then
            Exit Sub
        End If

        'Si la cadena no empieza por http:// ni por https://
        'y empieza por www. se le antepone http://
        If (Not cadenaUrl.StartsWith("http://") And _
            Not cadenaUrl.StartsWith("https://")) Then

            If cadenaUrl.StartsWith("www.") Then
                cadenaUrl = "http://" + cadenaUrl
            End If

        End If

        Try
            'Navegar a la página Url
            wbHtml.Navigate(New Uri(cadenaUrl))

        Catch ex As System.UriFormatException
            MsgBox(ex.Message, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub cbUrl_KeyDown(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles cbUrl.KeyDown

        'Navegar a la página por la dirección Url pasado por parámetro
        'al pulsar Intro:
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        Dim str As String

        str = cbUrl.Text

        'Ver si es una cadena vacia y si es asi no hacer nada:
        If String.IsNullOrEmpty(str) Then
            Exit Sub
        End If

        'No navegar a la pagina en blanco
        If str.Equals("about:blank") Then
            Exit Sub
        End If

        'Desde la barra de direcciones, se debe saber si la cadena empieza 
        'por el texto http://, https:// o www. Sino se comprueba, salir.
        If (Not str.StartsWith("http://") And _
           Not str.StartsWith("https://") And _
           Not str.StartsWith("www.")) Then

            Exit Sub
        End If

        Navegar(cbUrl.Text)
    End Sub

    ''' <summary>
    ''' Settings are saved first, then the history file is rewritten from the combo items.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ChangeAndPersistSettings()

        guardarArchivo()

    End Sub

    ''' <summary>
    ''' Bounds are stored only when the window is normal and the mode is "full_no". While maximized,
    ''' the last values recorded by ResizeEnd are kept.
    ''' </summary>
    Public Sub ChangeAndPersistSettings()


        'Guardar las dimensiones de la ventana sólo si tiene tamaño normal
        If Me.WindowState = FormWindowState.Normal AndAlso _
                My.Settings.Ventana = "full_no" Then
            My.Settings.Altura = Me.Height
            My.Settings.Anchura = Me.Width
            My.Settings.Izquierda = Me.Left
            My.Settings.Arriba = Me.Top
        End If


        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Application.Exit still raises FormClosing, so settings and history are saved.
    ''' </summary>
    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click, btCerrar.Click
        'Cerrar la aplicación.
        Application.Exit()
    End Sub

    Private Sub AbrirArchivoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbrirArchivoToolStripMenuItem.Click
        'Mostrar en el navegador el archivo elegido:
        If dlgFile.ShowDialog() = DialogResult.OK Then
            Navegar(dlgFile.FileName)
        End If
    End Sub

    Private Sub AcercaDeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeToolStripMenuItem1.Click
        Try

            Dim frmAcerca As About = New About
            frmAcerca.ShowDialog()
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Error")
        End Try

    End Sub

    Private Sub IrAGoogleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IrAGoogleToolStripMenuItem.Click
        Navegar("http://www.google.com")
    End Sub

    Private Sub IrAElGuilleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IrAElGuilleToolStripMenuItem.Click
        Navegar("http://www.tutoriales-vb.example")
    End Sub

    Private Sub IrARenmerixToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IrARenmerixToolStripMenuItem.Click
        Navegar("http://www.blog-personal.example")
    End Sub

    Private Sub VaciarHistorialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VaciarHistorialToolStripMenuItem.Click
        ' Only the in-memory list is cleared. The file is overwritten with the empty list on
        ' close.
        cbUrl.Items.Clear()
    End Sub
    'http://msdn.microsoft.com/es-es/library/twcwa05b(VS.80).aspx
    Private Sub guardarArchivo()

        Try
            'Crear o sobre escribir el archivo si ya existe
            Dim sw As StreamWriter
            ' Both branches leave an empty file to write into. Items are written one per line, in
            ' list order, which is the format Form1_Load reads back.
            If File.Exists(FILE_NAME) Then
                sw = New StreamWriter(FILE_NAME, False)
            Else
                sw = File.CreateText(FILE_NAME)
            End If

            'Guardar y cerrar el archivo
            For i = 0 To cbUrl.Items.Count - 1
                sw.WriteLine(cbUrl.Items(i))
            Next
            sw.Close()
        Catch ex As IOException
            MsgBox(ex.Message, MsgBoxStyle.Information, "Error")
        End Try
    End Sub

    Private Sub ConfiguraciónToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraciónToolStripMenuItem.Click
        Dim d1 As New Dialog1()
        d1.ShowDialog()
    End Sub
End Class
