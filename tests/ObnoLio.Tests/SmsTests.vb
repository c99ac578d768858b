' SMS through the GSM modem.

<TestFixture>
Public Class SmsTests
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    <Test>
    Public Sub OTextoProntoVaiAoTelefoneDoClienteEFicaRegistrado()
        ' The stand-in data's ready-made texts, the first of them ("Boleto") chosen.
        Banco.Limpar("TbMensagemGravadas", "TbCliente", "TbMensagemPronta")
        ' Only this customer is registered, so the grid below has a single row with this name; its
        ' mobile number gives the DDD and number checked after the click.
        Call New ObnoLio.Configuracoes().CadastroCliente("111.111.111-11", "1", "Padaria Exemplo", "01/01/1980", "Rua A", "Centro", "Santos", "SP", "(13)3222-1000", "(13)99123-4567", "padaria@cliente.example", "11010-000", "Maria", "2", "222.222.222-22", "", "admin", "Carlos", "False", "1", "Sim", "Cliente")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmSMS)(Telas.MdiPrincipal.SMSToolStripMenuItem)
        Assert.AreEqual("Seu boleto vence amanha. Se ja pagou, desconsidere.", f.TextBoxMensagem.Text)
        Dim linha = f.gv2.Rows.Cast(Of DataGridViewRow).Single(Function(l) Equals(l.Cells(3).Value, "Padaria Exemplo")).Index
        Programa.Clicar(f.gv2, linha, 3)
        ' Clicking the customer's row splits the mobile into DDD and number, without punctuation.
        Assert.AreEqual("13", f.txtddd.Text)
        Assert.AreEqual("991234567", f.txtnumero.Text)

        f.Button1.PerformClick()

        ' Only the last SMS the host received is compared, so messages sent earlier in the run
        ' don't matter. It is 55 followed by DDD and number, a tab, then the text.
        CollectionAssert.AreEqual({"5513991234567" & vbTab & "Seu boleto vence amanha. Se ja pagou, desconsidere."}, Hosts.Sms().Skip(Hosts.Sms().Length - 1))
        Dim r = Banco.Ler("SELECT Nome, Telefone FROM TbMensagemGravadas").Rows(0)
        ' The sent message is recorded under the ready-made text's name, with the full number.
        CollectionAssert.AreEqual({"Boleto", "5513991234567"}, r.ItemArray)
        ' The number field is cleared after sending.
        Assert.AreEqual("", f.txtnumero.Text)
    End Sub
End Class
