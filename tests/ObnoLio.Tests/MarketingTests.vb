' Marketing calls and the look-up they open.
<TestFixture>
Public Class MarketingTests
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    <Test>
    Public Sub UmaLigacaoAoClienteFicaRegistradaComORetorno()
        Banco.Limpar("TbMkt", "TbCliente")
        ' The customer, with both phone numbers, is registered straight through Configuracoes
        ' before the program starts.
        Call New ObnoLio.Configuracoes().CadastroCliente("111.111.111-11", "1", "Padaria Exemplo", "01/01/1980", "Rua A", "Centro", "Santos", "SP", "(13)3222-1000", "(13)9123-4567", "padaria@cliente.example", "11010-000", "Maria", "2", "222.222.222-22", "", "admin", "Carlos", "False", "1", "Sim", "Cliente")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmCadastraMKT)(Telas.MdiPrincipal.CadastrarToolStripMenuItem7)
        f.cboCliente.Text = "Padaria Exemplo"
        ' Choosing the customer fills the first phone from its record.
        Assert.AreEqual("(13)3222-1000", f.txttelefone1.Text)
        f.txtResponsavel.Text = "Maria"
        f.txtobs.Text = "Quer orçamento"
        f.chRetorno.Checked = True
        f.data1.Value = New Date(2030, 5, 20)

        Dim msgs = Programa.Mensagens(Sub() f.btosalvar.PerformClick())

        CollectionAssert.AreEqual({"Cadastro realizado com Sucesso!"}, msgs)
        Dim m = Banco.Ler("SELECT Atendente, DataAtendimento, CktipoCliente, Cliente, Responsavel, Obs, CkRetorno, DataRetorno, Telefone1, telefone2 FROM TbMkt").Rows(0)
        ' DataAtendimento is today, the return date is kept as the text "20/05/2030" with
        ' CkRetorno "true", and telephone2 comes from the customer record though it was never
        ' typed.
        CollectionAssert.AreEqual({"admin", Today, "Cliente", "Padaria Exemplo", "Maria", "Quer orçamento", "true", "20/05/2030", "(13)3222-1000", "(13)9123-4567"}, m.ItemArray)
        ' The call belongs to the firm, so its search by client finds it.
        Dim c = Programa.Abrir(Of ObnoLio.FrmConsultaMKTporRetorno)(Telas.MdiPrincipal.ConsultarComRetornoToolStripMenuItem)
        ' Part of the name is enough for the search to find the call.
        c.txtCliente.Text = "Pada"
        c.Button3.PerformClick()
        Assert.AreEqual("1", c.lbltotal.Text)
        ' Its CNPJ button opens the online look-up that registers a customer.
        f.Button1.PerformClick()
        Assert.IsTrue(Telas.FrmApoioCNPJ.Visible)
    End Sub

    <Test>
    Public Sub UmaLigacaoAoLeadFicaRegistradaComoLead()
        Banco.Limpar("TbMkt", "TbCliente")
        ' This lead has only a name, phones and a contact, and its type is "Leads" instead of
        ' "Cliente".
        Call New ObnoLio.Configuracoes().CadastroCliente("", "", "Oficina Nova", "", "", "", "", "", "(13)3000-2000", "(13)9000-2000", "", "", "Pedro", "", "", "", "admin", "", "False", "1", "Sim", "Leads")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmCadastraMKT)(Telas.MdiPrincipal.CadastrarToolStripMenuItem7)
        ' rd3 switches the list to leads, and the only one, Oficina Nova, comes up in the combo.
        f.rd3.PerformClick()
        Assert.AreEqual("Oficina Nova", f.cboCliente.Text)

        Dim msgs = Programa.Mensagens(Sub() f.btosalvar.PerformClick())

        CollectionAssert.AreEqual({"Cadastro realizado com Sucesso!"}, msgs)
        Dim m = Banco.Ler("SELECT CktipoCliente, Cliente, CkRetorno, Telefone1 FROM TbMkt").Rows(0)
        ' No return was checked, so CkRetorno is stored as "False"; the phone comes from the
        ' lead's record.
        CollectionAssert.AreEqual({"Leads", "Oficina Nova", "False", "(13)3000-2000"}, m.ItemArray)
    End Sub
End Class
