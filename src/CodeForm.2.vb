''' <summary>
''' Shows the page source from Form1's WbHtml browser in a rich text box placed just inside Form1,
''' with handlers to select all, copy and close.
''' </summary>
Public Class CodeForm

    Private Sub CodeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The 20-pixel offset and 40-pixel shrink leave a 20-pixel margin inside Form1 on every
        ' side.
        Me.Top = Form1.Top + 20
        Me.Left = Form1.Left + 20
        Me.Width = Form1.Width - 40
        Me.Height = Form1.Height - 40
        Dim texto As String = Form1.WbHtml.DocumentText
        Dim url As String = Form1.WbHtml.Document.Url.ToString
        ' With empty source, the box and both labels keep their designer text.
        If texto.Length > 0 Then
            RtBox.Text = texto
            Dim lineas As Integer = RtBox.Lines.Length
            Lb1.Text &= " " & url
            Lb2.Text &= " " & lineas
        End If


    End Sub

    Private Sub BtCerrar_Click(sender As Object, e As EventArgs) Handles BtCerrar.Click, MnCerrar.Click
        Me.Close()
    End Sub

    Private Sub MnSeleccionar_Click(sender As Object, e As EventArgs) Handles MnSeleccionar.Click
        RtBox.SelectAll()
        RtBox.SelectionStart = 0
        RtBox.SelectionLength = RtBox.Text.Length
        RtBox.Focus()
    End Sub

    Private Sub MnCopiar_Click(sender As Object, e As EventArgs) Handles MnCopiar.Click
        RtBox.Copy()
    End Sub
End Class
