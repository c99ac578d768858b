' Payables and issued cheques, through their menus.
<TestFixture>
Public Class ContasPagarTests
    ''' <summary>
    ''' Fixed dates keep every expected value independent of the day the tests run. Payment is five
    ''' days before the due date, so searches by due date and by payment date use different days.
    ''' </summary>
    Private ReadOnly Venc As Date = #1/15/2030#
    Private ReadOnly Pago As Date = #1/10/2030#

    <TearDown>
    Public Sub Fechar()
        ' Runs after every test so each one opens the program afresh.
        Programa.Fechar()
    End Sub

    ' Ledger account "Despesas" with sub-account "Aluguel" (code 1.1), payment types, one bank;
    ' then the given bills, open, due on Venc.
    Private Sub Preparar(ParamArray contas() As String)
        ' Clears all tables these tests write, including the extract, balance and cheque tables
        ' that the settle test reads back.
        Banco.Limpar("TbContasPagar", "TbPlanodeContas", "TbSubPlanodeContas", "TbPagamento", "TbBanco", "TbChequeEmitidos", "tbExtrato", "TbOnlineBalancete", "TbExtratoBanco")
        Dim c As New ObnoLio.Configuracoes
        c.CadastroPlanodeConta("Despesas", "1")
        c.CadastroSubPlanodeConta("Aluguel", "1", "1.1", "Despesas", "1")
        c.ModuloCadastroTipodePamento("Boleto", "0", "1")
        c.ModuloCadastroTipodePamento("Cheque", "0", "1")
        ' The account 5678-9 and agency 1234 are the values that Pagar passes and that the settle
        ' test expects copied onto each paid bill.
        c.ModuloCadastroBanco("001", "Banco do Brasil", "5678-9", "1234", "", "", "False", "1")
        ' Preparar() with no arguments seeds the plan, types and bank but no bill.
        Cadastrar(contas)
    End Sub

    ' The given bills, open, due on Venc; returns them.
    Private Function Cadastrar(ParamArray contas() As String) As String()
        Dim c As New ObnoLio.Configuracoes
        For Each d In contas
            ' Every bill is 100, due on Venc, under sub-account 1.1, so two listed bills total
            ' 200,00. The third argument is today as a dd/MM/yyyy string.
            c.CadastroContasaPagar("Empresa Demonstração", Venc, d, "Despesas", 100D, Format(Today, "dd/MM/yyyy"), "Aberto", "Aluguel", "1.1", "Boleto", "1")
        Next
        ' Returns the same names so a call can be chained, as in Pagar(Cadastrar(...)).
        Return contas
    End Function

    ' Settles the given bills on Pago by cheque 123.
    Private Sub Pagar(ParamArray contas() As String)
        Dim c As New ObnoLio.Configuracoes
        For Each d In contas
            ' Finds the bill by description. Rows(0) throws if none exists, and with duplicate
            ' descriptions only the first is paid.
            Dim id = Banco.Ler("SELECT IdNumero FROM TbContasPagar WHERE DescricaoConta=@p0", d).Rows(0)(0).ToString
            ' Pays 100 on Pago by cheque number 123, the number the payment-type test filters on.
            ' The link text is "L" followed by the id.
            c.BaixaContaPagar(id, "5678-9", "Banco do Brasil", "1234", "L" & id, 100D, "Pago", "Cheque", Pago, "1", "123")
        Next
    End Sub

    Private Function Contas(status As String) As String()
        ' Descriptions of admin 1's bills with the given status, ordered by due date and then
        ' description, so the asserted arrays have a fixed order.
        Return Banco.Ler("SELECT DescricaoConta FROM TbContasPagar WHERE StatusConta=@p0 AND IdAdmin=@p1 ORDER BY DataVencimento, DescricaoConta", status, 1).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray()
    End Function

    ' A click of the mouse on a check box or a grid cell (they have no PerformClick).
    Private Function Linha(gv As DataGridView, descricao As String) As DataGridViewRow
        ' Returns the first row whose column 1 text equals the description. First throws if there
        ' is no such row.
        Return gv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = descricao)
    End Function

    ' Right after a save has cleared the edit panel: a save with no bill chosen saves nothing; on
    ' a chosen bill, an empty description disables save until one is typed, and a date that isn't
    ' one saves nothing.
    Private Sub SalvarSoComContaEDadosValidos(gv As DataGridView, data As TextBox, descricao As TextBox, salvar As Button)
        descricao.Text = "Outra"
        ' No bill is current after the previous save, so this click must raise no message at all.
        CollectionAssert.IsEmpty(Programa.Mensagens(Sub() salvar.PerformClick()))
        ' The current cell is cleared before row 0 is set, so the grid registers a change of
        ' selection even if row 0 was already current.
        gv.CurrentCell = Nothing
        gv.CurrentCell = gv.Rows(0).Cells(1)
        descricao.Text = ""
        ' Saving with an empty description leaves the save button disabled. Typing text enables it
        ' again.
        salvar.PerformClick()
        Assert.IsFalse(salvar.Enabled)
        descricao.Text = "Outra"
        Assert.IsTrue(salvar.Enabled)
        Programa.SalvarComDataInvalida(gv, data, salvar)
    End Sub

    Private Function Descricoes(gv As DataGridView) As String()
        ' Column 1 text of every row in grid order; an empty grid gives an empty array.
        Return gv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToArray()
    End Function

    ' A paid-bills screen: Button1 lists Internet and Luz, Button5 reopens Internet, Button3
    ' deletes Luz, Button4 previews, and on the empty list Button3 and Button5 do nothing; then
    ' paid bills fill one page of the report. Returns the messages shown.
    Private Function ListaReabreExcluiImprime(gv As DataGridView, buscar As Button, voltar As Button, excluir As Button, imprimir As Button) As List(Of String)
        buscar.PerformClick()
        ' Sorted, because only the set of rows is checked here, not their order.
        CollectionAssert.AreEqual({"Internet", "Luz"}, Descricoes(gv).OrderBy(Function(s) s))
        gv.CurrentCell = Linha(gv, "Internet").Cells(1)
        ' Reopening Internet takes it out of the paid list, leaving only Luz.
        Dim msgs = Programa.Mensagens(Sub() voltar.PerformClick())
        CollectionAssert.AreEqual({"Luz"}, Descricoes(gv))
        ' Luz is now the only row, so row 0 selects it for the delete.
        gv.CurrentCell = gv.Rows(0).Cells(1)
        ' Messages pile up in order: reopen, delete prompt, delete success, preview title. The
        ' callers check the first three exactly and the fourth by prefix.
        msgs.AddRange(Programa.Mensagens(Sub() excluir.PerformClick()))
        msgs.AddRange(Programa.Mensagens(Sub() imprimir.PerformClick()))
        ' Internet is open again, and Luz is gone rather than reopened.
        CollectionAssert.AreEqual({"Internet"}, Contas("Aberto"))
        CollectionAssert.DoesNotContain(Contas("Pago"), "Luz")
        CollectionAssert.IsEmpty(Descricoes(gv))
        ' A delete or a reopen on the empty list does nothing and the screen stays open.
        Programa.Mensagens(Sub() excluir.PerformClick())
        voltar.PerformClick()
        ' Paid bills that exactly fill a page print on one page.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(gv.FindForm(), gv, imprimir, Sub(i) Pagar(Cadastrar("Conta " & i)), Sub() buscar.PerformClick()))
        Return msgs
    End Function

    <Test>
    Public Sub CadastrarUmaContaEMaisTresParcelasMensais()
        Preparar()
        Programa.Entrar()
        ' The code field starts at 1.1, the only sub-account Preparar seeds.
        Dim f = Programa.Abrir(Of ObnoLio.FrmContasaPagar)(Telas.MdiPrincipal.CadastrarToolStripMenuItem)
        Assert.AreEqual("1.1", f.txtCodPlano.Text)
        f.txtdata.Text = "15/01/2030"
        f.txtDescricao.Text = "Internet"
        f.txtvalor.Text = "99,90"
        f.cboPagamento.Text = "Boleto"

        ' The answer "3" asks for three more instalments. Only messages 0 and 3 are checked; the
        ' ones between are not.
        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick(), respostas:={"3"})

        Assert.AreEqual("Cadastro Realizado com Sucesso!", msgs(0))
        Assert.AreEqual("Cadastro de Parcelas com Sucesso!", msgs(3))
        Dim t = Banco.Ler("SELECT DescricaoConta, DataVencimento, ValorConta, PlanodeContas, ContaContabil, CodPlanoContas, TipoPagamento FROM TbContasPagar WHERE IdAdmin=@p0 ORDER BY DataVencimento", 1)
        ' The original plus three instalments makes four rows, each named "- n /4" for n from 2 to
        ' 4.
        CollectionAssert.AreEqual({"Internet", "Internet - 2 /4", "Internet - 3 /4", "Internet - 4 /4"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        ' Each instalment is due one month after the previous one: 15 January, then the 15th of
        ' February, March and April.
        CollectionAssert.AreEqual({#1/15/2030#, #2/15/2030#, #3/15/2030#, #4/15/2030#}, t.Rows.Cast(Of DataRow).Select(Function(r) CDate(r(1))))
        ' Skip(2) drops description and date; the last instalment keeps the value and all plan and
        ' payment fields of the original.
        CollectionAssert.AreEqual({99.9D, "Despesas", "Aluguel", "1.1", "Boleto"}, t.Rows(3).ItemArray.Skip(2))

        ' Cancelling the count of instalments keeps only the bill itself.
        f.txtDescricao.Text = "Agua"
        ' An empty answer cancels the count.
        Programa.Mensagens(Sub() f.Button1.PerformClick(), respostas:={""})
        ' The LIKE pattern would also match instalments named "Agua - n /...", so a count of 1
        ' shows none were made.
        Assert.AreEqual(1, Banco.Ler("SELECT IdNumero FROM TbContasPagar WHERE DescricaoConta LIKE @p0", "Agua%").Rows.Count)
    End Sub

    <Test>
    Public Sub ContasAPagarDeUmaDataListaAlteraExcluiEImprime()
        Preparar("Internet", "Luz")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaContasPagarData)(Telas.MdiPrincipal.DataToolStripMenuItem)
        f.data1.Value = Venc
        ' Both bills are due on Venc, so both are listed and the total is 2 × 100 = 200,00.
        f.Button1.PerformClick()
        CollectionAssert.AreEqual({"Internet", "Luz"}, Descricoes(f.gv))
        Assert.AreEqual("200,00", f.TextBox1.Text)

        Clicar(f.CheckBox1)
        ' Internet, the first row, is edited and saved with Button5. Luz is then deleted with
        ' Button3 and the list previewed with Button4.
        f.gv.CurrentCell = f.gv.Rows(0).Cells(1)
        f.txtDescricao.Text = "Internet fibra"
        Dim msgs = Programa.Mensagens(Sub() f.Button5.PerformClick())
        Programa.SalvarComDataInvalida(f.gv, f.txtdata, f.Button5)
        f.gv.CurrentCell = Linha(f.gv, "Luz").Cells(1)
        msgs.AddRange(Programa.Mensagens(Sub() f.Button3.PerformClick()))
        msgs.AddRange(Programa.Mensagens(Sub() f.Button4.PerformClick()))

        CollectionAssert.AreEqual({"Registro alterado com Sucesso", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso", "Visualizar: Contas a Pagar"}, msgs)
        ' Luz is gone from the table and Internet is stored under its new name.
        CollectionAssert.AreEqual({"Internet fibra"}, Contas("Aberto"))
        CollectionAssert.AreEqual({"Internet fibra"}, Descricoes(f.gv))
        ' The report shows each bill's plan under "Plano de Contas".
        StringAssert.Contains("Despesas", Programa.Impresso())
    End Sub

    <Test>
    Public Sub ContasAPagarDeUmPeriodoListaAlteraExcluiEImprime()
        Preparar("Internet", "Luz")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaContasPagarporPeriodo)(Telas.MdiPrincipal.PeríodoToolStripMenuItem)
        ' A window from one day before Venc to one day after contains both bills.
        f.data1.Value = Venc.AddDays(-1)
        f.data2.Value = Venc.AddDays(1)
        f.Button1.PerformClick()
        CollectionAssert.AreEqual({"Internet", "Luz"}, Descricoes(f.gv))

        Clicar(f.CheckBox1)
        f.gv.CurrentCell = f.gv.Rows(0).Cells(1)
        f.txtDescricao.Text = "Internet fibra"
        Dim msgs = Programa.Mensagens(Sub() f.Button5.PerformClick())
        Programa.SalvarComDataInvalida(f.gv, f.txtdata, f.Button5)
        f.gv.CurrentCell = Linha(f.gv, "Luz").Cells(1)
        msgs.AddRange(Programa.Mensagens(Sub() f.Button3.PerformClick()))
        msgs.AddRange(Programa.Mensagens(Sub() f.Button4.PerformClick()))

        ' Only the first three messages are fixed; the preview title is checked by its prefix.
        CollectionAssert.AreEqual({"Registro alterado com Sucesso", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(3))
        StringAssert.StartsWith("Visualizar: ", msgs(3))
        CollectionAssert.AreEqual({"Internet fibra"}, Contas("Aberto"))
        ' Bills that exactly fill a page print on one page.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Cadastrar("Conta " & i), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub ContasAPagarPorPeriodoEDescricaoListaAlteraExcluiEImprime()
        ' "Internet 2" shares the "Int" prefix with Internet, while Luz does not and stays out of
        ' the search.
        Preparar("Internet", "Internet 2", "Luz")
        Programa.Entrar()
        Telas.MdiPrincipal.DescriçãoToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmConsultaContasPagasPeriodoDescricao
        f.data1.Value = Venc
        f.data2.Value = Venc
        f.txtDesc.Text = "Int"
        f.Button1.PerformClick()
        CollectionAssert.AreEqual({"Internet", "Internet 2"}, Descricoes(f.gv).OrderBy(Function(s) s))

        Clicar(f.CheckBox1)
        f.gv.CurrentCell = f.gv.Rows(0).Cells(1)
        f.txtDescricao.Text = "Internet fibra"
        Dim msgs = Programa.Mensagens(Sub() f.Button5.PerformClick())
        ' Runs right after a save, which the helper needs, since it expects the edit panel to be
        ' cleared.
        SalvarSoComContaEDadosValidos(f.gv, f.txtdata, f.txtDescricao, f.Button5)
        ' Deletes the second matching bill, leaving only the renamed one in the grid.
        f.gv.CurrentCell = Linha(f.gv, "Internet 2").Cells(1)
        msgs.AddRange(Programa.Mensagens(Sub() f.Button3.PerformClick()))
        msgs.AddRange(Programa.Mensagens(Sub() f.Button4.PerformClick()))

        CollectionAssert.AreEqual({"Registro alterado com Sucesso", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(3))
        StringAssert.StartsWith("Visualizar: ", msgs(3))
        ' Luz is still open in the table; it is only outside the description filter.
        CollectionAssert.AreEqual({"Internet fibra", "Luz"}, Contas("Aberto"))
        CollectionAssert.AreEqual({"Internet fibra"}, Descricoes(f.gv))
        ' The reloads label the sub-account and the value as the search does.
        CollectionAssert.AreEqual({"Ct Cont.", "Valor"}, {f.gv.Columns(3).HeaderText, f.gv.Columns(4).HeaderText})
        ' Bills that exactly fill a page print on one page, each under its plan.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Cadastrar("Int " & i), Sub() f.Button1.PerformClick()))
        StringAssert.Contains("Despesas", Programa.Impresso())
        ' With nothing listed, a confirmed delete deletes nothing and the screen stays open.
        f.txtDesc.Text = "Nada"
        ' "Nada" matches no bill, so the grid is empty before the delete prompt.
        f.Button1.PerformClick()
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button3.PerformClick()))
    End Sub

    <Test>
    Public Sub ContasAPagarPorContaContabilListaExcluiEImprime()
        Preparar("Internet", "Luz")
        Programa.Entrar()
        Telas.MdiPrincipal.ContaContabilToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmConsultaContasPagarContaContabil
        f.data1.Value = Venc
        f.data2.Value = Venc
        ' Filters on the plan "Despesas", which covers both seeded bills.
        f.cboplano.Text = "Despesas"
        f.Button1.PerformClick()
        CollectionAssert.AreEqual({"Internet", "Luz"}, Descricoes(f.gv))

        ' Row 1 is Luz, the bill deleted here.
        f.gv.CurrentCell = f.gv.Rows(1).Cells(1)
        Dim msgs = Programa.Mensagens(Sub() f.Button3.PerformClick())
        msgs.AddRange(Programa.Mensagens(Sub() f.Button4.PerformClick()))

        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(2))
        StringAssert.StartsWith("Visualizar: ", msgs(2))
        CollectionAssert.AreEqual({"Internet"}, Contas("Aberto"))
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Cadastrar("Conta " & i), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub ContasAPagarPorPlanoDeContasListaExcluiEImprime()
        Preparar("Internet", "Luz")
        Programa.Entrar()
        Telas.MdiPrincipal.PlanoDeContasToolStripMenuItem1.PerformClick()
        Dim f = Telas.FrmContasPagarPlanodeContas
        f.data1.Value = Venc
        f.data2.Value = Venc
        ' These start on "Despesas" and "Aluguel", the only plan and sub-account Preparar seeds.
        Assert.AreEqual("Despesas", f.cboplano.Text)
        Assert.AreEqual("Aluguel", f.CboPlanodeContas.Text)
        f.Button1.PerformClick()
        CollectionAssert.AreEqual({"Internet", "Luz"}, Descricoes(f.gv))

        f.gv.CurrentCell = f.gv.Rows(1).Cells(1)
        Dim msgs = Programa.Mensagens(Sub() f.Button3.PerformClick())
        msgs.AddRange(Programa.Mensagens(Sub() f.Button4.PerformClick()))

        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(2))
        StringAssert.StartsWith("Visualizar: ", msgs(2))
        CollectionAssert.AreEqual({"Internet"}, Contas("Aberto"))
    End Sub

    <Test>
    Public Sub BaixarContasMarcadasPorChequeGravaOPagamentoOExtratoEOCheque()
        Preparar("Internet", "Luz", "Agua")
        ' Adds the payment type used for the second settle at the end of this test.
        Call New ObnoLio.Configuracoes().ModuloCadastroTipodePamento("Dinheiro", "0", "1")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmBaixarConta)(Telas.MdiPrincipal.BaixaToolStripMenuItem)
        ' The list holds the bills due up to today; Buscar por Datas lists those of one day.
        Clicar(f.CheckBox1)
        f.data1.Value = Venc
        ' All three bills are due on Venc, so this day's search lists all of them.
        f.Button3.PerformClick()
        Assert.AreEqual(3, f.Gv.Rows.Count)
        ' Bank and agency are filled from the single seeded bank.
        Assert.AreEqual("Banco do Brasil", f.cboBanco.Text)
        Assert.AreEqual("1234", f.AgenciaTextBox1.Text)
        For Each r As DataGridViewRow In f.Gv.Rows
            ' On this screen column 2 holds the description. Internet and Luz are marked, and Agua
            ' is left for the second settle.
            If r.Cells(2).Value.ToString <> "Agua" Then
                r.Cells(0).Value = True
                Clicar(f.Gv, r.Index, 0)
            End If
        Next
        f.cboPagamento.Text = "Cheque"
        ' The two marked bills give 2 × 100 = 200,00.
        Assert.AreEqual("200,00", f.txttotalContas.Text)
        f.TXTNumeroCheque.Text = "555"
        f.DateTimePicker1.Value = Pago

        Dim msgs = Programa.Mensagens(Sub() f.Button4.PerformClick())

        ' One success message for each marked bill.
        CollectionAssert.AreEqual({"Conta Baixa com sucesso!", "Conta Baixa com sucesso!"}, msgs)
        Dim t = Banco.Ler("SELECT DescricaoConta, StatusConta, banco, agencia, ContaCorrente, TipoPagamento, Nch, DataPagamento, valorpago FROM TbContasPagar WHERE IdAdmin=@p0 AND StatusConta='Pago' ORDER BY DescricaoConta", 1)
        Assert.AreEqual(2, t.Rows.Count)
        ' The paid bill gets the bank's name, agency and account, the typed cheque number, the
        ' payment date and the value 100.
        CollectionAssert.AreEqual(New Object() {"Internet", "Pago", "Banco do Brasil", "1234", "5678-9", "Cheque", "555", Pago, 100D}, t.Rows(0).ItemArray)
        CollectionAssert.AreEqual({"Agua"}, Contas("Aberto"))
        ' The extract gets one line per bill, both dated on the payment date.
        CollectionAssert.AreEqual({"Internet", "Luz"}, Banco.Ler("SELECT descricao FROM tbExtrato WHERE IdAdmin=@p0 ORDER BY descricao", 1).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        CollectionAssert.AreEqual({Pago, Pago}, Banco.Ler("SELECT Data FROM tbExtrato WHERE IdAdmin=@p0", 1).Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))))
        CollectionAssert.AreEqual({"Internet", "Luz"}, Banco.Ler("SELECT Descrição FROM TbOnlineBalancete WHERE IdAdmin=@p0 AND banco=@p1 ORDER BY Descrição", 1, "Banco do Brasil").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        ' The cheque table gets a single row for the whole 200,00 rather than one per bill, with
        ' the value stored as text.
        CollectionAssert.AreEqual({"200,00"}, Banco.Ler("SELECT ValorCheque FROM TbChequeEmitidos WHERE NumeroCheque='555' AND IdAdmin=@p0", 1).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))

        ' The payments extract and the statement's paid side show them on the payment date.
        Telas.MdiPrincipal.ExtratoPagamentosToolStripMenuItem.PerformClick()
        Dim x = Telas.FrmExtratoPagamentos
        x.data1.Value = Pago
        x.data2.Value = Pago
        x.Button1.PerformClick()
        ' Column 1 of the payments extract is the payment date.
        CollectionAssert.AreEqual({Pago, Pago}, x.gv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
        Dim s = Programa.Abrir(Of ObnoLio.FrmExtratoPeriodoBanco)(Telas.MdiPrincipal.PorBancosToolStripMenuItem)
        s.data1.Value = Pago
        s.data2.Value = Pago
        s.Button1.PerformClick()
        ' The paid side of the bank statement sums both bills for that day.
        Assert.AreEqual("200,00", s.txtpagar.Text)

        ' The bill left, paid next in Dinheiro from the bank picked again, carries the bank and no
        ' cheque number.
        f.Gv.Rows(0).Cells(0).Value = True
        ' After the first settle only Agua is left, so row 0 is Agua.
        Clicar(f.Gv, 0, 0)
        Escolher(f.cboBanco, 0)
        f.cboPagamento.Text = "Dinheiro"
        Programa.Mensagens(Sub() f.Button4.PerformClick())
        ' The cheque number 555 from the first settle is not carried over to this bill.
        CollectionAssert.AreEqual({"9999999", "Banco do Brasil"}, Banco.Ler("SELECT Nch, banco FROM TbContasPagar WHERE DescricaoConta='Agua' AND StatusConta='Pago'").Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub ContasPagasDeUmaDataListaReabreExcluiEImprime()
        Preparar("Internet", "Luz")
        ' Both bills are paid on Pago, the date every paid-bill screen below searches.
        Pagar("Internet", "Luz")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaContasPagas)(Telas.MdiPrincipal.ConsultaToolStripMenuItem4)
        f.data1.Value = Pago

        Dim msgs = ListaReabreExcluiImprime(f.gv, f.Button1, f.Button5, f.Button3, f.Button4)

        CollectionAssert.AreEqual({"Retorno de conta realizado com Sucesso!", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(3))
        StringAssert.StartsWith("Visualizar: ", msgs(3))
    End Sub

    <Test>
    Public Sub ContasPagasPorContaContabilListaReabreExcluiEImprime()
        Preparar("Internet", "Luz")
        Pagar("Internet", "Luz")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaContasPagasContaContabil)(Telas.MdiPrincipal.ConsultaContaContabilToolStripMenuItem)
        ' The window is the payment day, filtered by plan "Despesas".
        f.data1.Value = Pago
        f.data2.Value = Pago
        f.cboplano.Text = "Despesas"

        Dim msgs = ListaReabreExcluiImprime(f.gv, f.Button1, f.Button5, f.Button3, f.Button4)

        CollectionAssert.AreEqual({"Retorno de conta realizado com Sucesso!", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(3))
        StringAssert.StartsWith("Visualizar: ", msgs(3))
    End Sub

    <Test>
    Public Sub ContasPagasPorPlanoDeContasListaReabreExcluiEImprime()
        Preparar("Internet", "Luz")
        Pagar("Internet", "Luz")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaContasPagasPlanoPeriodo)(Telas.MdiPrincipal.ConsultaPlanoDeContasToolStripMenuItem)
        f.data1.Value = Pago
        f.data2.Value = Pago
        ' Starts on "Aluguel", the only sub-account seeded.
        Assert.AreEqual("Aluguel", f.CboPlanodeContas.Text)

        Dim msgs = ListaReabreExcluiImprime(f.gv, f.Button1, f.Button5, f.Button3, f.Button4)

        CollectionAssert.AreEqual({"Retorno de conta realizado com Sucesso!", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(3))
        StringAssert.StartsWith("Visualizar: ", msgs(3))
    End Sub

    <Test>
    Public Sub ContasPagasDeUmPeriodoListaReabreExcluiEImprime()
        Preparar("Internet", "Luz")
        Pagar("Internet", "Luz")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaContasPagasPeriodo)(Telas.MdiPrincipal.ConsultaPeriodoToolStripMenuItem)
        f.data1.Value = Pago
        f.data2.Value = Pago

        Dim msgs = ListaReabreExcluiImprime(f.gv, f.Button1, f.Button5, f.Button3, f.Button4)

        CollectionAssert.AreEqual({"Retorno de conta realizado com Sucesso!", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(3))
        StringAssert.StartsWith("Visualizar: ", msgs(3))
    End Sub

    <Test>
    Public Sub ContasPagasPorTipoDePagamentoEChequeListaReabreExcluiEImprime()
        Preparar("Internet", "Luz", "Agua")
        Pagar("Internet", "Luz")
        ' Another cheque's bill, which the reloads after reopen and delete leave out too.
        Dim id = Banco.Ler("SELECT IdNumero FROM TbContasPagar WHERE DescricaoConta='Agua'").Rows(0)(0).ToString
        Call New ObnoLio.Configuracoes().BaixaContaPagar(id, "5678-9", "Banco do Brasil", "1234", "L" & id, 100D, "Pago", "Cheque", Pago, "1", "456")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaContasPagasTipoPagamento)(Telas.MdiPrincipal.ConsultaTipoPagamentoToolStripMenuItem)
        f.data1.Value = Pago
        f.data2.Value = Pago
        ' Payment type "Cheque" and number 123 match what Pagar records.
        f.cboPagamento.Text = "Cheque"
        f.txtNch.Text = "123"

        Dim msgs = ListaReabreExcluiImprime(f.gv, f.Button1, f.Button5, f.Button3, f.Button4)

        CollectionAssert.AreEqual({"Retorno de conta realizado com Sucesso!", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(3))
        StringAssert.StartsWith("Visualizar: ", msgs(3))
        StringAssert.Contains("Despesas", Programa.Impresso())
    End Sub

    <Test>
    Public Sub ContasPagasPorDataDePagamentoListaReabreExcluiEImprime()
        Preparar("Internet", "Luz")
        Pagar("Internet", "Luz")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaContasPagasPORDataPagamento)(Telas.MdiPrincipal.ConsultaDataPagamentoToolStripMenuItem)
        f.data1.Value = Pago
        f.data2.Value = Pago

        Dim msgs = ListaReabreExcluiImprime(f.gv, f.Button1, f.Button5, f.Button3, f.Button4)

        CollectionAssert.AreEqual({"Retorno de conta realizado com Sucesso!", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(3))
        StringAssert.StartsWith("Visualizar: ", msgs(3))
        StringAssert.Contains("Despesas", Programa.Impresso())
    End Sub

    <Test>
    Public Sub ContasPagasPorPeriodoEDescricaoListaAlteraExcluiEImprime()
        ' "Intervalo" also starts with "Int" but stays open, so this search for paid bills leaves
        ' it out.
        Preparar("Internet", "Internet 2", "Intervalo")
        Pagar("Internet", "Internet 2")
        Programa.Entrar()
        Telas.MdiPrincipal.ConsultaPeriodoDescriçãoToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmContasaPagarPeriodoDEscricao
        f.data1.Value = Venc
        f.data2.Value = Venc
        f.txtDesc.Text = "Int"
        f.Button1.PerformClick()
        CollectionAssert.AreEqual({"Internet", "Internet 2"}, Descricoes(f.gv).OrderBy(Function(s) s))

        Clicar(f.CheckBox1)
        f.gv.CurrentCell = Linha(f.gv, "Internet").Cells(1)
        f.txtDescricao.Text = "Internet fibra"
        Dim msgs = Programa.Mensagens(Sub() f.Button5.PerformClick())
        ' After the save the grid reloads with the renamed bill in place of Internet.
        CollectionAssert.AreEqual({"Internet 2", "Internet fibra"}, Descricoes(f.gv).OrderBy(Function(s) s))
        SalvarSoComContaEDadosValidos(f.gv, f.txtdata, f.txtDescricao, f.Button5)
        f.gv.CurrentCell = Linha(f.gv, "Internet 2").Cells(1)
        msgs.AddRange(Programa.Mensagens(Sub() f.Button3.PerformClick()))
        msgs.AddRange(Programa.Mensagens(Sub() f.Button4.PerformClick()))

        CollectionAssert.AreEqual({"Registro alterado com Sucesso", "Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(3))
        StringAssert.StartsWith("Visualizar: ", msgs(3))
        ' Internet 2 was deleted and Intervalo was never paid, so only the renamed bill is paid.
        CollectionAssert.AreEqual({"Internet fibra"}, Contas("Pago"))
        CollectionAssert.AreEqual({"Internet fibra"}, Descricoes(f.gv))
        CollectionAssert.AreEqual({"Ct Cont.", "Valor"}, {f.gv.Columns(3).HeaderText, f.gv.Columns(4).HeaderText})
        ' The "Int" fillers are created and paid so that this screen's description search lists
        ' them.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Pagar(Cadastrar("Int " & i)), Sub() f.Button1.PerformClick()))
        StringAssert.Contains("Despesas", Programa.Impresso())
        ' With nothing listed, a confirmed delete deletes nothing and the screen stays open.
        f.txtDesc.Text = "Nada"
        f.Button1.PerformClick()
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button3.PerformClick()))
    End Sub

    <Test>
    Public Sub CadastrarChequeEmitido()
        Preparar()
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmCadastroChequeEmitidos)(Telas.MdiPrincipal.CaasToolStripMenuItem)
        f.TXTNumeroCheque.Text = "777"
        f.txtNumeroBanco.Text = "1"
        f.txtvalorCheque.Text = "250,00"
        f.txtfavorecido.Text = "Imobiliária"
        ' The date is given through the picker; the saved row must read back as Venc.
        f.Txtdata.Value = Venc

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastro Realizado com Sucesso!"}, msgs)
        Dim t = Banco.Ler("SELECT NumeroCheque, NumeroBanco, ValorCheque, Favorecido, data FROM TbChequeEmitidos WHERE IdAdmin=@p0", 1)
        Assert.AreEqual(1, t.Rows.Count)
        ' The cheque value is stored and read back as the text typed, "250,00".
        CollectionAssert.AreEqual({"777", "1", "250,00", "Imobiliária", Venc}, t.Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub ChequesEmitidosEntreDatasListaExcluiEImprime()
        Preparar()
        Dim c As New ObnoLio.Configuracoes
        ' Cheques dated 15, 16 and 20 January; the two-day window covers only the first two.
        c.CadastroCheques("777", "1", "250,00", "Imobiliária", "15/01/2030", "1")
        c.CadastroCheques("778", "1", "80,00", "Luz", "16/01/2030", "1")
        c.CadastroCheques("779", "1", "10,00", "Fora", "20/01/2030", "1")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaChequeEmitidos)(Telas.MdiPrincipal.ConsultaToolStripMenuItem2)
        f.data1.Value = Venc
        f.data2.Value = Venc.AddDays(1)
        f.Button1.PerformClick()
        CollectionAssert.AreEqual({"Imobiliária", "Luz"}, f.gv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString))
        ' The two listed cheques add up: 250 + 80 = 330,00.
        Assert.AreEqual("330,00", f.TextBox1.Text)

        ' Row 1 is cheque 778. The cheque outside the window, 779, stays in the table after the
        ' delete.
        f.gv.CurrentCell = f.gv.Rows(1).Cells(2)
        Dim msgs = Programa.Mensagens(Sub() f.Button3.PerformClick())
        msgs.AddRange(Programa.Mensagens(Sub() f.Button4.PerformClick()))

        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs.Take(2))
        StringAssert.StartsWith("Visualizar: ", msgs(2))
        CollectionAssert.AreEqual({"777", "779"}, Banco.Ler("SELECT NumeroCheque FROM TbChequeEmitidos WHERE IdAdmin=@p0 ORDER BY NumeroCheque", 1).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub
End Class
