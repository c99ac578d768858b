Imports ObnoLio.Configuracoes
Imports System.Data.OleDb
Imports Newtonsoft.Json
Partial Public Class MdiPrincipal
    Inherits System.Windows.Forms.Form

#Region "FUNÇÕES INICIAIS"

    'Creating a new child window
    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs)
        'Create a new instance of the child form.
        Dim ChildForm As New System.Windows.Forms.Form
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ' The counter only grows, and closing a window does not free its number. Titles run Window
        ' 1, Window 2, and so on for the life of this form.
        m_ChildFormNumber += 1
        ChildForm.Text = "Window " & m_ChildFormNumber
        ChildForm.Show()
    End Sub
    'Abrir um arquivo
    Private Sub OpenFile(ByVal sender As Object, ByVal e As EventArgs)
        Dim OpenFileDialog As New OpenFileDialog
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim FileName As String = OpenFileDialog.FileName
        End If
    End Sub
    'Salvando
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim SaveFileDialog As New SaveFileDialog
        SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"

        If SaveFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim FileName As String = SaveFileDialog.FileName
        End If
    End Sub
    'O ExitToolStripMenuItem
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub
    'CutToolStripMenuItem
    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    'CopyToolStripMenuItem
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    'PasteToolStripMenuItem
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    'ToolBarToolStripMenuItem
    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    'StatusBarToolStripMenuItem
    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    'CascadeToolStripMenuItem
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    'TileVerticalToolStripMenuItem
    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    'TileHorizontalToolStripMenuItem
    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    'ArrangeIconsToolStripMenuItem
    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    'CloseAllToolStripMenuItem
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Fechar todas as janelas secundárias do formulário.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Public Sub SomaAPagar()
        Dim objConf As New Configuracoes
        Dim data1 As String
        Dim totalemaberto As Decimal
        data1 = lblData.Text
    End Sub

    Private Sub MdiPrincipal_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub
    Private Sub MdiPrincipal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub MdiPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The login form's timer is stopped, and user() then reads that form's fields. The login
        ' form must therefore still exist and hold the signed-in values when this runs.
        login.Timer1.Enabled = False
        user()
        CarregaFundo()
        Saberip()
        ' The MdiClient is the area behind the child windows and keeps its own color until it is
        ' set to match the form. CarregaFundo above runs the same loop.
        For Each ctl As Control In Me.Controls

            If TypeOf ctl Is MdiClient Then
                ctl.BackColor = MyBase.BackColor

            End If
        Next

        main()
        ' The date is written in the current culture's short date format. CDate on the next line
        ' parses it back with that same culture, so the round trip holds. SomaAPagar reads this
        ' label, so it only has a value after Load.
        lblData.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Dim Data As Date = CDate(lblData.Text)
        BuscaSaldoGeral()
        painelFinanceiro()
    End Sub

    ''' <summary>
    ''' Calls CarregaGV and CarregaDATASETEMAILCliente on frmDemostrativoContasPagar at two fixed
    ''' times of day, and only when lblIdCliente holds 1.
    ''' </summary>
    Public Sub DespertaContas()
        Dim HoraInicio As String
        Dim horaFim As String
        Dim horasistema As String
        Dim acesso As Integer
        HoraInicio = "11:00:00"
        horasistema = Format(Now, "HH:mm:ss")
        horaFim = "17:00:00"
        ' Converting the label text to Integer raises an exception when the label is empty or not
        ' numeric, before either time is checked. From here on acesso is a number, so the "1"
        ' checks below are numeric comparisons.
        acesso = lblIdCliente.Text

        ' The clock is compared as text to the exact second, so this block runs only if the method
        ' is called during 11:00:00 itself. A call at 11:00:01 does nothing, so the caller has to
        ' run it at least once per second.
        If HoraInicio = horasistema And acesso = "1" Then
            frmDemostrativoContasPagar.CarregaGV()
            frmDemostrativoContasPagar.CarregaDATASETEMAILCliente()
            frmDemostrativoContasPagar.txtdemostrativo.Text = ""
            frmDemostrativoContasPagar.Dispose()
            frmDemostrativoContasPagar.Close()
        End If
        ' Repeats the 11:00:00 steps for the 17:00:00 slot, so a change to one slot has to be made
        ' to both.
        If horaFim = horasistema And acesso = "1" Then
            frmDemostrativoContasPagar.CarregaGV()
            frmDemostrativoContasPagar.CarregaDATASETEMAILCliente()
            frmDemostrativoContasPagar.txtdemostrativo.Text = ""
            frmDemostrativoContasPagar.Dispose()
            frmDemostrativoContasPagar.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows today's overdue payable and receivable totals for the client in lblIdCliente, and the
    ''' difference between them.
    ''' </summary>
    Public Sub painelFinanceiro()
        Dim objConf As New Configuracoes
        Dim dataatual As String
        Dim titulosreceber As Decimal
        Dim tituloPagar As Decimal
        Dim saldoAtual As Decimal
        Dim idCliente As String

        idCliente = lblIdCliente.Text

        ' Any failure is swallowed. Labels set before the failing call keep their new values, and
        ' the rest keep whatever they showed before.
        Try
            ' Both queries receive the date as text in the current culture's short date format,
            ' the same form lblData uses.
            dataatual = FormatDateTime(Now, DateFormat.ShortDate)
            tituloPagar = objConf.ContasaPagarVencidosResumo(idCliente, dataatual)
            ' The Decimal goes into the label through its default string form, with no fixed
            ' number of decimals. Only the balance below is forced to two places.
            lblPagar.Text = tituloPagar
            'labeForm vencem hoje
            titulosreceber = objConf.ContasaReceberVencidosResumo(idCliente, dataatual)
            lblReceber.Text = titulosreceber
            ' The balance is overdue receivable minus overdue payable. For example 1500.00 -
            ' 2000.25 = -500.25, and a negative value means more is owed than is due in.
            saldoAtual = titulosreceber - tituloPagar
            lblsaldo.Text = saldoAtual
            ' FormatNumber parses the label text back and rounds it to two decimals in the current
            ' culture. Under a Brazilian culture -500.25 shows as -500,25.
            lblsaldo.Text = FormatNumber(lblsaldo.Text, 2)
        Catch ex As Exception

        End Try


    End Sub

    Public Sub BuscaSaldoGeral()
    End Sub

    Public Sub BuscaSaldoReceber()
        Dim objConf As New Configuracoes


    End Sub

    Public Sub buscaSaldoPagar()

    End Sub

    Public Sub CarregaAgente()

    End Sub

    Public Sub CarregaEmpresa()
        Dim nomeEmpresa As String
        Dim ID_Cliente As String
        Dim SQL As String
        Dim Serial As String

        Dim objConf As New Configuracoes
        Dim ativado As String
        ativado = "True"


        ' ativado is passed as the text "True", not as a Boolean.
        Serial = objConf.BuscaSerial(ativado)

        nomeEmpresa = objConf.gNomeEmpresa
        ID_Cliente = objConf.gIdClienteEmpresa
        lblNomeEmpresa.Text = nomeEmpresa
        lblIdCliente.Text = ID_Cliente

    End Sub

