Partial Class MdiPrincipal
    Inherits System.Windows.Forms.Form

    Friend WithEvents SairToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DesligarComputadorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClienteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultaToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultaPeriodoContaContabilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblIdCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents CobrançaBancariaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GerarBoletoToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents InadimplenciaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CadastroToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents RetirarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConsultaTipoPagamentoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConsultaDataPagamentoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ConsultaBoletoImpressoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaturaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastrarToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ConsultarToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents MktToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SMSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CorrespômdenciaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LembreteBoletoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FaturaDescriçãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents BalanceteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaldoInicialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtratoPagamentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtratoDeRecebiveisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorBancosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescriçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultaPeriodoDescriçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultaPeriodoPlanoDeContasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultaPeriodoTiposPagamentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContaContabilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlanoDeContasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaturaComRelarioDeProduçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaturaEmMassaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TarefasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastraTarefasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
