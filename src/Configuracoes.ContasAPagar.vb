' Data-access members for clients, pre-registrations, panel colors, payment types,
' chart-of-accounts lookups and accounts payable. Each one opens its own SqlConnection from dados,
' builds a parameterized statement in the shared sql member and runs it once. Almost every method
' catches a failed Open with a message box and then carries on, so the command that follows
' throws, the catch swallows it, and the call ends with its default result. Writes return True
' once ExecuteNonQuery completes, loaders return a typed DataSet, and lookups copy the first
' matching row into class members that the caller reads after a True result.
Imports System.Data.SqlClient
Partial Public Class Configuracoes


    ''' <summary>
    ''' Overwrites every editable column of the TbCliente row that matches both idnumero and
    ''' IdAdmin. All values are sent as strings, so any conversion to the column types, such as for
    ''' datanascimento, happens on the server. No return type is declared, so the result is an
    ''' Object that holds True or the default Nothing.
    ''' </summary>
    Public Function AlteraCliente(ByVal idnumero As String, ByVal cpf As String, ByVal rg As String, ByVal nome As String, ByVal datanascimento As String, ByVal endereco As String, ByVal bairro As String, ByVal cidade As String, ByVal uf As String, ByVal telefone1 As String, ByVal telefone2 As String, ByVal email As String, ByVal cep As String, ByVal contato As String, ByVal rgcontato As String, ByVal cpfcontato As String, ByVal obs As String, ByVal operador As String, ByVal responsavel As String, ByVal IdAdmin As String, ByVal Status As String, ByVal tipoCliente As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            ' A failed Open only shows this warning. Execution continues into the next Try, where
            ' the command on the unopened connection throws and is swallowed, so the method
            ' returns its default result.
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Update TbCliente set cpf=@cpf,rg=@rg,nome=@nome,datanascimento=@datanascimento,endereco=@endereco,bairro=@bairro,cidade=@cidade,uf=@uf,telefone1=@telefone1,telefone2=@telefone2,email=@email,cep=@cep,contato=@contato,rgcontato=@rgcontato,cpfcontato=@cpfcontato,obs=@obs,operador=@operador,responsavel=@responsavel,Status=@Status,tipoCliente=@tipoCliente where idnumero=@idnumero and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, cn)
            ' Parameters are bound by name, so the order in which they are added need not follow
            ' the order in the SQL text.
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.Parameters.AddWithValue("@cpf", cpf)
            cmd.Parameters.AddWithValue("@rg", rg)
            cmd.Parameters.AddWithValue("@nome", nome)
            cmd.Parameters.AddWithValue("@datanascimento", datanascimento)
            cmd.Parameters.AddWithValue("@endereco", endereco)
            cmd.Parameters.AddWithValue("@bairro", bairro)
            cmd.Parameters.AddWithValue("@cidade", cidade)
            cmd.Parameters.AddWithValue("@uf", uf)
            cmd.Parameters.AddWithValue("@telefone1", telefone1)
            cmd.Parameters.AddWithValue("@telefone2", telefone2)
            cmd.Parameters.AddWithValue("@email", email)
            cmd.Parameters.AddWithValue("@cep", cep)
            cmd.Parameters.AddWithValue("@contato", contato)
            cmd.Parameters.AddWithValue("@rgcontato", rgcontato)
            cmd.Parameters.AddWithValue("@cpfcontato", cpfcontato)
            cmd.Parameters.AddWithValue("@obs", obs)
            cmd.Parameters.AddWithValue("@operador", operador)
            cmd.Parameters.AddWithValue("@responsavel", responsavel)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.Parameters.AddWithValue("@Status", Status)
            cmd.Parameters.AddWithValue("@tipoCliente", tipoCliente)
            cmd.ExecuteNonQuery()
            ' True means only that no exception was raised. The affected-row count is discarded,
            ' so an idnumero or IdAdmin that matches nothing still yields True.
            Return True
        Catch ex As Exception
        Finally
            ' The Finally closes the connection on both paths, and it runs before the Return True
            ' above hands back its value.
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Inserts a pre-registration row into TbPreCliente. Unlike the other writes here, no IdAdmin
    ''' is stored. It returns True on success and the default Nothing when any step throws.
    ''' </summary>
    Public Function CadastroPreCliente(ByVal cpf As String, ByVal rg As String, ByVal nome As String, ByVal datanascimento As String, ByVal endereco As String, ByVal bairro As String, ByVal cidade As String, ByVal uf As String, ByVal telefone1 As String, ByVal telefone2 As String, ByVal email As String, ByVal cep As String, ByVal contato As String, ByVal obs As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "insert INTO TbPreCliente(cpf,rg,nome,datanascimento,endereco,bairro,cidade,uf,telefone1,telefone2,email,cep,contato,obs)values(@cpf,@rg,@nome,@datanascimento,@endereco,@bairro,@cidade,@uf,@telefone1,@telefone2,@email,@cep,@contato,@obs)"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@cpf", cpf)
            cmd.Parameters.AddWithValue("@rg", rg)
            cmd.Parameters.AddWithValue("@nome", nome)
            cmd.Parameters.AddWithValue("@datanascimento", datanascimento)
            cmd.Parameters.AddWithValue("@endereco", endereco)
            cmd.Parameters.AddWithValue("@bairro", bairro)
            cmd.Parameters.AddWithValue("@cidade", cidade)
            cmd.Parameters.AddWithValue("@uf", uf)
            cmd.Parameters.AddWithValue("@telefone1", telefone1)
            cmd.Parameters.AddWithValue("@telefone2", telefone2)
            cmd.Parameters.AddWithValue("@email", email)
            cmd.Parameters.AddWithValue("@cep", cep)
            cmd.Parameters.AddWithValue("@contato", contato)
            cmd.Parameters.AddWithValue("@obs", obs)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole tbcor table, with no filter, into the TbCor table of a new DsPapeldeParede.
    ''' If the explicit Open failed, SqlDataAdapter.Fill opens the closed connection itself and
    ''' closes it afterwards, so data may still come back. A second failure returns Nothing.
    ''' </summary>
    Function CarregaCorPapeldeParede() As DsPapeldeParede
        Dim dta As New DsPapeldeParede
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "Select *  From tbcor "
            Dim cmd As New SqlCommand(sql, cn)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dta.TbCor)
            Return dta
        Catch ex As Exception

        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Open sits outside any Try here, so a connection failure reaches the caller instead of
    ''' showing the message box. With a matching tbPainel row, the method stores its Backcolor value
    ''' in gbackcolor and returns True. With no row, it falls through and returns False, leaving
    ''' gbackcolor unchanged.
    ''' </summary>
    Public Function SelecionaCor(ByVal IdAdmin As String) As Boolean
        Dim cn As New SqlConnection(dados)
        cn.Open()
        Try
            sql = "select * from tbPainel where IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            ' Only the first matching row is read, and any further rows for the same IdAdmin are
            ' ignored.
            If dr.Read Then
                gbackcolor = dr("Backcolor")
                Return True
            End If
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Writes a new backcolor to the TbPainel row for this IdAdmin. It does not touch gbackcolor,
    ''' so the value in memory stays old until SelecionaCor reads it again.
    ''' </summary>
    Public Function AlterarCor(ByVal IdAdmin As String, ByVal Backcolor As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Update TbPainel set backcolor=@backcolor where IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.Parameters.AddWithValue("@backcolor", Backcolor)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' datavencimento and ValorConta are typed, so AddWithValue sends them as DateTime and Decimal.
    ''' A value such as 1250.75 therefore arrives as an exact decimal. dataCadastramento is sent as
    ''' a string, and the server converts it to the column type.
    ''' </summary>
    Public Function CadastroContasaPagar(ByVal empresa As String, ByVal datavencimento As Date, ByVal descricaoConta As String, ByVal PlanodeContas As String, ByVal ValorConta As Decimal, ByVal dataCadastramento As String, ByVal StatusConta As String, ByVal contacontabil As String, ByVal CodPlanoContas As String, ByVal tipoPagamento As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

            sql = "Insert INTO TbContasPagar(empresa,datavencimento,descricaoconta,PlanodeContas,valorconta,datacadastramento,StatusConta,contacontabil,CodPlanoContas,TipoPagamento,IdAdmin)Values(@empresa,@datavencimento,@descricaoconta,@PlanodeContas,@valorconta,@datacadastramento,@StatusConta,@contacontabil,@CodPlanoContas,@TipoPagamento,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@empresa", empresa)
            cmd.Parameters.AddWithValue("@datavencimento", datavencimento)
            cmd.Parameters.AddWithValue("@descricaoconta", descricaoConta)
            cmd.Parameters.AddWithValue("@PlanodeContas", PlanodeContas)
            cmd.Parameters.AddWithValue("@valorconta", ValorConta)
            cmd.Parameters.AddWithValue("@datacadastramento", dataCadastramento)
            cmd.Parameters.AddWithValue("@StatusConta", StatusConta)
            cmd.Parameters.AddWithValue("@contacontabil", contacontabil)
            cmd.Parameters.AddWithValue("@CodPlanoContas", CodPlanoContas)
            cmd.Parameters.AddWithValue("@TipoPagamento", tipoPagamento)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns this IdAdmin's TbPlanodeContas rows, sorted alphabetically by PlanodeContas, in the
    ''' TbPlanodeContas table of a new DsPlanoContas. Any exception makes the result Nothing, which
    ''' callers that bind it have to allow for.
    ''' </summary>
    Function CarregaPlanoContas(ByVal IdAdmin As String) As DsPlanoContas
        Dim dta As New DsPlanoContas
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "SELECT * FROM TbPlanodeContas where IdAdmin=@IdAdmin Order by PlanodeContas ASC"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dta.TbPlanodeContas)
            Return dta
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Same pattern for TbPagamento, sorted by Nome. Payment types inserted by
    ''' ModuloCadastroTipodePamento for the same IdAdmin appear here.
    ''' </summary>
    Function CarregaPagamentos(ByVal IdAdmin As String) As DsTipoPagamento
        Dim dta As New DsTipoPagamento
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "SELECT * FROM TbPagamento where IdAdmin=@IdAdmin Order by Nome ASC"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dta.TbPagamento)
            Return dta
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' This is the only method with an explicit Return False after its Try, so a failed insert
    ''' yields False rather than Nothing. Carencia is passed through as a string.
    ''' </summary>
    Public Function ModuloCadastroTipodePamento(ByVal nome As String, ByVal Carencia As String, ByVal idAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

            sql = "Insert INTO TbPagamento(nome,carencia,IdAdmin)values(@nome,@carencia,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@nome", nome)
            cmd.Parameters.AddWithValue("@carencia", Carencia)
            cmd.Parameters.AddWithValue("@IdAdmin", idAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function

    ''' <summary>
    ''' Looks up a sub-plan by its code within this IdAdmin. On a match, it copies CodigoSubPlano,
    ''' PlanodeContas and SubPlano into class members and returns True. With no match, it returns
    ''' Nothing and the three members keep whatever an earlier lookup left there, so callers should
    ''' test the result before reading them.
    ''' </summary>
    Public Function BuscaCodigoPlanodeContas(ByVal CodigoSubPlano As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

            sql = "select * from TbSubPlanodeContas where CodigoSubPlano=@CodigoSubPlano and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@CodigoSubPlano", CodigoSubPlano)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read Then
                BuscaCodigoPlanodeContasCodigoSubPlano = dr("CodigoSubPlano")
                BuscaCodigoPlanodeContasPlano = dr("PlanodeContas")
                BuscaCodigoPlanodeContasSubPlano = dr("SubPlano")
                Return True
            End If
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reverse lookup: finds a sub-plan by plan name plus sub-plan name. It fills the same three
    ''' members as BuscaCodigoPlanodeContas and also sets IdPlano. Because the two lookups share
    ''' these members, a successful call of either one overwrites values left by the other, and
    ''' IdPlano is set only here.
    ''' </summary>
    Public Function BuscaCodigoPlanodeContasCODIGO(ByVal PlanodeContas As String, ByVal SubPlano As String, ByVal IdAdmin As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "select * from TbSubPlanodeContas where PlanodeContas=@PlanodeContas and SubPlano=@SubPlano and IdAdmin=@IdAdmin "
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@PlanodeContas", PlanodeContas)
            cmd.Parameters.AddWithValue("@SubPlano", SubPlano)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read Then
                BuscaCodigoPlanodeContasCodigoSubPlano = dr("CodigoSubPlano")
                BuscaCodigoPlanodeContasPlano = dr("PlanodeContas")
                BuscaCodigoPlanodeContasSubPlano = dr("SubPlano")
                BuscaCodigoPlanodeContasSubPlanoIdPlano = dr("IdPlano")
                Return True
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Fills the TbContasPagar table of a new DsContasPagar with bills still marked 'Aberto' that
    ''' fall due exactly on datavencimento. The three search methods select the same eight columns,
    ''' so their result tables have the same shape.
    ''' </summary>
    Function BuscaContasaPagarDATA(ByVal datavencimento As Date, ByVal IdAdmin As String) As DsContasPagar
        Dim dta As New DsContasPagar
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT  DataVencimento, DescricaoConta, PlanodeContas, ContaContabil, ValorConta, Lancamento, StatusConta, IdNumero FROM TbContasPagar WHERE  (StatusConta = 'Aberto') AND (DataVencimento = @DataVencimento) and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@datavencimento", datavencimento)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dta.TbContasPagar)
            Return dta
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Uses &lt;= instead of =, so every bill still open up to and including the given date is
    ''' returned. For example, with day 15 of a month as the date, open bills due on day 2 and on
    ''' day 15 appear, and one due on day 16 does not. Sorting by DataVencimento puts the oldest
    ''' overdue bills first.
    ''' </summary>
    Function BuscaContasaPagarTODOS(ByVal datavencimento As Date, ByVal IdAdmin As String) As DsContasPagar
        Dim dta As New DsContasPagar
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT DataVencimento, DescricaoConta, PlanodeContas, ContaContabil, ValorConta, Lancamento, StatusConta, IdNumero FROM TbContasPagar WHERE  (StatusConta = 'Aberto') AND (DataVencimento <= @DataVencimento)and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@datavencimento", datavencimento)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dta.TbContasPagar)
            Return dta
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' BETWEEN includes both ends, so data1 set to day 1 and data2 set to day 10 returns open bills
    ''' due on days 1 through 10. If data1 is later than data2, no rows match and the table comes
    ''' back empty.
    ''' </summary>
    Function BuscaContasaPagarPeriodo(ByVal data1 As Date, ByVal data2 As Date, ByVal IdAdmin As String) As DsContasPagar
        Dim dta As New DsContasPagar
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT DataVencimento, DescricaoConta, PlanodeContas, ContaContabil, ValorConta, Lancamento, StatusConta, IdNumero FROM TbContasPagar WHERE (DataVencimento BETWEEN @data1 AND @data2) AND (StatusConta = 'Aberto') and IdAdmin=@IdAdmin ORDER BY DataVencimento"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dta.TbContasPagar)
            Return dta
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Records the payment details on the bill that matches idnumero and IdAdmin, and sets
    ''' StatusConta to the value the caller supplies. Any status other than 'Aberto' removes the
    ''' bill from the three search methods above, which filter on that literal. As with the other
    ''' updates, True does not confirm that a row changed.
    ''' </summary>
    Public Function BaixaContaPagar(ByVal idnumero As String, ByVal ContaCorrente As String, ByVal banco As String, ByVal agencia As String, ByVal lancamento As String, ByVal valorpago As Decimal, ByVal StatusConta As String, ByVal TipoPagamento As String, ByVal dataPagamento As Date, ByVal IdAdmin As String, ByVal Nch As String)
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "update TbContasPagar set ContaCorrente=@ContaCorrente,banco=@banco,agencia=@agencia,lancamento=@lancamento,valorpago=@valorpago,StatusConta=@StatusConta,TipoPagamento=@TipoPagamento,dataPagamento=@dataPagamento,Nch=@Nch where idnumero=@idnumero and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.Parameters.AddWithValue("@ContaCorrente", ContaCorrente)
            cmd.Parameters.AddWithValue("@banco", banco)
            cmd.Parameters.AddWithValue("@agencia", agencia)
            cmd.Parameters.AddWithValue("@lancamento", lancamento)
            cmd.Parameters.AddWithValue("@valorpago", valorpago)
            cmd.Parameters.AddWithValue("@StatusConta", StatusConta)
            cmd.Parameters.AddWithValue("@TipoPagamento", TipoPagamento)
            cmd.Parameters.AddWithValue("@dataPagamento", dataPagamento)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.Parameters.AddWithValue("@Nch", Nch)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Declared As Boolean, so a failure returns False, while True comes back whether or not a row
    ''' existed. The match uses idNumero alone, with no IdAdmin condition.
    ''' </summary>
    Public Function DeletaContasPagar(ByVal idnumero As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "delete  From TbContasPagar where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        End Try
    End Function

End Class