#End Region

#Region "FUNÇOES DE EMERGENCIA"

    Public Sub user()
        ' Copies the user name and level from the login form. PermissaoAcesso decides which menus
        ' show from the lblnivel value set here.
        lblUser.Text = login.txtlogin.Text
        lblnivel.Text = login.lblnivel.Text
    End Sub

    Public Sub Saberip()
        Dim ip As Net.IPAddress
        Dim ipstr As String
        Dim ipador As Net.IPHostEntry = Net.Dns.GetHostByName(Net.Dns.GetHostName)
        ' Only the first address from the host lookup is shown. An empty list raises an exception
        ' here, and the Address property works only for IPv4 addresses.
        ip = New Net.IPAddress(ipador.AddressList(0).Address)
        ipstr = ip.ToString
        ipador = Nothing

        lblip.Text = ipstr
    End Sub

    Public Sub PermissaoAcesso()
        Dim nivel As String

        nivel = lblnivel.Text

        ' The text level is compared with Integer cases, so it is converted to a number here and
        ' non-numeric text raises an exception. " 2" matches Case 2 but fails the inner text
        ' check, which leaves the menus unchanged.
        Select Case nivel
            Case 1
                If nivel = "1" Then
                    If lblUser.Text = "peldavio" Then
                    Else

                    End If
                End If
            Case 2
                ' Level 2 sees Cliente and Ferramentas but not Administrativo or Fornecedor.
                ' Levels 1, 3 and 4 change nothing here, so their menus keep the designer
                ' settings.
                If nivel = "2" Then
                    ClienteToolStripMenuItem.Enabled = True
                    ClienteToolStripMenuItem.Visible = True

                    AdministrativoToolStripMenuItem.Enabled = False
                    AdministrativoToolStripMenuItem.Visible = False

                    FornecedorToolStripMenuItem.Enabled = False
                    FornecedorToolStripMenuItem.Visible = False

                    FerramentasToolStripMenuItem.Enabled = True
                    FerramentasToolStripMenuItem.Visible = True

                End If

            Case 3
                If nivel = "3" Then

                End If
            Case 4
                If nivel = "4" Then

                End If
        End Select

    End Sub

