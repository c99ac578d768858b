''' <summary>
''' Signing in with the firm account shows the main window with the firm's id, name and user and
''' hides the login, while a wrong password gets one refusal and no main window. Closing the main
''' window disposes the login form the program started from. On entry the main window's panel totals
''' overdue payables and receivables and shows their balance. The TearDown disposes every open form,
''' so each test starts the program anew.
''' </summary>
<TestFixture>
Public Class LoginTests
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    <Test>
    Public Sub OParCertoAbreAJanelaPrincipalComAEmpresa()
        Programa.Entrar()

        Assert.IsTrue(Telas.MdiPrincipal.Visible)
        Assert.IsFalse(Telas.login.Visible)
        Assert.AreEqual("1", Telas.MdiPrincipal.lblIdCliente.Text)
        Assert.AreEqual("Empresa Demonstração", Telas.MdiPrincipal.lblNomeEmpresa.Text)
        Assert.AreEqual("admin", Telas.MdiPrincipal.lblUser.Text)
    End Sub

    <Test>
    Public Sub UmParErradoERecusadoEAJanelaPrincipalNaoAbre()
        Programa.Iniciar()
        Telas.login.txtlogin.Text = "admin"
        Telas.login.txtsenha.Text = "outra"

        Dim msgs = Programa.Mensagens(Sub() Telas.login.Button1.PerformClick())

        CollectionAssert.AreEqual({"Login ou senha inválidos"}, msgs)
        Assert.IsTrue(Telas.login.Visible)
        ' OpenForms is checked instead of Telas.MdiPrincipal, because reading a default form
        ' instance creates it.
        Assert.IsFalse(Application.OpenForms.OfType(Of ObnoLio.MdiPrincipal).Any())
    End Sub

    <Test>
    Public Sub FecharAJanelaPrincipalEncerraOPrograma()
        Programa.Entrar()
        Dim inicial = Telas.login

        Telas.MdiPrincipal.Close()
        Application.DoEvents()

        Assert.IsTrue(inicial.IsDisposed)
    End Sub

    <Test>
    Public Sub OPainelMostraOsTitulosVencidosEOSaldo()
        Banco.Limpar("TbContasPagar", "TbReceber")
        Dim conf As New ObnoLio.Configuracoes
        Dim ontem = Today.AddDays(-1)
        conf.CadastroContasaPagar("Empresa Demonstração", ontem, "Aluguel", "Despesas", 300.25D, Format(Today, "dd/MM/yyyy"), "Aberto", "Aluguel", "1.1", "Boleto", "1")
        conf.CadastroContasaPagar("Empresa Demonstração", Today, "Luz", "Despesas", 80D, Format(Today, "dd/MM/yyyy"), "Aberto", "Luz", "1.2", "Boleto", "1")
        conf.PlanoRecebimento(ontem, "Mensalidade", "Cliente", "Receitas", "Boleto", 200D, "Aberto", "Mensalidades", "2.1", "1")

        Programa.Entrar()

        ' Only yesterday's payable counts: 300,25 shows and today's 80 does not, and the balance
        ' is 200,00 - 300,25 = -100,25.
        Assert.AreEqual("300,25", Telas.MdiPrincipal.lblPagar.Text)
        Assert.AreEqual("200,00", Telas.MdiPrincipal.lblReceber.Text)
        Assert.AreEqual("-100,25", Telas.MdiPrincipal.lblsaldo.Text)
    End Sub
End Class
