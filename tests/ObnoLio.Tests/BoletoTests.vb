' Boletos in bulk (Fatura em Massa) and the boleto printed, e-mailed and sent by SMS.
Imports System.Reflection

<TestFixture>
Public Class BoletoTests
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    ' Signs in, registers through Banco > Bancos > Cadastro the firm's bank 341 that issues
    ' boletos, and through Configuracoes the ledger account Receitas > Serviços (101) and the
    ' customers (name, mobile phone) beside the stand-in data's.
    Private Shared Sub Preparar(ParamArray clientes()() As String)
        Banco.Limpar("TbReceber", "TbPlanodeContas", "TbSubPlanodeContas", "TbBanco", "TbCliente", "TbBoletoFundoPromocao", "TbMensagemGravadas")
        Programa.Entrar()
        Dim b = Programa.Abrir(Of FrmCadastroBanco)(Telas.MdiPrincipal.CadastroToolStripMenuItem1)
        b.txtbanco.SelectedValue = "Itaú Unibanco S.A."
        b.txtagencia.Text = "0001"
        b.txtContaCorrente.Text = "12345"
        b.ck1.Checked = True
        Programa.Mensagens(Sub() b.Button1.PerformClick())
        Dim cr As New Configuracoes
        cr.CadastroPlanodeConta("Receitas", "1")
        cr.CarregaIDPlanoContas("Receitas", "1")
        cr.CadastroSubPlanodeConta("Serviços", cr.gIdPlanoContas, "101", "Receitas", "1")
        For Each c In clientes
            cr.CadastroCliente("11144477735", "", c(0), "01/01/1980", "Rua A, 1", "Centro", "São Paulo", "SP", "1133334444", c(1), "cliente@empresa.example", "01000000", "", "", "", "", "admin", "admin", "False", "1", "Sim", "PJ")
        Next
    End Sub

    <Test>
    Public Sub GeraBoletosEmMassaSoParaOsClientesMarcados()
        ' The stand-in data's two customers, with their monthly fee and due day.
        Preparar()
        Telas.MdiPrincipal.FaturaEmMassaToolStripMenuItem.PerformClick()
        Dim f = Telas.FrmCalculoFundoPromocao
        ' The "Massa" box, as a click on it (it enables the bulk panel).
        Programa.Clicar(f.CheckBox2)
        ' Last month's number falls due next year, as January chosen in December does.
        f.cbomes.Text = Format(Now.AddMonths(-1), "MM")
        ' Ticks everyone ("+"), then unticks Ana Paula Ferreira.
        f.Button6.PerformClick()
        f.gvCliente.Rows.Cast(Of DataGridViewRow).Single(Function(r) Equals(r.Cells(4).Value, "Ana Paula Ferreira")).Cells(0).Value = False
        ' The bulk fee is asked for before any boleto is written.
        f.txttarifa2.Text = ""
        CollectionAssert.AreEqual({"Preencha o Valor da tarifa de Cobrança"}, Programa.Mensagens(Sub() f.Button5.PerformClick()))
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbBoletoFundoPromocao").Rows.Count)
        f.txttarifa2.Text = "3,50"
        f.Button5.PerformClick()

        Dim vence = New Date(Now.AddMonths(11).Year, Now.AddMonths(11).Month, 10)
        Dim boleto = Banco.Ler("SELECT Sacado, Valor, Status, Data FROM TbBoletoFundoPromocao WHERE IdAdmin=@p0", 1)
        Assert.AreEqual(1, boleto.Rows.Count)
        Assert.AreEqual(New Object() {"Mercado Bom Preço Ltda", "123,50", "Pendente", vence}, boleto.Rows(0).ItemArray)
        Dim receber = Banco.Ler("SELECT Data, Descricao, Valor, StatusConta FROM TbReceber WHERE IdAdmin=@p0", 1)
        Assert.AreEqual(1, receber.Rows.Count)
        Assert.AreEqual(New Object() {vence, "Cobr. Banc.- Mercado Bom Preço Ltda", 123.5D, "Aberto"}, receber.Rows(0).ItemArray)
        Assert.AreEqual(1, f.gv.Rows.Count)
        ' Another run this month gives the customer's new boleto its own nosso numero.
        Threading.Thread.Sleep(1000)
        f.Button5.PerformClick()
        Assert.AreEqual(2, Banco.Ler("SELECT DISTINCT NossoNumero FROM TbBoletoFundoPromocao").Rows.Count)
    End Sub

    <Test>
    Public Sub BoletoImpressoVaiPorEmailESms()
        Preparar({"Cliente Um", "(13)9123-4567"})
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
        StringAssert.StartsWith("http://www.empresa.example/boletos/Bancos/bc.aspx?vncdia=15&vncMes=06&ano=2027&CNPJ=00.000.000%2F0001-91&RazaoSocial=Empresa%20Demonstra%C3%A7%C3%A3o&Agencia=0001&DigAg=&Conta=12345&DigCC=&sSacadoCpf=11144477735&sSacado=Cliente%20Um&", Url(b))
        StringAssert.EndsWith("&sValorBoleto=203%2C50&StrCarteira=&sdescricao=Boleto%20Cobran%C3%A7a%20Servi%C3%A7os", Url(b))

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
