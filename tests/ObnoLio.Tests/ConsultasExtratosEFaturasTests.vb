' Consultations, statements, boletos and invoices: each screen opened from its menu and used once.
Imports ObnoLio

<TestFixture>
Public Class ConsultasExtratosEFaturasTests
    ''' <summary>
    ''' NUnit runs this after every test in the fixture, whether the test passed or failed, so the
    ''' next test's Programa.Entrar starts with the program closed again.
    ''' </summary>
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    ' Configuracoes reads its connection string when made, so after Banco has read the settings.
    Private cr As Configuracoes
    ''' <summary>
    ''' Set once when the fixture object is built and shared by every test, so all seeded dates and
    ''' search windows are offsets from one day rather than from fixed calendar dates.
    ''' </summary>
    Private ReadOnly Hoje As Date = Date.Today

    <Test>
    Public Sub TitulosVencidosAPagarListaOsAbertosVencidosETotal()
        ' The table is emptied first so the counts and totals asserted below cover only the rows
        ' this test seeds.
        Banco.Limpar("TbContasPagar")
        cr = New Configuracoes
        ' Due five days ago and still open, so it is overdue on the reference date. The other bill
        ' is due five days ahead and must stay out, which is why the total is only 150,00.
        cr.CadastroContasaPagar("Imobiliária", Hoje.AddDays(-5), "Aluguel atrasado", "Despesas", 150D, Hoje.ToShortDateString, "Aberto", "Aluguel", "1", "Boleto", "1")
        cr.CadastroContasaPagar("Companhia", Hoje.AddDays(5), "Luz futura", "Despesas", 80D, Hoje.ToShortDateString, "Aberto", "Luz", "2", "Boleto", "1")
        Programa.Entrar()
        ' Opens the screen through its menu item and returns the form of the requested type.
        Dim f = Programa.Abrir(Of FrmTitulosVencidosPagar)(Telas.MdiPrincipal.TitulosVencidosToolStripMenuItem)

        ' The reference date is today. Button1 runs the search against it.
        f.data1.Value = Hoje
        f.Button1.PerformClick()

        Assert.AreEqual(1, f.gv.Rows.Count)
        ' Column 1 holds the description here. TextBox1 shows the sum of the listed values in
        ' comma-decimal format.
        Assert.AreEqual("Aluguel atrasado", f.gv.Rows(0).Cells(1).Value)
        Assert.AreEqual("150,00", f.TextBox1.Text)
        ' Mensagens runs the action and returns the texts of the messages it raised; the preview
        ' announces the report's title.
        CollectionAssert.Contains(Programa.Mensagens(Sub() f.Button4.PerformClick()), "Visualizar: Titulos Vencidos a Pagar")
        ' Bills that exactly fill a page print on one page.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) cr.CadastroContasaPagar("Imobiliária", Hoje.AddDays(-5), "Conta " & i, "Despesas", 10D, Hoje.ToShortDateString, "Aberto", "Aluguel", "1", "Boleto", "1"), Sub() f.Button1.PerformClick()))
    End Sub

    ' A receivable due on data, received today.
    Private Sub Recebida(data As Date, descricao As String)
        ' Creates an open receivable of 300 due on the given date; its descriptions must be unique
        ' for the lookup below.
        cr.PlanoRecebimento(data, descricao, "Boleto", "Serviços", "Boleto", 300D, "Aberto", "Receitas", "1", "1")
        ' Reads back the new row's id by description. Rows(0) throws if nothing was saved.
        Dim id As Integer = Banco.Ler("SELECT IdNumero FROM TbReceber WHERE Descricao=@p0", descricao).Rows(0)(0)
        ' Settles it as paid with today as the receipt date, so it falls inside a window from ten
        ' days ago to today whether the screen filters by due date or by receipt date.
        cr.BaixaContaReceber(id, "123", "Banco", "0001", "L1", 300D, "Pago", Hoje.ToShortDateString, "1")
    End Sub

    <Test>
    Public Sub ContasRecebidasPorPeriodoListaEExcluiLancamento()
        Banco.Limpar("TbReceber")
        cr = New Configuracoes
        Recebida(Hoje.AddDays(-2), "Consultoria")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ConsultasContasRecebidasPeriodo)(Telas.MdiPrincipal.ConsultaPeriodoToolStripMenuItem1)

        ' The window runs from ten days ago to today and contains the receivable due two days ago.
        f.data1.Value = Hoje.AddDays(-10)
        f.data2.Value = Hoje
        f.Button1.PerformClick()
        Assert.AreEqual(1, f.gv.Rows.Count)
        Assert.AreEqual("300,00", f.TextBox1.Text)

        ' botao:=0 is the answer the existing comments below call confirming the delete prompt.
        CollectionAssert.Contains(Programa.Mensagens(Sub() f.Button3.PerformClick(), botao:=0), "Cadastro Excluido com Sucesso")
        Assert.AreEqual(0, f.gv.Rows.Count)
        ' The delete is checked in the table as well as the grid: no receivable is left for
        ' IdAdmin 1.
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbReceber WHERE IdAdmin=@p0", 1).Rows.Count)
        ' Confirming the delete again on the empty list deletes nothing and stays open.
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button3.PerformClick(), botao:=0))
        ' Receipts that exactly fill a page print on one page.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Recebida(Hoje.AddDays(-2), "Conta " & i), Sub() f.Button1.PerformClick()))
    End Sub

    ''' <summary>
    ''' Seeds one bank and two statement lines from yesterday, a 120 payment and a 300 receipt, so
    ''' the payments screen sees only the first and the receipts screen only the second.
    ''' </summary>
    Private Sub ExtratoDoBanco()
        Banco.Limpar("TbExtratoBanco", "TbBanco")
        cr = New Configuracoes
        cr.ModuloCadastroBanco("001", "Banco do Brasil", "123", "0001", "", "", "True", "1")
        cr.CadastraExtratoBanco(Hoje.AddDays(-1), "Banco do Brasil", "L-77", 120D, "Pago", "Aluguel", "1")
        cr.CadastraExtratoBanco(Hoje.AddDays(-1), "Banco do Brasil", "L-78", 300D, "Recebido", "Consultoria", "1")
    End Sub

    <Test>
    Public Sub ExtratoDePagamentosListaEExcluiLinha()
        ExtratoDoBanco()
        Programa.Entrar()
        ' This screen is reached by clicking its menu item and reading the form back through
        ' Telas, not through Programa.Abrir.
        Telas.MdiPrincipal.ExtratoPagamentosToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmExtratoPagamentos

        f.data1.Value = Hoje.AddDays(-10)
        f.data2.Value = Hoje
        f.Button1.PerformClick()
        Assert.AreEqual(1, f.gv.Rows.Count)
        ' On this screen column 6 holds the description.
        Assert.AreEqual("Aluguel", f.gv.Rows(0).Cells(6).Value)
        Assert.AreEqual("120,00", f.TextBox1.Text)

        CollectionAssert.Contains(Programa.Mensagens(Sub() f.Button3.PerformClick(), botao:=0), "Cadastro Excluido com Sucesso")
        Assert.AreEqual(0, f.gv.Rows.Count)
        ' Only the received line is left; Single fails if the delete removed both lines or
        ' neither.
        Assert.AreEqual("Recebido", Banco.Ler("SELECT Status FROM TbExtratoBanco WHERE IdAdmin=@p0", 1).Rows.Cast(Of DataRow).Single()(0))
        ' Confirming the delete again on the empty list deletes nothing and stays open.
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button3.PerformClick(), botao:=0))
        ' Payments that exactly fill a page print on one page.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) cr.CadastraExtratoBanco(Hoje.AddDays(-1), "Banco do Brasil", "L" & i, 10D, "Pago", "Conta " & i, "1"), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub ExtratoDeRecebimentosListaOsRecebidosDoBanco()
        ExtratoDoBanco()
        Programa.Entrar()
        Telas.MdiPrincipal.ExtratoDeRecebiveisToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmExtratoRebebimento

        f.data1.Value = Hoje.AddDays(-10)
        f.data2.Value = Hoje
        f.Button1.PerformClick()

        Assert.AreEqual(1, f.gv.Rows.Count)
        ' On the receipts screen the description is in column 0, unlike column 6 on the payments
        ' screen.
        Assert.AreEqual("Consultoria", f.gv.Rows(0).Cells(0).Value)
        Assert.AreEqual("300,00", f.TextBox1.Text)
        ' Receipts that exactly fill a page print on one page.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) cr.CadastraExtratoBanco(Hoje.AddDays(-1), "Banco do Brasil", "L" & i, 10D, "Recebido", "Conta " & i, "1"), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub BoletoImpressoEReimpresso()
        Banco.Limpar("TbBoletoFundoPromocao")
        cr = New Configuracoes
        ' One boleto, dated today with status "Impresso", which the printed-boleto search lists.
        cr.CadastroBoletoFundoPromocao("Boleto Cobrança Mensal", "Loja", "123.456.789-09", "Cliente X", "Rua A", "Centro", "Cidade", "01000-000", "SP", "1", "2", "100,00", "Impresso", Hoje, "1")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmRelatorioCobranca)(Telas.MdiPrincipal.ConsultaBoletoImpressoToolStripMenuItem)

        f.data1.Value = Hoje.AddDays(-10)
        f.data2.Value = Hoje
        f.Button1.PerformClick()
        Assert.AreEqual(1, f.gv.Rows.Count)

        ' Button5 reprints: the row's status goes back to "Pendente", a FrmGeraBoleto3 window
        ' opens, and the boleto drops out of the list.
        Programa.Mensagens(Sub() f.Button5.PerformClick())
        Assert.AreEqual("Pendente", Banco.Ler("SELECT Status FROM TbBoletoFundoPromocao WHERE IdAdmin=@p0", 1).Rows(0)(0))
        Assert.IsTrue(Application.OpenForms.OfType(Of FrmGeraBoleto3).Any())
        Assert.AreEqual(0, f.gv.Rows.Count)
    End Sub

    <Test>
    Public Sub LembreteListaAsContasAReceberVencidas()
        Banco.Limpar("TbReceber")
        cr = New Configuracoes
        ' Overdue by three days and listed; the second one, due in ten days, is not, so the total
        ' is 200,00.
        cr.PlanoRecebimento(Hoje.AddDays(-3), "Mensalidade", "Boleto", "Serviços", "Boleto", 200D, "Aberto", "Receitas", "1", "1")
        cr.PlanoRecebimento(Hoje.AddDays(10), "Futuro", "Boleto", "Serviços", "Boleto", 50D, "Aberto", "Receitas", "1", "1")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmLembreteReceber)(Telas.MdiPrincipal.LembreteBoletoToolStripMenuItem)

        f.data1.Value = Hoje
        f.Button1.PerformClick()

        Assert.AreEqual(1, f.gv.Rows.Count)
        Assert.AreEqual("Mensalidade", f.gv.Rows(0).Cells(1).Value)
        Assert.AreEqual("200,00", f.TextBox1.Text)
        CollectionAssert.Contains(Programa.Mensagens(Sub() f.Button4.PerformClick()), "Visualizar: Lembrete de Contas a Receber")
        ' Receivables that exactly fill a page print on one page.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) cr.PlanoRecebimento(Hoje.AddDays(-3), "Conta " & i, "Boleto", "Serviços", "Boleto", 10D, "Aberto", "Receitas", "1", "1"), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub FaturaComDescricaoGravaEVisualiza()
        Banco.Limpar("TbReciboImpresso", "TbCliente")
        cr = New Configuracoes
        ' The client's address is the value the invoice copies into its Endereco column below.
        cr.CadastroCliente("123.456.789-09", "", "Maria Souza", "", "Rua das Flores, 10", "Centro", "Campinas", "SP", "", "", "", "13000-000", "", "", "", "", "admin", "", "False", "1", "Sim", "Física")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmFaturaMeri)(Telas.MdiPrincipal.FaturaDescriçãoToolStripMenuItem)

        ' The client is chosen by its name text, which must match the name the client was
        ' registered with.
        f.cboCliente.Text = "Maria Souza"
        f.txtNumeroDocumento.Text = "15"
        f.txtDescricao.Text = "Limpeza do escritório em março"
        f.txtVALOR.Text = "250,00"

        CollectionAssert.Contains(Programa.Mensagens(Sub() f.Button3.PerformClick()), "Cadastro Realizado com Sucesso!")
        ' The saved row takes the address from the client record, the typed description in Obs,
        ' and the total as the number 250 parsed from "250,00".
        Dim r = Banco.Ler("SELECT Cliente, Endereco, Obs, total FROM TbReciboImpresso").Rows(0)
        Assert.AreEqual({"Maria Souza", "Rua das Flores, 10", "Limpeza do escritório em março"}, {r(0), r(1), r(2)})
        Assert.AreEqual(250D, r(3))
        ' Button1 previews the invoice just saved.
        CollectionAssert.Contains(Programa.Mensagens(Sub() f.Button1.PerformClick()), "Visualizar: Fatura")
    End Sub
End Class
