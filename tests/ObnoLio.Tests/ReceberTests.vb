' Receivables and the cash entry, through the program's own forms.

<TestFixture>
Public Class ReceberTests
    ''' <summary>
    ''' Runs after every test, passed or failed, so each test starts again from a closed program.
    ''' </summary>
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    ' Signs in, empties the tables the jobs write and registers, through Configuracoes, the ledger
    ' account Receitas > Serviços (code 101), the payment type Boleto and the bank Banco Teste.
    Private Shared Function Preparar() As Configuracoes
        ' The tables are emptied before signing in, so the only rows present are the ones this
        ' setup and the test add; Banco.Limpar takes any number of table names.
        Banco.Limpar("TbReceber", "TbPlanodeContas", "TbSubPlanodeContas", "TbPagamento", "TbBanco", "TbCaixa", "TbExtratoBanco", "TbOnlineBalancete", "TbOnlineSaldoInicial")
        Programa.Entrar()
        Dim cr As New Configuracoes
        cr.CadastroPlanodeConta("Receitas", "1")
        ' Must run after the account is registered and before the next line, because it fills
        ' cr.gIdPlanoContas, which the sub-account is registered under.
        cr.CarregaIDPlanoContas("Receitas", "1")
        cr.CadastroSubPlanodeConta("Serviços", cr.gIdPlanoContas, "101", "Receitas", "1")
        cr.ModuloCadastroTipodePamento("Boleto", "0", "1")
        cr.ModuloCadastroBanco("341", "Banco Teste", "12345", "0001", "", "", "False", "1")
        Return cr
    End Function

    ''' <summary>
    ''' Registers one open receivable. The payment type "Boleto", account "Receitas" and code "101"
    ''' are the ones Preparar created, so it only works on a Configuracoes returned by Preparar.
    ''' </summary>
    Private Shared Sub Receber(cr As Configuracoes, data As Date, descricao As String, valor As Decimal)
        cr.PlanoRecebimento(data, descricao, "Boleto", "Serviços", "Boleto", valor, "Aberto", "Receitas", "101", "1")
    End Sub

    ' The receivable "Conta i" due on data, received into the bank when recebida.
    Private Shared Sub Conta(cr As Configuracoes, data As Date, i As Integer, Optional recebida As Boolean = False)
        Receber(cr, data, "Conta " & i, 10D)
        ' The receivable is looked up by its description to get its id, so each "Conta i" must be
        ' unique in TbReceber for the right row to be received.
        If recebida Then cr.BaixaContaReceber(Id("Conta " & i), "12345", "Banco Teste", "0001", "1", 10D, "Pago", "07/08/2027", "1")
    End Sub

    Private Shared Function Id(descricao As String) As Integer
        ' Takes the first matching row. With no match, Rows(0) throws, so the description must
        ' already exist.
        Return CInt(Banco.Ler("SELECT IdNumero FROM TbReceber WHERE Descricao=@p0", descricao).Rows(0)(0))
    End Function

    ' Puts the grid's current cell on row i, as a click on that row does.
    Private Shared Sub Linha(gv As DataGridView, i As Integer, Optional clique As Boolean = False)
        ' Uses the row's first visible cell, because a DataGridView refuses a hidden cell as
        ' CurrentCell.
        gv.CurrentCell = gv.Rows(i).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        If clique Then Programa.Clicar(gv, i, gv.CurrentCell.ColumnIndex)
        ' Pumps pending window messages so the form has handled the row change before the next
        ' step reads or edits its fields.
        Application.DoEvents()
    End Sub


    <Test>
    Public Sub CadastraContaAReceberComParcelas()
        Preparar()
        Dim f = Programa.Abrir(Of FrmCadastroReceber)(Telas.MdiPrincipal.CadastrarToolStripMenuItem1)
        f.txtDescricao.Text = "Mensalidade"
        f.txtvalor.Text = "150,00"
        ' The form reads the date day-first: "10/01/2027" is stored as 10 January 2027, the first
        ' date asserted below.
        f.txtdata.Text = "10/01/2027"
        ' The plan code is already filled in before anything is chosen, taken from the single
        ' sub-account Preparar registered.
        Assert.AreEqual("101", f.txtCodPlano.Text)

        ' "2" answers the form's prompt during the save.
        Dim textos = Programa.Mensagens(Sub() f.Button1.PerformClick(), respostas:={"2"})

        Assert.Contains("Cadastro de Parcelas com Sucesso!", textos)
        Dim rows = Banco.Ler("SELECT Data, Valor, PlanoReceber, ContaContabil, FormaRecebimento, StatusConta, CodPlanodeContas FROM TbReceber WHERE IdAdmin=@p0 ORDER BY Data", 1)
        ' That answer yields three rows a month apart, starting on the typed date.
        Assert.AreEqual({#1/10/2027#, #2/10/2027#, #3/10/2027#}, rows.Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))).ToArray())
        ' The third row keeps the full 150 typed into the form.
        Assert.AreEqual(150D, rows.Rows(2)(1))
        Assert.AreEqual({"Serviços", "Receitas", "Boleto", "Aberto", "101"}, {rows.Rows(0)(2), rows.Rows(0)(3), rows.Rows(0)(4), rows.Rows(0)(5), rows.Rows(0)(6)})
    End Sub

    <Test>
    Public Sub ContasAReceberDoDiaAlteraExcluiImprime()
        Dim cr = Preparar()
        Receber(cr, #5/20/2027#, "Aluguel", 300D)
        Receber(cr, #5/20/2027#, "Consultoria", 200D)
        Dim f = Programa.Abrir(Of FrmConsultaContasReceberDATA)(Telas.MdiPrincipal.DataToolStripMenuItem1)
        f.data1.Value = #5/20/2027#
        f.Button1.PerformClick()
        Assert.AreEqual(2, f.gv.Rows.Count)
        ' The total is the sum of the two receivables due that day: 300 + 200 = 500, shown with a
        ' decimal comma.
        Assert.AreEqual("500,00", f.TextBox1.Text)

        Clicar(f.CheckBox1)
        Linha(f.gv, 0)
        f.txtDescricao.Text = "Aluguel maio"
        Programa.Mensagens(Sub() f.Button5.PerformClick())
        Assert.AreEqual(1, Banco.Ler("SELECT * FROM TbReceber WHERE Descricao='Aluguel maio'").Rows.Count)

        Linha(f.gv, 1)
        ' The description is read before the delete, because the row leaves the grid and the
        ' database afterwards.
        Dim apagada = CStr(f.gv.CurrentRow.Cells(1).Value)
        Dim textos = Programa.Mensagens(Sub() f.Button3.PerformClick())
        Assert.Contains("Cadastro Excluido com Sucesso", textos)
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbReceber WHERE Descricao=@p0", apagada).Rows.Count)
        ' After the delete, the grid is reloaded and lists only the edited receivable.
        Assert.AreEqual(1, f.gv.Rows.Count)

        ' Printing shows exactly one message, the preview title.
        Assert.AreEqual({"Visualizar: Contas a Receber"}, Programa.Mensagens(Sub() f.Button4.PerformClick()).ToArray())
        ' Receivables that exactly fill a page print on one page.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Conta(cr, #5/20/2027#, i), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub ContasAReceberDoPeriodoAlteraExcluiImprime()
        Dim cr = Preparar()
        Receber(cr, #6/1/2027#, "Aluguel", 300D)
        Receber(cr, #6/15/2027#, "Consultoria", 200D)
        ' Dated 15 July, outside the 1–30 June range, so it must not be listed.
        Receber(cr, #7/15/2027#, "Fora", 50D)
        Dim f = Programa.Abrir(Of FrmConsultaContasReceverPERIODO)(Telas.MdiPrincipal.PeriodoToolStripMenuItem)
        f.data1.Value = #6/1/2027#
        f.data2.Value = #6/30/2027#
        f.Button1.PerformClick()
        ' Grid rows are matched by column 1, the description, in this order.
        Assert.AreEqual({"Aluguel", "Consultoria"}, f.gv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray())

        Clicar(f.CheckBox1)
        ' Row 1 is "Consultoria", going by the order asserted above.
        Linha(f.gv, 1)
        f.txtValor.Text = "250,00"
        Programa.Mensagens(Sub() f.Button5.PerformClick())
        ' "250,00" is saved as 250 in the Valor column.
        Assert.AreEqual(250D, Banco.Ler("SELECT Valor FROM TbReceber WHERE Descricao='Consultoria'").Rows(0)(0))
        Programa.SalvarComDataInvalida(f.gv, f.txtdata, f.Button5)

        ' After the edit, row 0 is still "Aluguel", the row the delete removes.
        Linha(f.gv, 0)
        Programa.Mensagens(Sub() f.Button3.PerformClick())
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbReceber WHERE Descricao='Aluguel'").Rows.Count)

        Assert.AreEqual(1, Programa.Mensagens(Sub() f.Button4.PerformClick()).Count)
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Conta(cr, #6/1/2027#, i), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub TitulosVencidosAlteraImprime()
        Dim cr = Preparar()
        ' Dates are relative to Today, so one receivable is always 10 days overdue and the other
        ' 10 days ahead, whatever day the test runs.
        Receber(cr, Today.AddDays(-10), "Atrasada", 80D)
        Receber(cr, Today.AddDays(10), "A vencer", 90D)
        Dim f = Programa.Abrir(Of FrmTitulosVencimosaReceber)(Telas.MdiPrincipal.TitulosVencidosToolStripMenuItem1)
        f.data1.Value = Today
        f.Button1.PerformClick()
        ' With the cut-off set to Today, only the overdue receivable is listed; the one due in 10
        ' days is left out.
        Assert.AreEqual(1, f.gv.Rows.Count)
        Assert.AreEqual("Atrasada", f.gv.Rows(0).Cells(1).Value)

        Clicar(f.CheckBox1)
        Linha(f.gv, 0)
        f.txtDescricao.Text = "Atrasada renegociada"
        Programa.Mensagens(Sub() f.Button5.PerformClick())
        ' Editing only the description keeps the value at 80.
        Assert.AreEqual(80D, Banco.Ler("SELECT Valor FROM TbReceber WHERE Descricao='Atrasada renegociada'").Rows(0)(0))
        Programa.SalvarComDataInvalida(f.gv, f.txtdata, f.Button5)

        Assert.AreEqual(1, Programa.Mensagens(Sub() f.Button4.PerformClick()).Count)
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Conta(cr, Today.AddDays(-10), i), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub BaixaContaNoBancoComExtratoEBalancete()
        Dim cr = Preparar()
        Receber(cr, Today.AddDays(-1), "Mensalidade", 120D)
        Dim f = Programa.Abrir(Of FrmBaixarContaReceber)(Telas.MdiPrincipal.BaixaContaToolStripMenuItem)
        ' The bank field starts on the account number of the only bank Preparar registered.
        Assert.AreEqual("12345", f.NumeroBancoTextBox1.Text)
        ' A real click on the row is needed here; the next line checks that it enables the receive
        ' button.
        Linha(f.Gv, 0, clique:=True)
        Assert.IsTrue(f.Button4.Enabled)
        ' The receive date chosen here is the DataPagamento checked below.
        f.txtdataRec.Value = Today

        Dim textos = Programa.Mensagens(Sub() f.Button4.PerformClick())

        Assert.Contains("Conta Baixa com sucesso!", textos)
        Dim r = Banco.Ler("SELECT StatusConta, banco, agencia, ContaCorrente, valorRecebido, DataPagamento FROM TbReceber WHERE IdAdmin=@p0", 1).Rows(0)
        Assert.AreEqual({"Pago", "Banco Teste", "0001", "12345"}, {r(0), r(1), r(2), r(3)})
        ' The received value equals the full 120 of the receivable.
        Assert.AreEqual(120D, r(4))
        Assert.AreEqual(Today, r(5))
        Dim extrato = Banco.Ler("SELECT Banco, Valor, Status, Descricao FROM TbExtratoBanco WHERE IdAdmin=@p0", 1).Rows(0)
        Assert.AreEqual({"Banco Teste", 120D, "Recebido", "Mensalidade"}, extrato.ItemArray)
        Dim balancete = Banco.Ler("SELECT Credito, Debito, Saldo, OP, banco FROM TbOnlineBalancete WHERE IdAdmin=@p0", 1).Rows(0)
        ' With the balance tables emptied by Preparar, this first credit of 120 and debit of 0
        ' leave a balance of 120, marked as a credit on the bank.
        Assert.AreEqual({120D, 0D, 120D, "CRED", "Banco Teste"}, balancete.ItemArray)
        ' Once paid, the receivable no longer appears in the list of accounts to receive.
        Assert.AreEqual(0, f.Gv.Rows.Count)
    End Sub

    ' Registers two receivables and receives them into the bank, as FrmBaixarContaReceber does.
    Private Shared Sub DoisRecebidos(cr As Configuracoes)
        Receber(cr, #8/5/2027#, "Recebida 1", 100D)
        Receber(cr, #8/6/2027#, "Recebida 2", 40D)
        For Each d In {"Recebida 1", "Recebida 2"}
            ' Both are received with the amount 100. The received-list totals below still add up
            ' the registered values, 100 and 40.
            cr.BaixaContaReceber(Id(d), "12345", "Banco Teste", "0001", "1", 100D, "Pago", "07/08/2027", "1")
        Next
    End Sub

    <Test>
    Public Sub RecebidasPorContaContabilVoltaContaImprime()
        Dim cr = Preparar()
        DoisRecebidos(cr)
        Dim f = Programa.Abrir(Of FrmConsultaContasReceberPagas)(Telas.MdiPrincipal.ConsultaPeriodoContaContabilToolStripMenuItem)
        f.data1.Value = #8/1/2027#
        f.data2.Value = #8/31/2027#
        f.cboplano.Text = "Receitas"
        f.Button1.PerformClick()
        ' Both receipts fall in August and in "Receitas", so both are listed.
        Assert.AreEqual(2, f.gv.Rows.Count)
        ' 100 + 40 = 140, the registered values of the two receivables.
        Assert.AreEqual("140,00", f.TextBox1.Text)

        Linha(f.gv, 0)
        ' Button5 returns the selected receipt to open, so it goes back to "Aberto" and leaves the
        ' received list, from 2 rows to 1.
        Assert.Contains("Retorno de conta realizado com Sucesso!", Programa.Mensagens(Sub() f.Button5.PerformClick()))
        Assert.AreEqual("Aberto", Banco.Ler("SELECT StatusConta FROM TbReceber WHERE Descricao='Recebida 1'").Rows(0)(0))
        Assert.AreEqual(1, f.gv.Rows.Count)

        Assert.AreEqual(1, Programa.Mensagens(Sub() f.Button4.PerformClick()).Count)
        ' New rows are received as they are added, so they show up on this screen, which lists
        ' only received accounts.
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Conta(cr, #8/5/2027#, i, recebida:=True), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub RecebidasPorPlanoDeContasExcluiVoltaImprime()
        Dim cr = Preparar()
        DoisRecebidos(cr)
        ' This screen is opened from its menu item and then taken from Telas, instead of through
        ' Programa.Abrir.
        Telas.MdiPrincipal.ConsultaPeriodoPlanoDeContasToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmContasRecebidasporplanodecontas
        f.data1.Value = #8/1/2027#
        f.data2.Value = #8/31/2027#
        f.cboplano.Text = "Receitas"
        f.CboPlanodeContas.Text = "Serviços"
        f.Button1.PerformClick()
        Assert.AreEqual(2, f.gv.Rows.Count)

        ' Row 0 is "Recebida 1", the row the delete below removes.
        Linha(f.gv, 0)
        Assert.Contains("Cadastro Excluido com Sucesso", Programa.Mensagens(Sub() f.Button3.PerformClick()))
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbReceber WHERE Descricao='Recebida 1'").Rows.Count)

        ' After the delete, row 0 is "Recebida 2".
        Linha(f.gv, 0)
        Programa.Mensagens(Sub() f.Button5.PerformClick())
        Assert.AreEqual("Aberto", Banco.Ler("SELECT StatusConta FROM TbReceber WHERE Descricao='Recebida 2'").Rows(0)(0))
        ' Returning the last receipt to open empties the list.
        Assert.AreEqual(0, f.gv.Rows.Count)

        Assert.AreEqual(1, Programa.Mensagens(Sub() f.Button4.PerformClick()).Count)
    End Sub

    <Test>
    Public Sub RecebidasPorTipoDePagamentoExcluiVoltaImprime()
        Dim cr = Preparar()
        DoisRecebidos(cr)
        Telas.MdiPrincipal.ConsultaPeriodoTiposPagamentToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmContasRecebidasPagamento
        f.data1.Value = #8/1/2027#
        f.data2.Value = #8/31/2027#
        f.cboPagamento.Text = "Boleto"
        f.Button1.PerformClick()
        Assert.AreEqual(2, f.gv.Rows.Count)
        Assert.AreEqual("140,00", f.TextBox1.Text)

        ' Row 1 is "Recebida 2", so the grid lists "Recebida 1" first.
        Linha(f.gv, 1)
        Programa.Mensagens(Sub() f.Button3.PerformClick())
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbReceber WHERE Descricao='Recebida 2'").Rows.Count)

        Linha(f.gv, 0)
        Programa.Mensagens(Sub() f.Button5.PerformClick())
        Assert.AreEqual("Aberto", Banco.Ler("SELECT StatusConta FROM TbReceber WHERE Descricao='Recebida 1'").Rows(0)(0))
        ' With nothing left listed, a confirmed delete deletes nothing and the screen stays open.
        Assert.AreEqual(0, f.gv.Rows.Count)
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button3.PerformClick()))

        Assert.AreEqual(1, Programa.Mensagens(Sub() f.Button4.PerformClick()).Count)
        Assert.AreEqual(1, Programa.PaginasDeUmaPaginaCheia(f, f.gv, f.Button4, Sub(i) Conta(cr, #8/5/2027#, i, recebida:=True), Sub() f.Button1.PerformClick()))
    End Sub

    <Test>
    Public Sub CaixaRegistraRecebivelLiquidoListaImprimeExclui()
        Preparar()
        Dim f = Programa.Abrir(Of FrmCaixa)(Telas.MdiPrincipal.CadastrarToolStripMenuItem2)
        ' The date picker is set directly; the receivable below is dated from it.
        f.txtdata.Value = #9/10/2027#
        ' The stand-in data's payment type: 30 days' grace, a 2,50% fee.
        f.cboPagamento.Text = "Cartão de Crédito"
        f.txtValor.Text = "100,00"

        Assert.Contains("Cadastro Realizado com Sucesso!", Programa.Mensagens(Sub() f.Button1.PerformClick()))

        ' The cash entry keeps the gross amount of 100.
        Assert.AreEqual(New Object() {#9/10/2027#, "Cartão de Crédito", 100D}, Banco.Ler("SELECT Data, TipoPagamento, Valor FROM TbCaixa WHERE IdAdmin=@p0", 1).Rows(0).ItemArray)
        Dim r = Banco.Ler("SELECT Data, Valor, StatusConta, Descricao FROM TbReceber WHERE IdAdmin=@p0", 1).Rows(0)
        ' The receivable is net of the fee and falls due after the grace period: 100 − 2,50% =
        ' 97,50, and 10 September + 30 days = 10 October. The description writes both dates
        ' day-first.
        Assert.AreEqual(New Object() {#10/10/2027#, 97.5D, "Aberto", "Caixa - 10/09/2027 - dia da Receita 10/10/2027"}, r.ItemArray)
        Assert.AreEqual(1, f.gv.Rows.Count)
        ' The total adds up cash entries, so it shows the gross 100,00, not the net 97,50.
        Assert.AreEqual("100,00", f.TextBox1.Text)

        ' Button3 prints, showing only the preview title.
        Assert.AreEqual({"Visualizar: Resumo de Caixa"}, Programa.Mensagens(Sub() f.Button3.PerformClick()).ToArray())

        Linha(f.gv, 0)
        Assert.Contains("Cadastro Excluido com Sucesso", Programa.Mensagens(Sub() f.Button2.PerformClick()))
        ' Button2 deletes the cash entry, so TbCaixa is left with no rows.
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbCaixa").Rows.Count)
        Assert.AreEqual(0, f.gv.Rows.Count)
    End Sub

End Class
