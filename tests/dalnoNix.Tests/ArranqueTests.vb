Imports System.IO

Public Class ArranqueTests

    <Fact>
    Public Sub ElHistorialSeCargaSinRepetidos()
        File.WriteAllLines("Historia.txt", {"http://a.example/", "http://b.example/", "http://a.example/"})
        Dim f As dalnoNix.Form1 = dalnoNix.My.MyProject.Forms.Form1
        f.Show()
        Assert.Equal({"http://a.example/", "http://b.example/"}, f.cbUrl.Items.Cast(Of String)().ToArray())
        f.Close()
    End Sub
End Class
