''' <summary>
''' Checks that an address repeated in the history file shows only once in the address list, in
''' first-seen order.
''' </summary>
Public Class ArranqueTests

    <Fact>
    Public Sub ElHistorialSeCargaSinRepetidos()
        Dim f = Abrir("http://a.example/", "http://b.example/", "http://a.example/")
        Assert.Equal({"http://a.example/", "http://b.example/"}, f.cbUrl.Items.Cast(Of String)())
        Cerrar(f)
    End Sub
End Class
