' Two lookup queries against SQL Server. Each opens a connection from the class's `dados`
' connection string and writes its query text into the class member `sql` rather than a local
' variable. Each fills one table of a typed dataset through a SqlDataAdapter and closes the
' connection in a Finally block. The first returns paid receivables for an admin and payment form
' within a date range. The second returns solved "Atendimento" tasks for a client within a date
' range. Query errors are rethrown to the caller.
Imports System.Data.SqlClient
Imports System.Drawing.Printing


Partial Public Class Configuracoes

    'Consultas *********************************************

    '************FLUXO DE caixa*********************

    Public Function BuscaContasaRecebidasPeriodoPORPagamento(ByVal data1 As String, ByVal data2 As String, ByVal FormaRecebimento As String, ByVal IdAdmin As String) As DsContasReceber
        Dim dt As DsContasReceber
        Dim ds As New DsContasReceber
        Dim conn As SqlConnection = New SqlConnection(dados)
        Try
            ' A failed Open only shows a message box and does not return, so execution still
            ' reaches the query below.
            conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' BETWEEN includes both ends. The dates arrive as strings, so SQL Server converts them
            ' when it compares them with Data.
            sql = "SELECT  *  FROM TbReceber WHERE (Data BETWEEN @data1 AND @data2)and FormaRecebimento=@FormaRecebimento AND (StatusConta = 'Pago')and IdAdmin=@IdAdmin ORDER BY Data"

            Dim cmd As New SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@FormaRecebimento", FormaRecebimento)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            Dim da As New SqlDataAdapter(cmd)

            da.Fill(ds.TbReceber)
            ' dt and ds point to the same dataset, and only its TbReceber table is filled.
            dt = ds

            Return dt
        Catch ex As Exception
            Throw
        Finally
            conn.Close()
            conn.Dispose()
        End Try
    End Function
    Public Function BuscaTarefaPendeteTodasSolucionada(ByVal idAdmin As String, ByVal cliente As String, ByVal data1 As Date, ByVal data2 As Date) As DsTarefasClientes
        Dim ds As New DsTarefasClientes

        Dim da As SqlDataAdapter
        Dim conn As SqlConnection = New SqlConnection(dados)
        ' Open sits outside the Try here, so a connection failure reaches the caller directly and
        ' shows no message box.
        conn.Open()
        Try

            ' The status and the call type are fixed literals, and the rows are ordered by
            ' Idnumero ascending.
            sql = "Select * from TbChatTarefa where (IdAdmin=@IdAdmin) and (Status='Solucionado')and(cliente=@cliente)and(TipoChamado='Atendimento')and (data BETWEEN @data1 AND @data2) order by Idnumero asc"

            Dim cmd As New SqlCommand(sql, conn)

            cmd.Parameters.AddWithValue("@IdAdmin", idAdmin)
            cmd.Parameters.AddWithValue("@cliente", cliente)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)

            da = New SqlDataAdapter(cmd)

            da.Fill(ds.TbChatTarefa)

            Return ds
        Catch ex As Exception
            Throw
        Finally
            conn.Close()
            conn.Dispose()
            conn = Nothing
        End Try


    End Function
End Class
