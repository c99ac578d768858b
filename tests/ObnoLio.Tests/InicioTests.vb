''' <summary>
''' Starts the program as My.Application would and checks that its first form is the visible login
''' window titled Login.
''' </summary>
<TestFixture>
Public Class InicioTests
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    <Test>
    Public Sub OProgramaAbreNaJanelaDeLogin()
        Dim f = Programa.Iniciar()

        Assert.AreSame(Telas.login, f)
        Assert.IsTrue(f.Visible)
        Assert.AreEqual("Login", f.Text)
    End Sub
End Class
