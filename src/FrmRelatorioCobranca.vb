''' <summary>
''' Lists the boletos already printed between two dates and reprints one through FrmGeraBoleto3,
''' which reads the boleto and the bank from FrmCalculoFundoPromocao as when that form opens it.
''' </summary>
Public Class FrmRelatorioCobranca

    Dim cr As New Configuracoes

    Private Sub FrmRelatorioCobranca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaBanco()
        cboBanco_SelectedValueChanged(cboBanco, e)
    End Sub

    Public Sub CarregaBanco()
        Dim IDCLIENTE As String = MdiPrincipal.lblIdCliente.Text

        cboBanco.DataSource = cr.CarregaBancosLiberadosBoletos(IDCLIENTE).TbBanco
        cboBanco.ValueMember = "Banco"
        cboBanco.DisplayMember = "Banco"
    End Sub

    Private Sub cboBanco_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboBanco.SelectedValueChanged
        Dim cc As New Configuracoes
        cc.CarregaNumeroBancosBOLETO(cboBanco.Text)
        txtNumeroBanco.Text = cc.gNumeroBancoFebraban
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            CarregaGV()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub CarregaGV()
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim vdata1 As Date = data1.Text
        Dim vdata2 As Date = data2.Text

        ' Column 0 is the boleto's ID, which the reprint reads.
        gv.DataSource = cr.ConsultaBoletosPendentesFundoPromocaoIMPRESSO(idcliente, vdata1, vdata2).TbBoletoFundoPromocao
        gv.Columns(0).Width = 30
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).Width = 250
        gv.Columns(1).HeaderText = "Descrição"
        gv.Columns(4).Width = 250
        gv.Columns(4).HeaderText = "Sacado"
        lbltotal.Text = gv.Rows.Count
    End Sub

    ''' <summary>
    ''' Puts the boleto back to "Pendente" and opens FrmGeraBoleto3 for it; printing there marks it
    ''' "Impresso" again.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim ID As String = gv.CurrentRow.Cells(0).Value.ToString

        cr.ReImprimiBoleto(ID, "Pendente")

        FrmCalculoFundoPromocao.txtID.Text = ID
        FrmCalculoFundoPromocao.txtbanco.Text = cboBanco.Text
        FrmCalculoFundoPromocao.txtNumeroBanco.Text = txtNumeroBanco.Text
        FrmGeraBoleto3.Show()

        CarregaGV()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
