' Reads and updates task rows in TbChatTarefa and client rows in TbCliente through parameterized
' ADO.NET commands against SQL Server. Each method opens its own SqlConnection from the connection
' string in dados and writes its query text into the shared sql variable, so every call overwrites
' that text. Each method then does one of three things: fills a new typed DataSet table, runs a
' delete or update, or reads one row into instance fields such as preclientenome or gtelCliente.
' Callers must run that lookup before reading those fields. When the query step throws, the
' exception is caught and the function returns its type's default, Nothing or False.
Imports System.Data.SqlClient

Partial Public Class Configuracoes

    ''' <summary>
    ''' Returns the Solucionado tasks of one IdAdmin in ascending Idnumero order, so the oldest
    ''' comes first. The connection is opened before the Try, so a failed Open reaches the caller as
    ''' an exception with no message box. A failed Fill instead makes the function return Nothing,
    ''' after the Finally has closed and disposed the connection.
    ''' </summary>
    Function BuscaTarefaPendeteTodasSolucionada(idAdmin As String) As DsTarefasPendetes
        Dim ds As New DsTarefasPendetes
        Dim conection As New SqlConnection(dados)
        conection.Open()
        Try
            sql = "Select * from TbChatTarefa where (IdAdmin=@IdAdmin) and  (Status='Solucionado') order by Idnumero asc"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@IdAdmin", idAdmin)
            Dim sda As New SqlDataAdapter(comando)
            ' Fill only adds rows to the TbChatTarefa table of the new DsTarefasPendetes. If no
            ' task matches, the caller gets a DataSet whose table is empty, not Nothing.
            sda.Fill(ds.TbChatTarefa)
            Return ds
        Catch ex As Exception
        Finally
            conection.Close()
            conection.Dispose()
            conection = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same flow as the Solucionado lookup, but keeps only rows whose Status is Pendente, oldest
    ''' Idnumero first. Callers can tell the two outcomes apart: an empty table means no pending
    ''' tasks, while Nothing means the query failed.
    ''' </summary>
    Function BuscaTarefaPendeteTodas(idAdmin As String) As DsTarefasPendetes
        Dim ds As New DsTarefasPendetes
        Dim conection As New SqlConnection(dados)
        conection.Open()
        Try
            sql = "Select * from TbChatTarefa where (IdAdmin=@IdAdmin) and  (Status='Pendente') order by Idnumero asc"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@IdAdmin", idAdmin)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbChatTarefa)
            Return ds
        Catch ex As Exception
        Finally
            conection.Close()
            conection.Dispose()
            conection = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Narrows the pending tasks to one Cliente, Responsavel and TipoChamado, with every filter an
    ''' equality test. It sorts by Idnumero Desc, so the newest task comes first, the reverse of the
    ''' two lists above. An empty string filter only matches rows whose column holds an empty
    ''' string, not every row.
    ''' </summary>
    Function BuscaTarefaPendete(idAdmin As String, Cliente As String, Responsavel As String, TipoChamado As String) As DsTarefasPendetes
        Dim ds As New DsTarefasPendetes
        Dim conection As New SqlConnection(dados)
        conection.Open()
        Try
            sql = "Select * from TbChatTarefa where (IdAdmin=@IdAdmin) and (Cliente=@Cliente) and (Responsavel=@Responsavel) and (Status='Pendente')and(TipoChamado=@TipoChamado) order by Idnumero Desc"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@IdAdmin", idAdmin)
            comando.Parameters.AddWithValue("@Cliente", Cliente)
            comando.Parameters.AddWithValue("@Responsavel", Responsavel)
            comando.Parameters.AddWithValue("@TipoChamado", TipoChamado)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbChatTarefa)
            Return ds
        Catch ex As Exception
        Finally
            conection.Close()
            conection.Dispose()
            conection = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Like BuscaTarefaPendete but without the Cliente filter, so it returns one operator's pending
    ''' tasks of one call type across all clients, newest first.
    ''' </summary>
    Function BuscaTarefaPendetePOROPERADOR(idAdmin As String, Responsavel As String, TipoChamado As String) As DsTarefasPendetes
        Dim ds As New DsTarefasPendetes
        Dim conection As New SqlConnection(dados)
        conection.Open()
        Try
            sql = "Select * from TbChatTarefa where (IdAdmin=@IdAdmin) and (Responsavel=@Responsavel) and (Status='Pendente')and(TipoChamado=@TipoChamado) order by Idnumero Desc"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@IdAdmin", idAdmin)
            comando.Parameters.AddWithValue("@Responsavel", Responsavel)
            comando.Parameters.AddWithValue("@TipoChamado", TipoChamado)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbChatTarefa)
            Return ds
        Catch ex As Exception
        Finally
            conection.Close()
            conection.Dispose()
            conection = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Mirror of BuscaTarefaPendete for Status Solucionado. All four parameters must match exactly,
    ''' and the rows come back newest Idnumero first.
    ''' </summary>
    Function BuscaTarefaPendeteSolucionada(idAdmin As String, Cliente As String, Responsavel As String, TipoChamado As String) As DsTarefasPendetes
        Dim ds As New DsTarefasPendetes
        Dim conection As New SqlConnection(dados)
        conection.Open()
        Try
            sql = "Select * from TbChatTarefa where (IdAdmin=@IdAdmin) and (Cliente=@Cliente) and (Responsavel=@Responsavel) and (Status='Solucionado')and (TipoChamado=@TipoChamado) order by Idnumero Desc"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@IdAdmin", idAdmin)
            comando.Parameters.AddWithValue("@Cliente", Cliente)
            comando.Parameters.AddWithValue("@Responsavel", Responsavel)
            comando.Parameters.AddWithValue("@TipoChamado", TipoChamado)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbChatTarefa)
            Return ds
        Catch ex As Exception
        Finally
            conection.Close()
            conection.Dispose()
            conection = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Deletes one task by idNumero and returns True once ExecuteNonQuery finishes, even when no
    ''' row had that number. Here Open sits in its own Try. If Open fails, the user sees the
    ''' connection message box, and ExecuteNonQuery then throws on the closed connection. That
    ''' exception is caught, so the function returns False.
    ''' </summary>
    Function DeletaTarefasSolucionada(idnumero As String) As Boolean
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            ' Only idNumero picks the row. IdAdmin is not part of this filter, unlike the update
            ' in MudaStatus.
            sql = "delete  From TbChatTarefa where idNumero=@idNumero"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@idnumero", idnumero)
            comando.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Has no As clause, so it returns Object: a boxed True after the update runs, or Nothing if
    ''' the command throws. One call sets status, responsavel and Descricao together, so callers
    ''' must pass the current value of any field they do not mean to change.
    ''' </summary>
    Function MudaStatus(Idnumero As String, Status As String, IdAdmin As String, responsavel As String, Descricao As String)
        Dim conection As New SqlConnection(dados)
        conection.Open()
        Try
            ' The row must match both Idnumero and IdAdmin. Since the affected-row count is
            ' ignored, a pair that matches nothing still returns True.
            sql = "update TbChatTarefa set status=@status,responsavel=@responsavel,Descricao=@Descricao where Idnumero=@Idnumero and IdAdmin=@IdAdmin"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@Status", Status)
            comando.Parameters.AddWithValue("@Idnumero", Idnumero)
            comando.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            comando.Parameters.AddWithValue("@responsavel", responsavel)
            comando.Parameters.AddWithValue("@Descricao", Descricao)
            comando.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            conection.Close()
            conection.Dispose()
            conection = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads the TbCliente rows of one IdAdmin whose Status is 'Sim', sorted by Nome. If Open
    ''' fails, the message box shows and Fill then throws on the closed connection, so the caller
    ''' gets Nothing rather than an empty DataSet.
    ''' </summary>
    Function BuscaCliente(IdAdmin As String) As DsCliente
        Dim ds As New DsCliente
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try

        Try
            sql = "SELECT * From tbCliente where IdAdmin=@IdAdmin and Status='Sim' order by Nome"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbCliente)
            Return ds
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Loads every client of the IdAdmin whatever its Status or tipoCliente, with no ORDER BY. Row
    ''' order is therefore whatever the server returns and can vary between calls.
    ''' </summary>
    Function BuscaClientEConserto(IdAdmin As String) As DsCliente
        Dim ds As New DsCliente
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM  TbCliente where IdAdmin=@IdAdmin "
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbCliente)
            Return ds
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same as BuscaClientEConserto, but keeps only rows whose tipoCliente is 'Leads'. It is also
    ''' unsorted.
    ''' </summary>
    Function BuscaClientEConsertoLeads(IdAdmin As String) As DsCliente
        Dim ds As New DsCliente
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM  TbCliente where IdAdmin=@IdAdmin and tipoCliente='Leads'"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbCliente)
            Return ds
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Prefix search on Nome. The name is joined to '%' on the server, so "Ana" matches "Ana" and
    ''' "Ana Paula" but not "Mariana". Characters such as % or _ typed by the user keep their LIKE
    ''' meaning. An empty Nome becomes the pattern '%' and returns every client of the IdAdmin, with
    ''' all columns, sorted by nome.
    ''' </summary>
    Function BuscaClientePorNomeConsertado(Nome As String, IdAdmin As String) As DsCliente
        Dim ds As New DsCliente
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM TbCliente WHERE Nome LIKE @nome + N'%' and  IdAdmin=@IdAdmin order by nome"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@nome", Nome)
            comando.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbCliente)
            Return ds
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Filters clients by an exact Status value supplied by the caller, sorted by nome. With Status
    ''' 'Sim' it returns the same rows as BuscaCliente.
    ''' </summary>
    Function BuscaClientePorNomeConsertadoStatus(Status As String, IdAdmin As String) As DsCliente
        Dim ds As New DsCliente
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM TbCliente WHERE Status=@Status and  IdAdmin=@IdAdmin order by nome"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@Status", Status)
            comando.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbCliente)
            Return ds
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Deletes one client by idNumero and returns True after the command runs, whether or not a row
    ''' existed. As in DeletaTarefasSolucionada, a failed Open shows the message box and the
    ''' function returns False.
    ''' </summary>
    Function DeletaCliente(idnumero As String) As Boolean
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "delete  From tbCliente where idNumero=@idNumero"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@idnumero", idnumero)
            comando.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same prefix search as BuscaClientePorNomeConsertado, but the SELECT lists only twelve
    ''' columns. Any other column of the TbCliente rows is not filled by this query.
    ''' </summary>
    Function BuscaClientePorNome(Nome As String, IdAdmin As String) As DsCliente
        Dim ds As New DsCliente
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "SELECT IdNumero, contato, Nome, responsavel, Endereco, Bairro, Cidade, Uf, Telefone1, telefone2, Email, obs FROM TbCliente WHERE Nome LIKE @nome + N'%' and IdAdmin=@IdAdmin order by nome"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@nome", Nome)
            comando.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim sda As New SqlDataAdapter(comando)
            sda.Fill(ds.TbCliente)
            Return ds
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function


    ''' <summary>
    ''' The DsCliente it returns is always empty, because no Fill runs. Its real output is in
    ''' gtelCliente and gtelCliente2, set from the first row whose Nome equals the name exactly. If
    ''' no row matches, those two fields keep whatever a previous call stored.
    ''' </summary>
    Function BuscaClientePorNomeMKT(Nome As String, IdAdmin As String) As DsCliente
        Dim ds As New DsCliente
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "SELECT IdNumero, contato, Nome, responsavel, Endereco, Bairro, Cidade, Uf, Telefone1, telefone2, Email, obs FROM TbCliente WHERE Nome =@nome and IdAdmin=@IdAdmin order by nome"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@nome", Nome)
            comando.Parameters.AddWithValue("IdAdmin", IdAdmin)
            Dim dr As SqlDataReader = comando.ExecuteReader
            ' Only the first row is read. When two clients of the same IdAdmin share a name, the
            ' one that sorts first by nome supplies the phone numbers.
            If dr.Read = True Then
                gtelCliente = dr("telefone1")
                gtelCliente2 = dr("telefone2")
            End If
            Return ds
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same as BuscaClientePorNomeMKT, with the extra condition tipoCliente='Leads'. Its result
    ''' likewise comes only through gtelCliente and gtelCliente2, while the returned DataSet stays
    ''' empty.
    ''' </summary>
    Function BuscaClientePorNomeMKTLeads(Nome As String, IdAdmin As String) As DsCliente
        Dim ds As New DsCliente
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "SELECT IdNumero, contato, Nome, responsavel, Endereco, Bairro, Cidade, Uf, Telefone1, telefone2, Email, obs FROM TbCliente WHERE Nome =@nome and IdAdmin=@IdAdmin and tipoCliente='Leads' order by nome"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@nome", Nome)
            comando.Parameters.AddWithValue("IdAdmin", IdAdmin)
            Dim dr As SqlDataReader = comando.ExecuteReader
            If dr.Read = True Then
                gtelCliente = dr("telefone1")
                gtelCliente2 = dr("telefone2")
            End If
            Return ds
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Has no As clause, so it returns Object. That is a boxed True when a client with this
    ''' idnumero and IdAdmin exists, after its columns are copied into the preclient fields. It is
    ''' Nothing when no row matches or any step throws. On Nothing the fields keep their earlier
    ''' values, so callers should check the result before using them.
    ''' </summary>
    Function buscaClienteparaalterar(idnumero As String, IdAdmin As String)
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "select * from TbCliente where idnumero=@idnumero and IdAdmin=@IdAdmin"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@idnumero", idnumero)
            comando.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim dr As SqlDataReader = comando.ExecuteReader
            If dr.Read Then
                ' Each field is set straight from its column with no DBNull check, and assignments
                ' run in this order. If one throws, the fields above it already hold the new
                ' client while those below keep the old one.
                Me.preclientecpf = dr("cpf")
                Me.preclientenome = dr("nome")
                Me.preclientedatanascimento = dr("datanascimento")
                Me.preclienteendereco = dr("endereco")
                Me.preclientebairro = dr("bairro")
                Me.preclientecidade = dr("cidade")
                Me.preclienteuf = dr("uf")
                Me.preclientetelefone1 = dr("telefone1")
                Me.preclientetelefone2 = dr("telefone2")
                Me.preclienteemail = dr("email")
                Me.preclientecep = dr("cep")
                Me.preclientecontato = dr("contato")
                Me.preclientergcontato = dr("rgcontato")
                Me.preclientetxtcpfcontato = dr("cpfcontato")
                Me.preclientetxtobs = dr("obs")
                Me.preclienteresponsavel = dr("Responsavel")
                Me.preclienteIdAdmin = dr("IdAdmin")
                Me.preclienteStatus = dr("Status")
                Me.preclientetipoCliente = dr("tipoCliente")
                Return True
            End If
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Looks a client up by exact NOME within the IdAdmin and copies the first row into the same
    ''' preclient fields as buscaClienteparaalterar. It returns a boxed True on a match and Nothing
    ''' otherwise.
    ''' </summary>
    Function buscaClientePorNomeCPF(NOME As String, IdAdmin As String)
        Dim conection As New SqlConnection(dados)
        Try
            conection.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Conexao")
        End Try
        Try
            sql = "select * from TbCliente where NOME=@NOME and IdAdmin=@IdAdmin"
            Dim comando As New SqlCommand(sql, conection)
            comando.Parameters.AddWithValue("@NOME", NOME)
            comando.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim dr As SqlDataReader = comando.ExecuteReader
            If dr.Read Then
                ' This list differs from buscaClienteparaalterar. Valor and Vencimento are loaded
                ' here, while preclienteStatus and preclientetipoCliente are left untouched. After
                ' this call those two fields still hold whatever an earlier lookup stored.
                Me.preclientecpf = dr("cpf")
                Me.preclientenome = dr("nome")
                Me.preclientedatanascimento = dr("datanascimento")
                Me.preclienteendereco = dr("endereco")
                Me.preclientebairro = dr("bairro")
                Me.preclientecidade = dr("cidade")
                Me.preclienteuf = dr("uf")
                Me.preclientetelefone1 = dr("telefone1")
                Me.preclientetelefone2 = dr("telefone2")
                Me.preclienteemail = dr("email")
                Me.preclientecep = dr("cep")
                Me.preclientecontato = dr("contato")
                Me.preclientergcontato = dr("rgcontato")
                Me.preclientetxtcpfcontato = dr("cpfcontato")
                Me.preclientetxtobs = dr("obs")
                Me.preclienteresponsavel = dr("Responsavel")
                Me.preclienteIdAdmin = dr("IdAdmin")
                Me.preclienteValor = dr("Valor")
                Me.preclienteVencimento = dr("Vencimento")
                Return True
            End If
        Catch ex As Exception

        Finally
            conection.Close()
        End Try
    End Function



End Class
