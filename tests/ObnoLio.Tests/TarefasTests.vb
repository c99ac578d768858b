' Tasks: open one and e-mail it, list, update and delete the pending and the solved ones.
<TestFixture>
Public Class TarefasTests
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    ' A customer whose contact name is the one the task screens list.
    Private Sub Cliente()
        ' Both tables are emptied first, so each test sees only its own customer and tasks.
        Banco.Limpar("TbChatTarefa", "TbCliente")
        Call New ObnoLio.Configuracoes().CadastroCliente("111.111.111-11", "1", "Padaria Exemplo", "01/01/1980", "Rua A", "Centro", "Santos", "SP", "(13)3222-1000", "(13)9123-4567", "padaria@cliente.example", "11010-000", "Maria", "2", "222.222.222-22", "", "admin", "Carlos", "False", "1", "Sim", "Cliente")
    End Sub

    Private Sub Tarefa(status As String, responsavel As String)
        ' Every task is dated Today and tied to the registered customer's contact name, which the
        ' screens filter on. Only status and responsible vary.
        Call New ObnoLio.Configuracoes().CadastraTarefa(Today, "Maria", "Impressora", "Não imprime", status, responsavel, "1", "Hardware", "Atendimento", "João")
    End Sub

    <Test>
    Public Sub UmaTarefaCadastradaVaiPorEmailAoResponsavel()
        Cliente()
        ' The e-mail count is taken before the test, so the assert below requires exactly one new
        ' mail.
        Dim antes = Hosts.Emails().Count
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmCadastraTarefa)(Telas.MdiPrincipal.CadastraTarefasToolStripMenuItem)
        f.cboCliente.Text = "Maria"
        f.txtAssunto.Text = "Impressora"
        f.cboResp.Text = "Renata"
        f.txtSolicitante.Text = "João"
        ' Index 1 of the category list is stored as "Financeiro".
        f.cboCategoria.SelectedIndex = 1
        f.CheckBox1.Checked = True

        Dim msgs = Programa.Mensagens(Sub() f.Button4.PerformClick())

        ' Saving shows a single message, with no confirmation prompt.
        CollectionAssert.AreEqual({"Cadastro Realizado Com Sucesso !"}, msgs)
        Dim t = Banco.Ler("SELECT Cliente, assunto, status, responsavel, solicitante, Categoria FROM TbChatTarefa").Rows(0)
        ' A new task is stored as "Pendente" whatever else is chosen.
        CollectionAssert.AreEqual({"Maria", "Impressora", "Pendente", "Renata", "João", "Financeiro"}, t.ItemArray)
        Dim emails = Hosts.Emails()
        Assert.AreEqual(antes + 1, emails.Count)
        StringAssert.Contains("To: renata@empresa.example", emails.Last())
        StringAssert.Contains("Subject: Tarefas e Projetos", emails.Last())
    End Sub

    <Test>
    Public Sub UmaTarefaPendenteFiltradaEExcluida()
        Cliente()
        Tarefa("Pendente", "Carlos")
        Tarefa("Pendente", "Paula")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.frmConsultaTarefasPendentes)(Telas.MdiPrincipal.ConsultaTarefasPendentesToolStripMenuItem1)
        ' The count label starts on both pending tasks, before any filter.
        Assert.AreEqual("2", f.lblquant.Text)
        f.cboCliente.Text = "Maria"
        f.cboResp.Text = "Carlos"

        f.Button1.PerformClick()
        ' Filtering by customer and responsible leaves one task.
        Assert.AreEqual("1", f.lblquant.Text)
        Dim msgs = Programa.Mensagens(Sub() f.Button2.PerformClick())

        ' The delete asks for confirmation, then removes only the listed task.
        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs)
        CollectionAssert.AreEqual({"Paula"}, Banco.Ler("SELECT responsavel FROM TbChatTarefa").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' The label isn't refreshed by the delete and keeps its count until the next search.
        Assert.AreEqual("1", f.lblquant.Text)
        ' With nothing listed, a confirmed delete deletes nothing and the screen stays open.
        f.Button1.PerformClick()
        Assert.AreEqual("0", f.lblquant.Text)
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button2.PerformClick()))
        ' The other task is untouched.
        Assert.AreEqual(1, Banco.Ler("SELECT * FROM TbChatTarefa").Rows.Count)
    End Sub

    <Test>
    Public Sub AtualizarAnotaMudaOStatusEAvisaPorEmail()
        Cliente()
        Tarefa("Pendente", "Carlos")
        Dim antes = Hosts.Emails().Count
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.frmConsultaTarefasPendentes)(Telas.MdiPrincipal.ConsultaTarefasPendentesToolStripMenuItem1)
        f.cboCliente.Text = "Maria"
        f.cboResp.Text = "Carlos"
        f.Button1.PerformClick()
        ' Button4 opens the history form, which is then taken from Telas.
        f.Button4.PerformClick()
        Dim h = Telas.FrmAdicionaHistoricoTarefa
        h.txtDescricao.Text = "Troquei o cabo"
        ' The new status is set on the list form, not the history form. The history form's save
        ' reads it from there.
        f.cboStatus.Text = "Solucionado"

        Dim msgs = Programa.Mensagens(Sub() h.Button4.PerformClick())

        CollectionAssert.AreEqual({"Status Atualizado Com Sucesso !"}, msgs)
        Dim t = Banco.Ler("SELECT status, descricao FROM TbChatTarefa").Rows(0)
        Assert.AreEqual("Solucionado", t(0))
        ' The note is added to the stored description, without the line-break markup; the e-mail
        ' also carries the note.
        StringAssert.Contains("Troquei o cabo", t(1))
        StringAssert.DoesNotContain("<br>", t(1))
        Dim emails = Hosts.Emails()
        ' Exactly one e-mail is sent for the update, with the task's subject as its Subject.
        Assert.AreEqual(antes + 1, emails.Count)
        StringAssert.Contains("To: contato@peldavio.com.br", emails.Last())
        StringAssert.Contains("Subject: Impressora", emails.Last())
        StringAssert.Contains("Troquei o cabo", emails.Last())
    End Sub

    <Test>
    Public Sub UmaTarefaSolucionadaFiltradaEExcluida()
        Cliente()
        Tarefa("Solucionado", "Rafael")
        Tarefa("Solucionado", "Juliana")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmTarefasSolucionadas)(Telas.MdiPrincipal.ConsultaTarefasSolucionadasToolStripMenuItem)
        ' Both solved tasks are counted before filtering.
        Assert.AreEqual("2", f.lblquant.Text)
        f.cboCliente.Text = "Maria"
        f.cboResp.Text = "Rafael"

        f.Button1.PerformClick()
        Assert.AreEqual("1", f.lblquant.Text)
        Dim msgs = Programa.Mensagens(Sub() f.Button2.PerformClick())

        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs)
        ' Only the task that was filtered and listed is deleted; the other one stays.
        CollectionAssert.AreEqual({"Juliana"}, Banco.Ler("SELECT responsavel FROM TbChatTarefa").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' With nothing listed, a confirmed delete deletes nothing and the screen stays open.
        f.Button1.PerformClick()
        Assert.AreEqual("0", f.lblquant.Text)
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button2.PerformClick()))
        Assert.AreEqual(1, Banco.Ler("SELECT * FROM TbChatTarefa").Rows.Count)
    End Sub
End Class
