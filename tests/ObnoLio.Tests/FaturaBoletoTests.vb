' Invoices and boletos, through the program's own forms.

<TestFixture>
Public Class FaturaBoletoTests
    <TearDown>
    Public Sub Fechar()
        ' Each test signs in anew, so disposing every window it left keeps one test's forms out of
        ' the next.
        Programa.Fechar()
    End Sub

    ' Signs in and registers, through Configuracoes, the ledger account Receitas > Serviços (101),
    ' a bank that issues boletos and the customer Cliente Um.
    Private Shared Sub Preparar()
        ' Emptying these tables first means every later query that reads Rows(0) sees only rows
        ' this test made.
        Banco.Limpar("TbReceber", "TbRecibo", "TbPlanodeContas", "TbSubPlanodeContas", "TbBanco", "TbCliente", "TbBoletoFundoPromocao")
        Programa.Entrar()
        Dim cr As New Configuracoes
        cr.CadastroPlanodeConta("Receitas", "1")
        ' The sub-account needs the parent's id, which this call leaves in cr.gIdPlanoContas, so
        ' it must run between the two registrations.
        cr.CarregaIDPlanoContas("Receitas", "1")
        cr.CadastroSubPlanodeConta("Serviços", cr.gIdPlanoContas, "101", "Receitas", "1")
        cr.ModuloCadastroBanco("341", "Banco Teste", "12345", "0001", "", "", "True", "1")
        cr.CadastroCliente("11144477735", "", "Cliente Um", "01/01/1980", "Rua A, 1", "Centro", "São Paulo", "SP", "1133334444", "", "cliente@empresa.example", "01000000", "", "", "", "", "admin", "admin", "False", "1", "Sim", "PJ")
    End Sub

    <Test>
    Public Sub FaturaSimplesRegistraReciboEContaEImprime()
        Preparar()
        Dim f = Programa.Abrir(Of FrmFaturaMensal)(Telas.MdiPrincipal.FaturaToolStripMenuItem1)
        f.cboCliente.SelectedValue = "Cliente Um"
        f.cboMes.Text = "Março"
        f.txtDescrição.Text = "Serviços de março"
        f.txtData.Value = #4/10/2027#
        ' Typed with a decimal comma; the saved records hold it as 500.
        f.txtVALOR.Text = "500,00"

        ' Mensagens answers each message box with its first button and returns the texts shown.
        Assert.Contains("Cadastro Realizado com Sucesso!", Programa.Mensagens(Sub() f.Button3.PerformClick()))
        Assert.AreEqual(New Object() {"Cliente Um", "Março", 500D}, Banco.Ler("SELECT Cliente, MesReferencia, Valor FROM TbRecibo WHERE IdAdmin=@p0", 1).Rows(0).ItemArray)
        ' The receivable takes the invoice's date, opens as Aberto and is booked to code 101, the
        ' sub-account Preparar registered.
        Assert.AreEqual(New Object() {#4/10/2027#, "Recibo - Cliente Um", 500D, "Aberto", "101"}, Banco.Ler("SELECT Data, Descricao, Valor, StatusConta, CodPlanodeContas FROM TbReceber WHERE IdAdmin=@p0", 1).Rows(0).ItemArray)

        ' Mensagens closes the print preview and records it as a text starting "Visualizar", so
        ' exactly one preview must appear.
        Assert.AreEqual(1, Programa.Mensagens(Sub() f.Button1.PerformClick()).Where(Function(t) t.StartsWith("Visualizar")).Count())
    End Sub

    <Test>
    Public Sub FaturaComRelatorioRegistraReciboEContaEImprime()
        Preparar()
        Telas.MdiPrincipal.FaturaComRelarioDeProduçãoToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmFaturaPeldavio
        f.cboCliente.SelectedValue = "Cliente Um"
        f.txtData.Value = #5/10/2027#
        f.txtDescrição.Text = "Suporte"
        f.txtVALOR.Text = "800,00"

        Assert.Contains("Cadastro Realizado com Sucesso!", Programa.Mensagens(Sub() f.Button3.PerformClick()))
        ' No month was picked on this form, and the receipt's month reads Maio, matching
        ' #5/10/2027#, which is 10 May since Visual Basic date literals put the month first.
        Assert.AreEqual(New Object() {"Cliente Um", "Maio", 800D}, Banco.Ler("SELECT Cliente, MesReferencia, Valor FROM TbRecibo WHERE IdAdmin=@p0", 1).Rows(0).ItemArray)
        Assert.AreEqual(New Object() {#5/10/2027#, "Recibo - Cliente Um", 800D, "Aberto"}, Banco.Ler("SELECT Data, Descricao, Valor, StatusConta FROM TbReceber WHERE IdAdmin=@p0", 1).Rows(0).ItemArray)

        Assert.AreEqual(1, Programa.Mensagens(Sub() f.Button1.PerformClick()).Where(Function(t) t.StartsWith("Visualizar")).Count())
    End Sub

    <Test>
    Public Sub GeraBoletoComContaAReceberEExcluiPendente()
        Preparar()
        Telas.MdiPrincipal.GerarBoletoToolStripMenuItem1.PerformClick()
        Dim f = Telas.FrmCalculoFundoPromocao
        f.cboCliente.Text = "Cliente Um"
        ' Month first, so this is 15 June 2027.
        f.txtdata.Value = #6/15/2027#
        ' Leaving the value box adds the collection fee (3,50) once, however often it is left.
        f.txtvalor.Text = "200"
        Sair(f.txtvalor)
        Sair(f.txtvalor)
        Assert.AreEqual("203,50", f.txtvalor.Text)
        ' Clicked outside Mensagens, so generating must open no dialog or the test would wait on
        ' it.
        f.Button1.PerformClick()

        Dim boleto = Banco.Ler("SELECT Sacado, Valor, Status FROM TbBoletoFundoPromocao WHERE IdAdmin=@p0", 1)
        Assert.AreEqual(1, boleto.Rows.Count)
        Assert.AreEqual("Cliente Um", boleto.Rows(0)(0))
        ' The receivable carries the fee-inclusive 203,50 and a "Cobr. Banc.-" description instead
        ' of an invoice's "Recibo -".
        Assert.AreEqual(New Object() {#6/15/2027#, "Cobr. Banc.- Cliente Um", 203.5D, "Aberto"}, Banco.Ler("SELECT Data, Descricao, Valor, StatusConta FROM TbReceber WHERE IdAdmin=@p0", 1).Rows(0).ItemArray)
        Assert.AreEqual(1, f.gv.Rows.Count)
        Dim nosso = Banco.Ler("SELECT NossoNumero FROM TbBoletoFundoPromocao").Rows(0)(0)

        f.gv.CurrentCell = f.gv.Rows(0).Cells(0)
        ' Button4 asks for confirmation first, which Mensagens answers with its first button, then
        ' reports the delete.
        Assert.Contains("Cadastro Excluido com Sucesso", Programa.Mensagens(Sub() f.Button4.PerformClick()))
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbBoletoFundoPromocao").Rows.Count)
        ' Confirming the delete again on the empty list deletes nothing and stays open.
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button4.PerformClick()))
        Assert.AreEqual(0, f.gv.Rows.Count)
        ' Another boleto for the same customer this month gets its own nosso numero.
        Threading.Thread.Sleep(1000)
        ' The form still holds customer, date and value, so this generates a second boleto without
        ' retyping them.
        f.Button1.PerformClick()
        ' The first boleto was deleted, so the table's only row is the new one.
        Assert.AreNotEqual(nosso, Banco.Ler("SELECT NossoNumero FROM TbBoletoFundoPromocao").Rows(0)(0))
    End Sub
End Class
