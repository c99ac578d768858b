' Marketing call lists, the background colour, the calendar and the backup.
Imports System.IO

<TestFixture>
Public Class FerramentasMktTests
    <TearDown>
    Public Sub Fechar()
        ' Each test signs in afresh, so every window it left is disposed first.
        Programa.Fechar()
    End Sub

    ' Logs a marketing call through Mkt > Cadastrar, with a return date when one is given.
    Private Sub Registrar(cliente As String, Optional retorno As Date? = Nothing)
        ' Each call opens its own cadastro form and saves once, so it logs one call.
        Dim f = Programa.Abrir(Of ObnoLio.FrmCadastraMKT)(Telas.MdiPrincipal.CadastrarToolStripMenuItem7)
        f.cboCliente.Text = cliente
        If retorno.HasValue Then
            f.chRetorno.Checked = True
            f.data1.Value = retorno.Value
        End If
        ' The save's messages are answered but not checked; the tests check the listings instead.
        Programa.Mensagens(Sub() f.btosalvar.PerformClick())
    End Sub

    <Test>
    Public Sub ChamadasSemRetornoListamTodasPorDataEExcluem()
        Banco.Limpar("TbMkt")
        Programa.Entrar()
        Registrar("Ana Souza")
        Registrar("Bruno Lima", Today.AddDays(3))

        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaMKTsemRetorno)(Telas.MdiPrincipal.ConsultaSemRetornosToolStripMenuItem1)
        ' The list opens with one row, Ana's call, since Bruno's has a return date.
        Assert.AreEqual(1, f.gv.Rows.Count)
        f.data1.Value = Today.AddDays(1)
        f.Button1.PerformClick()
        ' The calls were logged today, so tomorrow's date lists none and the total reads "0".
        Assert.AreEqual("0", f.lbltotal.Text)
        f.data1.Value = Today
        f.Button1.PerformClick()
        Assert.AreEqual("Ana Souza", f.gv.Rows(0).Cells("Cliente").Value)

        Dim msgs = Programa.Mensagens(Sub() f.Button4.PerformClick())

        CollectionAssert.AreEqual({"Deseja Excluir este item ?", "Cadastro Excluido com Sucesso"}, msgs)
        Assert.AreEqual(0, f.gv.Rows.Count)
        ' Only Ana's row left the table; Bruno's, with its return, stays.
        Assert.AreEqual(1, Banco.Ler("SELECT * FROM TbMkt").Rows.Count)
        ' Confirming the delete again on the empty list deletes nothing and stays open.
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button4.PerformClick()))
    End Sub

    <Test>
    Public Sub ChamadasComRetornoListamPorDataEExcluem()
        Banco.Limpar("TbMkt")
        Programa.Entrar()
        Registrar("Ana Souza")
        Registrar("Bruno Lima", Today.AddDays(3))
        Registrar("Carla Dias", Today.AddDays(5))

        Dim f = Programa.Abrir(Of ObnoLio.FrmConsultaMKTporRetorno)(Telas.MdiPrincipal.ConsultarComRetornoToolStripMenuItem)
        ' Only the two calls with a return are listed; Ana's has none.
        Assert.AreEqual(2, f.gv.Rows.Count)
        f.data1.Value = Today.AddDays(5)
        f.Button1.PerformClick()
        Assert.AreEqual("1", f.lbltotal.Text)
        ' Today plus five days matches only Carla's return date.
        Assert.AreEqual("Carla Dias", f.gv.Rows(0).Cells("Cliente").Value)

        Programa.Mensagens(Sub() f.Button4.PerformClick())

        ' After the delete the grid lists one call again, and the table keeps Bruno's as the only
        ' call with a return.
        Assert.AreEqual(1, f.gv.Rows.Count)
        Assert.AreEqual("Bruno Lima", Banco.Ler("SELECT Cliente FROM TbMkt WHERE CkRetorno='true'").Rows(0)(0))
        ' With nothing listed for a day, a confirmed delete deletes nothing.
        f.data1.Value = Today.AddDays(5)
        f.Button1.PerformClick()
        Assert.AreEqual("0", f.lbltotal.Text)
        CollectionAssert.AreEqual({"Deseja Excluir este item ?"}, Programa.Mensagens(Sub() f.Button4.PerformClick()))
        Assert.AreEqual(1, Banco.Ler("SELECT * FROM TbMkt WHERE CkRetorno='true'").Rows.Count)
    End Sub

    <Test>
    Public Sub PapelDeParedeMudaOFundoEOGuardaParaAEmpresa()
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.frmPapeldeParede)(Telas.MdiPrincipal.PapelDeParedeToolStripMenuItem)
        f.cboCor.SelectedValue = "LightBlue"

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())

        CollectionAssert.AreEqual({"Cor alterada com Sucesso!"}, msgs)
        ' The main window's visible background is its MdiClient child, the area behind the child
        ' windows, so the colour is read there.
        Dim fundo = Telas.MdiPrincipal.Controls.OfType(Of MdiClient)().First()
        Assert.AreEqual(Color.LightBlue.ToArgb(), fundo.BackColor.ToArgb())
        ' The colour is kept by name against firm 1, which lets the next start show it.
        Assert.AreEqual("LightBlue", Banco.Ler("SELECT Backcolor FROM TbPainel WHERE IdAdmin=@p0", 1).Rows(0)(0))
        Programa.Fechar()
        Programa.Entrar()
        Assert.AreEqual(Color.LightBlue.ToArgb(), Telas.MdiPrincipal.BackColor.ToArgb())
        ' The stored colour outlives the test, so it is set back to Control for the tests that
        ' follow.
        Call New ObnoLio.Configuracoes().AlterarCor("1", "Control")
    End Sub

    <Test>
    Public Sub CalendarioMostraOMesEscolhido()
        Programa.Entrar()
        Dim f = Programa.Abrir(Of ObnoLio.FrmCalendario)(Telas.MdiPrincipal.CalendárioToolStripMenuItem)
        Assert.AreEqual(Today, f.MonthCalendar1.SelectionStart)

        f.MonthCalendar1.SetDate(#12/25/2030#)

        Assert.AreEqual(#12/25/2030#, f.MonthCalendar1.SelectionStart)
    End Sub

    <Test>
    Public Sub BackupCopiaOArquivoERestaurarOTrazDeVolta()
        Programa.Entrar()
        ' The stand-ins make the file it copies and the folder it copies to (stubs/standins.sh); the
        ' copy lands where Mono puts "C:\Program Files\PortfolioGen2.0\DBBACKUP.mdb".
        Dim destino = "C:/Program Files/PortfolioGen2.0/DBBACKUP.mdb"
        Dim base = "Information Sources/portfolioDB.mdb"
        ' Deleting the copy first means the backup has to create it.
        File.Delete(destino)
        ' The marker text tells which version of the database file is in place at each step.
        File.WriteAllText(base, "copia")
        Dim f = Programa.Abrir(Of ObnoLio.FrmBackup)(Telas.MdiPrincipal.FazerToolStripMenuItem)

        Dim msgs = Programa.Mensagens(Sub() f.Button1.PerformClick())
        File.WriteAllText(base, "alterado")
        ' botao:=1 answers the restore warning with the second button from the left, declining, so
        ' the file keeps "alterado".
        msgs.AddRange(Programa.Mensagens(Sub() f.Button2.PerformClick(), botao:=1))
        Assert.AreEqual("alterado", File.ReadAllText(base))
        ' This time the warning gets the first button, so the restore runs.
        msgs.AddRange(Programa.Mensagens(Sub() f.Button2.PerformClick()))

        Assert.AreEqual("Backup Successful", msgs(0))
        StringAssert.StartsWith("Restoring the database will erase", msgs(1))
        ' msgs(2), the second warning, is left unchecked; msgs(3) reports the restore.
        Assert.AreEqual("Restore Successful", msgs(3))
        ' The restore brought back the content saved at backup time.
        Assert.AreEqual("copia", File.ReadAllText(base))
    End Sub
End Class
