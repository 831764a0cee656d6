''' <summary>
''' Shows the source of the page loaded in Form1's browser in a read-out box, placed inside the
''' saved window bounds, with select-all, copy and close actions.
''' </summary>
Public Class codeForm

    Private Sub codeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shifting by 20 and shrinking by 40 leaves a 20-pixel margin on every side, so a saved
        ' width of 800 gives 760.
        Me.Top = My.Settings.Arriba + 20
        Me.Left = My.Settings.Izquierda + 20
        Me.Width = My.Settings.Anchura - 40
        Me.Height = My.Settings.Altura - 40
        'cargamos el codigo de la pagina web
        Dim nlines As Integer
        Dim sHtmlText As String = Form1.wbHtml.DocumentText
        Dim sHTMLurl As String = Form1.wbHtml.Document.Url.ToString
        ' With empty page text, the box and labels keep their designer contents.
        If sHtmlText.Length > 0 Then
            rtBox.Text = sHtmlText
            nlines = rtBox.Lines.Length()
            ' Appends to the existing label captions.
            lb1.Text += " " & sHTMLurl
            lb2.Text += " " & nlines
        End If
    End Sub

    Private Sub btCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCerrar.Click, mnCerrar.Click
        Me.Close()
    End Sub

    Private Sub mnSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSeleccionar.Click
        rtBox.SelectAll()
        rtBox.SelectionStart = 0
        rtBox.SelectionLength = rtBox.Text.Length
        rtBox.Focus()
    End Sub

    Private Sub mnCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCopiar.Click
        rtBox.Copy()
    End Sub
End Class
