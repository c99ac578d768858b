Partial Class MdiPrincipal
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiPrincipal))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TShora = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblip = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblUser = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblnivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNomeEmpresa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblIdCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AgendaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClienteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InadimplenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RetirarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CorrespômdenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DespesasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasAPagarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PeríodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TitulosVencidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescriçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContaContabilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlanoDeContasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaContaContabilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaPlanoDeContasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaPeriodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaTipoPagamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaDataPagamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaPeriodoDescriçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChequesEmitidosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceirasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasAReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PeriodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TitulosVencidosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasRecebidasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaixaContaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaPeriodoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaPeriodoContaContabilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaPeriodoPlanoDeContasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaPeriodoTiposPagamentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CobrançaBancariaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerarBoletoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaBoletoImpressoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaturaComRelarioDeProduçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaturaDescriçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaturaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LembreteBoletoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaturaEmMassaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultarToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MktToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TarefasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastraTarefasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaTarefasPendentesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaTarefasSolucionadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MktToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaSemRetornosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultarComRetornoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministrativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BancosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaldoInicialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorBancosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtratoPagamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtratoDeRecebiveisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FerramentasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlanoDeContasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubPlanoDeContasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoDePagamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoDeCategoriaDaAgendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerenciarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoCategoriaFornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GerenciarToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoDeCategoriaContatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenreciarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.JogosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaciênciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SodokuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PapelDeParedeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculadoraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalendárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FazerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuporteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SitePeldavioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlogPeldavioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesligarComputadorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblData = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPagar = New System.Windows.Forms.Label()
        Me.TbContasPagarBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BuscaSaldoPagar1 = New ObnoLio.BuscaSaldoPagar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblReceber = New System.Windows.Forms.Label()
        Me.TbReceberBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsBuscaSaldoReceber = New ObnoLio.DsBuscaSaldoReceber()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblsaldo = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TbReceberTableAdapter = New ObnoLio.DsBuscaSaldoReceberTableAdapters.TbReceberTableAdapter()
        Me.TbContasPagarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TbContasPagarTableAdapter = New ObnoLio.BuscaSaldoPagarTableAdapters.TbContasPagarTableAdapter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ConsultaEmpresaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.TbContasPagarBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BuscaSaldoPagar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.TbReceberBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsBuscaSaldoReceber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbContasPagarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TShora, Me.ToolStripStatusLabel1, Me.lblip, Me.ToolStripStatusLabel2, Me.lblUser, Me.ToolStripStatusLabel3, Me.lblnivel, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel6, Me.lblNomeEmpresa, Me.ToolStripStatusLabel5, Me.lblIdCliente})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 585)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1121, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TShora
        '
        Me.TShora.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TShora.Name = "TShora"
        Me.TShora.Size = New System.Drawing.Size(0, 17)
        Me.TShora.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(109, 17)
        Me.ToolStripStatusLabel1.Text = "          Ip Maquina - "
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblip
        '
        Me.lblip.BorderStyle = System.Windows.Forms.Border3DStyle.Raised
        Me.lblip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblip.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblip.Name = "lblip"
        Me.lblip.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblip.RightToLeftAutoMirrorImage = True
        Me.lblip.Size = New System.Drawing.Size(120, 17)
        Me.lblip.Text = "ToolStripStatusLabel1"
        Me.lblip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel2.Text = "    Usuario:"
        '
        'lblUser
        '
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel3.Text = "Nivel:"
        '
        'lblnivel
        '
        Me.lblnivel.Name = "lblnivel"
        Me.lblnivel.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(13, 17)
        Me.ToolStripStatusLabel4.Text = "  "
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(78, 17)
        Me.ToolStripStatusLabel6.Text = "       Empresa:"
        '
        'lblNomeEmpresa
        '
        Me.lblNomeEmpresa.Name = "lblNomeEmpresa"
        Me.lblNomeEmpresa.Size = New System.Drawing.Size(120, 17)
        Me.lblNomeEmpresa.Text = "ToolStripStatusLabel7"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel5.Text = "    Codigo:"
        '
        'lblIdCliente
        '
        Me.lblIdCliente.Name = "lblIdCliente"
        Me.lblIdCliente.Size = New System.Drawing.Size(82, 17)
        Me.lblIdCliente.Text = "     lblIdCliente"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.BarraMenu
        Me.MenuStrip1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AgendaToolStripMenuItem1, Me.ClienteToolStripMenuItem, Me.ClienteToolStripMenuItem1, Me.FornecedorToolStripMenuItem, Me.DespesasToolStripMenuItem, Me.ReceirasToolStripMenuItem, Me.MktToolStripMenuItem, Me.AdministrativoToolStripMenuItem, Me.FerramentasToolStripMenuItem, Me.HelpToolStripMenuItem, Me.SairToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1121, 28)
        Me.MenuStrip1.Stretch = False
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AgendaToolStripMenuItem1
        '
        Me.AgendaToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastraToolStripMenuItem, Me.ConsultaToolStripMenuItem1})
        Me.AgendaToolStripMenuItem1.Image = My.Resources.Resources.contato1
        Me.AgendaToolStripMenuItem1.Name = "AgendaToolStripMenuItem1"
        Me.AgendaToolStripMenuItem1.Size = New System.Drawing.Size(87, 24)
        Me.AgendaToolStripMenuItem1.Text = "Agenda"
        '
        'CadastraToolStripMenuItem
        '
        Me.CadastraToolStripMenuItem.Image = My.Resources.Resources.salvar_2020
        Me.CadastraToolStripMenuItem.Name = "CadastraToolStripMenuItem"
        Me.CadastraToolStripMenuItem.Size = New System.Drawing.Size(141, 26)
        Me.CadastraToolStripMenuItem.Text = "Cadastrar"
        '
        'ConsultaToolStripMenuItem1
        '
        Me.ConsultaToolStripMenuItem1.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaToolStripMenuItem1.Name = "ConsultaToolStripMenuItem1"
        Me.ConsultaToolStripMenuItem1.Size = New System.Drawing.Size(141, 26)
        Me.ConsultaToolStripMenuItem1.Text = "Consulta"
        '
        'ClienteToolStripMenuItem
        '
        Me.ClienteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastroToolStripMenuItem, Me.ConsultaToolStripMenuItem})
        Me.ClienteToolStripMenuItem.Image = My.Resources.Resources.conectar
        Me.ClienteToolStripMenuItem.Name = "ClienteToolStripMenuItem"
        Me.ClienteToolStripMenuItem.Size = New System.Drawing.Size(97, 24)
        Me.ClienteToolStripMenuItem.Text = "Contatos"
        '
        'CadastroToolStripMenuItem
        '
        Me.CadastroToolStripMenuItem.Image = My.Resources.Resources.salvar_2020
        Me.CadastroToolStripMenuItem.Name = "CadastroToolStripMenuItem"
        Me.CadastroToolStripMenuItem.Size = New System.Drawing.Size(136, 26)
        Me.CadastroToolStripMenuItem.Text = "Cadastro"
        '
        'ConsultaToolStripMenuItem
        '
        Me.ConsultaToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaToolStripMenuItem.Name = "ConsultaToolStripMenuItem"
        Me.ConsultaToolStripMenuItem.Size = New System.Drawing.Size(136, 26)
        Me.ConsultaToolStripMenuItem.Text = "Consulta"
        '
        'ClienteToolStripMenuItem1
        '
        Me.ClienteToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastroToolStripMenuItem2, Me.ConsultaToolStripMenuItem3, Me.InadimplenciaToolStripMenuItem, Me.CorrespômdenciaToolStripMenuItem})
        Me.ClienteToolStripMenuItem1.Image = My.Resources.Resources.cliente1
        Me.ClienteToolStripMenuItem1.Name = "ClienteToolStripMenuItem1"
        Me.ClienteToolStripMenuItem1.Size = New System.Drawing.Size(83, 24)
        Me.ClienteToolStripMenuItem1.Text = "Cliente"
        '
        'CadastroToolStripMenuItem2
        '
        Me.CadastroToolStripMenuItem2.Image = My.Resources.Resources.salvar_2020
        Me.CadastroToolStripMenuItem2.Name = "CadastroToolStripMenuItem2"
        Me.CadastroToolStripMenuItem2.Size = New System.Drawing.Size(185, 26)
        Me.CadastroToolStripMenuItem2.Text = "Cadastro"
        '
        'ConsultaToolStripMenuItem3
        '
        Me.ConsultaToolStripMenuItem3.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaToolStripMenuItem3.Name = "ConsultaToolStripMenuItem3"
        Me.ConsultaToolStripMenuItem3.Size = New System.Drawing.Size(185, 26)
        Me.ConsultaToolStripMenuItem3.Text = "Consulta"
        '
        'InadimplenciaToolStripMenuItem
        '
        Me.InadimplenciaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastroToolStripMenuItem3, Me.RetirarToolStripMenuItem})
        Me.InadimplenciaToolStripMenuItem.Image = My.Resources.Resources.Bomba50X501
        Me.InadimplenciaToolStripMenuItem.Name = "InadimplenciaToolStripMenuItem"
        Me.InadimplenciaToolStripMenuItem.Size = New System.Drawing.Size(185, 26)
        Me.InadimplenciaToolStripMenuItem.Text = "Inadimplência"
        '
        'CadastroToolStripMenuItem3
        '
        Me.CadastroToolStripMenuItem3.Image = My.Resources.Resources.Bomba50X50
        Me.CadastroToolStripMenuItem3.Name = "CadastroToolStripMenuItem3"
        Me.CadastroToolStripMenuItem3.Size = New System.Drawing.Size(136, 26)
        Me.CadastroToolStripMenuItem3.Text = "Cadastro"
        '
        'RetirarToolStripMenuItem
        '
        Me.RetirarToolStripMenuItem.Image = My.Resources.Resources.limpa60x60
        Me.RetirarToolStripMenuItem.Name = "RetirarToolStripMenuItem"
        Me.RetirarToolStripMenuItem.Size = New System.Drawing.Size(136, 26)
        Me.RetirarToolStripMenuItem.Text = "Retirar"
        '
        'CorrespômdenciaToolStripMenuItem
        '
        Me.CorrespômdenciaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EToolStripMenuItem})
        Me.CorrespômdenciaToolStripMenuItem.Name = "CorrespômdenciaToolStripMenuItem"
        Me.CorrespômdenciaToolStripMenuItem.Size = New System.Drawing.Size(185, 26)
        Me.CorrespômdenciaToolStripMenuItem.Text = "Correspondencia"
        '
        'EToolStripMenuItem
        '
        Me.EToolStripMenuItem.Name = "EToolStripMenuItem"
        Me.EToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.EToolStripMenuItem.Text = "Envelope"
        '
        'FornecedorToolStripMenuItem
        '
        Me.FornecedorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrarToolStripMenuItem3, Me.ConsultarToolStripMenuItem1})
        Me.FornecedorToolStripMenuItem.Image = My.Resources.Resources.fornecedor
        Me.FornecedorToolStripMenuItem.Name = "FornecedorToolStripMenuItem"
        Me.FornecedorToolStripMenuItem.Size = New System.Drawing.Size(110, 24)
        Me.FornecedorToolStripMenuItem.Text = "Fornecedor"
        '
        'CadastrarToolStripMenuItem3
        '
        Me.CadastrarToolStripMenuItem3.Image = My.Resources.Resources.salvar_2020
        Me.CadastrarToolStripMenuItem3.Name = "CadastrarToolStripMenuItem3"
        Me.CadastrarToolStripMenuItem3.Size = New System.Drawing.Size(156, 26)
        Me.CadastrarToolStripMenuItem3.Text = "Cadastrar"
        '
        'ConsultarToolStripMenuItem1
        '
        Me.ConsultarToolStripMenuItem1.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultarToolStripMenuItem1.Name = "ConsultarToolStripMenuItem1"
        Me.ConsultarToolStripMenuItem1.Size = New System.Drawing.Size(156, 26)
        Me.ConsultarToolStripMenuItem1.Text = "Consultar"
        '
        'DespesasToolStripMenuItem
        '
        Me.DespesasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContasAPagarToolStripMenuItem, Me.ContasToolStripMenuItem1, Me.ChequesEmitidosToolStripMenuItem1})
        Me.DespesasToolStripMenuItem.Image = My.Resources.Resources.adm_menu
        Me.DespesasToolStripMenuItem.Name = "DespesasToolStripMenuItem"
        Me.DespesasToolStripMenuItem.Size = New System.Drawing.Size(101, 24)
        Me.DespesasToolStripMenuItem.Text = "Despesas"
        '
        'ContasAPagarToolStripMenuItem
        '
        Me.ContasAPagarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrarToolStripMenuItem, Me.ConsultarToolStripMenuItem})
        Me.ContasAPagarToolStripMenuItem.Name = "ContasAPagarToolStripMenuItem"
        Me.ContasAPagarToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ContasAPagarToolStripMenuItem.Text = "Contas a Pagar"
        '
        'CadastrarToolStripMenuItem
        '
        Me.CadastrarToolStripMenuItem.Image = My.Resources.Resources.salvar_2020
        Me.CadastrarToolStripMenuItem.Name = "CadastrarToolStripMenuItem"
        Me.CadastrarToolStripMenuItem.Size = New System.Drawing.Size(141, 26)
        Me.CadastrarToolStripMenuItem.Text = "Cadastrar"
        '
        'ConsultarToolStripMenuItem
        '
        Me.ConsultarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataToolStripMenuItem, Me.PeríodoToolStripMenuItem, Me.TitulosVencidosToolStripMenuItem, Me.DescriçãoToolStripMenuItem, Me.ContaContabilToolStripMenuItem, Me.PlanoDeContasToolStripMenuItem1})
        Me.ConsultarToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultarToolStripMenuItem.Name = "ConsultarToolStripMenuItem"
        Me.ConsultarToolStripMenuItem.Size = New System.Drawing.Size(141, 26)
        Me.ConsultarToolStripMenuItem.Text = "Consultar"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(182, 26)
        Me.DataToolStripMenuItem.Text = "Data"
        '
        'PeríodoToolStripMenuItem
        '
        Me.PeríodoToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.PeríodoToolStripMenuItem.Name = "PeríodoToolStripMenuItem"
        Me.PeríodoToolStripMenuItem.Size = New System.Drawing.Size(182, 26)
        Me.PeríodoToolStripMenuItem.Text = "Período"
        '
        'TitulosVencidosToolStripMenuItem
        '
        Me.TitulosVencidosToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.TitulosVencidosToolStripMenuItem.Name = "TitulosVencidosToolStripMenuItem"
        Me.TitulosVencidosToolStripMenuItem.Size = New System.Drawing.Size(182, 26)
        Me.TitulosVencidosToolStripMenuItem.Text = "Titulos Vencidos"
        '
        'DescriçãoToolStripMenuItem
        '
        Me.DescriçãoToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.DescriçãoToolStripMenuItem.Name = "DescriçãoToolStripMenuItem"
        Me.DescriçãoToolStripMenuItem.Size = New System.Drawing.Size(182, 26)
        Me.DescriçãoToolStripMenuItem.Text = "Descrição"
        '
        'ContaContabilToolStripMenuItem
        '
        Me.ContaContabilToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ContaContabilToolStripMenuItem.Name = "ContaContabilToolStripMenuItem"
        Me.ContaContabilToolStripMenuItem.Size = New System.Drawing.Size(182, 26)
        Me.ContaContabilToolStripMenuItem.Text = "Conta Contabil"
        '
        'PlanoDeContasToolStripMenuItem1
        '
        Me.PlanoDeContasToolStripMenuItem1.Image = My.Resources.Resources.lupa_20_20
        Me.PlanoDeContasToolStripMenuItem1.Name = "PlanoDeContasToolStripMenuItem1"
        Me.PlanoDeContasToolStripMenuItem1.Size = New System.Drawing.Size(182, 26)
        Me.PlanoDeContasToolStripMenuItem1.Text = "Plano de Contas"
        '
        'ContasToolStripMenuItem1
        '
        Me.ContasToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BaixaToolStripMenuItem, Me.ConsultaToolStripMenuItem4, Me.ConsultaContaContabilToolStripMenuItem, Me.ConsultaPlanoDeContasToolStripMenuItem, Me.ConsultaPeriodoToolStripMenuItem, Me.ConsultaTipoPagamentoToolStripMenuItem, Me.ConsultaDataPagamentoToolStripMenuItem, Me.ConsultaPeriodoDescriçãoToolStripMenuItem})
        Me.ContasToolStripMenuItem1.Name = "ContasToolStripMenuItem1"
        Me.ContasToolStripMenuItem1.Size = New System.Drawing.Size(187, 22)
        Me.ContasToolStripMenuItem1.Text = "Contas Pagas"
        '
        'BaixaToolStripMenuItem
        '
        Me.BaixaToolStripMenuItem.Image = My.Resources.Resources.bt_Novo
        Me.BaixaToolStripMenuItem.Name = "BaixaToolStripMenuItem"
        Me.BaixaToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.BaixaToolStripMenuItem.Text = "Baixar Contas"
        '
        'ConsultaToolStripMenuItem4
        '
        Me.ConsultaToolStripMenuItem4.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaToolStripMenuItem4.Name = "ConsultaToolStripMenuItem4"
        Me.ConsultaToolStripMenuItem4.Size = New System.Drawing.Size(276, 26)
        Me.ConsultaToolStripMenuItem4.Text = "Consulta + Data"
        '
        'ConsultaContaContabilToolStripMenuItem
        '
        Me.ConsultaContaContabilToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaContaContabilToolStripMenuItem.Name = "ConsultaContaContabilToolStripMenuItem"
        Me.ConsultaContaContabilToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.ConsultaContaContabilToolStripMenuItem.Text = "Consulta + Conta Contabil"
        '
        'ConsultaPlanoDeContasToolStripMenuItem
        '
        Me.ConsultaPlanoDeContasToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaPlanoDeContasToolStripMenuItem.Name = "ConsultaPlanoDeContasToolStripMenuItem"
        Me.ConsultaPlanoDeContasToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.ConsultaPlanoDeContasToolStripMenuItem.Text = "Consulta + Plano de Contas"
        '
        'ConsultaPeriodoToolStripMenuItem
        '
        Me.ConsultaPeriodoToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaPeriodoToolStripMenuItem.Name = "ConsultaPeriodoToolStripMenuItem"
        Me.ConsultaPeriodoToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.ConsultaPeriodoToolStripMenuItem.Text = "Consulta + Periodo"
        '
        'ConsultaTipoPagamentoToolStripMenuItem
        '
        Me.ConsultaTipoPagamentoToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaTipoPagamentoToolStripMenuItem.Name = "ConsultaTipoPagamentoToolStripMenuItem"
        Me.ConsultaTipoPagamentoToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.ConsultaTipoPagamentoToolStripMenuItem.Text = "Consulta + Tipo Pagamento"
        '
        'ConsultaDataPagamentoToolStripMenuItem
        '
        Me.ConsultaDataPagamentoToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaDataPagamentoToolStripMenuItem.Name = "ConsultaDataPagamentoToolStripMenuItem"
        Me.ConsultaDataPagamentoToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.ConsultaDataPagamentoToolStripMenuItem.Text = "Consulta+ Data Pagamento"
        '
        'ConsultaPeriodoDescriçãoToolStripMenuItem
        '
        Me.ConsultaPeriodoDescriçãoToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaPeriodoDescriçãoToolStripMenuItem.Name = "ConsultaPeriodoDescriçãoToolStripMenuItem"
        Me.ConsultaPeriodoDescriçãoToolStripMenuItem.Size = New System.Drawing.Size(276, 26)
        Me.ConsultaPeriodoDescriçãoToolStripMenuItem.Text = "Consulta + Periodo + Descrição"
        '
        'ChequesEmitidosToolStripMenuItem1
        '
        Me.ChequesEmitidosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CaasToolStripMenuItem, Me.ConsultaToolStripMenuItem2})
        Me.ChequesEmitidosToolStripMenuItem1.Name = "ChequesEmitidosToolStripMenuItem1"
        Me.ChequesEmitidosToolStripMenuItem1.Size = New System.Drawing.Size(187, 22)
        Me.ChequesEmitidosToolStripMenuItem1.Text = "Cheques Emitidos"
        '
        'CaasToolStripMenuItem
        '
        Me.CaasToolStripMenuItem.Image = My.Resources.Resources.salvar_2020
        Me.CaasToolStripMenuItem.Name = "CaasToolStripMenuItem"
        Me.CaasToolStripMenuItem.Size = New System.Drawing.Size(136, 26)
        Me.CaasToolStripMenuItem.Text = "Cadastro"
        '
        'ConsultaToolStripMenuItem2
        '
        Me.ConsultaToolStripMenuItem2.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaToolStripMenuItem2.Name = "ConsultaToolStripMenuItem2"
        Me.ConsultaToolStripMenuItem2.Size = New System.Drawing.Size(136, 26)
        Me.ConsultaToolStripMenuItem2.Text = "Consulta"
        '
        'ReceirasToolStripMenuItem
        '
        Me.ReceirasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContasAReceberToolStripMenuItem, Me.ContasRecebidasToolStripMenuItem1, Me.CobrançaBancariaToolStripMenuItem, Me.CaixaToolStripMenuItem})
        Me.ReceirasToolStripMenuItem.Image = My.Resources.Resources.relatorio3_menu
        Me.ReceirasToolStripMenuItem.Name = "ReceirasToolStripMenuItem"
        Me.ReceirasToolStripMenuItem.Size = New System.Drawing.Size(92, 24)
        Me.ReceirasToolStripMenuItem.Text = "Receitas"
        '
        'ContasAReceberToolStripMenuItem
        '
        Me.ContasAReceberToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrarToolStripMenuItem1, Me.ConsultaToolStripMenuItem5})
        Me.ContasAReceberToolStripMenuItem.Name = "ContasAReceberToolStripMenuItem"
        Me.ContasAReceberToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ContasAReceberToolStripMenuItem.Text = "Contas a Receber"
        '
        'CadastrarToolStripMenuItem1
        '
        Me.CadastrarToolStripMenuItem1.Image = My.Resources.Resources.salvar_2020
        Me.CadastrarToolStripMenuItem1.Name = "CadastrarToolStripMenuItem1"
        Me.CadastrarToolStripMenuItem1.Size = New System.Drawing.Size(141, 26)
        Me.CadastrarToolStripMenuItem1.Text = "Cadastrar"
        '
        'ConsultaToolStripMenuItem5
        '
        Me.ConsultaToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataToolStripMenuItem1, Me.PeriodoToolStripMenuItem, Me.TitulosVencidosToolStripMenuItem1})
        Me.ConsultaToolStripMenuItem5.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaToolStripMenuItem5.Name = "ConsultaToolStripMenuItem5"
        Me.ConsultaToolStripMenuItem5.Size = New System.Drawing.Size(141, 26)
        Me.ConsultaToolStripMenuItem5.Text = "Consulta"
        '
        'DataToolStripMenuItem1
        '
        Me.DataToolStripMenuItem1.Image = My.Resources.Resources.lupa_20_20
        Me.DataToolStripMenuItem1.Name = "DataToolStripMenuItem1"
        Me.DataToolStripMenuItem1.Size = New System.Drawing.Size(178, 26)
        Me.DataToolStripMenuItem1.Text = "Data"
        '
        'PeriodoToolStripMenuItem
        '
        Me.PeriodoToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.PeriodoToolStripMenuItem.Name = "PeriodoToolStripMenuItem"
        Me.PeriodoToolStripMenuItem.Size = New System.Drawing.Size(178, 26)
        Me.PeriodoToolStripMenuItem.Text = "Periodo"
        '
        'TitulosVencidosToolStripMenuItem1
        '
        Me.TitulosVencidosToolStripMenuItem1.Image = My.Resources.Resources.lupa_20_20
        Me.TitulosVencidosToolStripMenuItem1.Name = "TitulosVencidosToolStripMenuItem1"
        Me.TitulosVencidosToolStripMenuItem1.Size = New System.Drawing.Size(178, 26)
        Me.TitulosVencidosToolStripMenuItem1.Text = "Titulos Vencidos"
        '
        'ContasRecebidasToolStripMenuItem1
        '
        Me.ContasRecebidasToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BaixaContaToolStripMenuItem, Me.ConsultaPeriodoToolStripMenuItem1, Me.ConsultaPeriodoContaContabilToolStripMenuItem, Me.ConsultaPeriodoPlanoDeContasToolStripMenuItem, Me.ConsultaPeriodoTiposPagamentToolStripMenuItem})
        Me.ContasRecebidasToolStripMenuItem1.Name = "ContasRecebidasToolStripMenuItem1"
        Me.ContasRecebidasToolStripMenuItem1.Size = New System.Drawing.Size(192, 22)
        Me.ContasRecebidasToolStripMenuItem1.Text = "Contas Recebidas"
        '
        'BaixaContaToolStripMenuItem
        '
        Me.BaixaContaToolStripMenuItem.Image = My.Resources.Resources.tarefas
        Me.BaixaContaToolStripMenuItem.Name = "BaixaContaToolStripMenuItem"
        Me.BaixaContaToolStripMenuItem.Size = New System.Drawing.Size(320, 26)
        Me.BaixaContaToolStripMenuItem.Text = "Baixa Conta"
        '
        'ConsultaPeriodoToolStripMenuItem1
        '
        Me.ConsultaPeriodoToolStripMenuItem1.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaPeriodoToolStripMenuItem1.Name = "ConsultaPeriodoToolStripMenuItem1"
        Me.ConsultaPeriodoToolStripMenuItem1.Size = New System.Drawing.Size(320, 26)
        Me.ConsultaPeriodoToolStripMenuItem1.Text = "Consulta + Periodo"
        '
        'ConsultaPeriodoContaContabilToolStripMenuItem
        '
        Me.ConsultaPeriodoContaContabilToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaPeriodoContaContabilToolStripMenuItem.Name = "ConsultaPeriodoContaContabilToolStripMenuItem"
        Me.ConsultaPeriodoContaContabilToolStripMenuItem.Size = New System.Drawing.Size(320, 26)
        Me.ConsultaPeriodoContaContabilToolStripMenuItem.Text = "Consulta+Periodo+Conta Contabil"
        '
        'ConsultaPeriodoPlanoDeContasToolStripMenuItem
        '
        Me.ConsultaPeriodoPlanoDeContasToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaPeriodoPlanoDeContasToolStripMenuItem.Name = "ConsultaPeriodoPlanoDeContasToolStripMenuItem"
        Me.ConsultaPeriodoPlanoDeContasToolStripMenuItem.Size = New System.Drawing.Size(320, 26)
        Me.ConsultaPeriodoPlanoDeContasToolStripMenuItem.Text = "Consulta+Periodo+ Plano de Contas"
        '
        'ConsultaPeriodoTiposPagamentToolStripMenuItem
        '
        Me.ConsultaPeriodoTiposPagamentToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaPeriodoTiposPagamentToolStripMenuItem.Name = "ConsultaPeriodoTiposPagamentToolStripMenuItem"
        Me.ConsultaPeriodoTiposPagamentToolStripMenuItem.Size = New System.Drawing.Size(320, 26)
        Me.ConsultaPeriodoTiposPagamentToolStripMenuItem.Text = "Consulta+Periodo+ Tipos Pagamentos"
        '
        'CobrançaBancariaToolStripMenuItem
        '
        Me.CobrançaBancariaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GerarBoletoToolStripMenuItem1, Me.ConsultaBoletoImpressoToolStripMenuItem, Me.FaturaComRelarioDeProduçãoToolStripMenuItem, Me.FaturaDescriçãoToolStripMenuItem, Me.FaturaToolStripMenuItem1, Me.SMSToolStripMenuItem, Me.LembreteBoletoToolStripMenuItem, Me.FaturaEmMassaToolStripMenuItem})
        Me.CobrançaBancariaToolStripMenuItem.Name = "CobrançaBancariaToolStripMenuItem"
        Me.CobrançaBancariaToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CobrançaBancariaToolStripMenuItem.Text = "Cobrança Bancaria"
        '
        'GerarBoletoToolStripMenuItem1
        '
        Me.GerarBoletoToolStripMenuItem1.Name = "GerarBoletoToolStripMenuItem1"
        Me.GerarBoletoToolStripMenuItem1.Size = New System.Drawing.Size(273, 22)
        Me.GerarBoletoToolStripMenuItem1.Text = "Gerar Boleto"
        '
        'ConsultaBoletoImpressoToolStripMenuItem
        '
        Me.ConsultaBoletoImpressoToolStripMenuItem.Name = "ConsultaBoletoImpressoToolStripMenuItem"
        Me.ConsultaBoletoImpressoToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ConsultaBoletoImpressoToolStripMenuItem.Text = "Consulta Boleto Impresso"
        '
        'FaturaComRelarioDeProduçãoToolStripMenuItem
        '
        Me.FaturaComRelarioDeProduçãoToolStripMenuItem.Name = "FaturaComRelarioDeProduçãoToolStripMenuItem"
        Me.FaturaComRelarioDeProduçãoToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.FaturaComRelarioDeProduçãoToolStripMenuItem.Text = "Fatura com Relario de produção"
        '
        'FaturaDescriçãoToolStripMenuItem
        '
        Me.FaturaDescriçãoToolStripMenuItem.Name = "FaturaDescriçãoToolStripMenuItem"
        Me.FaturaDescriçãoToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.FaturaDescriçãoToolStripMenuItem.Text = "Fatura com Descrição"
        '
        'FaturaToolStripMenuItem1
        '
        Me.FaturaToolStripMenuItem1.Name = "FaturaToolStripMenuItem1"
        Me.FaturaToolStripMenuItem1.Size = New System.Drawing.Size(273, 22)
        Me.FaturaToolStripMenuItem1.Text = "Fatura Simples"
        '
        'SMSToolStripMenuItem
        '
        Me.SMSToolStripMenuItem.Name = "SMSToolStripMenuItem"
        Me.SMSToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.SMSToolStripMenuItem.Text = "SMS Boleto"
        '
        'LembreteBoletoToolStripMenuItem
        '
        Me.LembreteBoletoToolStripMenuItem.Name = "LembreteBoletoToolStripMenuItem"
        Me.LembreteBoletoToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.LembreteBoletoToolStripMenuItem.Text = "Lembrete Boleto"
        '
        'FaturaEmMassaToolStripMenuItem
        '
        Me.FaturaEmMassaToolStripMenuItem.Name = "FaturaEmMassaToolStripMenuItem"
        Me.FaturaEmMassaToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.FaturaEmMassaToolStripMenuItem.Text = "Fatura em Massa"
        '
        'CaixaToolStripMenuItem
        '
        Me.CaixaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrarToolStripMenuItem2, Me.ConsultarToolStripMenuItem2})
        Me.CaixaToolStripMenuItem.Name = "CaixaToolStripMenuItem"
        Me.CaixaToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CaixaToolStripMenuItem.Text = "Caixa"
        '
        'CadastrarToolStripMenuItem2
        '
        Me.CadastrarToolStripMenuItem2.Name = "CadastrarToolStripMenuItem2"
        Me.CadastrarToolStripMenuItem2.Size = New System.Drawing.Size(137, 22)
        Me.CadastrarToolStripMenuItem2.Text = "Cadastrar"
        '
        'ConsultarToolStripMenuItem2
        '
        Me.ConsultarToolStripMenuItem2.Name = "ConsultarToolStripMenuItem2"
        Me.ConsultarToolStripMenuItem2.Size = New System.Drawing.Size(137, 22)
        Me.ConsultarToolStripMenuItem2.Text = "Consultar"
        '
        'MktToolStripMenuItem
        '
        Me.MktToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.TarefasToolStripMenuItem, Me.MktToolStripMenuItem1, Me.ConsultaEmpresaToolStripMenuItem})
        Me.MktToolStripMenuItem.Image = My.Resources.Resources.cliente3
        Me.MktToolStripMenuItem.Name = "MktToolStripMenuItem"
        Me.MktToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.MktToolStripMenuItem.Text = "Mkt/Tarefas"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(190, 6)
        '
        'TarefasToolStripMenuItem
        '
        Me.TarefasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastraTarefasToolStripMenuItem, Me.ConsultaTarefasPendentesToolStripMenuItem1, Me.ConsultaTarefasSolucionadasToolStripMenuItem})
        Me.TarefasToolStripMenuItem.Image = My.Resources.Resources._47
        Me.TarefasToolStripMenuItem.Name = "TarefasToolStripMenuItem"
        Me.TarefasToolStripMenuItem.Size = New System.Drawing.Size(193, 26)
        Me.TarefasToolStripMenuItem.Text = "Tarefas"
        '
        'CadastraTarefasToolStripMenuItem
        '
        Me.CadastraTarefasToolStripMenuItem.Image = My.Resources.Resources.salvar_2020
        Me.CadastraTarefasToolStripMenuItem.Name = "CadastraTarefasToolStripMenuItem"
        Me.CadastraTarefasToolStripMenuItem.Size = New System.Drawing.Size(271, 26)
        Me.CadastraTarefasToolStripMenuItem.Text = "Cadastra Tarefas"
        '
        'ConsultaTarefasPendentesToolStripMenuItem1
        '
        Me.ConsultaTarefasPendentesToolStripMenuItem1.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaTarefasPendentesToolStripMenuItem1.Name = "ConsultaTarefasPendentesToolStripMenuItem1"
        Me.ConsultaTarefasPendentesToolStripMenuItem1.Size = New System.Drawing.Size(271, 26)
        Me.ConsultaTarefasPendentesToolStripMenuItem1.Text = "Consulta Tarefas Pendentes"
        '
        'ConsultaTarefasSolucionadasToolStripMenuItem
        '
        Me.ConsultaTarefasSolucionadasToolStripMenuItem.Image = My.Resources.Resources.lupa_20_20
        Me.ConsultaTarefasSolucionadasToolStripMenuItem.Name = "ConsultaTarefasSolucionadasToolStripMenuItem"
        Me.ConsultaTarefasSolucionadasToolStripMenuItem.Size = New System.Drawing.Size(271, 26)
        Me.ConsultaTarefasSolucionadasToolStripMenuItem.Text = "Consulta Tarefas Solucionadas"
        '
        'MktToolStripMenuItem1
        '
        Me.MktToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrarToolStripMenuItem7, Me.ConsultaSemRetornosToolStripMenuItem1, Me.ConsultarComRetornoToolStripMenuItem})
        Me.MktToolStripMenuItem1.Image = My.Resources.Resources._61
        Me.MktToolStripMenuItem1.Name = "MktToolStripMenuItem1"
        Me.MktToolStripMenuItem1.Size = New System.Drawing.Size(193, 26)
        Me.MktToolStripMenuItem1.Text = "Mkt"
        '
        'CadastrarToolStripMenuItem7
        '
        Me.CadastrarToolStripMenuItem7.Name = "CadastrarToolStripMenuItem7"
        Me.CadastrarToolStripMenuItem7.Size = New System.Drawing.Size(222, 22)
        Me.CadastrarToolStripMenuItem7.Text = "Cadastrar"
        '
        'ConsultaSemRetornosToolStripMenuItem1
        '
        Me.ConsultaSemRetornosToolStripMenuItem1.Name = "ConsultaSemRetornosToolStripMenuItem1"
        Me.ConsultaSemRetornosToolStripMenuItem1.Size = New System.Drawing.Size(222, 22)
        Me.ConsultaSemRetornosToolStripMenuItem1.Text = "Consulta Sem Retornos"
        '
        'ConsultarComRetornoToolStripMenuItem
        '
        Me.ConsultarComRetornoToolStripMenuItem.Name = "ConsultarComRetornoToolStripMenuItem"
        Me.ConsultarComRetornoToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ConsultarComRetornoToolStripMenuItem.Text = "Consultar com Retorno"
        '
        'AdministrativoToolStripMenuItem
        '
        Me.AdministrativoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BancosToolStripMenuItem, Me.SaldoInicialToolStripMenuItem, Me.BalanceteToolStripMenuItem, Me.ExtratoPagamentosToolStripMenuItem, Me.ExtratoDeRecebiveisToolStripMenuItem, Me.PorBancosToolStripMenuItem})
        Me.AdministrativoToolStripMenuItem.Image = My.Resources.Resources.cifrao1
        Me.AdministrativoToolStripMenuItem.Name = "AdministrativoToolStripMenuItem"
        Me.AdministrativoToolStripMenuItem.Size = New System.Drawing.Size(77, 24)
        Me.AdministrativoToolStripMenuItem.Text = "Banco"
        '
        'BancosToolStripMenuItem
        '
        Me.BancosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastroToolStripMenuItem1})
        Me.BancosToolStripMenuItem.Name = "BancosToolStripMenuItem"
        Me.BancosToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.BancosToolStripMenuItem.Text = "Bancos"
        '
        'CadastroToolStripMenuItem1
        '
        Me.CadastroToolStripMenuItem1.Image = My.Resources.Resources.salvar_2020
        Me.CadastroToolStripMenuItem1.Name = "CadastroToolStripMenuItem1"
        Me.CadastroToolStripMenuItem1.Size = New System.Drawing.Size(136, 26)
        Me.CadastroToolStripMenuItem1.Text = "Cadastro"
        '
        'SaldoInicialToolStripMenuItem
        '
        Me.SaldoInicialToolStripMenuItem.Name = "SaldoInicialToolStripMenuItem"
        Me.SaldoInicialToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SaldoInicialToolStripMenuItem.Text = "Saldo Inicial"
        '
        'BalanceteToolStripMenuItem
        '
        Me.BalanceteToolStripMenuItem.Name = "BalanceteToolStripMenuItem"
        Me.BalanceteToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.BalanceteToolStripMenuItem.Text = "Balancete"
        '
        'ExtratoPagamentosToolStripMenuItem
        '
        Me.ExtratoPagamentosToolStripMenuItem.Name = "ExtratoPagamentosToolStripMenuItem"
        Me.ExtratoPagamentosToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ExtratoPagamentosToolStripMenuItem.Text = "Extrato Pagamentos"
        '
        'ExtratoDeRecebiveisToolStripMenuItem
        '
        Me.ExtratoDeRecebiveisToolStripMenuItem.Name = "ExtratoDeRecebiveisToolStripMenuItem"
        Me.ExtratoDeRecebiveisToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ExtratoDeRecebiveisToolStripMenuItem.Text = "Extrato de Recebiveis"
        '
        'PorBancosToolStripMenuItem
        '
        Me.PorBancosToolStripMenuItem.Name = "PorBancosToolStripMenuItem"
        Me.PorBancosToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.PorBancosToolStripMenuItem.Text = "Por Bancos"
        '
        'FerramentasToolStripMenuItem
        '
        Me.FerramentasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.TipoDePagamentosToolStripMenuItem, Me.TipoDeCategoriaDaAgendaToolStripMenuItem, Me.TipoCategoriaFornecedorToolStripMenuItem, Me.TipoDeCategoriaContatosToolStripMenuItem, Me.CadastrarToolStripMenuItem9, Me.ToolStripMenuItem3, Me.JogosToolStripMenuItem, Me.ConfiguraçãoToolStripMenuItem, Me.CalculadoraToolStripMenuItem, Me.CalendárioToolStripMenuItem, Me.BackupToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.FerramentasToolStripMenuItem.Image = My.Resources.Resources.ferramenta2_menu
        Me.FerramentasToolStripMenuItem.Name = "FerramentasToolStripMenuItem"
        Me.FerramentasToolStripMenuItem.Size = New System.Drawing.Size(119, 24)
        Me.FerramentasToolStripMenuItem.Text = "Ferramentas"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlanoDeContasToolStripMenuItem, Me.SubPlanoDeContasToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(262, 26)
        Me.ToolStripMenuItem1.Text = "Plano de Contas"
        '
        'PlanoDeContasToolStripMenuItem
        '
        Me.PlanoDeContasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrarToolStripMenuItem4})
        Me.PlanoDeContasToolStripMenuItem.Name = "PlanoDeContasToolStripMenuItem"
        Me.PlanoDeContasToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.PlanoDeContasToolStripMenuItem.Text = "Conta Contabil"
        '
        'CadastrarToolStripMenuItem4
        '
        Me.CadastrarToolStripMenuItem4.Image = My.Resources.Resources.bt_liberada_S
        Me.CadastrarToolStripMenuItem4.Name = "CadastrarToolStripMenuItem4"
        Me.CadastrarToolStripMenuItem4.Size = New System.Drawing.Size(138, 26)
        Me.CadastrarToolStripMenuItem4.Text = "Gerenciar"
        '
        'SubPlanoDeContasToolStripMenuItem
        '
        Me.SubPlanoDeContasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrarToolStripMenuItem5})
        Me.SubPlanoDeContasToolStripMenuItem.Name = "SubPlanoDeContasToolStripMenuItem"
        Me.SubPlanoDeContasToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SubPlanoDeContasToolStripMenuItem.Text = "Plano de Contas"
        '
        'CadastrarToolStripMenuItem5
        '
        Me.CadastrarToolStripMenuItem5.Image = My.Resources.Resources.bt_liberada_S
        Me.CadastrarToolStripMenuItem5.Name = "CadastrarToolStripMenuItem5"
        Me.CadastrarToolStripMenuItem5.Size = New System.Drawing.Size(138, 26)
        Me.CadastrarToolStripMenuItem5.Text = "Gerenciar"
        '
        'TipoDePagamentosToolStripMenuItem
        '
        Me.TipoDePagamentosToolStripMenuItem.Name = "TipoDePagamentosToolStripMenuItem"
        Me.TipoDePagamentosToolStripMenuItem.Size = New System.Drawing.Size(262, 26)
        Me.TipoDePagamentosToolStripMenuItem.Text = "Tipo de Pagamentos"
        '
        'TipoDeCategoriaDaAgendaToolStripMenuItem
        '
        Me.TipoDeCategoriaDaAgendaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GerenciarToolStripMenuItem})
        Me.TipoDeCategoriaDaAgendaToolStripMenuItem.Name = "TipoDeCategoriaDaAgendaToolStripMenuItem"
        Me.TipoDeCategoriaDaAgendaToolStripMenuItem.Size = New System.Drawing.Size(262, 26)
        Me.TipoDeCategoriaDaAgendaToolStripMenuItem.Text = "Tipo de Categoria da Agenda"
        '
        'GerenciarToolStripMenuItem
        '
        Me.GerenciarToolStripMenuItem.Image = My.Resources.Resources.bt_liberada_S
        Me.GerenciarToolStripMenuItem.Name = "GerenciarToolStripMenuItem"
        Me.GerenciarToolStripMenuItem.Size = New System.Drawing.Size(138, 26)
        Me.GerenciarToolStripMenuItem.Text = "Gerenciar"
        '
        'TipoCategoriaFornecedorToolStripMenuItem
        '
        Me.TipoCategoriaFornecedorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GerenciarToolStripMenuItem1})
        Me.TipoCategoriaFornecedorToolStripMenuItem.Name = "TipoCategoriaFornecedorToolStripMenuItem"
        Me.TipoCategoriaFornecedorToolStripMenuItem.Size = New System.Drawing.Size(262, 26)
        Me.TipoCategoriaFornecedorToolStripMenuItem.Text = "Tipo Categoria Fornecedor"
        '
        'GerenciarToolStripMenuItem1
        '
        Me.GerenciarToolStripMenuItem1.Image = My.Resources.Resources.bt_liberada_S
        Me.GerenciarToolStripMenuItem1.Name = "GerenciarToolStripMenuItem1"
        Me.GerenciarToolStripMenuItem1.Size = New System.Drawing.Size(138, 26)
        Me.GerenciarToolStripMenuItem1.Text = "Gerenciar"
        '
        'TipoDeCategoriaContatosToolStripMenuItem
        '
        Me.TipoDeCategoriaContatosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenreciarToolStripMenuItem})
        Me.TipoDeCategoriaContatosToolStripMenuItem.Name = "TipoDeCategoriaContatosToolStripMenuItem"
        Me.TipoDeCategoriaContatosToolStripMenuItem.Size = New System.Drawing.Size(262, 26)
        Me.TipoDeCategoriaContatosToolStripMenuItem.Text = "Tipo de Categoria Contatos"
        '
        'GenreciarToolStripMenuItem
        '
        Me.GenreciarToolStripMenuItem.Image = My.Resources.Resources.bt_liberada_S
        Me.GenreciarToolStripMenuItem.Name = "GenreciarToolStripMenuItem"
        Me.GenreciarToolStripMenuItem.Size = New System.Drawing.Size(138, 26)
        Me.GenreciarToolStripMenuItem.Text = "Gerenciar"
        '
        'CadastrarToolStripMenuItem9
        '
        Me.CadastrarToolStripMenuItem9.Image = My.Resources.Resources.salvar_2020
        Me.CadastrarToolStripMenuItem9.Name = "CadastrarToolStripMenuItem9"
        Me.CadastrarToolStripMenuItem9.Size = New System.Drawing.Size(262, 26)
        Me.CadastrarToolStripMenuItem9.Text = "Cadastrar Funcionário"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(259, 6)
        '
        'JogosToolStripMenuItem
        '
        Me.JogosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaciênciaToolStripMenuItem, Me.SodokuToolStripMenuItem})
        Me.JogosToolStripMenuItem.Image = My.Resources.Resources.foto3
        Me.JogosToolStripMenuItem.Name = "JogosToolStripMenuItem"
        Me.JogosToolStripMenuItem.Size = New System.Drawing.Size(262, 26)
        Me.JogosToolStripMenuItem.Text = "Jogos"
        '
        'PaciênciaToolStripMenuItem
        '
        Me.PaciênciaToolStripMenuItem.Image = My.Resources.Resources.sol
        Me.PaciênciaToolStripMenuItem.Name = "PaciênciaToolStripMenuItem"
        Me.PaciênciaToolStripMenuItem.Size = New System.Drawing.Size(136, 26)
        Me.PaciênciaToolStripMenuItem.Text = "Paciência"
        '
        'SodokuToolStripMenuItem
        '
        Me.SodokuToolStripMenuItem.Image = My.Resources.Resources.sudoku
        Me.SodokuToolStripMenuItem.Name = "SodokuToolStripMenuItem"
        Me.SodokuToolStripMenuItem.Size = New System.Drawing.Size(136, 26)
        Me.SodokuToolStripMenuItem.Text = "Sodoku"
        '
        'ConfiguraçãoToolStripMenuItem
        '
        Me.ConfiguraçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PapelDeParedeToolStripMenuItem})
        Me.ConfiguraçãoToolStripMenuItem.Image = My.Resources.Resources.adm
        Me.ConfiguraçãoToolStripMenuItem.Name = "ConfiguraçãoToolStripMenuItem"
        Me.ConfiguraçãoToolStripMenuItem.Size = New System.Drawing.Size(262, 26)
        Me.ConfiguraçãoToolStripMenuItem.Text = "Configuração"
        '
        'PapelDeParedeToolStripMenuItem
        '
        Me.PapelDeParedeToolStripMenuItem.Name = "PapelDeParedeToolStripMenuItem"
        Me.PapelDeParedeToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.PapelDeParedeToolStripMenuItem.Text = "Papel de Parede"
        '
        'CalculadoraToolStripMenuItem
        '
        Me.CalculadoraToolStripMenuItem.Image = My.Resources.Resources.calculadora
        Me.CalculadoraToolStripMenuItem.Name = "CalculadoraToolStripMenuItem"
        Me.CalculadoraToolStripMenuItem.Size = New System.Drawing.Size(262, 26)
        Me.CalculadoraToolStripMenuItem.Text = "Calculadora"
        '
        'CalendárioToolStripMenuItem
        '
        Me.CalendárioToolStripMenuItem.Image = My.Resources.Resources.calendario
        Me.CalendárioToolStripMenuItem.Name = "CalendárioToolStripMenuItem"
        Me.CalendárioToolStripMenuItem.Size = New System.Drawing.Size(262, 26)
        Me.CalendárioToolStripMenuItem.Text = "Calendário"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FazerToolStripMenuItem})
        Me.BackupToolStripMenuItem.Image = My.Resources.Resources.salvar
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(262, 26)
        Me.BackupToolStripMenuItem.Text = "Backup"
        '
        'FazerToolStripMenuItem
        '
        Me.FazerToolStripMenuItem.Image = My.Resources.Resources.bt_liberada_S
        Me.FazerToolStripMenuItem.Name = "FazerToolStripMenuItem"
        Me.FazerToolStripMenuItem.Size = New System.Drawing.Size(138, 26)
        Me.FazerToolStripMenuItem.Text = "Gerenciar"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(262, 26)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersãoToolStripMenuItem, Me.SuporteToolStripMenuItem, Me.SitePeldavioToolStripMenuItem, Me.BlogPeldavioToolStripMenuItem})
        Me.HelpToolStripMenuItem.Image = My.Resources.Resources.help
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(67, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'VersãoToolStripMenuItem
        '
        Me.VersãoToolStripMenuItem.Name = "VersãoToolStripMenuItem"
        Me.VersãoToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.VersãoToolStripMenuItem.Text = "Versão"
        '
        'SuporteToolStripMenuItem
        '
        Me.SuporteToolStripMenuItem.Name = "SuporteToolStripMenuItem"
        Me.SuporteToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SuporteToolStripMenuItem.Text = "Suporte"
        '
        'SitePeldavioToolStripMenuItem
        '
        Me.SitePeldavioToolStripMenuItem.Name = "SitePeldavioToolStripMenuItem"
        Me.SitePeldavioToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.SitePeldavioToolStripMenuItem.Text = "Site Peldavio"
        '
        'BlogPeldavioToolStripMenuItem
        '
        Me.BlogPeldavioToolStripMenuItem.Name = "BlogPeldavioToolStripMenuItem"
        Me.BlogPeldavioToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.BlogPeldavioToolStripMenuItem.Text = "Blog Peldavio"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SairToolStripMenuItem1, Me.DesligarComputadorToolStripMenuItem})
        Me.SairToolStripMenuItem.Image = My.Resources.Resources.ext
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(63, 24)
        Me.SairToolStripMenuItem.Text = "Sair"
        '
        'SairToolStripMenuItem1
        '
        Me.SairToolStripMenuItem1.Name = "SairToolStripMenuItem1"
        Me.SairToolStripMenuItem1.Size = New System.Drawing.Size(207, 22)
        Me.SairToolStripMenuItem1.Text = "Sair"
        '
        'DesligarComputadorToolStripMenuItem
        '
        Me.DesligarComputadorToolStripMenuItem.Name = "DesligarComputadorToolStripMenuItem"
        Me.DesligarComputadorToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.DesligarComputadorToolStripMenuItem.Text = "Desligar Computador"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "ManagerSYS - Peldavio Informatica"
        Me.NotifyIcon1.Visible = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblData)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 479)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1121, 106)
        Me.Panel1.TabIndex = 21
        Me.Panel1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(238, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 14)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "até "
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.Location = New System.Drawing.Point(300, 7)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(0, 14)
        Me.lblData.TabIndex = 46
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.lblPagar)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(3, 30)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(399, 23)
        Me.Panel4.TabIndex = 43
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 14)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Contas a pagar:"
        '
        'lblPagar
        '
        Me.lblPagar.AutoSize = True
        Me.lblPagar.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbContasPagarBindingSource1, "ValorPagar", True))
        Me.lblPagar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagar.ForeColor = System.Drawing.Color.Red
        Me.lblPagar.Location = New System.Drawing.Point(306, 3)
        Me.lblPagar.Name = "lblPagar"
        Me.lblPagar.Size = New System.Drawing.Size(35, 14)
        Me.lblPagar.TabIndex = 27
        Me.lblPagar.Text = "0,00"
        '
        'TbContasPagarBindingSource1
        '
        Me.TbContasPagarBindingSource1.DataMember = "TbContasPagar"
        Me.TbContasPagarBindingSource1.DataSource = Me.BuscaSaldoPagar1
        '
        'BuscaSaldoPagar1
        '
        Me.BuscaSaldoPagar1.DataSetName = "BuscaSaldoPagar"
        Me.BuscaSaldoPagar1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(243, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 14)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "R$"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.lblReceber)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(3, 52)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(399, 25)
        Me.Panel3.TabIndex = 42
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 14)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Contas a Receber:"
        '
        'lblReceber
        '
        Me.lblReceber.AutoSize = True
        Me.lblReceber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbReceberBindingSource, "Valor", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.lblReceber.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceber.ForeColor = System.Drawing.Color.Blue
        Me.lblReceber.Location = New System.Drawing.Point(306, 4)
        Me.lblReceber.Name = "lblReceber"
        Me.lblReceber.Size = New System.Drawing.Size(35, 14)
        Me.lblReceber.TabIndex = 27
        Me.lblReceber.Text = "0,00"
        '
        'TbReceberBindingSource
        '
        Me.TbReceberBindingSource.DataMember = "TbReceber"
        Me.TbReceberBindingSource.DataSource = Me.DsBuscaSaldoReceber
        '
        'DsBuscaSaldoReceber
        '
        Me.DsBuscaSaldoReceber.DataSetName = "DsBuscaSaldoReceber"
        Me.DsBuscaSaldoReceber.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(243, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 14)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "R$"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblsaldo)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(3, 76)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(399, 23)
        Me.Panel2.TabIndex = 41
        '
        'lblsaldo
        '
        Me.lblsaldo.AutoSize = True
        Me.lblsaldo.Location = New System.Drawing.Point(304, 3)
        Me.lblsaldo.Name = "lblsaldo"
        Me.lblsaldo.Size = New System.Drawing.Size(38, 14)
        Me.lblsaldo.TabIndex = 27
        Me.lblsaldo.Text = "0,00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(243, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 14)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "R$"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 14)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Saldo:"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.financeiro_topo
        Me.PictureBox2.Location = New System.Drawing.Point(3, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(399, 98)
        Me.PictureBox2.TabIndex = 40
        Me.PictureBox2.TabStop = False
        '
        'TbReceberTableAdapter
        '
        Me.TbReceberTableAdapter.ClearBeforeFill = True
        '
        'TbContasPagarBindingSource
        '
        Me.TbContasPagarBindingSource.DataMember = "TbContasPagar"
        Me.TbContasPagarBindingSource.DataSource = Me.BuscaSaldoPagar1
        '
        'TbContasPagarTableAdapter
        '
        Me.TbContasPagarTableAdapter.ClearBeforeFill = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ConsultaEmpresaToolStripMenuItem
        '
        Me.ConsultaEmpresaToolStripMenuItem.Name = "ConsultaEmpresaToolStripMenuItem"
        Me.ConsultaEmpresaToolStripMenuItem.Size = New System.Drawing.Size(193, 26)
        Me.ConsultaEmpresaToolStripMenuItem.Text = "Consulta Empresa"
        '
        'MdiPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.logo_primario2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1121, 607)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "MdiPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AdmiSYS Finanças - Peldavio Informática"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.TbContasPagarBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BuscaSaldoPagar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.TbReceberBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsBuscaSaldoReceber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbContasPagarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
