' Boletos in bulk (#40, "Massa") and the boleto printed, e-mailed and sent by SMS (#41).
Imports System.Reflection

<TestFixture>
Public Class BoletoTests
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    ' Signs in and registers, through Configuracoes, the ledger account Receitas > Serviços (101),
    ' a bank 341 that issues boletos and the customers (name, mobile phone).
    Private Shared Sub Preparar(ParamArray clientes()() As String)
        Banco.Limpar("TbReceber", "TbPlanodeContas", "TbSubPlanodeContas", "TbBanco", "TbCliente", "TbBoletoFundoPromocao", "TbMensagemGravadas")
        Programa.Entrar()
        Dim cr As New Configuracoes
        cr.CadastroPlanodeConta("Receitas", "1")
        cr.CarregaIDPlanoContas("Receitas", "1")
        cr.CadastroSubPlanodeConta("Serviços", cr.gIdPlanoContas, "101", "Receitas", "1")
        cr.ModuloCadastroBanco("341", "Banco Teste", "12345", "0001", "12.345.678/0001-90", "Empresa Demonstração", "True", "1")
        For Each c In clientes
            cr.CadastroCliente("11144477735", "", c(0), "01/01/1980", "Rua A, 1", "Centro", "São Paulo", "SP", "1133334444", c(1), "cliente@empresa.example", "01000000", "", "", "", "", "admin", "admin", "False", "1", "Sim", "PJ")
        Next
    End Sub

    <Test>
    Public Sub GeraBoletosEmMassaSoParaOsClientesMarcados()
        Preparar({"Cliente Dois", ""}, {"Cliente Um", ""})
        ' No screen or Configuracoes function writes a customer's monthly fee and due day.
        Banco.Executar("UPDATE TbCliente SET Valor=@p0, Vencimento=@p1 WHERE Nome=@p2", 120D, 10, "Cliente Um")
        Banco.Executar("UPDATE TbCliente SET Valor=@p0, Vencimento=@p1 WHERE Nome=@p2", 90D, 20, "Cliente Dois")
        Telas.MdiPrincipal.GerarBoletoToolStripMenuItem1.PerformClick()
        Dim f = Telas.FrmCalculoFundoPromocao
        ' The "Massa" box, as a click on it (it enables the bulk panel).
        Programa.Clicar(f.CheckBox2)
        f.cbomes.Text = "07"
        ' Ticks everyone ("+"), then unticks Cliente Dois.
        f.Button6.PerformClick()
        f.gvCliente.Rows.Cast(Of DataGridViewRow).Single(Function(r) Equals(r.Cells(4).Value, "Cliente Dois")).Cells(0).Value = False
        f.Button5.PerformClick()

        Dim vence = New Date(Now.Year, 7, 10)
        Dim boleto = Banco.Ler("SELECT Sacado, Valor, Status, Data FROM TbBoletoFundoPromocao WHERE IdAdmin=@p0", 1)
        Assert.AreEqual(1, boleto.Rows.Count)
        Assert.AreEqual(New Object() {"Cliente Um", "123,50", "Pendente", vence}, boleto.Rows(0).ItemArray)
        Dim receber = Banco.Ler("SELECT Data, Descricao, Valor, StatusConta FROM TbReceber WHERE IdAdmin=@p0", 1)
        Assert.AreEqual(1, receber.Rows.Count)
        Assert.AreEqual(New Object() {vence, "Cobr. Banc.- Cliente Um", 123.5D, "Aberto"}, receber.Rows(0).ItemArray)
        Assert.AreEqual(1, f.gv.Rows.Count)
    End Sub

    <Test>
    Public Sub BoletoImpressoVaiPorEmailESms()
        Preparar({"Cliente Um", "(13)9123-4567"})
        ' No screen or Configuracoes function writes a bank's check digits and wallet.
        Banco.Executar("UPDATE TbBanco SET DigAg=@p0, DigCC=@p1, Carteira=@p2", "0", "5", "109")
        Telas.MdiPrincipal.GerarBoletoToolStripMenuItem1.PerformClick()
        Dim f = Telas.FrmCalculoFundoPromocao
        f.cboCliente.Text = "Cliente Um"
        f.txtdata.Value = #6/15/2027#
        f.txtvalor.Text = "203,50"
        f.Button1.PerformClick()
        Dim id = Banco.Ler("SELECT IdNumero FROM TbBoletoFundoPromocao").Rows(0)(0).ToString()
        f.gv.CurrentCell = f.gv.Rows(0).Cells(1)
        f.txtbanco.SelectedIndex = -1
        f.txtbanco.SelectedIndex = 0
        f.Button2.PerformClick()
        Application.DoEvents()

        Dim b = Telas.FrmGeraBoleto3
        StringAssert.StartsWith("http://www.empresa.example/boletos/Bancos/bc.aspx?vncdia=15&vncMes=06&ano=2027&CNPJ=12.345.678%2F0001-90&RazaoSocial=Empresa%20Demonstra%C3%A7%C3%A3o&Agencia=0001&DigAg=&Conta=12345&DigCC=5&sSacadoCpf=11144477735&sSacado=Cliente%20Um&", Url(b))
        StringAssert.EndsWith("&sValorBoleto=203%2C50&StrCarteira=109&sdescricao=Boleto%20Cobran%C3%A7a%20Servi%C3%A7os", Url(b))

        Dim emails = Hosts.Emails().Count
        b.CKBOX.Checked = True
        CollectionAssert.AreEqual({"E-mail Enviado com Sucesso", "Enviado com Sucesso !"}, Programa.Mensagens(Sub() b.Button2.PerformClick()))

        Dim mail = Hosts.Emails().Skip(emails).Single()
        StringAssert.Contains("To: cliente@empresa.example", mail)
        StringAssert.Contains("Cc: financeiro@empresa.example", mail)
        Dim corpo = String.Join("", mail.Split({vbCrLf, vbLf}, StringSplitOptions.None).Select(Function(l) l.TrimEnd("="c)))
        StringAssert.Contains("default.aspx?IdBoleto=" & id & "&IdAdmin=1&Banco=itau&dia=15&mes=06&ano=2027", corpo.Replace("=3D", "="))
        StringAssert.StartsWith("551391234567" & vbTab & "Enviado o boleto do Sistema Peldavio para seu E-mail, no valor de 203,50 para o vencimento no dia 15/06/2027", Hosts.Sms().Last())
        Assert.AreEqual("Impresso", Banco.Ler("SELECT Status FROM TbBoletoFundoPromocao").Rows(0)(0))
        Assert.IsTrue(b.IsDisposed)
    End Sub

    ' The boleto page the form sends its browser to: Mono's WebBrowser has no engine here and keeps
    ' no Url, so it is read where the form keeps it.
    Private Shared Function Url(b As FrmGeraBoleto3) As String
        Return CStr(GetType(FrmGeraBoleto3).GetField("url", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(b))
    End Function
End Class
