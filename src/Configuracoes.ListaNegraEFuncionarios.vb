' Wraps one SQL Server statement per public method for ledger entries, issued cheques, the client
' flag lists, appointment types and employee or sector records, against the connection string held
' in dados. Every method follows the same order: open a new connection, assign the shared sql
' member, bind parameters with AddWithValue, execute, and dispose the connection in Finally. Most
' methods swallow database errors in an empty Catch and fall through to End Function, so callers
' get the type's default value instead of an exception. Lookup methods either return a filled
' typed DataSet or copy the first matching row into class-level fields for later reads.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Partial Public Class Configuracoes

#Region "Cadastro de Plano PLANO DE CONTAS"

    ''' <summary>
    ''' Deletes the row whose idNumero matches. It returns True once the statement runs, even if no
    ''' row matched; on any exception it ends without Return, so the Boolean comes back False.
    ''' </summary>
    Public Function DeletaSubPlanodeConta(idnumero As String) As Boolean

        Dim Conexao As New SqlConnection(dados)

        ' Opening sits in its own Try so a failure only shows a message box; the method then
        ' continues with a closed connection, the command throws, and the second Try decides the
        ' result.
        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "delete  From TbSubPlanodeContas where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            ' Runs on both the success and failure paths, including after Return True, so no
            ' method here leaves its connection open.
            Conexao.Dispose()
        End Try

    End Function
#End Region

