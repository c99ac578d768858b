<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiPrincipal
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer

    Friend WithEvents ConsultaTarefasPendentesToolStripMenuItem1 As ToolStripMenuItem
    ''' <summary>
    ''' WithEvents lets any Handles clause in this partial class bind to these menu items' events,
    ''' and assigning a new item to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents ConsultaTarefasSolucionadasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MktToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents CadastrarToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ConsultaSemRetornosToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ConsultarComRetornoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConsultaEmpresaToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' This Integer field starts at zero when the form is created.
    ''' </summary>
    Private m_ChildFormNumber As Integer
End Class
