Imports System.IO
Imports System.Net
Imports System.Net.Mail
Partial Public Class MdiPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu handlers here follow one of two patterns: a fresh instance made a child of this MDI
    ''' window, as here, or a form's default instance shown on its own, as in the report handlers
    ''' further down.
    ''' </summary>
    Private Sub GerenciarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerenciarToolStripMenuItem.Click
        ' Each click creates a new form, so repeated clicks open separate copies. Setting
        ' MdiParent keeps it inside this window's client area and closes it along with this
        ' window.
        Dim FromCategoriaAgenda As FrmCadastraCategoriaAgenda = New FrmCadastraCategoriaAgenda()
        ' Assigning MdiParent throws an ArgumentException unless this form has IsMdiContainer set,
        ' so every handler that uses this pattern depends on that setting.
        FromCategoriaAgenda.MdiParent = Me
        FromCategoriaAgenda.Show()
    End Sub

    ''' <summary>
    ''' Opens the agenda query form with the same parenting as the category form above. The two
    ''' windows are separate instances, and this handler passes no data between them.
    ''' </summary>
    Private Sub ConsultaToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ConsultaToolStripMenuItem1.Click
        Dim FormConsultaAgenda As FrmConsultaAgenda = New FrmConsultaAgenda()

        FormConsultaAgenda.MdiParent = Me

        FormConsultaAgenda.Show()
    End Sub

    Private Sub PaciênciaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PaciênciaToolStripMenuItem.Click

    End Sub

    Private Sub JogosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JogosToolStripMenuItem.Click

    End Sub

    Private Sub SodokuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SodokuToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' The calendar stays open after the local variable goes out of scope at End Sub. An open
    ''' window is kept alive by the framework, not by this variable.
    ''' </summary>
    Private Sub CalendárioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalendárioToolStripMenuItem.Click
        Dim FormCalendario As FrmCalendario = New FrmCalendario()

        FormCalendario.MdiParent = Me

        FormCalendario.Show()
    End Sub

    Private Sub TipoDeCategoriaContatosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TipoDeCategoriaContatosToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Opens the contact category form as a new MDI child on every click, like the agenda category
    ''' handler.
    ''' </summary>
    Private Sub GenreciarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GenreciarToolStripMenuItem.Click
        Dim FormcadastroCategoriaContatos As FrmCadastroCategoriaContatos = New FrmCadastroCategoriaContatos()

        FormcadastroCategoriaContatos.MdiParent = Me

        FormcadastroCategoriaContatos.Show()
    End Sub

    Private Sub TipoDeCategoriaDaAgendaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TipoDeCategoriaDaAgendaToolStripMenuItem.Click

    End Sub

    Private Sub ChequesEmitidosToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ChequesEmitidosToolStripMenuItem1.Click

    End Sub

    ''' <summary>
    ''' Opens the form for registering issued cheques as a new MDI child.
    ''' </summary>
    Private Sub CaasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CaasToolStripMenuItem.Click
        Dim FormChequesEmitidos As FrmCadastroChequeEmitidos = New FrmCadastroChequeEmitidos()

        FormChequesEmitidos.MdiParent = Me
        FormChequesEmitidos.Show()
    End Sub

    ''' <summary>
    ''' Opens the issued-cheque query as its own MDI child, separate from any registration form that
    ''' is already open.
    ''' </summary>
    Private Sub ConsultaToolStripMenuItem2_Click_1(sender As Object, e As EventArgs) Handles ConsultaToolStripMenuItem2.Click
        Dim FromConsultaChequeEmitidos As FrmConsultaChequeEmitidos = New FrmConsultaChequeEmitidos()
        FromConsultaChequeEmitidos.MdiParent = Me
        FromConsultaChequeEmitidos.Show()
    End Sub


    ''' <summary>
    ''' Only opens FrmBackup. The copy itself is done in FazerBackup, which is Public so it can be
    ''' called from outside this form.
    ''' </summary>
    Private Sub FazerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FazerToolStripMenuItem.Click
        Dim FormBackup As FrmBackup = New FrmBackup()

        FormBackup.MdiParent = Me

        FormBackup.Show()


    End Sub
    ''' <summary>
    ''' Copies the live database out to the backup file. For example, if the executable's folder is
    ''' D:\App, the source is D:\App\Information Sources\portfolioDB.mdb.
    ''' </summary>
    Public Sub FazerBackup()
        ' Paths are built from the executable's folder rather than the working directory, so the
        ' source database is found wherever the program is launched from.
        Dim path As String = My.Application.Info.DirectoryPath

        ' FileCopy replaces any earlier DBBACKUP.mdb, so only the latest backup is kept. If the
        ' copy throws, the success message below is never shown.
        Try
            ' The destination is a fixed absolute path. Its folder must already exist, or FileCopy
            ' throws and the Catch reports the error.
            FileCopy(path & "\Information Sources\portfolioDB.mdb", "C:\Program Files\PortfolioGen2.0\DBBACKUP.mdb")

            MsgBox("Backup Successful")
        Catch ex As Exception
            MsgBox("Backup failed: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Does the reverse of FazerBackup: after a confirmation, it copies the backup file over the
    ''' live database at the same two paths.
    ''' </summary>
    Public Sub RestaurarBackup()
        Dim path As String = My.Application.Info.DirectoryPath

        Dim dr As DialogResult

        ' Button2, Cancel, is the default, so pressing Enter does not confirm a restore.
        dr = MessageBox.Show("Restoring the database will erase any changes you have made since you last backup. Are you sure you want to do this?", "Confirm Delete", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        ' Any other result, including closing the box, which returns Cancel for an OKCancel box,
        ' leaves both files untouched.
        If dr = Windows.Forms.DialogResult.OK Then
            Try
                ' If no backup has been made yet, the source file is missing. FileCopy then throws
                ' before writing, and the Catch reports it while the live database stays as it
                ' was.
                FileCopy("C:\Program Files\PortfolioGen2.0\DBBACKUP.mdb", path & "\Information Sources\portfolioDB.mdb")

                ' Reached only when the whole copy completed, so this message means the live file
                ' now matches the backup.
                MsgBox("Restore Successful")
            Catch ex As Exception
                MsgBox("Restore failed: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If

    End Sub


    Private Sub ChequesSuspeitosToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the supplier category form as a new MDI child.
    ''' </summary>
    Private Sub GerenciarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GerenciarToolStripMenuItem1.Click
        Dim Categoria As FrmCategoriaFornecedor = New FrmCategoriaFornecedor()

        Categoria.MdiParent = Me

        Categoria.Show()
    End Sub

    Private Sub BackupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupToolStripMenuItem.Click

    End Sub

    Private Sub SuporteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SuporteToolStripMenuItem.Click


    End Sub

    Private Sub SitePeldavioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SitePeldavioToolStripMenuItem.Click

        ' Process.Start with a URL hands it to the shell, which opens the default browser.
        Process.Start("http://www.suporte-sistemas.example")
    End Sub

    ''' <summary>
    ''' Opens the blog address in the default browser the same way as the site handler above.
    ''' </summary>
    Private Sub BlogPeldavioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlogPeldavioToolStripMenuItem.Click

        Process.Start("http://www.suporte-sistemas.example/blog/category/PrideLor")
    End Sub

    Private Sub IPExternoToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shell starts the command and returns at once. No confirmation is asked first, so a single
    ''' click begins the shutdown.
    ''' </summary>
    Private Sub DesligarComputadorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesligarComputadorToolStripMenuItem.Click


        ' -s shuts the computer down, and -f closes running programs
        ' without letting them ask to save.
        Shell("shutdown -s -f")
    End Sub

    ''' <summary>
    ''' One handler serves both the menu item and sai_app, so the two exit in exactly the same way.
    ''' </summary>
    Private Sub SairToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SairToolStripMenuItem1.Click, sai_app.Click
        ' End stops the process at once without raising form closing events, so the tray icon is
        ' disposed first. Otherwise it can linger in the notification area.
        Me.NotifyIcon1.Dispose()
        End

    End Sub

    Private Sub EnviarLembreteToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' Opens the client registration form as a new MDI child.
    ''' </summary>
    Private Sub CadastroToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles CadastroToolStripMenuItem2.Click
        Dim FormCliente As FrmCliente = New FrmCliente()

        FormCliente.MdiParent = Me
        FormCliente.Show()
    End Sub

    ''' <summary>
    ''' Opens the client query form as a separate MDI child, independent of any open registration
    ''' form.
    ''' </summary>
    Private Sub ConsultaToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ConsultaToolStripMenuItem3.Click
        Dim FormConsultaCliente As FrmConsultaCliente = New FrmConsultaCliente()

        FormConsultaCliente.MdiParent = Me
        FormConsultaCliente.Show()
    End Sub

    ''' <summary>
    ''' Opens the query of received accounts by period and accounting account as an MDI child.
    ''' </summary>
    Private Sub ConsultaPeriodoContaContabilToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaPeriodoContaContabilToolStripMenuItem.Click
        Dim consulta As FrmConsultaContasReceberPagas = New FrmConsultaContasReceberPagas

        consulta.MdiParent = Me
        consulta.Show()
    End Sub

    Private Sub GerarBoletoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GerarBoletoToolStripMenuItem1.Click
        ' This uses the form's default instance. It opens as its own top-level window outside the
        ' MDI area, and later clicks reuse that instance until it is closed.
        FrmCalculoFundoPromocao.Show()
    End Sub

    Private Sub ImprimirBoletoToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CadastroToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles CadastroToolStripMenuItem3.Click
        Dim FormCadastroInadimplentes As FrmInadimplentes = New FrmInadimplentes()

        FormCadastroInadimplentes.MdiParent = Me
        FormCadastroInadimplentes.Show()
    End Sub


    Private Sub RetirarToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles RetirarToolStripMenuItem.Click
        Dim FormLimpaInadimplentes As FrmLimpaInadimplentes = New FrmLimpaInadimplentes()

        FormLimpaInadimplentes.MdiParent = Me
        FormLimpaInadimplentes.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Reads a remote version text and compares it with the running product version. When they
    ''' differ, it goes on to VerificaAtualização.
    ''' </summary>
    Private Sub TesteToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Application.Exit()

        ' GetResponse throws on network or HTTP errors, and nothing in this method catches it.
        Dim request As HttpWebRequest = HttpWebRequest.Create("http://www.suporte-sistemas.example/versaopridelor/versao.txt")

        Dim response As HttpWebResponse = request.GetResponse()
        Dim reader As New StreamReader(response.GetResponseStream())

        ' ReadToEnd returns the whole body, including any trailing line break, which is why the
        ' test below uses Contains rather than equality.
        Dim versaoatual As String = reader.ReadToEnd()

        ' ProductVersion comes from the assembly's product version, while VerificaAtualização
        ' compares against My.Application.Info.Version, and the two can differ.
        Dim versaoLocal As String = Application.ProductVersion

        If versaoatual.Contains(versaoLocal) = True Then
            MessageBox.Show("Não Existe Versão Atualizada")
        Else
            MessageBox.Show("EXISTE UMA VERSAO MAIS ATUALIZADA")
            ' VerificaAtualização downloads from a different URL and compares against a different
            ' version source, so the two checks can disagree.
            VerificaAtualização()
        End If

    End Sub

    ''' <summary>
    ''' Downloads a version file, compares its first line with the assembly version, and starts the
    ''' updater only after two confirmations. It then deletes the downloaded file so that each check
    ''' starts from a fresh download.
    ''' </summary>
    Public Sub VerificaAtualização()
        Try
            ' The relative file name resolves against the working directory. With no overwrite
            ' argument, a leftover versao.txt makes the download throw; the error message is shown
            ' and the old file is still read below.
            My.Computer.Network.DownloadFile("http://www.suporte-sistemas.example/Updater/Pridelor/versao.txt", "versao.txt")

        Catch ex As Exception
            ' Execution continues after this message, so the File.Exists check below still decides
            ' what happens next.
            MsgBox("Erro no Update")
        End Try




        ' The Else branch runs only when no file is present, so a failed download shows both error
        ' messages.
        If System.IO.File.Exists("versao.txt") = True Then

            ' Opens the file downloaded above. It is the same relative path, so it resolves
            ' against the same working directory.
            Dim Leitor As New StreamReader("versao.txt")
            ' Only the first line is read. An empty file makes ReadLine return Nothing, and
            ' ToString then throws, leaving the reader open and the file in place.
            Dim LeitDadoFolha As String = Leitor.ReadLine.ToString

            If LeitDadoFolha = My.Application.Info.Version.ToString Then
                MsgBox("Não Existe Versão para updater")
            ElseIf MsgBox("Existe uma Versão nova para downloads", MsgBoxStyle.OkCancel, "Nova Versão") = MsgBoxResult.Ok Then
                ' A second, Yes/No confirmation. Answering No leaves the updater unstarted, but
                ' the downloaded file is still cleaned up below.
                If MsgBox("CONFIRMA UPDATE ?", MsgBoxStyle.YesNo, "UPDATE - Sistema") = MsgBoxResult.Yes Then
                    ' The updater is started by bare file name, so it is looked up from the
                    ' working directory and PATH. Process.Start returns without waiting for it to
                    ' finish.
                    System.Diagnostics.Process.Start("ConsoleUpdatePeldavioPrideLor.exe")
                End If
            End If

            ' The reader is closed before Delete because its open handle would make the deletion
            ' fail. Deleting the file keeps the next check from reading an old copy.
            Leitor.Close()
            System.IO.File.Delete("versao.txt")
        Else
            MsgBox("erro no processo de Atulização", MsgBoxStyle.Exclamation, "Update não Realizado")
        End If

    End Sub


    ''' <summary>
    ''' Opens the query of paid accounts grouped by payment type as an MDI child.
    ''' </summary>
    Private Sub ConsultaTipoPagamentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaTipoPagamentoToolStripMenuItem.Click
        Dim consulta As FrmConsultaContasPagasTipoPagamento = New FrmConsultaContasPagasTipoPagamento()

        consulta.MdiParent = Me
        consulta.Show()
    End Sub

    ''' <summary>
    ''' Opens the query of paid accounts filtered by payment date as an MDI child.
    ''' </summary>
    Private Sub ConsultaDataPagamentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaDataPagamentoToolStripMenuItem.Click
        Dim consulta As FrmConsultaContasPagasPORDataPagamento = New FrmConsultaContasPagasPORDataPagamento()

        consulta.MdiParent = Me
        consulta.Show()
    End Sub

    ''' <summary>
    ''' Runs DespertaContas on every tick, so how often it runs depends on Timer1's Interval and on
    ''' the timer being enabled.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        DespertaContas()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick

    End Sub

    ''' <summary>
    ''' Opens the report of printed bills as a new MDI child.
    ''' </summary>
    Private Sub ConsultaBoletoImpressoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaBoletoImpressoToolStripMenuItem.Click
        Dim FormCobrança As FrmRelatorioCobranca = New FrmRelatorioCobranca()

        FormCobrança.MdiParent = Me
        FormCobrança.Show()

    End Sub

    Private Sub FaturaToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the monthly invoice form as a new MDI child.
    ''' </summary>
    Private Sub FaturaToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FaturaToolStripMenuItem1.Click
        Dim Fatura As FrmFaturaMensal = New FrmFaturaMensal()

        Fatura.MdiParent = Me
        Fatura.Show()
    End Sub

    ''' <summary>
    ''' Opens the cash register form as a new MDI child, one new copy per click.
    ''' </summary>
    Private Sub CadastrarToolStripMenuItem2_Click_1(sender As Object, e As EventArgs) Handles CadastrarToolStripMenuItem2.Click
        Dim Caixa As FrmCaixa = New FrmCaixa()

        Caixa.MdiParent = Me
        Caixa.Show()
    End Sub

    Private Sub CadastrarToolStripMenuItem6_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ConsultarToolStripMenuItem3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ConsultaSemRetornosToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the SMS form as an MDI child, so it closes along with the main window.
    ''' </summary>
    Private Sub SMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SMSToolStripMenuItem.Click
        Dim FromFormenviarsms As FrmSMS = New FrmSMS()
        FromFormenviarsms.MdiParent = Me
        FromFormenviarsms.Show()
    End Sub

    ''' <summary>
    ''' Shows FrmEvelope's default instance as a top-level window, outside the MDI client area.
    ''' </summary>
    Private Sub EToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EToolStripMenuItem.Click
        FrmEvelope.Show()
    End Sub


    Private Sub GerarBoletoToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the receivables reminder form as a new MDI child.
    ''' </summary>
    Private Sub LembreteBoletoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LembreteBoletoToolStripMenuItem.Click
        Dim lembrete As FrmLembreteReceber = New FrmLembreteReceber()
        lembrete.MdiParent = Me
        lembrete.Show()
    End Sub

    ''' <summary>
    ''' Opens the FrmFaturaMeri invoice form as a new MDI child.
    ''' </summary>
    Private Sub FaturaDescriçãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FaturaDescriçãoToolStripMenuItem.Click
        Dim fatura As FrmFaturaMeri = New FrmFaturaMeri()
        fatura.MdiParent = Me
        fatura.Show()
    End Sub

    ''' <summary>
    ''' Opens the opening-balance form as a new MDI child.
    ''' </summary>
    Private Sub SaldoInicialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaldoInicialToolStripMenuItem.Click
        Dim saldoinicial As FrmSaldoInicial = New FrmSaldoInicial()
        saldoinicial.MdiParent = Me
        saldoinicial.Show()
    End Sub

    Private Sub BalanceteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BalanceteToolStripMenuItem.Click
        ' Like the handlers below, this shows a default instance outside the MDI area.
        FrmBalancete.Show()
    End Sub

    Private Sub ReceirasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReceirasToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Shows the payment statement's default instance. Later clicks reach the same window while it
    ''' is open.
    ''' </summary>
    Private Sub ExtratoPagamentosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExtratoPagamentosToolStripMenuItem.Click
        FrmExtratoPagamentos.Show()
    End Sub

    Private Sub ExtratoDeRecebiveisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExtratoDeRecebiveisToolStripMenuItem.Click
        ' Shows the receipt statement's default instance, which is independent of the payment
        ' statement above.
        FrmExtratoRebebimento.Show()
    End Sub

    Private Sub DescriçãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DescriçãoToolStripMenuItem.Click
        ' Shows the default instance of the paid-accounts query by period and description.
        FrmConsultaContasPagasPeriodoDescricao.Show()
    End Sub

    Private Sub ConsultaPeriodoDescriçãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaPeriodoDescriçãoToolStripMenuItem.Click
        ' After the user closes a default instance, My.Forms creates a new one on the next access,
        ' so reopening this query starts from a fresh form.
        FrmContasaPagarPeriodoDEscricao.Show()
    End Sub

    Private Sub ConsultaPeriodoPlanoDeContasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaPeriodoPlanoDeContasToolStripMenuItem.Click
        ' Shows the default instance of the received-accounts query by chart of accounts.
        FrmContasRecebidasporplanodecontas.Show()
    End Sub

    Private Sub ConsultaPeriodoTiposPagamentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaPeriodoTiposPagamentToolStripMenuItem.Click
        ' Shows the default instance of the received-accounts query by payment type.
        FrmContasRecebidasPagamento.Show()
    End Sub

    Private Sub ContaContabilToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContaContabilToolStripMenuItem.Click
        ' Shows the default instance of the payables query by accounting account.
        FrmConsultaContasPagarContaContabil.Show()
    End Sub

    Private Sub PlanoDeContasToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PlanoDeContasToolStripMenuItem1.Click
        ' Shows the default instance of the payables query by chart of accounts.
        FrmContasPagarPlanodeContas.Show()
    End Sub

    Private Sub FaturaComRelarioDeProduçãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FaturaComRelarioDeProduçãoToolStripMenuItem.Click
        ' Shows FrmFaturaPeldavio's default instance outside the MDI area.
        FrmFaturaPeldavio.Show()

    End Sub

    Private Sub FaturaEmMassaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FaturaEmMassaToolStripMenuItem.Click
        ' Shows the same default instance as the GerarBoleto handler, so both menu entries reach
        ' one shared window while it is open.
        FrmCalculoFundoPromocao.Show()
    End Sub


    Private Sub CadastraTarefasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastraTarefasToolStripMenuItem.Click
        ' Shows the task registration form's default instance.
        FrmCadastraTarefa.Show()
    End Sub

    Private Sub ConsultaTarefasPendentesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ConsultaTarefasPendentesToolStripMenuItem1.Click
        ' Shows the pending-tasks query. It is a separate default instance from the solved-tasks
        ' query below.
        frmConsultaTarefasPendentes.Show()
    End Sub

    Private Sub ConsultaTarefasSolucionadasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaTarefasSolucionadasToolStripMenuItem.Click
        ' Shows the solved-tasks query's default instance.
        FrmTarefasSolucionadas.Show()
    End Sub

    Private Sub CadastrarToolStripMenuItem7_Click_1(sender As Object, e As EventArgs) Handles CadastrarToolStripMenuItem7.Click
        ' Opens the marketing registration form as a new MDI child.
        Dim MKt As FrmCadastraMKT = New FrmCadastraMKT()

        MKt.MdiParent = Me

        MKt.Show()
    End Sub

    Private Sub ConsultaSemRetornosToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ConsultaSemRetornosToolStripMenuItem1.Click
        ' Opens the query of marketing entries without a response as an MDI child.
        Dim consultaSemRetorno As FrmConsultaMKTsemRetorno = New FrmConsultaMKTsemRetorno()

        consultaSemRetorno.MdiParent = Me
        consultaSemRetorno.Show()
    End Sub


    Private Sub ConsultarComRetornoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultarComRetornoToolStripMenuItem.Click
        ' Opens the query of marketing entries by response as an MDI child, separate from the
        ' no-response query.
        Dim consultacomRetorno As FrmConsultaMKTporRetorno = New FrmConsultaMKTporRetorno()

        consultacomRetorno.MdiParent = Me
        consultacomRetorno.Show()
    End Sub

    Private Sub ConsultaEmpresaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaEmpresaToolStripMenuItem.Click
        ' Shows FrmApoioCNPJ's default instance outside the MDI area, like the other report
        ' handlers that skip MdiParent.
        FrmApoioCNPJ.Show()
    End Sub
End Class