#Region "Modulo Admin Conta Corrente"
    ''' <summary>
    ''' Adds one ledger row for the given admin. The function has no declared type, so it returns
    ''' Object; on success that is True. It has no Catch, so errors reach the caller instead of
    ''' turning into Nothing.
    ''' </summary>
    Public Function CadastraContaCorrente(data As String, credito As String, debito As String, descricao As String,
                                          IdAdmin As String)
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "Insert INTO tbExtrato(Data,credito,debito,descricao,IdAdmin)values(@data,@Credito,@Debito,@descricao,@IdAdmin)"
            ' This command sits in a Try with no Catch. A failed Open or a value the server rejects raises
            ' straight to the caller instead of being swallowed as in the other methods.
            Dim cmd As New SqlCommand(sql, Conexao)
            ' All values go in as strings, and SQL Server converts them to the column types. A
            ' text it cannot convert, such as a non-numeric credito, makes the insert fail.
            cmd.Parameters.AddWithValue("@data", data)
            cmd.Parameters.AddWithValue("@credito", credito)
            cmd.Parameters.AddWithValue("@debito", debito)
            cmd.Parameters.AddWithValue("@descricao", descricao)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim er = cmd.ExecuteNonQuery()
            Return True
        Finally
            Conexao.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Records one issued cheque for the admin. It returns True when the insert runs and Nothing
    ''' when any exception is swallowed, since the empty Catch skips the Return.
    ''' </summary>
    Public Function CadastroCheques(NumeroCheque As String, NumeroBanco As String, ValorCheque As String,
                                    Favorecido As String, data As String, IdAdmin As String)
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "Insert INTO TbChequeEmitidos(NumeroCheque,NumeroBanco,ValorCheque,Favorecido,data,IdAdmin)values(@NumeroCheque,@NumeroBanco,@ValorCheque,@Favorecido,@data,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@NumeroCheque", NumeroCheque)
            cmd.Parameters.AddWithValue("@NumeroBanco", NumeroBanco)
            cmd.Parameters.AddWithValue("@ValorCheque", ValorCheque)
            cmd.Parameters.AddWithValue("@Favorecido", Favorecido)
            cmd.Parameters.AddWithValue("@data", data)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            ' The affected-row count is stored but never checked; a successful call always reports
            ' True.
            Dim er = cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function
#End Region

#Region "Controle Lista Negra"

    Public Function AlteraInadimplentes(idnumero, Cpf, Inadimplentes)

        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = ""
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Loads the admin's clients whose Inadimplente column is 'false' into the TbCliente table of a
    ''' new DsClienteInadimplente. On error it returns Nothing, not an empty DataSet.
    ''' </summary>
    Public Function CarregaListaNegra(IdAdmin As String) As DsClienteInadimplente
        Dim Ds As New DsClienteInadimplente
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "Select IdNumero, cpf, Nome, Inadimplente from tbCliente where Inadimplente='false' and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            ' If the earlier Open failed, Fill tries to open the closed connection itself and
            ' closes it afterwards; only a second failure reaches the empty Catch.
            da.Fill(Ds.TbCliente)
            Return Ds
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same filter as CarregaListaNegra, narrowed to CPFs that start with the given text. For
    ''' example, cpf "123" matches "12345678900" but not "01234567890", and an empty cpf matches
    ''' every flagged-false client of the admin.
    ''' </summary>
    Public Function CarregaListaNegraPORCPF(IdAdmin As String, cpf As String) As DsClienteInadimplente
        Dim Ds As New DsClienteInadimplente
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql =
                "Select IdNumero, cpf, Nome, Inadimplente from tbCliente where Inadimplente='false' and (cpf LIKE @cpf + '%') and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.Parameters.AddWithValue("@cpf", cpf)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds.TbCliente)
            Return Ds
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Prefix search on client name with the same flag and admin filter. "Ma" matches "Maria" and
    ''' "Marcos"; whether case matters depends on the column collation.
    ''' </summary>
    Public Function CarregaListaNegraPORNOMECLIENTE(IdAdmin As String, NOME As String) As DsClienteInadimplente
        Dim Ds As New DsClienteInadimplente
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql =
                "Select IdNumero, cpf, Nome, Inadimplente from tbCliente where Inadimplente='false' and (NOME LIKE @NOME + '%') and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.Parameters.AddWithValue("@NOME", NOME)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds.TbCliente)
            Return Ds
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Counterpart of CarregaListaNegra: returns the admin's clients whose Inadimplente is 'true',
    ''' in the same DataSet shape, so one grid can show either list.
    ''' </summary>
    Public Function CarregaListaLimpa(IdAdmin As String) As DsClienteInadimplente
        Dim Ds As New DsClienteInadimplente
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

            sql = "Select IdNumero, cpf, Nome, Inadimplente from tbCliente where Inadimplente='true' and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds.TbCliente)
            Return Ds
        Catch ex As Exception

        Finally
            Conexao.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Sets Inadimplente to 'true' for one client. The client must match both IdNumero and IdAdmin,
    ''' so one admin cannot flag another admin's client. It returns True even when no row matched.
    ''' </summary>
    Public Function AlteraParaListaNegra(IdNumero As String, Inadimplente As String, IdAdmin As String)

        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

            ' The new value is the literal 'true' in the statement, so the Inadimplente argument
            ' has no effect on what is stored.
            sql = "Update tbCliente set Inadimplente='true' WHERE Idnumero=@Idnumero AND IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
            cmd.Parameters.AddWithValue("@Inadimplente", Inadimplente)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Reverse of AlteraParaListaNegra: writes the literal 'false' for the client matched by
    ''' IdNumero and IdAdmin, with the same True-on-run, Nothing-on-error result.
    ''' </summary>
    Public Function AlteraParaListaLimpa(IdNumero As String, Inadimplente As String, IdAdmin As String)

        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "Update TbCliente set Inadimplente='false' WHERE Idnumero=@Idnumero And IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
            cmd.Parameters.AddWithValue("@Inadimplente", Inadimplente)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Looks a client up by exact name across all admins. On a match it stores that row's
    ''' Inadimplente value in the shared gInadimplente and returns True. With no match or an error
    ''' it returns Nothing and leaves gInadimplente as it was, so callers must check the result
    ''' before reading it.
    ''' </summary>
    Public Function VerificaClienteEmLista(nome As String)

        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "select * from TbCliente where nome=@nome"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("nome", nome)
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            ' Only the first returned row is read. If two clients share the name, which one is
            ' read depends on the order the server returns them in.
            If dr.Read() Then
                gInadimplente = dr("Inadimplente")
                Return True
            End If
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Copies the first client row with this exact name into the class-level Contrato fields for a
    ''' later contract step, and returns True. With no match it returns Nothing and the fields keep
    ''' their previous client's values.
    ''' </summary>
    Public Function buscaClienteContrato(Nome As String)

        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "select * from TbCliente where Nome=@Nome"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@Nome", Nome)

            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() Then
                ' Assignments run in order. If one column read fails, for example a missing column
                ' or a value the field cannot hold, the fields before it already hold the new
                ' client and the rest still hold the old one.
                Contratoclientecpf = dr("cpf")
                ' contratoClienteFantasia and Contratoclientecontato both come from the Contato
                ' column, so they always hold the same value.
                contratoClienteFantasia = dr("Contato")
                contratoClientInscricaoEstadual = dr("RG")
                Contratoclientenome = dr("nome")
                Contratoclientedatanascimento = dr("datanascimento")
                Contratoclienteendereco = dr("endereco")
                Contratoclientebairro = dr("bairro")
                Contratoclientecidade = dr("cidade")
                Contratoclienteuf = dr("uf")
                Contratoclientetelefone1 = dr("telefone1")
                Contratoclientetelefone2 = dr("telefone2")
                Contratoclienteemail = dr("email")
                Contratoclientecep = dr("cep")
                Contratoclientecontato = dr("contato")
                Contratoclientergcontato = dr("rgcontato")
                Contratoclientetxtcpfcontato = dr("cpfcontato")
                Contratoclientetxtobs = dr("obs")

                Contratoclienteresponsavel = dr("Responsavel")
                ' ContratoCpfResponsavel reads the CpfContato column, the same one as
                ' Contratoclientetxtcpfcontato.
                ContratoCpfResponsavel = dr("CpfContato")

                Return True
            End If
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try

    End Function


#End Region


#Region "Modulo Configuraçao Agenda Cliente"
    ''' <summary>
    ''' Inserts one appointment type. Nothing here checks for an existing type with the same text,
    ''' so repeated calls add duplicate rows unless the table forbids them.
    ''' </summary>
    Public Function TipodeAgendamento(Tipo As String)

        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

            sql = "Insert INTO TbTipoAgendamento(Tipo)Values(@Tipo)"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@Tipo", Tipo)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function

#End Region


#Region "Buscas Cheques Emitidos"
    ''' <summary>
    ''' Returns the admin's cheques dated from data1 to data2, ordered by date. BETWEEN includes
    ''' both ends, so with the same date in both arguments that day's cheques still appear. The date
    ''' strings are converted by the server, so their format must be one it accepts.
    ''' </summary>
    Public Function BuscaChequesEmitidos(data1 As String, data2 As String, IdAdmin As String) As DsChequeEmitidos
        Dim Ds As New DsChequeEmitidos
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql =
                "SELECT   IdNumero, data, Favorecido, NumeroCheque, NumeroBanco, ValorCheque FROM TbChequeEmitidos WHERE (Data BETWEEN @data1 AND @data2)and IdAdmin=@IdAdmin ORDER BY data"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds.TbChequeEmitidos)
            Return Ds
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function
#End Region

