' The agenda: its categories, an entry registered, and the entries of a day looked up and
' deleted, each opened from its menu in the main window.
<TestFixture>
Public Class AgendaTests
    ''' <summary>
    ''' Runs after every test here, so each test's Entrar starts from a fresh main window and not
    ''' from forms a previous test left open.
    ''' </summary>
    <TearDown>
    Public Sub Fechar()
        Programa.Fechar()
    End Sub

    <Test>
    Public Sub UmaCategoriaDaAgendaECadastradaEExcluida()
        ' Limpar empties the table and puts back its seed rows, so the grid's first row and the
        ' zero counts below depend only on what this test adds.
        Banco.Limpar("TbCategoriaAgenda")
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmCadastraCategoriaAgenda)(Telas.MdiPrincipal.GerenciarToolStripMenuItem)
        f.txtcategoria.Text = "Reunião"
        ' CollectionAssert.AreEqual compares order and count, so the save must raise exactly this
        ' one message.
        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, Programa.Mensagens(Sub() f.Button1.PerformClick()))
        Assert.AreEqual("Reunião", f.gv.Rows(0).Cells(1).Value)

        Dim msgs = Programa.Mensagens(Sub() f.Button3.PerformClick())

        ' The delete first asks for confirmation and then reports success; both messages must
        ' appear, in this order.
        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs)
        Assert.AreEqual(0, f.gv.Rows.Count)
        ' Checks the table as well as the grid, so a delete that only clears the grid fails here.
        Assert.AreEqual(0, Banco.Ler("SELECT * FROM TbCategoriaAgenda WHERE IdAdmin=@p0", 1).Rows.Count)
    End Sub

    <Test>
    Public Sub UmCompromissoECadastradoNaAgenda()
        Banco.Limpar("TbAgenda", "TbCategoriaAgenda")
        Programa.Entrar()
        ' The category is written before the form opens, so the combo box loads it and shows it as
        ' its text.
        Call New ObnoLio.Configuracoes().cadastrarCategoriaAgenda("Reunião", "1")
        Dim f = Programa.Abrir(Of ObnoLio.FrmAgenda)(Telas.MdiPrincipal.CadastraToolStripMenuItem)
        Assert.AreEqual("Reunião", f.cbocategoria.Text)
        ' The picker gets a time of day, yet the expected row holds midnight: only the date part
        ' is stored, and the hour comes from txthora.
        f.txtdata.Value = New Date(2024, 3, 15, 10, 30, 0)
        f.txthora.Text = "14:00"
        f.txthistorico.Text = "Visita ao cliente"

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cadastrado Realizado com sucesso"}, msgs)
        Dim t = Banco.Ler("SELECT data, tarefa, hora, historico FROM TbAgenda WHERE IdAdmin=@p0", 1)
        ' ItemArray follows the SELECT's column order: date, category (stored as tarefa), hour,
        ' description.
        CollectionAssert.AreEqual({New Date(2024, 3, 15), "Reunião", "14:00", "Visita ao cliente"}, t.Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub OsCompromissosDoDiaSaoConsultadosEExcluidos()
        Banco.Limpar("TbAgenda")
        Programa.Entrar()
        Dim cfg As New ObnoLio.Configuracoes
        cfg.cadastrarAgenda(New Date(2024, 3, 15), "Reunião", "09:00", "Visita ao cliente", "1")
        cfg.cadastrarAgenda(New Date(2024, 3, 15), "Reunião", "14:00", "Ligar ao fornecedor", "1")
        ' Two entries share one day and a third falls on the next, so the day's query must return
        ' two rows, not three.
        cfg.cadastrarAgenda(New Date(2024, 3, 16), "Reunião", "10:00", "Outro dia", "1")
        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaAgenda)(Telas.MdiPrincipal.ConsultaToolStripMenuItem1)
        f.txtdata.Value = New Date(2024, 3, 15)
        f.Button1.PerformClick()
        Assert.AreEqual(2, f.gv.Rows.Count)
        ' Moving the current cell loads that row's description into txtdescricao, and Button3
        ' deletes that same row.
        f.gv.CurrentCell = f.gv.Rows(1).Cells(0)
        Assert.AreEqual("Ligar ao fornecedor", f.txtdescricao.Text)

        Dim msgs = Programa.Mensagens(Sub() f.Button3.PerformClick())

        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs)
        Assert.AreEqual(1, f.gv.Rows.Count)
        Dim t = Banco.Ler("SELECT hora FROM TbAgenda WHERE IdAdmin=@p0 ORDER BY hora", 1)
        ' ORDER BY hora fixes the order: the first day's other entry and the next day's entry are
        ' all that remain.
        CollectionAssert.AreEqual({"09:00", "10:00"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r(0)))
    End Sub
End Class
