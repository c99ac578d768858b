''' <summary>
''' Lets the user edit a bank's opening balance for the client whose id is read from
''' MdiPrincipal.lblIdCliente. On load it fills the bank combo, fetches the balance for the bank
''' shown there into TextBox1, and binds the grid of saved balances. Button1 sends the balance,
''' date, bank name and the id from the grid's current row to Configuracoes.AtualizaSaldoIncial.
''' </summary>
Public Class FrmSaldoInicial
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus
        Try
            ' Reformats the typed value with two decimals; non-numeric text raises, and the empty
            ' Catch leaves it as typed.
            TextBox1.Text = FormatNumber(TextBox1.Text, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Sub CarregaGVtodos()
        Dim data As String = FormatDateTime(Now, DateFormat.ShortDate)
        Dim idCliente As String = MdiPrincipal.lblIdCliente.Text
        Dim config As New Configuracoes

        With Gv
            ' Button1 reads column 0 of this table's current row as the record id.
            .DataSource = config.CarregaSaldoINicialBancos(idCliente).TbOnlineSaldoInicial
        End With
    End Sub

    Private Sub FrmSaldoInicial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The label text is converted implicitly, so non-numeric text throws here during load.
        Dim idCliente As Integer = MdiPrincipal.lblIdCliente.Text
        Dim config As New Configuracoes
        CarregaBanco()
        Dim escolheBanco As String = cboBanco.Text
        ' This runs after CarregaBanco binds the combo, so it gets the selected bank's name.
        config.CarregaSaldoInicial(idCliente, escolheBanco)
        TextBox1.Text = config.gSaldoInicial
        CarregaGVtodos()
    End Sub

    Sub CarregaBanco()
        Dim config As New Configuracoes
        Dim idCliente As String = MdiPrincipal.lblIdCliente.Text
        cboBanco.DataSource = config.CarregaBancos(idCliente).TbBanco
        ' With DisplayMember set, cboBanco.Text yields the Banco column, not IdNumero.
        cboBanco.DisplayMember = "Banco"
        cboBanco.ValueMember = "IdNumero"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim idCliente As Integer = MdiPrincipal.lblIdCliente.Text
        Dim config As New Configuracoes
        Dim AtulizaEntrada As Boolean

        Try
            ' The implicit conversions below throw on bad text, and so does a grid with no current
            ' row; the Catch shows the message.
            Dim itemSaldo As Decimal = TextBox1.Text
            Dim itemData As DateTime = txtdataRec.Text
            Dim tbanco As String = cboBanco.Text
            Dim Ident As Integer = Gv.CurrentRow.Cells(0).Value.ToString
            AtulizaEntrada = config.AtualizaSaldoIncial(itemSaldo, itemData, idCliente, tbanco, Ident)

            If AtulizaEntrada = True Then
                MsgBox("Conta Baixa com sucesso!", MsgBoxStyle.Exclamation, "Saldo")
            Else
                MsgBox("Erro no Cadastro!", MsgBoxStyle.Exclamation, "Saldo")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Saldo")
        End Try

    End Sub

End Class
