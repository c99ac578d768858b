' Provides query and delete helpers for the payables table TbContasPagar and the receivables table
' TbReceber, each limited to one IdAdmin. Every method opens its own SqlConnection from the
' class-level connection string dados and writes its statement into the class-level sql field. It
' then binds values with AddWithValue and closes and disposes the connection in Finally. Search
' methods fill the TbContasPagar or TbReceber table of a new typed DataSet and return it, while
' the two Resumo methods return a summed amount as text. Failure handling differs by method: some
' rethrow query errors, and others swallow them and return Nothing, False or an empty string.
Imports System.Data.SqlClient
Partial Public Class Configuracoes


    ''' <summary>
    ''' Returns paid bills whose DataPagamento equals the value passed, time part included. If the
    ''' connection fails, a message is shown and the query then fails; its error goes on to the
    ''' caller.
    ''' </summary>
    Public Function BuscaContasaPagasDATA(DataPagamento As Date, IdAdmin As String) As DsContasPagas
        Dim ds As New DsContasPagas
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

            sql = "SELECT * FROM TbContasPagar WHERE  (StatusConta = 'Pago') AND (DataPagamento = @DataPagamento)and IdAdmin=@IdAdmin"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@DataPagamento", DataPagamento)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds

        Catch ex As Exception
            ' Throw with no argument rethrows the caught exception with its original stack trace,
            ' and the Finally block still closes the connection before the caller sees it.
            Throw
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns paid bills whose DataPagamento lies in the inclusive range data1 to data2 and whose
    ''' TipoPagamento and nch both match exactly, ordered by DataVencimento. A query error is
    ''' rethrown to the caller.
    ''' </summary>
    Public Function BuscaContasaPagasPeriodoPORPagamentoCH(data1 As String, data2 As String, TipoPagamento As String, IdAdmin As String, nch As String) As DsContasPagas
        Dim ds As New DsContasPagas
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT  *  FROM TbContasPagar WHERE (DataPagamento BETWEEN @data1 AND @data2)and TipoPagamento=@TipoPagamento AND (StatusConta = 'Pago')and (nch=@nch)and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim comm As New SqlCommand(sql, conex)
            ' data1 and data2 are Strings, so AddWithValue sends them as text and SQL Server
            ' converts them when comparing with DataPagamento. They must therefore be in a format
            ' the server can parse as a date.
            comm.Parameters.AddWithValue("@data1", data1)
            comm.Parameters.AddWithValue("@data2", data2)
            comm.Parameters.AddWithValue("@TipoPagamento", TipoPagamento)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            comm.Parameters.AddWithValue("@nch", nch)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds

        Catch ex As Exception
            Throw
        Finally
            conex.Close()
            conex.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Runs the same filter as BuscaContasaPagasPeriodoPORPagamentoCH without the nch condition.
    ''' Here a failing query is swallowed rather than rethrown.
    ''' </summary>
    Public Function BuscaContasaPagasPeriodoPORPagamento(data1 As String, data2 As String, TipoPagamento As String, IdAdmin As String) As DsContasPagas
        Dim ds As New DsContasPagas
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT  *  FROM TbContasPagar WHERE (DataPagamento BETWEEN @data1 AND @data2)and TipoPagamento=@TipoPagamento AND (StatusConta = 'Pago')and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data1", data1)
            comm.Parameters.AddWithValue("@data2", data2)
            comm.Parameters.AddWithValue("@TipoPagamento", TipoPagamento)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds

        Catch ex As Exception
        Finally
            ' This runs whether Fill succeeded or not. The Catch above is empty, so after a failed
            ' query the function reaches its end without a Return and the caller receives Nothing
            ' instead of a DataSet.
            conex.Close()
            conex.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Returns paid bills with DataPagamento in the inclusive text range, for any TipoPagamento,
    ''' ordered by DataVencimento. A query error yields Nothing.
    ''' </summary>
    Public Function BuscaContasaPagasPeriodo(data1 As String, data2 As String, IdAdmin As String) As DsContasPagas
        Dim ds As New DsContasPagas
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT  * FROM TbContasPagar WHERE (DataPagamento BETWEEN @data1 AND @data2) AND (StatusConta = 'Pago')and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data1", data1)
            comm.Parameters.AddWithValue("@data2", data2)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds

        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Runs the same SQL with the same parameters as BuscaContasaPagasPeriodo, so both return
    ''' identical rows for identical input.
    ''' </summary>
    Public Function BuscaContasaPagasPeriodoPORDATAPAGA(data1 As String, data2 As String, IdAdmin As String) As DsContasPagas
        Dim ds As New DsContasPagas
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM TbContasPagar WHERE (DataPagamento BETWEEN @data1 AND @data2) AND (StatusConta = 'Pago')and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data1", data1)
            comm.Parameters.AddWithValue("@data2", data2)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds

        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Returns paid bills in a DataPagamento range, narrowed to one PlanodeContas and one
    ''' ContaContabil. The bounds are Date values here, so no server-side text conversion takes
    ''' place. BETWEEN includes both bounds, and a bound with no time part compares as midnight.
    ''' </summary>
    Public Function BuscaContasaPagasPeriodoComPlano(data1 As Date, data2 As Date, PlanodeContas As String, ContaContabil As String, IdAdmin As String) As DsContasPagas
        Dim ds As New DsContasPagas
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM TbContasPagar WHERE (DataPagamento BETWEEN @data1 AND @data2) AND (PlanodeContas=@PlanodeContas) AND (ContaContabil=@ContaContabil) and (StatusConta = 'Pago')and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data1", data1)
            comm.Parameters.AddWithValue("@data2", data2)
            comm.Parameters.AddWithValue("@PlanodeContas", PlanodeContas)
            comm.Parameters.AddWithValue("@ContaContabil", ContaContabil)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds

        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Fills the same DsContasPagas shape as BuscaContasaPagasPeriodoComPlano but selects open
    ''' ('Aberto') bills by DataVencimento rather than paid bills by DataPagamento. The plan and
    ''' account filters are the same.
    ''' </summary>
    Public Function BuscaContasaPagarPeriodoComPlano(data1 As Date, data2 As Date, PlanodeContas As String, ContaContabil As String, IdAdmin As String) As DsContasPagas
        Dim ds As New DsContasPagas
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM TbContasPagar WHERE (DataVencimento BETWEEN @data1 AND @data2) AND (PlanodeContas=@PlanodeContas) AND (ContaContabil=@ContaContabil) and (StatusConta = 'Aberto')and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data1", data1)
            comm.Parameters.AddWithValue("@data2", data2)
            comm.Parameters.AddWithValue("@PlanodeContas", PlanodeContas)
            comm.Parameters.AddWithValue("@ContaContabil", ContaContabil)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds

        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns paid bills in a DataPagamento range for one PlanodeContas, with any ContaContabil,
    ''' ordered by DataVencimento. A query error yields Nothing.
    ''' </summary>
    Public Function BuscaContasaPagasPeriodoContaContabil(data1 As Date, data2 As Date, PlanodeContas As String, IdAdmin As String) As DsContasPagas
        Dim ds As New DsContasPagas
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT  * FROM TbContasPagar WHERE (DataPagamento BETWEEN @data1 AND @data2)  AND (PlanodeContas=@PlanodeContas) and (StatusConta = 'Pago')and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data1", data1)
            comm.Parameters.AddWithValue("@data2", data2)
            comm.Parameters.AddWithValue("@PlanodeContas", PlanodeContas)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds

        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns open bills whose DataVencimento falls in the range for one PlanodeContas. It is the
    ''' open-bill counterpart of BuscaContasaPagasPeriodoContaContabil.
    ''' </summary>
    Public Function BuscaContasaPagarContaContabil(data1 As Date, data2 As Date, PlanodeContas As String, IdAdmin As String) As DsContasPagas
        Dim ds As New DsContasPagas
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT  * FROM TbContasPagar WHERE (DataVencimento BETWEEN @data1 AND @data2)  AND (PlanodeContas=@PlanodeContas) and (StatusConta = 'Aberto')and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data1", data1)
            comm.Parameters.AddWithValue("@data2", data2)
            comm.Parameters.AddWithValue("@PlanodeContas", PlanodeContas)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds

        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Deletes every TbReceber row with the given idNumero. It returns True once the command runs,
    ''' even when no row matched. If opening or executing fails, the empty Catch lets the function
    ''' end with Boolean's default, so it returns False.
    ''' </summary>
    Public Function DeletaContasReceber(idnumero As String) As Boolean
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "delete From TbReceber where idNumero=@idNumero"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@idnumero", idnumero)
            comm.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Follows the same contract as DeletaContasReceber but applies it to tbContasPagar.
    ''' </summary>
    Public Function DeletaContasPagas(idnumero As String) As Boolean
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "delete  From tbContasPagar where idNumero=@idNumero"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@idnumero", idnumero)
            comm.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Sums ValorConta of open bills due strictly before dataVencimento for one admin, so bills of
    ''' 100 and 50 due earlier plus one due on dataVencimento itself total only the first two. Open
    ''' sits outside the Try, so a connection failure reaches the caller with no message box.
    ''' </summary>
    Public Function ContasaPagarVencidosResumo(IdAdmin As Integer, dataVencimento As Date) As String
        Dim conex As New SqlConnection(dados)
        conex.Open()
        Try
            sql = " SELECT  sum(ValorConta)as ValorTotal FROM TbContasPagar WHERE(DataVencimento < @datavencimento)and (StatusConta = 'Aberto')and (IdAdmin=@IdAdmin) "
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            comm.Parameters.AddWithValue("@dataVencimento", dataVencimento)
            ' When no row matches, SUM gives NULL and ExecuteScalar returns DBNull, which
            ' Convert.ToString turns into an empty string. A query error also returns an empty
            ' string, and any other sum is formatted with the current culture.
            Dim total As String = Convert.ToString(comm.ExecuteScalar)
            comm.Dispose()
            Return total
        Catch ex As Exception
            Return ""
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Receivables counterpart of ContasaPagarVencidosResumo: sums Valor of open TbReceber rows
    ''' whose Data is strictly before data. The open-failure and empty-result behaviour is the same.
    ''' </summary>
    Public Function ContasaReceberVencidosResumo(IdAdmin As Integer, data As Date) As String
        Dim conex As New SqlConnection(dados)
        conex.Open()
        Try
            sql = " SELECT  sum(Valor)as ValorTotal FROM TbReceber WHERE(Data < @data)and (StatusConta = 'Aberto')and (IdAdmin=@IdAdmin) "
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            comm.Parameters.AddWithValue("@data", data)
            Dim total As String = Convert.ToString(comm.ExecuteScalar)
            comm.Dispose()
            Return total
        Catch ex As Exception
            Return ""
        Finally
            conex.Close()
            conex.Dispose()

        End Try
    End Function
    ''' <summary>
    ''' Returns open bills whose due date is strictly earlier than datavencimento, loading only the
    ''' eight listed columns into DsContasPagar. A bill due on datavencimento itself is not
    ''' included. Query errors are rethrown.
    ''' </summary>
    Public Function BuscaContasaPagarVencidos(datavencimento As Date, IdAdmin As String) As DsContasPagar
        Dim ds As New DsContasPagar
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT  DataVencimento, DescricaoConta, PlanodeContas, ContaContabil, ValorConta, Lancamento, StatusConta, IdNumero FROM TbContasPagar WHERE(DataVencimento < @datavencimento)and (StatusConta = 'Aberto')and IdAdmin=@IdAdmin"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@datavencimento", datavencimento)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbContasPagar)
            Return ds
        Catch ex As Exception
            Throw
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns open ('Aberto') receivables from TbReceber whose Data equals data exactly, time part
    ''' included. Errors are swallowed and Nothing is returned.
    ''' </summary>
    Public Function BuscaContasaPagasRecebidas(data As Date, IdAdmin As String) As DsContasReceber
        Dim ds As New DsContasReceber
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT Data, Descricao, PlanoReceber, Valor, FormaRecebimento, statusConta, IdNumero, Origem FROM TbReceber WHERE  (StatusConta = 'Aberto') AND (Data = @Data)and IdAdmin=@IdAdmin"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data", data)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbReceber)
            Return ds
        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Extends BuscaContasaPagasRecebidas to every open receivable with Data on or before data,
    ''' ordered oldest first. Earlier unsettled items are therefore returned along with those dated
    ''' on data.
    ''' </summary>
    Public Function BuscaContasaPagasRecebidasTODOS(data As Date, IdAdmin As String) As DsContasReceber
        Dim ds As New DsContasReceber
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT Data, Descricao, PlanoReceber, Valor, FormaRecebimento, statusConta, IdNumero, Origem FROM TbReceber WHERE  (StatusConta = 'Aberto') and (data <= @data )and IdAdmin=@IdAdmin order by data"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data", data)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbReceber)
            Return ds
        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Returns settled ('Pago') receivables whose Data lies in the inclusive range for one
    ''' ContaContabil, ordered by Data. A query error yields Nothing.
    ''' </summary>
    Public Function BuscaRecebidasPeriodoContaContabil(data1 As Date, data2 As Date, ContaContabil As String, IdAdmin As String) As DsContasReceber
        Dim ds As New DsContasReceber
        Dim conex As New SqlConnection(dados)
        Try
            conex.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM TbReceber WHERE (data BETWEEN @data1 AND @data2)  AND (ContaContabil=@ContaContabil) and (StatusConta = 'Pago')and IdAdmin=@IdAdmin ORDER BY data"
            Dim comm As New SqlCommand(sql, conex)
            comm.Parameters.AddWithValue("@data1", data1)
            comm.Parameters.AddWithValue("@data2", data2)
            comm.Parameters.AddWithValue("@ContaContabil", ContaContabil)
            comm.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(comm)
            da.Fill(ds.TbReceber)
            Return ds

        Catch ex As Exception
        Finally
            conex.Close()
            conex.Dispose()
        End Try
    End Function

End Class
