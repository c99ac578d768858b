''' <summary>
''' Lists clients in the txtRelacaoCliente grid and lets the user flag the selected one through
''' Configuracoes.AlteraParaListaNegra. Load fills the grid with CarregaClienteBom, while Button3
''' and Button4 refill it filtered by the text in txtCpf or txtNomeCliente. Clicking a cell copies
''' the first column's value into carregaidNumero and enables Button1 only when that value is
''' non-empty. Button1's success path and both filter buttons clear carregaidNumero and disable
''' Button1 before rebinding, so an id from an earlier grid cannot be submitted. Every query is
''' scoped by the id shown in MdiPrincipal.lblIdCliente.Text.
''' </summary>
Public Class FrmInadimplentes
    Public carregaidNumero As String
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        ' Dispose after Close releases the form's resources, so this instance must not be shown
        ' again.
        Me.Dispose()
    End Sub

    Private Sub FrmInadimplentes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaClienteBom()
    End Sub
    Public Sub CarregaClienteBom()

        'Instanciando a classe Configuracoes
        Dim OConfiguracoes As New Configuracoes

        Dim IdCliente As String

        ' The id comes from a label on the main MDI form and is passed as text.
        IdCliente = MdiPrincipal.lblIdCliente.Text

        ' Rebinding the DataSource can regenerate the columns, so the width and header settings
        ' below run after every bind. They assume at least three columns in the order id, cpfcnpj,
        ' nome.
        txtRelacaoCliente.DataSource = OConfiguracoes.CarregaListaNegra(IdCliente).TbCliente

        txtRelacaoCliente.Columns(0).Width = "30"                 'Coluna id
        txtRelacaoCliente.Columns(0).HeaderText = "ID"            'Coluna id
        txtRelacaoCliente.Columns(1).Width = "150"                'Coluna cpfcnpj
        txtRelacaoCliente.Columns(1).HeaderText = "CNPJ/CPF"      'Coluna cpfcnpj
        txtRelacaoCliente.Columns(2).Width = "350"                'Coluna nome
        txtRelacaoCliente.Columns(2).HeaderText = "Cliente"       'Coluna nome

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim OConfiguracoes As New Configuracoes
        Dim IdCliente As Integer
        Dim sResposta As String
        Dim bResposta As Boolean

        sResposta = "true"
        ' carregaidNumero is a String, and this assignment converts it implicitly, so "42" becomes
        ' 42.
        IdCliente = carregaidNumero

        ' The flag value goes in as the text "true", together with the main form's id.
        bResposta = OConfiguracoes.AlteraParaListaNegra(IdCliente, sResposta, MdiPrincipal.lblIdCliente.Text)


        ' On success the stored id is cleared and Button1 disabled before the grid is rebound, so
        ' the old selection cannot be submitted a second time.
        If bResposta = True Then
            MsgBox("Este Cliente estará bloqueado para realização de contratos", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Inadimplentes")
            carregaidNumero = ""
            Button1.Enabled = False
            CarregaClienteBom()
        Else
            MsgBox("Erro no Cadastro", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Cadastro")
        End If
    End Sub
    Private Sub txtRelacaoCliente_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles txtRelacaoCliente.CellClick

        Dim OConfiguracoes As New Configuracoes


        ' CurrentRow is Nothing when the grid has no rows, and the empty id then keeps Button1
        ' disabled.
        If txtRelacaoCliente.CurrentRow Is Nothing Then
            carregaidNumero = ""
        Else
            ' Column 0 is the id column set up by the load routines.
            carregaidNumero = txtRelacaoCliente.CurrentRow.Cells(0).Value.ToString
        End If

        If carregaidNumero = "" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If

    End Sub

    Private Sub txtRelacaoCliente_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles txtRelacaoCliente.CellContentClick

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The reset comes before refiltering, so Button1 cannot act on an id picked from the
        ' previous result set.
        carregaidNumero = ""
        Button1.Enabled = False
        CarregaGVcpf()
    End Sub
    Public Sub CarregaGVcpf()

        'Instanciando a classe Configuracoes
        Dim OConfiguracoes As New Configuracoes

        Dim IdCliente, cnpj As String

        IdCliente = MdiPrincipal.lblIdCliente.Text
        ' The CPF/CNPJ filter takes txtCpf's text exactly as typed.
        cnpj = txtCpf.Text

        txtRelacaoCliente.DataSource = OConfiguracoes.CarregaListaNegraPORCPF(IdCliente, cnpj).TbCliente

        txtRelacaoCliente.Columns(0).Width = "30"                 'Coluna id
        txtRelacaoCliente.Columns(0).HeaderText = "ID"            'Coluna id
        txtRelacaoCliente.Columns(1).Width = "150"                'Coluna cpfcnpj
        txtRelacaoCliente.Columns(1).HeaderText = "CNPJ/CPF"      'Coluna cpfcnpj
        txtRelacaoCliente.Columns(2).Width = "350"                'Coluna nome
        txtRelacaoCliente.Columns(2).HeaderText = "Cliente"       'Coluna nome

    End Sub
    Public Sub CarregaGVnomeCliente()

        'Instanciando a classe Configuracoes
        Dim OConfiguracoes As New Configuracoes

        Dim IdCliente, cliente As String

        IdCliente = MdiPrincipal.lblIdCliente.Text
        cliente = txtNomeCliente.Text

        txtRelacaoCliente.DataSource = OConfiguracoes.CarregaListaNegraPORNOMECLIENTE(IdCliente, cliente).TbCliente

        txtRelacaoCliente.Columns(0).Width = "30"                 'Coluna id
        txtRelacaoCliente.Columns(0).HeaderText = "ID"            'Coluna id
        txtRelacaoCliente.Columns(1).Width = "150"                'Coluna cpfcnpj
        txtRelacaoCliente.Columns(1).HeaderText = "CNPJ/CPF"      'Coluna cpfcnpj
        txtRelacaoCliente.Columns(2).Width = "350"                'Coluna nome
        txtRelacaoCliente.Columns(2).HeaderText = "Cliente"       'Coluna nome

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' This is the same reset as Button3, followed by a filter on the name typed in
        ' txtNomeCliente.
        carregaidNumero = ""
        Button1.Enabled = False
        CarregaGVnomeCliente()
    End Sub
End Class
