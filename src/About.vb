Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Mostrar el título, la versión y la descripción del programa:
        Me.Text = "Acerca de " & My.Application.Info.Title
        lbTitulo.Text = My.Application.Info.Title
        lbVersion.Text = "Versión " & My.Application.Info.Version.ToString
        lbDescripcion.Text = My.Application.Info.Description
    End Sub
End Class
