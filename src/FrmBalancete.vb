' Shows a client's bank ledger between two dates, with a running balance and debit and credit
' totals. The client id comes from the main MDI form's label, and the bank is chosen in cboBanco.
' Choosing a bank reloads the opening balance into txtsaldoInicial. Button1 fills the grid and
' then uses that box to compute the balances. Deleting a row reloads the grid, so balances and
' totals are always recomputed from fresh data.
Imports System.Data.SqlClient

Public Class FrmBalancete


    Private Sub FrmBalancete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim idcliente As Integer
        ' The label text is converted implicitly to Integer, so text that is not numeric throws
        ' here and loading stops.
        idcliente = MdiPrincipal.lblIdCliente.Text
        Dim cls As New Configuracoes
        Dim ret As Boolean
        Dim SaldoInicial As Decimal

        Dim banco As String
        banco = cboBanco.Text

        cls.CarregaSaldoInicial(idcliente, banco)
        SaldoInicial = cls.gSaldoInicial
        txtsaldoInicial.Text = SaldoInicial

        CarregaBanco()
        cboBanco_SelectedValueChanged(cboBanco, e)


    End Sub

    Public Sub CarregaBanco()
        Dim dal As New Configuracoes
        Dim idcliente As String
        idcliente = MdiPrincipal.lblIdCliente.Text
        ' Binding the DataSource can itself raise SelectedValueChanged, which reloads the opening
        ' balance.
        cboBanco.DataSource = dal.CarregaBancos(idcliente).TbBanco
        cboBanco.DisplayMember = "Banco"
        cboBanco.ValueMember = "IdNumero"
    End Sub

    Public Sub CarregaGV()

        Dim dal As New Configuracoes

        Dim idcliente As String
        idcliente = MdiPrincipal.lblIdCliente.Text


        ' The date boxes' text is converted to Date here; text that does not parse throws before
        ' any query runs.
        Dim data1 As Date = Me.data1.Text
        Dim data2 As Date = Me.data2.Text

        Dim banco As String
        banco = cboBanco.Text

        Gv.DataSource = dal.CarregaBalancete(data1, data2, idcliente, banco).TbOnlineBalancete


        ' The settings below assume the query returns at least nine columns in this order. Hidden
        ' columns 6 to 8 stay in the grid but are not shown.
        With CType(Gv, DataGridView)

            .Columns(0).HeaderText = "ID"
            .Columns(0).Width = 50

            .Columns(1).HeaderText = "Data"
            .Columns(1).Width = 100

            .Columns(2).HeaderText = "Descrição"
            .Columns(2).Width = 350

            .Columns(3).HeaderText = "Debito"
            .Columns(3).DefaultCellStyle.BackColor = Color.LightCoral
            .Columns(3).DefaultCellStyle.ForeColor = Color.White
            .Columns(3).Width = 100

            .Columns(4).HeaderText = "Credito"
            .Columns(4).DefaultCellStyle.BackColor = Color.LawnGreen
            .Columns(4).DefaultCellStyle.ForeColor = Color.White
            .Columns(4).Width = 100

            .Columns(5).HeaderText = "Saldo"
            .Columns(5).DefaultCellStyle.BackColor = Color.LightSteelBlue
            .Columns(5).DefaultCellStyle.ForeColor = Color.White
            .Columns(5).Width = 100

            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False



        End With
        ' CalculaSaldo must run after binding, because it reads the rows just loaded and
        ' overwrites their Saldo cells.
        CalculaSaldo()
        SomaProduçãoDebito()
        SomaProduçãoCredito()

    End Sub
    Public Sub CalculaSaldo()
        Try
            Dim saldo As Decimal
            Dim debito As Decimal
            Dim credito As Decimal
            Dim saldoInicial As Decimal
            saldoInicial = txtsaldoInicial.Text

            ' Each row's balance feeds the next. For example, with an opening balance of 100, a
            ' row with debit 30 gives 70, and a following row with credit 50 gives 120. txtsaldo
            ' then shows 120.
            For Each row As DataGridViewRow In Gv.Rows


                ' An empty cell counts as zero.
                debito = If(IsNumeric(row.Cells(3).Value), CDec(row.Cells(3).Value), 0D)
                credito = If(IsNumeric(row.Cells(4).Value), CDec(row.Cells(4).Value), 0D)

                saldo = saldoInicial - debito + credito

                row.Cells(5).Value = saldo

                saldoInicial = saldo
            Next
            txtsaldo.Text = saldoInicial

        Catch ex As Exception
            txtsaldo.Text = ""
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Saldo")
        End Try

    End Sub

    Public Sub SomaProduçãoDebito()
        Try

            Dim TOTAL As Decimal
            For Each ROW As DataGridViewRow In Gv.Rows
                ' Non-numeric cells add nothing. Debits of 30 and 12.5 total 42.5, which is shown
                ' with two decimals.
                TOTAL += If(IsNumeric(ROW.Cells(3).Value), CDec(ROW.Cells(3).Value), 0D)
            Next
            txtDebito.Text = FormatNumber(TOTAL, 2)

            txtDebito.BackColor = Color.LightCoral
            txtDebito.ForeColor = Color.White
        Catch ex As Exception

        End Try


    End Sub
    Public Sub SomaProduçãoCredito()
        Try

            Dim TOTAL As Decimal
            For Each ROW As DataGridViewRow In Gv.Rows
                ' Works like the debit sum but on column 4. Exceptions are swallowed, so the box
                ' keeps its previous text.
                TOTAL += If(IsNumeric(ROW.Cells(4).Value), CDec(ROW.Cells(4).Value), 0D)
            Next
            txtCredito.Text = FormatNumber(TOTAL, 2)

            txtCredito.BackColor = Color.LawnGreen
            txtCredito.ForeColor = Color.White
        Catch ex As Exception

        End Try


    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CarregaGV()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub
    Public Sub deleta()
        Dim mensagem As MsgBoxResult
        mensagem = MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir")
        If mensagem = MsgBoxResult.Yes Then
            Dim iID As String
            Dim ret As Boolean
            Dim cls As New Configuracoes
            ' The check comes after the user confirms, so with no current row the confirmation is
            ' shown and nothing happens.
            If Gv.CurrentRow Is Nothing Then Exit Sub
            iID = Gv.CurrentRow.Cells(0).Value.ToString

            ' The id is taken from column 0 of the current row. When the delete returns False, no
            ' message is shown and the grid is not reloaded.
            ret = cls.DeletaBalancete(iID)
            If ret = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                CarregaGV()
            End If

        End If

    End Sub

    Private Sub cboBanco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBanco.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Only the opening balance is refreshed here. The grid's Saldo column and totals keep their
    ''' old values until Button1 reloads them.
    ''' </summary>
    Private Sub cboBanco_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboBanco.SelectedValueChanged

        Dim idcliente As String
        idcliente = MdiPrincipal.lblIdCliente.Text ' cARREGAR ID CLIENTE
        Dim cls As New Configuracoes
        Dim SaldoInicial As String    'declarar variaveis Para receber saldo inicial

        Dim banco As String
        banco = cboBanco.Text

        cls.CarregaSaldoInicial(idcliente, banco)
        SaldoInicial = cls.gSaldoInicial ' Atribuir varivel ao campo da classe onde é obtido o saldo inicial
        txtsaldoInicial.Text = SaldoInicial
    End Sub

   
End Class
