' Customers, defaulters, envelopes, the CNPJ look-up, suppliers, employees, banks and the setup
' screens, each opened from its menu.
Imports System.Reflection
Imports ObnoLio

<TestFixture>
Public Class ClientesFornecedoresTests
    ''' <summary>
    ''' Closes the program after each test, so the next Entrar starts from a fresh main window.
    ''' </summary>
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    ' A customer of firm 1, as CadastroCliente stores it; returns its IdNumero.
    Private Function Cliente(nome As String, cpf As String) As String
        ' Writes the customer for firm 1 with the name doubled as its contact, operator "admin",
        ' status "Sim" and an empty customer type.
        Call New Configuracoes().CadastroCliente(cpf, "0", nome, "01/01/1980", "Rua das Flores 120", "Centro", "Santos", "SP", "(13)3222-1000", "(13)99999-0000", "a@b.example", "11010-000", nome, "", "", "", "admin", "Maria", "False", "1", "Sim", "")
        ' Finds the row by CPF alone, so each caller passes a CPF that no other row in the table
        ' holds.
        Return Banco.Ler("SELECT IdNumero FROM TbCliente WHERE cpf=@p0", cpf).Rows(0)(0).ToString()
    End Function

    ' The customer form's required fields.
    Private Sub Preencher(f As FrmCliente, nome As String)
        f.txtnome.Text = nome
        ' The form's required contact field; its text is stored in the contato column.
        f.TextBox1.Text = "Padaria Pão Quente"
        f.txtResponsavel.Text = "Maria"
        f.txtenderecojunto.Text = "Rua das Flores - 120"
        f.txtbairro.Text = "Centro"
        f.txtcep.Text = "11010-000"
        f.txtcidade.Text = "Santos"
        f.txttelefonecomercial.Text = "(13)3222-1000"
        f.txttelefonecelular.Text = "(13)99999-0000"
        f.txtmail.Text = "contato@padaria.example"
    End Sub

    ' The user clicks row linha of the grid.
    Private Sub Clicar(gv As DataGridView, linha As Integer)
        ' Clicks the grid's last column in the given row.
        Programa.Clicar(gv, linha, gv.Columns.Count - 1)
    End Sub

    <Test>
    Public Sub CadastroDeClienteGravaOClienteDoCNPJ()
        Banco.Limpar("TbCliente")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmCliente)(Telas.MdiPrincipal.CadastroToolStripMenuItem2)
        ' The CNPJ box is ticked before the number is typed, so the check run by Sair treats it as
        ' a CNPJ.
        f.ChecaCNPJ.Checked = True
        f.txtCpf.Text = "12.345.678/0001-95"
        Sair(f.txtCpf)
        Preencher(f, "Padaria Exemplo Ltda")

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        ' lblmsg still shows the result of the check made when the box was left.
        Assert.AreEqual("CNPJ VÁLIDO", f.lblmsg.Text)
        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, msgs)
        Dim t = Banco.Ler("SELECT cpf, Nome, contato, Inadimplente, Status, Operador FROM TbCliente WHERE IdAdmin=@p0 AND cpf=@p1", 1, "12.345.678/0001-95")
        Assert.AreEqual(1, t.Rows.Count)
        ' The new row is stored as not in default, with status "Sim" and the signed-in operator.
        CollectionAssert.AreEqual({"12.345.678/0001-95", "Padaria Exemplo Ltda", "Padaria Pão Quente", False, "Sim", "admin"}, t.Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub CadastroDeClienteRecusaUmCpfJaCadastradoEApontaOCpfInvalido()
        Banco.Limpar("TbCliente")
        ' This customer is written before signing in, so the form's save meets a CPF that is
        ' already stored.
        Cliente("Ana Souza", "111.444.777-35")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmCliente)(Telas.MdiPrincipal.CadastroToolStripMenuItem2)
        ' CNPJ is ticked first, then the user clicks CPF instead.
        f.ChecaCNPJ.Checked = True
        f.ChecaCPF.Focus()
        ' The click must leave CPF ticked even though CNPJ was ticked just before.
        Programa.Clicar(f.ChecaCPF)
        Assert.IsTrue(f.ChecaCPF.Checked)
        ' Only the last check digit differs from the stored CPF, so this one is rejected and the
        ' next is accepted.
        f.txtCpf.Text = "111.444.777-36"
        Sair(f.txtCpf)
        Assert.AreEqual("CPF INVÁLIDO", f.lblmsg.Text)
        f.txtCpf.Text = "111.444.777-35"
        Sair(f.txtCpf)
        Assert.AreEqual("CPF VÁLIDO", f.lblmsg.Text)
        Preencher(f, "Ana Souza")

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        ' The duplicate is refused with a single message, and no second row is written.
        CollectionAssert.AreEqual({"Cliente Já esta Cadastrado"}, msgs)
        Assert.AreEqual(1, Banco.Ler("SELECT IdNumero FROM TbCliente WHERE IdAdmin=@p0 AND cpf=@p1", 1, "111.444.777-35").Rows.Count)
    End Sub

    <Test>
    Public Sub InadimplenciaListaAchaPorCpfENomeEBloqueia()
        Banco.Limpar("TbCliente")
        Cliente("Ana Souza", "111.444.777-35")
        Dim id = Cliente("Bruno Lima", "529.982.247-25")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmInadimplentes)(Telas.MdiPrincipal.CadastroToolStripMenuItem3)
        ' Two customers added plus the two seed rows Limpar put back make four.
        Assert.AreEqual(4, f.txtRelacaoCliente.Rows.Count)
        f.txtCpf.Text = "111"
        ' Button3 filters by CPF prefix, which matches only the first customer.
        f.Button3.PerformClick()
        Assert.AreEqual(1, f.txtRelacaoCliente.Rows.Count)
        Assert.AreEqual("Ana Souza", f.txtRelacaoCliente.Rows(0).Cells(2).Value)
        f.txtNomeCliente.Text = "Bru"
        ' Button4 filters by name prefix.
        f.Button4.PerformClick()
        Assert.AreEqual(1, f.txtRelacaoCliente.Rows.Count)
        ' Selects the only row, the customer that Button1 blocks.
        Clicar(f.txtRelacaoCliente, 0)

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Este Cliente estará bloqueado para realização de contratos"}, msgs)
        ' The flag is read back through the IdNumero that Cliente returned.
        Assert.AreEqual(True, Banco.Ler("SELECT Inadimplente FROM TbCliente WHERE IdNumero=@p0", CInt(id)).Rows(0)(0))
        ' After blocking, the grid reloads without that customer, leaving the other three.
        CollectionAssert.AreEquivalent({"Ana Souza", "Ana Paula Ferreira", "Mercado Bom Preço Ltda"}, f.txtRelacaoCliente.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value))
    End Sub

    <Test>
    Public Sub RetirarInadimplenciaLiberaOCliente()
        Banco.Limpar("TbCliente")
        Dim id = Cliente("Bruno Lima", "529.982.247-25")
        ' The customer is flagged before signing in, so the release screen opens with it as its
        ' only row.
        Call New Configuracoes().AlteraParaListaNegra(id, "true", "1")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmLimpaInadimplentes)(Telas.MdiPrincipal.RetirarToolStripMenuItem)
        Assert.AreEqual(1, f.txtRelacaoCliente.Rows.Count)
        Clicar(f.txtRelacaoCliente, 0)

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Este Cliente estará liberado para realização de contratos"}, msgs)
        Assert.AreEqual(False, Banco.Ler("SELECT Inadimplente FROM TbCliente WHERE IdNumero=@p0", CInt(id)).Rows(0)(0))
        ' Once released, the customer leaves the list, which is then empty.
        Assert.AreEqual(0, f.txtRelacaoCliente.Rows.Count)
    End Sub

    <Test>
    Public Sub EnvelopeImprimeOsClientesMarcados()
        Banco.Limpar("TbCliente")
        Cliente("Carla Envelope", "111.444.777-35")
        Programa.Entrar()
        Telas.MdiPrincipal.EToolStripMenuItem.PerformClick()
        ' Lets the menu's handler finish showing the form before it is read from Telas.
        Application.DoEvents()
        Dim f = Telas.FrmEvelope
        ' One customer added plus the two seed rows.
        Assert.AreEqual(3, f.gvCliente.Rows.Count)
        f.Button6.PerformClick()
        ' The time taken before printing is handed to Impresso together with the text to look for
        ' in the output.
        Dim antes = DateTime.UtcNow

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        ' Printing raises no message box.
        CollectionAssert.IsEmpty(msgs)
        Dim texto = Programa.Impresso(antes, "Carla Envelope")
        StringAssert.Contains("Carla Envelope", texto)
        StringAssert.Contains("Rua das Flores 120", texto)
    End Sub

    <Test>
    Public Sub EnvelopeImprimeAsCopiasDaMalaDireta()
        Programa.Entrar()
        Telas.MdiPrincipal.EToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim f = Telas.FrmEvelope
        f.TXTCOPIAS.Text = "2"
        Dim antes = DateTime.UtcNow

        Dim msgs = Programa.Mensagens(Sub() f.Button2.PerformClick())

        CollectionAssert.IsEmpty(msgs)
        Dim texto = Programa.Impresso(antes, "Sistema Administrativo")
        StringAssert.Contains("Sistema Administrativo", texto)
        ' ChrW(12) is the form feed that separates printed pages, so two pages holding the text
        ' means two copies.
        Assert.AreEqual(2, texto.Split(ChrW(12)).Count(Function(p) p.Contains("Sistema Administrativo")))
    End Sub

    <Test>
    Public Sub ConsultaEmpresaAbreOClientePreenchidoPeloServico()
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmApoioCNPJ)(Telas.MdiPrincipal.ConsultaEmpresaToolStripMenuItem)
        ' The CNPJ is typed as bare digits, with no punctuation.
        f.txtCpf.Text = "12345678000195"

        f.btosalvar.PerformClick()
        ' Saving here opens FrmCliente, filled with the look-up's answer. DoEvents lets it show
        ' before its fields are read.
        Application.DoEvents()

        Dim c = Telas.FrmCliente
        Assert.IsTrue(c.Visible)
        Assert.AreEqual("Padaria Exemplo Ltda", c.txtnome.Text)
        Assert.AreEqual("Rua das Flores - 120", c.txtenderecojunto.Text)
        ' The look-up's partners are joined with " / " into the responsible field.
        Assert.AreEqual("Maria Exemplo da Silva / João Exemplo Souza", c.txtResponsavel.Text)
        Assert.AreEqual("(13) 3222-1000", c.txttelefonecomercial.Text)
        ' The customer form opens with its save button showing.
        Assert.IsTrue(c.Button1.Visible)
    End Sub

    <Test>
    Public Sub CadastroDeFornecedorComLogradouroECategoria()
        Banco.Limpar("TbFornecedor", "TbCategoriaFornecedor")
        ' The category is written before the form opens, so the form takes it as its category.
        Call New Configuracoes().CadastraFornecedor("Atacado", "1")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmFornecedor)(Telas.MdiPrincipal.CadastrarToolStripMenuItem3)
        f.txtnome.Text = "Moinho Exemplo"
        f.txtlogradouro.SelectedValue = "Avenida"
        f.txtendereco.Text = "Ana Costa"
        f.txtenderecocomplemento.Text = "Sala 2"
        f.txtendereconumero.Text = "455"
        f.txtbairro.Text = "Gonzaga"
        f.txtcidade.Text = "Santos"
        f.txtcep.Text = "11060-001"
        f.txtuf.Text = "SP"
        f.txttelefonecomercial.Text = "(13)3222-2000"
        f.txttelefonecelular.Text = "(13)99999-1111"
        f.txtcontato.Text = "Paulo"

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, msgs)
        Dim t = Banco.Ler("SELECT Nome, endereco, Categoria FROM TbFornecedor WHERE IdAdmin=@p0", 1)
        ' The stored address joins the street type, street, complement and number, in that order,
        ' with single spaces.
        CollectionAssert.AreEqual({"Moinho Exemplo", "Avenida Ana Costa Sala 2 455", "Atacado"}, t.Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub CadastroDeFuncionarioPeloMenu()
        Banco.Limpar("TbFuncionario", "TbSetorFuncionario")
        ' The department is written before the form opens, so its combo box shows it.
        Call New Configuracoes().ModuloCadastroSetorFuncionario("Vendas", "2000")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmFuncionario)(Telas.MdiPrincipal.CadastrarToolStripMenuItem9)
        Assert.AreEqual("Vendas", f.cboSetor.Text)
        f.txtcpf.Text = "11144477735"
        Sair(f.txtcpf)
        ' The CPF is typed as 11 bare digits; it is stored with dots and a dash.
        Assert.AreEqual("CPF VÁLIDO", f.lblmsg.Text)
        f.txtrg.Text = "12.345.678-9"
        f.txtnome.Text = "José Exemplo"
        ' The birth date is typed as digits only.
        f.txtdataNasc.Text = "10051990"
        f.txtendereco.Text = "Rua B"
        f.txtbairro.Text = "Centro"
        f.txtcidade.Text = "Santos"
        f.txtuf.Text = "SP"
        f.txttelefonecomercial.Text = "1332221000"
        f.txttelefonecelular.Text = "13999990000"
        f.txtsalario.Text = "2000"

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, msgs)
        Dim t = Banco.Ler("SELECT cpf, Nome, cidade, telefone2, setor FROM TbFuncionario")
        ' The mobile number typed as bare digits is stored as telefone2, with the area code in
        ' parentheses and a dash.
        CollectionAssert.AreEqual({"111.444.777-35", "José Exemplo", "Santos", "(13)99999-0000", "Vendas"}, t.Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub CadastroDeBancoDaListaFebraban()
        Banco.Limpar("TbBanco")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmCadastroBanco)(Telas.MdiPrincipal.CadastroToolStripMenuItem1)
        ' The account holder's name is filled in from the firm's own record.
        Assert.AreEqual("Empresa Demonstração", f.txtCliente.Text)
        f.txtbanco.SelectedValue = "Caixa Econômica Federal"
        ' Choosing a bank from the list fills in its number.
        Assert.AreEqual("104", f.txtNumeroBanco.Text)
        f.txtagencia.Text = "0001"
        f.txtContaCorrente.Text = "12345-6"
        f.ck1.Checked = True

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, msgs)
        Assert.AreEqual(1, f.gv.Rows.Count)
        Dim t = Banco.Ler("SELECT NumeroBanco, banco, Conta, Agencia, CNPJ, RazaoSocial FROM TbBanco WHERE IdAdmin=@p0", 1)
        ' The firm's CNPJ and company name are copied into the bank row.
        CollectionAssert.AreEqual({"104", "Caixa Econômica Federal", "12345-6", "0001", "00.000.000/0001-91", "Empresa Demonstração"}, t.Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub SaldoInicialDoBancoAtualizado()
        ' The screen only updates a row: the stand-in data's three rows, with no bank yet.
        Banco.Limpar("TbBanco", "TbOnlineSaldoInicial")
        ' The bank is written before the form opens, so cboBanco can be set to it by name.
        Call New Configuracoes().ModuloCadastroBanco("104", "Caixa Econômica Federal", "12345-6", "0001", "00.000.000/0001-91", "Empresa Demonstração", "True", "1")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmSaldoInicial)(Telas.MdiPrincipal.SaldoInicialToolStripMenuItem)
        Assert.AreEqual(3, f.Gv.Rows.Count)
        Clicar(f.Gv, 0)
        ' The id of the clicked row is kept so the updated row can be read back.
        Dim id = f.Gv.Rows(0).Cells(0).Value
        f.cboBanco.Text = "Caixa Econômica Federal"
        ' The amount has a thousands dot and a decimal comma, and it is stored as 1500.
        f.TextBox1.Text = "1.500,00"
        f.txtdataRec.Value = New Date(2026, 2, 1)

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Conta Baixa com sucesso!"}, msgs)
        Dim t = Banco.Ler("SELECT SaldoInicial, data, Banco FROM TbOnlineSaldoInicial WHERE idnumero=@p0", id)
        ' The value, the date and the bank are all written into the row that was clicked.
        CollectionAssert.AreEqual(New Object() {1500D, New Date(2026, 2, 1), "Caixa Econômica Federal"}, t.Rows(0).ItemArray)
        ' The bank's ledger starts from it.
        Assert.AreEqual("1500,00", Programa.Abrir(Of FrmBalancete)(Telas.MdiPrincipal.BalanceteToolStripMenuItem).txtsaldoInicial.Text)
    End Sub

    <Test>
    Public Sub SubPlanoDeContasCadastradoNaContaEscolhida()
        Banco.Limpar("TbPlanodeContas", "TbSubPlanodeContas")
        Call New Configuracoes().CadastroPlanodeConta("Despesas Fixas", "1")
        ' The account's id is read so the expected sub-account code can be built from it.
        Dim idPlano = Banco.Ler("SELECT IdNumero FROM TbPlanodeContas WHERE IdAdmin=@p0", 1).Rows(0)(0).ToString()
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmSubPlanodeContas)(Telas.MdiPrincipal.CadastrarToolStripMenuItem5)
        ' With a single account in the table, the combo box starts on it and its grid of
        ' sub-accounts is empty.
        Assert.AreEqual("Despesas Fixas", f.cboPlano.Text)
        Assert.AreEqual(0, f.gv.Rows.Count)
        f.txtsubPlano.Text = "Aluguel"

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastro Realizado com Sucesso!"}, msgs)
        Assert.AreEqual(1, f.gv.Rows.Count)
        ' The code is the account's id, a dot, then a sequence number; the first sub-account of
        ' account 7 would get "7.1".
        CollectionAssert.AreEqual({idPlano & ".1", "Aluguel"}, {f.gv.Rows(0).Cells(0).Value, f.gv.Rows(0).Cells(1).Value})
        Dim t = Banco.Ler("SELECT SubPlano, IdPlano, CodigoSubPlano, PlanodeContas FROM TbSubPlanodeContas WHERE IdAdmin=@p0", 1)
        CollectionAssert.AreEqual(New Object() {"Aluguel", CInt(idPlano), idPlano & ".1", "Despesas Fixas"}, t.Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub TipoDePagamentoCadastrado()
        Banco.Limpar("TbPagamento")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmPagamento)(Telas.MdiPrincipal.TipoDePagamentosToolStripMenuItem)
        f.txttipopagamento.Text = "Cartão"

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, msgs)
        Dim t = Banco.Ler("SELECT nome, carencia FROM TbPagamento WHERE IdAdmin=@p0 ORDER BY IdNumero", 1)
        ' Rows are ordered by IdNumero. The seed row comes first, so the new type is the second
        ' row, stored with a carencia of 0.
        CollectionAssert.AreEqual({"Cartão", "0"}, t.Rows(1).ItemArray.Select(Function(v) v.ToString()))
    End Sub

    <Test>
    Public Sub CategoriaDeContatosCadastradaEExcluida()
        Banco.Limpar("TbCategoriaContatos")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of FrmCadastroCategoriaContatos)(Telas.MdiPrincipal.GenreciarToolStripMenuItem)
        f.txttipopagamento.Text = "Fornecedores"

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, msgs)
        Assert.AreEqual("Fornecedores", f.gv.Rows(0).Cells(1).Value)
        Assert.AreEqual("1", f.lbltotal.Text)
        ' Selects the row just saved, the one Button3 deletes.
        Clicar(f.gv, 0)
        msgs = Programa.Mensagens(Sub() f.Button3.PerformClick())
        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs)
        Assert.AreEqual(0, f.gv.Rows.Count)
        ' The table is empty too, so the seed rows hold no category.
        Assert.AreEqual(0, Banco.Ler("SELECT IdNumero FROM TbCategoriaContatos").Rows.Count)
    End Sub

    ' The tray menu's Sair ends the process (VB End), so it is not clicked here: the test checks
    ' that it runs the same handler as the Sair menu.
    <Test>
    Public Sub SairDaBandejaEncerraComoOMenuSair()
        Programa.Entrar()
        Dim m = Telas.MdiPrincipal
        ' The tray menu must hold the exact item being checked.
        Assert.IsTrue(m.NotifyIcon1.ContextMenu.MenuItems.Contains(m.sai_app))
        ' MenuItem's non-public static key for its Click handlers. If the field is absent, chave
        ' is Nothing and GetValue throws.
        Dim chave = GetType(MenuItem).GetField("ClickEvent", BindingFlags.NonPublic Or BindingFlags.Static)
        ' Component's non-public Events list holds the handlers attached to the item, keyed by
        ' that static key.
        Dim eventos = CType(GetType(System.ComponentModel.Component).GetProperty("Events", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m.sai_app), System.ComponentModel.EventHandlerList)
        Dim d = eventos(chave.GetValue(Nothing))
        Assert.IsNotNull(d)
        ' Exactly one handler must be attached, and it must be the Sair menu's own method.
        Assert.AreEqual("SairToolStripMenuItem1_Click", d.GetInvocationList().Single().Method.Name)
    End Sub
End Class