#End Region
    Public Sub CarregaFundo()

        Dim objConf As New Configuracoes
        Dim Id As String
        Dim caminho As String
        Dim result As Integer
        Dim SQL As String
        Dim Id_Cliente As String

        Id = "1"

        Id_Cliente = lblIdCliente.Text

        If objConf.SelecionaCor(Id_Cliente) = True Then
            MyBase.BackColor = Color.FromName(objConf.gbackcolor)
        End If

        For Each ctl As Control In Me.Controls

            If TypeOf ctl Is MdiClient Then
                ctl.BackColor = MyBase.BackColor

            End If
        Next

    End Sub

    Private Sub SairToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SairToolStripMenuItem.Click
        If MsgBox("Deseja sair do sistema?", MsgBoxStyle.YesNo, "Sair do Manager") = MsgBoxResult.Yes Then
            ' End stops the process at once, without FormClosing or FormClosed for any form. The
            ' tray icon is disposed first; otherwise it can stay drawn until the mouse passes over
            ' it.
            NotifyIcon1.Dispose()
            End


        End If

    End Sub

    Private Sub CadastroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastroToolStripMenuItem.Click
        ' Each click builds a new instance, so repeated clicks open several copies of the same
        ' screen. The same holds for every menu handler below.
        Dim ChildForm As New FrmContatos
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub PapelDeParedeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PapelDeParedeToolStripMenuItem.Click
        Dim ChildForm As New frmPapeldeParede
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached elsewhere.
    ''' CadastrarToolStripMenuItem_Click_1 opens the same form from the menu.
    ''' </summary>
    Private Sub CadastrarToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmContasaPagar
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CalculadoraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculadoraToolStripMenuItem.Click
        ' Shell raises an exception if no file exists at this fixed path.
        Call Shell("C:\windows\system32\CALC.EXE",
        vbNormalFocus)
    End Sub

    Private Sub TipoDePagamentosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TipoDePagamentosToolStripMenuItem.Click
        Dim ChildForm As New FrmPagamento
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CadastrarToolStripMenuItem2_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmCadastroReceber
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultaToolStripMenuItem.Click
        Dim ChildForm As New FrmConsultaContatoAdm
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CadastrarToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles CadastrarToolStripMenuItem3.Click
        Dim ChildForm As New FrmFornecedor
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ConsultarToolStripMenuItem1.Click
        Dim ChildForm As New FrmConsultaFornecedor
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Public Sub main()
        ' Called once from Load. The tray icon stays visible until it is disposed, which Sair does
        ' before ending.
        menu_contexto.MenuItems.Add(sai_app)
        NotifyIcon1.ContextMenu = menu_contexto

        NotifyIcon1.Text = "PrideLor - Peldavio Solution"
        NotifyIcon1.Visible = True
    End Sub

    Private Sub DataToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaContasPagarData
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub PeriodoToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaContasPagarporPeriodo
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub DATAToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaContasReceberDATA
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub PeriodoToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaContasReceverPERIODO
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CadastroToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CadastroToolStripMenuItem1.Click
        Dim ChildForm As New FrmCadastroBanco
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CadastrarToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles CadastrarToolStripMenuItem4.Click

        Dim ChildForm As New FrmPlanoContas
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()

    End Sub

    Private Sub CadastrarToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles CadastrarToolStripMenuItem5.Click
        Dim ChildForm As New FrmSubPlanodeContas
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub BaixarContasToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmBaixarConta
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaDataToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaContasPagas
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaPeriodoToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaContasPagasPeriodo
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaPlanoDeContasToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaContasPagasPlanoPeriodo
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaContaContabilToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaContasPagasContaContabil
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CadastrarToolStripMenuItem7_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmAgenda
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaToolStripMenuItem6_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaAgenda
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub BaixarContaToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmBaixarContaReceber
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CadastrarToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmCadastroChequeEmitidos
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ExtratoToolStripMenuItem1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub PorBancosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PorBancosToolStripMenuItem.Click
        Dim ChildForm As New FrmExtratoPeriodoBanco
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub
    Private Sub OrçamentoToolStripMenuItem1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub CadastrarToolStripMenuItem8_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmInadimplentes
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub RetirarToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmLimpaInadimplentes
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CadastrarToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles CadastrarToolStripMenuItem9.Click
        Dim ChildForm As New FrmFuncionario
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaToolStripMenuItem2_Click(sender As Object, e As EventArgs)
        Dim ChildForm As New FrmConsultaFuncionario
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub

    Private Sub BancosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BancosToolStripMenuItem.Click

    End Sub

    Private Sub ContasAPagarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContasAPagarToolStripMenuItem.Click

    End Sub

    Private Sub CadastrarToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles CadastrarToolStripMenuItem.Click
        Dim ChildForm As New FrmContasaPagar
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub DataToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles DataToolStripMenuItem.Click
        Dim ChildForm As New FrmConsultaContasPagarData
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub PeríodoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PeríodoToolStripMenuItem.Click
        Dim ChildForm As New FrmConsultaContasPagarporPeriodo
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub TitulosVencidosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitulosVencidosToolStripMenuItem.Click
        Dim ChildForm As New FrmTitulosVencidosPagar
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub BaixaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BaixaToolStripMenuItem.Click
        Dim ChildForm As New FrmBaixarConta
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ConsultaToolStripMenuItem4.Click
        Dim ChildForm As New FrmConsultaContasPagas
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaContaContabilToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ConsultaContaContabilToolStripMenuItem.Click
        Dim ChildForm As New FrmConsultaContasPagasContaContabil
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaPlanoDeContasToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ConsultaPlanoDeContasToolStripMenuItem.Click
        Dim ChildForm As New FrmConsultaContasPagasPlanoPeriodo
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaPeriodoToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ConsultaPeriodoToolStripMenuItem.Click
        Dim ChildForm As New FrmConsultaContasPagasPeriodo
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub DataToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles DataToolStripMenuItem1.Click
        Dim ChildForm As New FrmConsultaContasReceberDATA
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub PeriodoToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles PeriodoToolStripMenuItem.Click
        Dim ChildForm As New FrmConsultaContasReceverPERIODO
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub TitulosVencidosToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TitulosVencidosToolStripMenuItem1.Click
        Dim ChildForm As New FrmTitulosVencimosaReceber
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CadastrarToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles CadastrarToolStripMenuItem1.Click
        Dim ChildForm As New FrmCadastroReceber
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub BaixaContaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BaixaContaToolStripMenuItem.Click
        Dim ChildForm As New FrmBaixarContaReceber
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub ConsultaPeriodoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ConsultaPeriodoToolStripMenuItem1.Click
        Dim ChildForm As New ConsultasContasRecebidasPeriodo
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub

    Private Sub CadastraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastraToolStripMenuItem.Click
        Dim ChildForm As New FrmAgenda
        'Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ChildForm.Show()
    End Sub
End Class
