' Reads and writes the financial tables for printed receipts, payables, receivables, the running
' balance ledger, opening bank balances and bank statement lines. Each method opens its own
' SqlConnection from the shared dados connection string, stores its statement in the class field
' sql, and binds every value through named parameters. Write methods return True once
' ExecuteNonQuery succeeds. Query methods fill one table of a typed dataset through SqlDataAdapter
' and return it, except CarregaSaldoInicial, which hands its result over through the
' gDataSaldoInicial and gSaldoInicial globals. Because sql is one shared field, each call
' overwrites it, so it holds only the last statement issued.
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Partial Public Class Configuracoes

    ''' <summary>
    ''' Stores one printed receipt row. The connection is opened before the Try, so a failed Open
    ''' reaches the caller as an exception. A failed insert is absorbed by the empty Catch, and the
    ''' function then ends without a Return, so the caller gets Nothing instead of True.
    ''' </summary>
    Public Function gravarRecibo(ByVal NumeroProcesso As String, ByVal Cliente As String, ByVal Endereco As String, ByVal bairro As String, ByVal cidade As String,
                                 ByVal cep As String, ByVal uf As String, ByVal dataProcesso As Date, ByVal dataVencimento As Date, ByVal Subtotal As Decimal,
                                 ByVal Honorarios As Decimal, ByVal adiantamento As Decimal, ByVal total As Decimal, ByVal Obs As String, ByVal Categoria As String)
        Dim cn As New SqlConnection(dados)

        cn.Open()
        Try
            ' Columns and placeholders must stay paired one to one. AddWithValue binds by name, so
            ' the order of the calls below does not matter, but each placeholder needs exactly one
            ' value. SQL types are inferred from the .NET types: Date, Decimal and String.
            Me.sql = "insert into TbReciboImpresso(NumeroProcesso,Cliente,Endereco,bairro,cidade,cep,uf,dataProcesso,dataVencimento,Subtotal,Honorarios,adiantamento,total,Obs,Categoria)values" &
                                                "(@NumeroProcesso,@Cliente,@Endereco,@bairro,@cidade,@cep,@uf,@dataProcesso,@dataVencimento,@Subtotal,@Honorarios,@adiantamento,@total,@Obs,@Categoria)"
            Dim cmd As New SqlCommand(Me.sql, cn)
            cmd.Parameters.AddWithValue("@NumeroProcesso", NumeroProcesso)
            cmd.Parameters.AddWithValue("@Cliente", Cliente)
            cmd.Parameters.AddWithValue("@Endereco", Endereco)
            cmd.Parameters.AddWithValue("@bairro", bairro)
            cmd.Parameters.AddWithValue("@cidade", cidade)
            cmd.Parameters.AddWithValue("@cep", cep)
            cmd.Parameters.AddWithValue("@uf", uf)
            cmd.Parameters.AddWithValue("@dataProcesso", dataProcesso)
            cmd.Parameters.AddWithValue("@dataVencimento", dataVencimento)
            cmd.Parameters.AddWithValue("@Subtotal", Subtotal)
            cmd.Parameters.AddWithValue("@Honorarios", Honorarios)
            cmd.Parameters.AddWithValue("@adiantamento", adiantamento)
            cmd.Parameters.AddWithValue("@total", total)
            cmd.Parameters.AddWithValue("@Obs", Obs)
            cmd.Parameters.AddWithValue("@Categoria", Categoria)

            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception

        Finally
            ' Runs on success and on failure, releasing the connection that was opened before the
            ' Try.
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites the due date, description and amount of one payable, matched on both IdNumero and
    ''' IdAdmin, so a row with the same number under another IdAdmin is left alone. The affected-row
    ''' count is not read, so an update that matches nothing still returns True.
    ''' </summary>
    Public Function AlteraContasPagar(ByVal DataVencimento As Date, ByVal DescricaoConta As String, ByVal ValorConta As Decimal, ByVal IdNumero As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            ' A failed Open only shows this message and execution continues. The ExecuteNonQuery
            ' below then throws on the unopened connection, and the second Catch absorbs that
            ' exception.
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")


        End Try
        Try
            Me.sql = "Update TbContasPagar set DataVencimento=@DataVencimento,DescricaoConta=@DescricaoConta,ValorConta=@ValorConta WHERE Idnumero=@Idnumero And IdAdmin=@IdAdmin"

            Dim cmd As New SqlCommand(Me.sql, cn)
            cmd.Parameters.AddWithValue("@DataVencimento", DataVencimento)
            cmd.Parameters.AddWithValue("@DescricaoConta", DescricaoConta)
            cmd.Parameters.AddWithValue("@ValorConta", ValorConta)
            ' SQL Server parameter names are case-insensitive, so @IdNumero binds to @Idnumero in
            ' the statement text.
            cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        Finally
            cn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Receivable counterpart of AlteraContasPagar, updating date, description and value in
    ''' TbReceber for one IdNumero within IdAdmin.
    ''' </summary>
    Public Function AlteraContasReceber(ByVal Data As Date, ByVal Descricao As String, ByVal Valor As Decimal, ByVal IdNumero As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")


        End Try
        Try
            Me.sql = "Update TbReceber set Data=@Data,Descricao=@Descricao,Valor=@Valor WHERE Idnumero=@Idnumero And IdAdmin=@IdAdmin"

            Dim cmd As New SqlCommand(Me.sql, cn)
            cmd.Parameters.AddWithValue("@Data", Data)
            cmd.Parameters.AddWithValue("@Descricao", Descricao)
            cmd.Parameters.AddWithValue("@Valor", Valor)
            cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Sets the StatusConta text of one receivable. The searches further down select on the exact
    ''' literals 'Aberto' and 'Pago', so a status written with any other spelling drops the row out
    ''' of those results.
    ''' </summary>
    Public Function RetornarContaReceber(ByVal idnumero As Integer, ByVal StatusConta As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Unqualified sql is the same class field that other methods write as Me.sql.
            sql = "update TbReceber set StatusConta=@StatusConta where idnumero=@idnumero and IdAdmin=@IdAdmin"

            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.Parameters.AddWithValue("@StatusConta", StatusConta)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Payable counterpart of RetornarContaReceber, changing StatusConta in TbContasPagar for one
    ''' idnumero within IdAdmin.
    ''' </summary>
    Public Function RetornarContaPagar(ByVal idnumero As Integer, ByVal StatusConta As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "update TbContasPagar set StatusConta=@StatusConta where idnumero=@idnumero and IdAdmin=@IdAdmin"

            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.Parameters.AddWithValue("@StatusConta", StatusConta)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Appends one row to the balance ledger. Saldo is stored exactly as passed in; nothing here
    ''' recomputes it from Debito, Credito or earlier rows, so the caller must supply a consistent
    ''' running balance.
    ''' </summary>
    Public Function CadastraBalancete(ByVal Data As Date, ByVal Descrição As String, ByVal Debito As Decimal, ByVal Credito As Decimal, ByVal Saldo As Decimal,
                                      ByVal IdAdmin As String, ByVal OP As String, ByVal banco As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Insert INTO TbOnlineBalancete( Data, Descrição, Debito, Credito, Saldo, IdAdmin,OP,banco)Values(@Data,@Descrição,@Debito,@Credito,@Saldo,@IdAdmin,@OP,@banco)"

            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@Data", Data)
            ' The accented name is a valid identifier both in Visual Basic and as a SQL parameter,
            ' and it must match the placeholder exactly.
            cmd.Parameters.AddWithValue("@Descrição", Descrição)
            cmd.Parameters.AddWithValue("@Debito", Debito)
            cmd.Parameters.AddWithValue("@Credito", Credito)
            cmd.Parameters.AddWithValue("@Saldo", Saldo)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.Parameters.AddWithValue("@OP", OP)
            cmd.Parameters.AddWithValue("@banco", banco)

            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ' Unlike most writers in this class, an insert error is shown to the user; the Finally
            ' then closes the connection and the function returns Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Erro")
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Looks up the opening balance and its date for one IdAdmin and bank. Callers read
    ''' gDataSaldoInicial and gSaldoInicial afterwards rather than the declared return value.
    ''' </summary>
    Public Function CarregaSaldoInicial(ByVal IdAdmin As String, ByVal banco As String) As DsSaldoInicial
        Dim ds As New DsSaldoInicial
        Dim cn As New SqlConnection(dados)
        ' Opened outside the Try, so a connection failure propagates to the caller instead of
        ' reaching the message box below.
        cn.Open()
        Try
            sql = "Select SaldoInicial,data from TbOnlineSaldoInicial where IdAdmin=@IdAdmin and Banco=@banco"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.Parameters.AddWithValue("@Banco", banco)

            Dim dr As SqlDataReader = cmd.ExecuteReader
            ' Only the first row is read. With no ORDER BY, which row that is stays undefined if
            ' several match. When nothing matches, both globals keep their earlier values, so a
            ' bank without an opening balance can show the previous bank's figures unless the
            ' caller resets them.
            If dr.Read = True Then
                gDataSaldoInicial = dr.Item("data")
                gSaldoInicial = dr.Item("SaldoInicial")
            End If
            ' Closing the reader before the Finally frees the connection for the Close that
            ' follows.
            dr.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Erro")
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Updates the opening balance row chosen by idnumero within IdAdmin. Banco is written as a
    ''' column value, not used as a filter, so this call can move the row to another bank. That
    ''' changes what CarregaSaldoInicial finds for both the old and the new bank.
    ''' </summary>
    Public Function AtualizaSaldoIncial(ByVal SaldoInicial As Decimal, ByVal data As Date, ByVal IdAdmin As String, ByVal banco As String, ByVal idnumero As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "update TbOnlineSaldoInicial set SaldoInicial=@SaldoInicial,data=@Data,banco=@banco where IdAdmin=@IdAdmin and idnumero=@idnumero"
            Dim cmd As New SqlCommand(Me.sql, cn)
            cmd.Parameters.AddWithValue("@SaldoInicial", SaldoInicial)
            cmd.Parameters.AddWithValue("@Data", data)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.Parameters.AddWithValue("@banco", banco)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        End Try

    End Function


    ''' <summary>
    ''' Loads one bank's ledger rows for IdAdmin between data1 and data2. BETWEEN includes both end
    ''' values, and ORDER BY data returns them oldest first. If stored dates carry a time of day,
    ''' rows later on the last day than data2's own time are left out.
    ''' </summary>
    Public Function CarregaBalancete(ByVal data1 As Date, ByVal data2 As Date, ByVal IdAdmin As String, ByVal banco As String) As DsBalancete
        Dim ds As New DsBalancete
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")


        End Try
        Try
            sql = "SELECT  * FROM TbOnlineBalancete WHERE (data BETWEEN @data1 AND @data2)and(Banco=@banco) And IdAdmin=@IdAdmin ORDER BY data"
            Dim cmd As New SqlCommand(sql, cn)

            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@banco", banco)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            ' Fill uses the connection already opened above and leaves it open, so the Finally is
            ' what closes it.
            da.Fill(ds.TbOnlineBalancete)
            Return ds
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Erro")
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Removes ledger rows by idNumero alone, with no IdAdmin or bank condition. Because the return
    ''' type is Boolean, a swallowed failure makes the function return False.
    ''' </summary>
    Public Function DeletaBalancete(ByVal idnumero As String) As Boolean

        Dim cn As New SqlConnection(dados)

        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")


        End Try
        Try
            sql = "delete  From TbOnlineBalancete where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Statement lines for one bank, Status and IdAdmin within the inclusive date range, in date
    ''' order. Every filter is an equality test, so none of them can be skipped. If the query fails,
    ''' the empty Catch leaves the function returning Nothing.
    ''' </summary>
    Public Function CarregaExtratoPagamento(ByVal data1 As Date, ByVal data2 As Date, ByVal Banco As String, ByVal Status As String, ByVal IdAdmin As String) As DsExtratoBancosNovo
        Dim ds As New DsExtratoBancosNovo
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")


        End Try
        Try
            sql = "SELECT  * FROM TbExtratoBanco WHERE (data BETWEEN @data1 AND @data2) and (Banco=@banco)and(Status=@Status) and (IdAdmin=@IdAdmin) ORDER BY data"
            Dim cmd As New SqlCommand(sql, cn)

            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@Banco", Banco)
            cmd.Parameters.AddWithValue("@Status", Status)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            Dim da As New SqlDataAdapter(cmd)
            ' Fills only the TbExtratoBanco table of the typed dataset; SELECT * columns that
            ' match no dataset column are added to the table by the adapter's default schema
            ' handling.
            da.Fill(ds.TbExtratoBanco)
            Return ds
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Deletes a statement line by idNumero only, across all IdAdmin values. A failure returns
    ''' False.
    ''' </summary>
    Public Function DeletaPagamentosExtrato(ByVal idnumero As String) As Boolean

        Dim cn As New SqlConnection(dados)

        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")


        End Try
        Try
            sql = "delete  From TbExtratoBanco where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Open payables due between data1 and data2 whose description starts with DescricaoConta. The
    ''' statement appends % to the parameter, so "Agua" matches "Agua Sede" but not "Conta Agua". A
    ''' % or _ typed by the user keeps its LIKE meaning.
    ''' </summary>
    Public Function BuscaContasaPagarPeriodoDescricao(ByVal data1 As Date, ByVal data2 As Date, ByVal DescricaoConta As String, ByVal IdAdmin As String) As DsContasPagar
        Dim ds As New DsContasPagar
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT DataVencimento, DescricaoConta, PlanodeContas, ContaContabil, ValorConta, Lancamento, StatusConta, IdNumero FROM TbContasPagar WHERE (DataVencimento BETWEEN @data1 AND @data2)and(DescricaoConta LIKE @DescricaoConta + N'%') AND (StatusConta = 'Aberto') and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@DescricaoConta", DescricaoConta)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbContasPagar)
            Return ds
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Same search as the method above, but for rows marked 'Pago'. The two differ only in that
    ''' literal, so any change to the columns or filters must be made in both.
    ''' </summary>
    Public Function BuscaContasaPagarPeriodoDescricaoPAGO(ByVal data1 As Date, ByVal data2 As Date, ByVal DescricaoConta As String, ByVal IdAdmin As String) As DsContasPagar
        Dim ds As New DsContasPagar
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT DataVencimento, DescricaoConta, PlanodeContas, ContaContabil, ValorConta, Lancamento, StatusConta, IdNumero FROM TbContasPagar WHERE (DataVencimento BETWEEN @data1 AND @data2)and(DescricaoConta LIKE @DescricaoConta + N'%') AND (StatusConta = 'Pago') and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@DescricaoConta", DescricaoConta)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbContasPagar)
            Return ds
        Catch ex As Exception

        End Try

    End Function

    Public Function CarregaSaldoINicialBancos(ByVal idadmin As String) As DsSaldoInicial
        Dim ds As New DsSaldoInicial
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")


        End Try
        Try
            sql = "SELECT * FROM TbOnlineSaldoInicial where idadmin=@idadmin Order by banco ASC"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdAdmin", idadmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbOnlineSaldoInicial)
            Return ds
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Paid receivables in the inclusive date range that match both PlanoReceber and ContaContabil
    ''' exactly. The method takes ContaContabil before PlanoReceber, the reverse of the WHERE
    ''' clause, so positional callers must follow the signature, not the SQL.
    ''' </summary>
    Public Function BuscaContasaReceberPeriodoComPlano(ByVal data1 As Date, ByVal data2 As Date, ByVal ContaContabil As String, ByVal PlanoReceber As String, ByVal IdAdmin As String) As DsContasReceber
        Dim ds As New DsContasReceber
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM TbReceber WHERE (Data BETWEEN @data1 AND @data2) AND (PlanoReceber=@PlanoReceber) AND (ContaContabil=@ContaContabil) and (StatusConta = 'Pago')and IdAdmin=@IdAdmin ORDER BY Data"
            Dim cmd As New SqlCommand(Me.sql, cn)

            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@PlanoReceber", PlanoReceber)
            cmd.Parameters.AddWithValue("@ContaContabil", ContaContabil)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            ' Only TbReceber of the typed dataset is filled; if the query fails, the method
            ' returns Nothing instead of an empty dataset.
            da.Fill(ds.TbReceber)
            Return ds


        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' Deletes a receivable by idNumero, whatever its IdAdmin or status. A swallowed failure
    ''' returns False, which lets callers tell it apart from True.
    ''' </summary>
    Public Function DeletaContasrecebidasplanoContas(ByVal idnumero As String) As Boolean

        Dim cn As New SqlConnection(dados)

        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")


        End Try
        Try
            sql = "delete From tbREceber where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        End Try
    End Function
End Class
