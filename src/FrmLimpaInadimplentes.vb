''' <summary>
''' Shows the clients returned by Configuracoes.CarregaListaLimpa for the key in
''' MdiPrincipal.lblIdCliente, and lets the user release one of them for contracts. A row click
''' stores that row's ID in carregaIdNumero and enables Button1. Button1 reads the stored ID and
''' sends it to AlteraParaListaLimpa with the status "true" and the same label key. So a row must be
''' clicked before Button1 has an ID to send. On success the grid is reloaded.
''' </summary>
Public Class FrmLimpaInadimplentes
    Public carregaIdNumero As String
    Private Sub FrmLimpaInadimplentes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaClienteRuim()
    End Sub
    Public Sub CarregaClienteRuim()
        Dim cliente = New Configuracoes()
        Dim CAM = MdiPrincipal.lblIdCliente.Text
        txtRelacaoCliente.DataSource = cliente.CarregaListaLimpa(CAM).tbCliente
        ' Columns are set by position, so this assumes tbCliente returns ID, document number and
        ' name in that order; the string widths are converted to integers implicitly.
        txtRelacaoCliente.Columns(0).Width = "30"
        txtRelacaoCliente.Columns(0).HeaderText = "ID"
        txtRelacaoCliente.Columns(1).Width = "150"
        txtRelacaoCliente.Columns(1).HeaderText = "CNPJ/CPF"
        txtRelacaoCliente.Columns(2).Width = "350"
        txtRelacaoCliente.Columns(2).HeaderText = "Cliente"
    End Sub

    Private Sub txtRelacaoCliente_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles txtRelacaoCliente.CellClick
        Dim NomeCliente = New Configuracoes()
        If txtRelacaoCliente.CurrentRow Is Nothing Then Exit Sub
        ' The first cell of the clicked row is taken as the client ID, whichever cell was clicked.
        carregaIdNumero = txtRelacaoCliente.CurrentRow.Cells(0).Value.ToString
        If carregaIdNumero = "" Then
            Button1.Enabled = False

        Else
            Button1.Enabled = True

        End If
    End Sub
    Private Sub txtRelacaoCliente_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles txtRelacaoCliente.CellContentClick

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Cliente = New Configuracoes()
        Dim Idcliente As Integer
        Dim statusClientel As String
        Dim cnpj As String
        Dim razao As String
        Dim flag As Boolean
        statusClientel = "true"
        ' The ID kept from the last row click is converted implicitly from String to Integer here.
        Idcliente = carregaIdNumero
        ' The same label key that filtered the list is sent again, so the update targets that same
        ' key.
        cnpj = MdiPrincipal.lblIdCliente.Text
        flag = Cliente.AlteraParaListaLimpa(Idcliente, statusClientel, cnpj)
        If flag = True Then
            MsgBox("Este Cliente estará liberado para realização de contratos", vbExclamation, "Inadimplentes")
            CarregaClienteRuim()
        Else
            MsgBox("Erro no Cadastro", vbExclamation, "Cadastro")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