#Region "Modulo Cadastro Funcionario"
    ''' <summary>
    ''' Inserts one employee row from twelve string fields. Unlike most methods here, it reports
    ''' failure explicitly with False, so callers can test the result as a Boolean.
    ''' </summary>
    Public Function ModuloCadastroFuncionario(cpf As String, Rg As String, Nome As String, datanascimento As String,
                                              endereco As String, bairro As String, cidade As String, uf As String,
                                              telefone1 As String, telefone2 As String, setor As String,
                                              salario As String)

        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

            sql =
                "Insert INTO TbFuncionario(cpf,Rg,Nome,datanascimento,endereco,bairro,cidade,uf,telefone1,telefone2,setor,salario)values(@cpf,@Rg,@Nome,@datanascimento,@endereco,@bairro,@cidade,@uf,@telefone1,@telefone2,@setor,@salario)"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@cpf", cpf)
            cmd.Parameters.AddWithValue("@Rg", Rg)
            cmd.Parameters.AddWithValue("@Nome", Nome)
            cmd.Parameters.AddWithValue("@datanascimento", datanascimento)
            cmd.Parameters.AddWithValue("@endereco", endereco)
            cmd.Parameters.AddWithValue("@bairro", bairro)
            cmd.Parameters.AddWithValue("@cidade", cidade)
            cmd.Parameters.AddWithValue("@uf", uf)
            cmd.Parameters.AddWithValue("@telefone1", telefone1)
            cmd.Parameters.AddWithValue("@telefone2", telefone2)
            cmd.Parameters.AddWithValue("@setor", setor)
            ' salario and the other values are sent as text and converted by SQL Server. A value
            ' that cannot be converted, or a too-long string, makes the insert throw and the
            ' method return False.
            cmd.Parameters.AddWithValue("@salario", salario)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            Conexao.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Adds a sector with its salary. It returns True on success and False on any error, matching
    ''' ModuloCadastroFuncionario.
    ''' </summary>
    Public Function ModuloCadastroSetorFuncionario(NomeSetor As String, Salario As String)
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

            sql = "Insert INTO TbSetorFuncionario(NomeSetor,Salario)values(@NomeSetor,@Salario)"
            Dim cmd As New SqlCommand(sql, Conexao)
            cmd.Parameters.AddWithValue("@NomeSetor", NomeSetor)
            cmd.Parameters.AddWithValue("@Salario", Salario)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            Conexao.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Loads every sector, sorted by NomeSetor, into DsSetorFuncionario to feed a selection list.
    ''' No admin filter is applied, and an error yields Nothing.
    ''' </summary>
    Public Function CarregaComboSetorFuncionario() As DsSetorFuncionario
        Dim Ds As New DsSetorFuncionario
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

            sql = "Select * from tbSetorFuncionario order by NomeSetor"
            Dim cmd As New SqlCommand(sql, Conexao)

            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds.TbSetorFuncionario)
            Return Ds
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads all employees, sorted by Nome, into DsFuncionario. Like the sector list it is not
    ''' scoped by IdAdmin, and it returns Nothing if the query fails.
    ''' </summary>
    Public Function CarregaListaFuncionarios() As DsFuncionario
        Dim Ds As New DsFuncionario
        Dim Conexao As New SqlConnection(dados)

        Try
            Conexao.Open()
        Catch exception As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

            sql = "Select * from TbFuncionario order by Nome"
            Dim cmd As New SqlCommand(sql, Conexao)

            Dim da As New SqlDataAdapter(cmd)
            da.Fill(Ds.TbFuncionario)
            Return Ds
        Catch ex As Exception
        Finally
            Conexao.Dispose()
        End Try
    End Function
#End Region

End Class
