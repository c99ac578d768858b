' Reads and writes the financial tables of a SQL Server database: receivables in TbReceber, open
' payables in TbContasPagar, bank accounts in TbBanco, and a two-level chart of accounts in
' TbPlanodeContas and TbSubPlanodeContas, mostly scoped by an IdAdmin value. Each method opens its
' own SqlConnection from the shared dados string, writes its statement into the shared sql field,
' binds every value as a parameter, and closes the connection in Finally. Queries fill one table
' of a Ds dataset through SqlDataAdapter and return that dataset, while most inserts, updates and
' deletes run ExecuteNonQuery and report True. Single-row lookups hand their results back through
' shared fields instead (gIdPlanoContas, gIdSubPlanoContas and the BuscaAgenciaeConta pair), so a
' caller must read those fields right after a True return and before another lookup overwrites
' them.
Imports System.Data.SqlClient
Imports System.IO.File
Imports Newtonsoft.Json
Partial Public Class Configuracoes
#Region "PrestacaodeServicos"
    ''' <summary>
    ''' Inserts one receivable row into TbReceber with all ten columns taken from the arguments;
    ''' ContaContabil and CodPlanodeContas are stored as given, and nothing here checks them against
    ''' the plan tables. Returns True after the insert, but on any failure the empty Catch leaves
    ''' this untyped function returning Nothing, so callers should test for True rather than for
    ''' False.
    ''' </summary>
    Function PlanoRecebimento(ByVal data As DateTime, ByVal descricao As String, ByVal origem As String, ByVal planoReceber As String, ByVal FormaRecebimento As String, ByVal Valor As Decimal, ByVal StatusConta As String, ByVal ContaContabil As String, ByVal CodPlanodeContas As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            ' A failed Open only shows this message. Execution then reaches the next Try with a
            ' closed connection, and the command throws there. The empty Catch makes the function
            ' return Nothing. Methods below that have no Catch let that exception reach their
            ' caller instead.
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Insert INTO TBReceber(data,descricao,origem,planoReceber,FormaRecebimento,Valor,StatusConta, ContaContabil, CodPlanodeContas,IdAdmin)values(@data,@descricao,@origem,@planoReceber,@FormaRecebimento,@Valor,@StatusConta, @ContaContabil, @CodPlanodeContas,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@data", data)
            cmd.Parameters.AddWithValue("@descricao", descricao)
            cmd.Parameters.AddWithValue("@origem", origem)
            cmd.Parameters.AddWithValue("@planoReceber", planoReceber)
            cmd.Parameters.AddWithValue("@FormaRecebimento", FormaRecebimento)
            cmd.Parameters.AddWithValue("@Valor", Valor)
            cmd.Parameters.AddWithValue("@StatusConta", StatusConta)
            cmd.Parameters.AddWithValue("@ContaContabil", ContaContabil)
            cmd.Parameters.AddWithValue("@CodPlanodeContas", CodPlanodeContas)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            ' Runs on every path (success, early Return or swallowed error), so the connection is
            ' always released; Close on a connection that never opened does nothing.
            cn.Close()
        End Try
    End Function
    'Aqui estamos fazendo a consulta do saldo anterior
    Function BuscaSaldoReceber(ByVal data As DateTime) As DsBuscaSaldoReceber
        Dim dtConsulta As New DsBuscaSaldoReceber
        Dim db As New SqlConnection(dados)
        Try
            db.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Sums Valor over every TbReceber row dated strictly before the given date, with no
            ' filter on status or IdAdmin, and yields a single row. Example: rows of 100 dated the
            ' 1st and 50 dated the 5th, called with the 5th, give 100 because the 5th itself is
            ' excluded. With no earlier rows SUM yields NULL, so the single Valor cell is DBNull
            ' rather than 0.
            sql = "select Sum(Valor)as Valor from TbReceber where data < @data"
            Dim cmdConsulta As New SqlCommand(sql, db)
            cmdConsulta.Parameters.AddWithValue("@data", data)
            Dim daConsulta As New SqlDataAdapter(cmdConsulta)
            daConsulta.Fill(dtConsulta.TbReceber)
            Dim query As String = sql
            Return dtConsulta
        Catch ex As Exception

        Finally
            db.Close()
        End Try
    End Function
    'Aqui estamos fazendo a consulta do Grid de contas a pagar 
    Function BuscaContasaPagarResumida(ByVal datavencimento As String) As DsPagarResumido
        Dim dtConsulta As New DsPagarResumido
        Dim db As New SqlConnection(dados)
        Try
            db.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Returns only bills still marked 'Aberto' whose DataVencimento equals the argument
            ' exactly. The date arrives as a string and is bound as text, so converting it to the
            ' column's type is left to SQL Server. No IdAdmin condition is applied here.
            sql = "Select IdNumero,DataVencimento,DescricaoConta,ValorConta,CodigoBarras,StatusConta FROM TbContasPagar WHERE  (StatusConta = 'Aberto') AND (DataVencimento = @DataVencimento)"
            Dim cmdConsulta As New SqlCommand(sql, db)
            cmdConsulta.Parameters.AddWithValue("@datavencimento", datavencimento)
            Dim daConsulta As New SqlDataAdapter(cmdConsulta)
            daConsulta.Fill(dtConsulta.TbContasPagar)
            Return dtConsulta
        Catch ex As Exception

        Finally
            db.Close()
        End Try
    End Function
    ''' <summary>
    ''' Settles an existing receivable by writing the account, bank, branch, entry, amount received,
    ''' payment date and new status onto its row. The WHERE needs both idnumero and IdAdmin to
    ''' match, so an id that belongs to another IdAdmin updates zero rows. ExecuteNonQuery's row
    ''' count is ignored, so True is returned in that case too.
    ''' </summary>
    Function BaixaContaReceber(ByVal idnumero As Integer, ByVal ContaCorrente As String, ByVal banco As String, ByVal agencia As String, ByVal lancamento As String, ByVal valorRecebido As Decimal, ByVal StatusConta As String, ByVal DataPagamento As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "update TbReceber set ContaCorrente=@ContaCorrente,banco=@banco,agencia=@agencia,lancamento=@lancamento,valorRecebido=@valorRecebido,DataPagamento=@DataPagamento,StatusConta=@StatusConta where idnumero=@idnumero and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.Parameters.AddWithValue("@ContaCorrente", ContaCorrente)
            cmd.Parameters.AddWithValue("@banco", banco)
            cmd.Parameters.AddWithValue("@agencia", agencia)
            cmd.Parameters.AddWithValue("@lancamento", lancamento)
            cmd.Parameters.AddWithValue("@valorRecebido", valorRecebido)
            cmd.Parameters.AddWithValue("@StatusConta", StatusConta)
            ' DataPagamento is bound as a string, unlike the DateTime used for data in
            ' PlanoRecebimento, so its conversion happens on the server.
            cmd.Parameters.AddWithValue("@DataPagamento", DataPagamento)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function
    Function ConsultaContasRecebidasPeriodo(ByVal data1 As DateTime, ByVal data2 As DateTime, ByVal IdAdmin As String) As DsContasReceber
        Dim dtConsulta As New DsContasReceber
        Dim db As New SqlConnection(dados)
        Try
            db.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Lists only receivables marked 'Pago' for one IdAdmin, in date order. BETWEEN
            ' includes both ends, so data1 on the 1st and data2 on the 31st keep rows dated on
            ' either of those days. If Data values carry a time of day, rows later than data2's
            ' own time on the last day fall outside the range.
            sql = "SELECT Data, Descricao, PlanoReceber, Valor,FormaRecebimento,StatusConta,Idnumero FROM TbReceber WHERE (Data BETWEEN @data1 AND @data2) AND (StatusConta = 'Pago')and IdAdmin=@IdAdmin ORDER BY Data"
            Dim cmdConsulta As New SqlCommand(sql, db)
            cmdConsulta.Parameters.AddWithValue("@data1", data1)
            cmdConsulta.Parameters.AddWithValue("@data2", data2)
            cmdConsulta.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim daConsulta As New SqlDataAdapter(cmdConsulta)
            daConsulta.Fill(dtConsulta.TbReceber)
            Return dtConsulta
        Catch ex As Exception
        Finally
            db.Close()
        End Try
    End Function
    Function DeletaContasRecebidosLancados(ByVal idnumero As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Deletes by idNumero alone, without an IdAdmin condition, and returns True even when
            ' no row had that id. The id comes in as a string and is bound as text, so SQL Server
            ' converts it for the comparison.
            sql = "delete From TbReceber where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function
#End Region
#Region "cadastrodeBanco"
    Function ModuloCadastroBanco(ByVal NumeroBanco As String, ByVal Banco As String, ByVal Conta As String, ByVal Agencia As String, ByVal CNPJ As String, ByVal RazaoSocial As String, ByVal Boleto As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Registers a bank account for the given IdAdmin. Nothing here checks for an existing
            ' row with the same bank, branch and account, so repeated calls add duplicates unless
            ' the table itself rejects them.
            sql = "Insert INTO TbBanco(NumeroBanco,banco,Conta,Agencia,CNPJ,RazaoSocial,boleto,IdAdmin)Values(@NumeroBanco,@banco,@Conta,@Agencia,@CNPJ,@RazaoSocial,@Boleto,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@NumeroBanco", NumeroBanco)
            cmd.Parameters.AddWithValue("@Banco", Banco)
            cmd.Parameters.AddWithValue("@Conta", Conta)
            cmd.Parameters.AddWithValue("@Agencia", Agencia)
            cmd.Parameters.AddWithValue("@CNPJ", CNPJ)
            cmd.Parameters.AddWithValue("@RazaoSocial", RazaoSocial)
            cmd.Parameters.AddWithValue("@Boleto", Boleto)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function
    Function CarregaBancos(ByVal idadmin As String) As DsBanco
        Dim dtConsulta As New DsBanco
        Dim db As New SqlConnection(dados)
        Try
            db.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Limits the list to the caller's IdAdmin and sorts it by bank name; every column that
            ' TbBanco returns goes into the DsBanco table.
            sql = "SELECT * FROM Tbbanco where idadmin=@idadmin Order by banco ASC"
            Dim cmdConsulta As New SqlCommand(sql, db)
            cmdConsulta.Parameters.AddWithValue("@IdAdmin", idadmin)
            Dim daConsulta As New SqlDataAdapter(cmdConsulta)
            daConsulta.Fill(dtConsulta.TbBanco)
            Return dtConsulta
        Catch ex As Exception
        Finally
            db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns its result through BuscaAgenciaeContaAGENCIA and BuscaAgenciaeContaCONTA and returns
    ''' True even when no bank matches, in which case both fields keep their earlier values. There
    ''' is no Catch around the query, so a failed Open or query throws to the caller.
    ''' </summary>
    Function BuscaAgenciaeConta(ByVal IdNumero As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "select * from TbBanco where IdNumero=@IdNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            ' Only the first row returned is used. If no row matches, the shared agency and
            ' account fields keep whatever an earlier call left in them.
            If dr.Read Then
                BuscaAgenciaeContaAGENCIA = dr("Agencia")
                BuscaAgenciaeContaCONTA = dr("Conta")
            End If
            Return True
        Finally
            cn.Close()
        End Try
    End Function
#End Region
#Region "PlanodeContas"
    Function CadastroPlanodeConta(ByVal PlanodeContas As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Adds a top-level plan name for the IdAdmin. CarregaIDPlanoContas later finds this
            ' row by the same name and reads its IdNumero into gIdPlanoContas.
            sql = "Insert INTO TbPlanodeContas(PlanodeContas,IdAdmin)Values(@PlanodeContas,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@PlanodeContas", PlanodeContas)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function
    Function ConsultaPlano(ByVal IdAdmin As String) As DsPlanoConta
        Dim dtConsulta As New DsPlanoConta
        Dim db As New SqlConnection(dados)
        Try
            db.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Ordered by Idnumero, so plans come back in id order rather than alphabetically.
            sql = "SELECT Idnumero,PlanodeContas FROM TbPlanodeContas where IdAdmin=@IdAdmin Order by Idnumero ASC"
            Dim cmdConsulta As New SqlCommand(sql, db)
            cmdConsulta.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim daConsulta As New SqlDataAdapter(cmdConsulta)
            daConsulta.Fill(dtConsulta.TbPlanodeContas)
            Return dtConsulta
        Catch ex As Exception
        Finally
            db.Close()
        End Try
    End Function
    Function DeletaSubPlano(ByVal CodigoSubPlano As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Removes every sub-plan row with this CodigoSubPlano, across all IdAdmin values, and
            ' returns True whether zero rows or many were deleted.
            sql = "delete  From TbSubPlanodeContas where CodigoSubPlano=@CodigoSubPlano"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@CodigoSubPlano", CodigoSubPlano)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function
    Function DeletaPlano(ByVal IdNumero As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Only the TbPlanodeContas row is removed; TbSubPlanodeContas rows that refer to it
            ' are left for DeletaSubPlano. No IdAdmin condition is applied.
            sql = "delete  From TbPlanodeContas where IdNumero=@IdNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function

    Function buscaPORIDPLANO(ByVal idplano As String, ByVal IdAdmin As String) As DsSubPlanodeContas
        Dim dtConsulta As New DsSubPlanodeContas
        Dim db As New SqlConnection(dados)
        Try
            db.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' LIKE with a trailing % is a prefix match, so idplano '1' returns sub-plans whose
            ' idplano is '1', '10' or '15', not only '1'. Any % or _ inside the argument also acts
            ' as a wildcard. Results are sorted by idplano.
            sql = "SELECT CodigoSubPlano,subplano FROM TbSubPlanodeContas WHERE idplano LIKE @idplano + '%' and IdAdmin=@IdAdmin order by idplano"
            Dim cmdConsulta As New SqlCommand(sql, db)
            cmdConsulta.Parameters.AddWithValue("@idplano", idplano)
            cmdConsulta.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim daConsulta As New SqlDataAdapter(cmdConsulta)
            daConsulta.Fill(dtConsulta.TbSubPlanodeContas)
            Return dtConsulta
        Catch ex As Exception
        Finally
            db.Close()
        End Try
    End Function

    ''' <summary>
    ''' Finds a plan by its exact name within one IdAdmin, stores the first match's idnumero in the
    ''' shared gIdPlanoContas and returns True. With no match the function ends without a Return and
    ''' yields False, leaving gIdPlanoContas unchanged. There is no Catch, so query errors reach the
    ''' caller.
    ''' </summary>
    Function CarregaIDPlanoContas(ByVal PlanodeContas As String, ByVal IdAdmin As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Select * from TbPlanodeContas where PlanodeContas=@PlanodeContas and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("PlanodeContas", PlanodeContas)
            cmd.Parameters.AddWithValue("IdAdmin", IdAdmin)
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                gIdPlanoContas = dr("idnumero")
                Return True
            Else
            End If
        Finally
            cn.Close()
        End Try
    End Function
#End Region
#Region "SubPlanoContas"
    ''' <summary>
    ''' Stores both the parent's IdPlano and its PlanodeContas name. ConsultaSubPlano filters on the
    ''' name and buscaPORIDPLANO filters on IdPlano, so both must be filled consistently for a
    ''' sub-plan to appear in each list. CodigoSubPlano is stored exactly as the caller builds it,
    ''' and it is the key DeletaSubPlano deletes by.
    ''' </summary>
    Function CadastroSubPlanodeConta(ByVal SubPlano As String, ByVal IdPlano As String, ByVal CodigoSubPlano As String, ByVal PlanodeContas As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Insert INTO TbSubPlanodeContas(SubPlano,IdPlano,CodigoSubPlano,PlanodeContas,IdAdmin)VALUES(@SubPlano,@IdPlano,@CodigoSubPlano,@PlanodeContas,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@SubPlano", SubPlano)
            cmd.Parameters.AddWithValue("@IdPlano", IdPlano)
            cmd.Parameters.AddWithValue("@CodigoSubPlano", CodigoSubPlano)
            cmd.Parameters.AddWithValue("@PlanodeContas", PlanodeContas)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Looks up a sub-plan by IdNumero, with no IdAdmin condition, and copies that same idnumero
    ''' into the shared gIdSubPlanoContas. A True result therefore means the row exists and the
    ''' field now holds its id. With no match it returns False and leaves the field as it was, and
    ''' errors propagate because there is no Catch.
    ''' </summary>
    Function MontaCodigoSubPlano(ByVal IdNumero As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Select * from TbSubPlanodeContas where IdNumero=@IdNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("IdNumero", IdNumero)

            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()
            If dr.Read Then
                gIdSubPlanoContas = dr("idnumero")
                Return True
            Else
            End If
        Finally
            cn.Close()
        End Try
    End Function
    Function MontacodigoSubPlano2(ByVal IdNumero As String, ByVal IdAdmin As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' The row must match both idNumero and IdAdmin. This method has no Catch, so
            ' exceptions from the update reach the caller.
            sql = "update TbSubPlanodeContas set CodigoPlano=@CodigoPlano where idNumero=@idNumero and IdAdmin=@IdAdmin "
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("IdNumero", IdNumero)
            cmd.Parameters.AddWithValue("IdAdmin", IdAdmin)

            cmd.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Function
    Function ConsultaSubPlano(ByVal planodeContas As String, ByVal IdAdmin As String) As DsSubPlanodeContas
        Dim dtConsulta As New DsSubPlanodeContas
        Dim db As New SqlConnection(dados)
        Try
            db.Open()
        Catch erro As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            ' Filters by the plan's name, not by IdPlano, and returns only the SubPlano column in
            ' alphabetical order, so the caller gets names without their codes. If two plans share
            ' a name within one IdAdmin, their sub-plans come back merged into one list.
            sql = "SELECT SubPlano FROM TbSubPlanodeContas where planodeContas=@planodeContas and IdAdmin=@IdAdmin Order by SubPlano ASC"
            Dim cmdConsulta As New SqlCommand(sql, db)
            cmdConsulta.Parameters.AddWithValue("@planodeContas", planodeContas)
            cmdConsulta.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim daConsulta As New SqlDataAdapter(cmdConsulta)
            daConsulta.Fill(dtConsulta.TbSubPlanodeContas)
            Return dtConsulta
        Catch ex As Exception
        Finally
            db.Close()
        End Try
    End Function
#End Region
End Class
