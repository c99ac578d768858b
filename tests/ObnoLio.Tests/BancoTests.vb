' The bank ledger, the bank statement by period and the daily payables digest.

<TestFixture>
Public Class BancoTests
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    <Test>
    Public Sub BalanceteComSaldoCorrenteExcluiLinha()
        ' All three tables are reset together because the ledger reads its opening balance from
        ' TbOnlineSaldoInicial, and leftover rows would change every figure below.
        Banco.Limpar("TbBanco", "TbOnlineBalancete", "TbOnlineSaldoInicial")
        Programa.Entrar()
        Dim cr As New Configuracoes
        cr.ModuloCadastroBanco("341", "Banco Teste", "12345", "0001", "", "", "False", "1")
        ' The opening balance, set on one of the stand-in data's rows as FrmSaldoInicial sets it.
        cr.AtualizaSaldoIncial(1000D, #1/1/2027#, "1", "Banco Teste", Banco.Ler("SELECT idnumero FROM TbOnlineSaldoInicial").Rows(0)(0).ToString())
        ' The fifth argument is the balance carried on the entry: 1000 + 200 = 1200, then 1200 −
        ' 500 = 700, then 700 + 50 = 750.
        cr.CadastraBalancete(#3/1/2027#, "Mensalidade", 0D, 200D, 1200D, "1", "CRED", "Banco Teste")
        cr.CadastraBalancete(#3/2/2027#, "Aluguel", 500D, 0D, 700D, "1", "DEB", "Banco Teste")
        cr.CadastraBalancete(#3/3/2027#, "Consultoria", 0D, 50D, 750D, "1", "CRED", "Banco Teste")

        Telas.MdiPrincipal.BalanceteToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmBalancete
        ' The expected text has a decimal comma and no thousands separator.
        Assert.AreEqual("1000,00", f.txtsaldoInicial.Text)
        f.data1.Value = #3/1/2027#
        f.data2.Value = #3/31/2027#
        f.Button1.PerformClick()
        ' Column 5 holds each row's balance. The rows must appear in date order with the values
        ' stored on them.
        Assert.AreEqual({1200D, 700D, 750D}, f.Gv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDec(r.Cells(5).Value)).ToArray())
        ' txtsaldo shows the last row's balance.
        Assert.AreEqual("750,00", f.txtsaldo.Text)

        ' Selects the second row, the 500 debit, which Button3 deletes.
        f.Gv.CurrentCell = f.Gv.Rows(1).Cells(1)
        Assert.Contains("Cadastro Excluido com Sucesso", Programa.Mensagens(Sub() f.Button3.PerformClick()))
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbOnlineBalancete WHERE Debito=500").Rows.Count)
        ' The balances are worked out again from the opening balance, not read from the stored
        ' 750: 1000 + 200 = 1200, then 1200 + 50 = 1250.
        Assert.AreEqual({1200D, 1250D}, f.Gv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDec(r.Cells(5).Value)).ToArray())
    End Sub

    <Test>
    Public Sub ExtratoPorBancoAbreDoMenuAdministrativo()
        Banco.Limpar("TbBanco", "TbExtratoBanco")
        Programa.Entrar()
        Dim cr As New Configuracoes
        cr.ModuloCadastroBanco("341", "Banco Teste", "12345", "0001", "", "", "False", "1")
        cr.CadastraExtratoBanco(#4/2/2027#, "Banco Teste", "1", 300D, "Recebido", "Mensalidade", "1")
        ' One row is Recebido and the other Pago, so each must land in its own grid.
        cr.CadastraExtratoBanco(#4/3/2027#, "Banco Teste", "2", 120D, "Pago", "Luz", "1")

        ' Checks that the item sits under the Administrativo menu before the test opens the form
        ' through it.
        Assert.IsTrue(Telas.MdiPrincipal.AdministrativoToolStripMenuItem.DropDownItems.Contains(Telas.MdiPrincipal.PorBancosToolStripMenuItem))
        Dim f = Programa.Abrir(Of FrmExtratoPeriodoBanco)(Telas.MdiPrincipal.PorBancosToolStripMenuItem)
        f.data1.Value = #4/1/2027#
        f.data2.Value = #4/30/2027#
        f.Button1.PerformClick()

        Assert.AreEqual("Luz", f.gvPagar.Rows(0).Cells(0).Value)
        Assert.AreEqual("Mensalidade", f.gvReceber.Rows(0).Cells(0).Value)
        ' Paid total 120, received total 300, and the balance is received minus paid: 300 − 120 =
        ' 180.
        Assert.AreEqual({"120,00", "300,00", "180,00"}, {f.txtpagar.Text, f.txtReceber.Text, f.txtsaldo.Text})

        ' The print button opens the statement's print preview.
        CollectionAssert.AreEqual({"Visualizar: "}, Programa.Mensagens(Sub() f.Button3.PerformClick()))
        ' Payments that exactly fill a page print on one page.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gvPagar, f.Button3, Sub(i) cr.CadastraExtratoBanco(#4/3/2027#, "Banco Teste", "P" & i, 1D, "Pago", "Conta " & i, "1"), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub DemonstrativoDiarioEnviaContasAPagarAosDestinatarios()
        Banco.Limpar("TbContasPagar", "TbContatosEmail")
        Programa.Entrar()
        ' frmDemostrativoContasPagar lists the payables due today (tomorrow after 19:50).
        Dim dia = If(TimeOfDay < #7:50:00 PM#, Today, Today.AddDays(1))
        Dim cr As New Configuracoes
        cr.CadastroContasaPagar("Fornecedor", dia, "Conta de luz", "Despesas", 87.5D, Format(Today, "dd/MM/yyyy"), "Aberto", "Energia", "201", "Boleto", "1")
        ' Counts the mails already captured, so only those sent by the two calls below are
        ' examined.
        Dim antes = Hosts.Emails().Count

        ' What DespertaContas runs at 11:00:00 and 17:00:00.
        Telas.frmDemostrativoContasPagar.CarregaGV()
        ' Must follow CarregaGV, since the e-mail carries what the grid has just loaded.
        Telas.frmDemostrativoContasPagar.CarregaDATASETEMAILCliente()

        Dim novos = Hosts.Emails().Skip(antes).ToList()
        ' The stand-in data's one recipient.
        Assert.AreEqual(1, novos.Count)
        StringAssert.Contains("To: financeiro@empresa.example", novos(0))
        ' Strips a trailing '=' from each line and joins the lines, undoing quoted-printable soft
        ' line breaks so that a searched value split across lines still matches.
        Dim corpo = String.Join("", novos(0).Split({vbCrLf, vbLf}, StringSplitOptions.None).Select(Function(l) l.TrimEnd("="c)))
        ' The subject is searched in the raw message, before any lines are joined.
        StringAssert.Contains("Contas a Pagar Diario", novos(0))
        StringAssert.Contains("Conta de luz", corpo)
        StringAssert.Contains("87,50", corpo)
    End Sub
End Class
