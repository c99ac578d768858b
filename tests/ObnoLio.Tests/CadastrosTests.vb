' Contacts, customers, suppliers, supplier categories and ledger accounts, each opened from its
' menu in the main window.
<TestFixture>
Public Class CadastrosTests
    ''' <summary>
    ''' Closes the program after each test, so the next Entrar starts from a fresh main window.
    ''' </summary>
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    Private Shared Sub Contato(cliente As String, servico As String)
        ' Registers a contact of firm "1" straight through Configuracoes, varying only the name
        ' and the category.
        Call New ObnoLio.Configuracoes().CadastraContatos(cliente, "50000-000", "Recife", "Rua A", "PE", "Centro", "8133334444", "81999998888", "a@b.com", servico, "", "1")
    End Sub

    <Test>
    Public Sub UmContatoECadastradoNumaCategoriaDeContatos()
        ' The category table is reset too, because the contact form's combo box lists the
        ' categories saved in it.
        Banco.Limpar("TbContato", "TbCategoriaContatos")
        Programa.Entrar()
        Dim c = Programa.Abrir(Of ObnoLio.FrmCadastroCategoriaContatos)(Telas.MdiPrincipal.GenreciarToolStripMenuItem)
        c.txttipopagamento.Text = "Internet"
        ' The messages are captured only to keep their boxes from blocking the test; they are not
        ' checked.
        Programa.Mensagens(Sub() c.Button1.PerformClick())
        Dim f = Programa.Abrir(Of ObnoLio.FrmContatos)(Telas.MdiPrincipal.CadastroToolStripMenuItem)
        f.txtcliente.Text = "Ana Souza"
        f.txttelefone.Text = "8133334444"
        ' Selecting by value works only if the combo box loaded the category saved above when the
        ' form opened.
        f.cbotservico.SelectedValue = "Internet"

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, msgs)
        Dim t = Banco.Ler("SELECT Cliente, Telefone, Tservico FROM TbContato WHERE IdAdmin=@p0", 1)
        Assert.AreEqual(1, t.Rows.Count)
        CollectionAssert.AreEqual({"Ana Souza", "8133334444", "Internet"}, t.Rows(0).ItemArray)
        ' A successful save clears the name box for the next entry.
        Assert.AreEqual("", f.txtcliente.Text)
    End Sub

    <Test>
    Public Sub UmContatoEPesquisadoPelaCategoriaEExcluido()
        Banco.Limpar("TbContato", "TbCategoriaContatos")
        Programa.Entrar()
        Call New ObnoLio.Configuracoes().cadastrarCATEGORIAContatos("Internet", "1")
        Contato("Ana Souza", "Internet")
        ' Both contacts share a category, so the name filter alone must narrow the result to one
        ' row.
        Contato("Bruno Lima", "Internet")
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaContatoAdm)(Telas.MdiPrincipal.ConsultaToolStripMenuItem)
        f.cbotservico.SelectedValue = "Internet"
        ' A name prefix is enough: it matches the first contact but not the second.
        f.txtcliente.Text = "Ana"
        f.Button1.PerformClick()
        Assert.AreEqual(1, f.gv.Rows.Count)
        Assert.AreEqual("Ana Souza", f.gv.Rows(0).Cells(1).Value)

        ' Button3 deletes the only row the search left.
        Dim msgs = Programa.Mensagens(Sub() f.Button3.PerformClick())

        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs)
        Assert.AreEqual(0, f.gv.Rows.Count)
        Dim t = Banco.Ler("SELECT Cliente FROM TbContato WHERE IdAdmin=@p0", 1)
        ' Only the contact that did not match the filter remains in the table.
        CollectionAssert.AreEqual({"Bruno Lima"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
    End Sub

    <Test>
    Public Sub UmClienteEPesquisadoAlteradoEExcluido()
        Banco.Limpar("TbCliente")
        Programa.Entrar()
        For Each nome In {"Ana Lima", "Bruno Costa"}
            ' Both customers are given the same CPF, and registering through Configuracoes accepts
            ' the second one.
            Call New ObnoLio.Configuracoes().CadastroCliente("11122233344", "0", nome, "01/01/1990", "Rua A", "Centro", "Recife", "PE", "8133334444", "81999998888", "a@b.com", "50000-000", "Contato", "1", "2", "", "admin", "Resp", "False", "1", "Nao", "Leads")
        Next
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaCliente)(Telas.MdiPrincipal.ConsultaToolStripMenuItem3)
        ' The partial name matches only the first customer.
        f.txtnome.Text = "Ana L"
        f.Button1.PerformClick()
        Assert.AreEqual(1, f.gv.Rows.Count)
        Dim id = f.gv.Rows(0).Cells(0).Value.ToString

        ' Button4 opens FrmCliente for the selected row. DoEvents lets it load before the last
        ' open FrmCliente is taken.
        f.Button4.PerformClick()
        Application.DoEvents()
        Dim c = Application.OpenForms.OfType(Of ObnoLio.FrmCliente)().Last()
        Assert.AreEqual(id, c.lblidnumero.Text)
        Assert.AreEqual("Ana Lima", c.txtnome.Text)
        ' This customer's record must open with the CPF box ticked and the CNPJ box clear.
        Assert.IsTrue(c.ChecaCPF.Checked)
        Assert.IsFalse(c.ChecaCNPJ.Checked)
        c.txtcidade.Text = "Olinda"
        Dim alterado = Programa.Mensagens(Sub() c.btosalvar.PerformClick())
        CollectionAssert.AreEqual({"Cliente Alterado com sucesso"}, alterado)
        ' Only the city is edited; the status and customer type registered earlier must survive
        ' the save.
        CollectionAssert.AreEqual({"Olinda", "Nao", "Leads"}, Banco.Ler("SELECT Cidade, Status, tipoCliente FROM TbCliente WHERE IdNumero=@p0", CInt(id)).Rows(0).ItemArray)

        ' Searches again for the second customer, so Button3 deletes that one.
        f.txtnome.Text = "Bruno"
        f.Button1.PerformClick()
        Dim excluido = Programa.Mensagens(Sub() f.Button3.PerformClick())
        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, excluido)
        Dim t = Banco.Ler("SELECT Nome FROM TbCliente WHERE IdAdmin=@p0", 1)
        ' AreEquivalent ignores order. Besides the edited customer, the two names left are the
        ' seed rows Limpar put back.
        CollectionAssert.AreEquivalent({"Ana Lima", "Ana Paula Ferreira", "Mercado Bom Preço Ltda"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
    End Sub

    <Test>
    Public Sub UmFornecedorEPesquisadoEExcluido()
        Banco.Limpar("TbFornecedor", "TbCategoriaFornecedor")
        Programa.Entrar()
        For Each nome In {"Alfa Materiais", "Beta Materiais"}
            Call New ObnoLio.Configuracoes().ModuloCadastroFornecedor("00", "00", nome, "Rua A", "Centro", "Recife", "50000-000", "PE", "8133334444", "81999998888", "Contato", "Material", "1")
        Next
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaFornecedor)(Telas.MdiPrincipal.ConsultarToolStripMenuItem1)
        ' Opening the form with no filter lists both suppliers.
        Assert.AreEqual(2, f.gv.Rows.Count)
        f.cboCategoria.Text = "Material"
        ' The category and name filters apply together.
        f.txtnome.Text = "Beta"
        f.Button1.PerformClick()
        Assert.AreEqual(1, f.gv.Rows.Count)
        Assert.AreEqual("Beta Materiais", f.gv.Rows(0).Cells(1).Value)

        Dim msgs = Programa.Mensagens(Sub() f.Button3.PerformClick())

        ' Confirmation comes first, then success.
        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs)
        Dim t = Banco.Ler("SELECT Nome FROM TbFornecedor WHERE IdAdmin=@p0", 1)
        CollectionAssert.AreEqual({"Alfa Materiais"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
    End Sub

    <Test>
    Public Sub UmaCategoriaDeFornecedorECadastradaEListada()
        Banco.Limpar("TbCategoriaFornecedor")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmCategoriaFornecedor)(Telas.MdiPrincipal.GerenciarToolStripMenuItem1)
        f.txtcategoria.Text = "Material"

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, msgs)
        ' The grid reloads after the save and shows the new category as its only row.
        Assert.AreEqual(1, f.gv.Rows.Count)
        Assert.AreEqual("Material", f.gv.Rows(0).Cells(1).Value)
        ' lbltotal shows how many rows the grid holds.
        Assert.AreEqual("1", f.lbltotal.Text)
    End Sub

    <Test>
    Public Sub UmaContaContabilECadastradaEExcluida()
        Banco.Limpar("TbPlanodeContas")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmPlanoContas)(Telas.MdiPrincipal.CadastrarToolStripMenuItem4)
        For Each plano In {"Receitas", "Despesas"}
            f.txtplano.Text = plano
            ' Each of the two saves must report success on its own.
            CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, Programa.Mensagens(Sub() f.Button1.PerformClick()))
        Next
        Assert.AreEqual(2, f.gv.Rows.Count)
        ' Selects the first row, the first account saved, for deletion.
        f.gv.CurrentCell = f.gv.Rows(0).Cells(1)

        Dim msgs = Programa.Mensagens(Sub() f.Button3.PerformClick())

        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs)
        Assert.AreEqual(1, f.gv.Rows.Count)
        Dim t = Banco.Ler("SELECT PlanodeContas FROM TbPlanodeContas WHERE IdAdmin=@p0", 1)
        ' Only the second account remains for firm 1.
        CollectionAssert.AreEqual({"Despesas"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
    End Sub
End Class
