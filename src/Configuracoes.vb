Imports System.Data.SqlClient
Partial Public Class Configuracoes

    ''' <summary>
    ''' Connection string read in the constructor; every method below opens its own SqlConnection
    ''' from it, so no connection stays open between calls.
    ''' </summary>
    Dim dados As String
    ''' <summary>
    ''' Command text shared by all methods and overwritten by each one before use, so its value only
    ''' matters within the call that set it.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Public fields that serve as the results of the lookup methods: a caller runs a method such
    ''' as LocalizarLogin or BuscaEmpresa and, on a True return, reads the values it copied here.
    ''' The values stay until another call overwrites them.
    ''' </summary>
    Public glogin, gsenha, gnivel, gNomeEmpresa, gCnpjEmpresa, genderecoEmpresa, gBairroEmpresa, gCidadeEmpresa, gCepEmpresa, gUFEmpresa, gtelefoneEmpresa, Gserial, gdataSerial, gtipoCliente, gbackcolor As String
    Public preclientenome, preclientecpf, preclienterg, preclientedatanascimento, preclienteendereco, preclientebairro, preclientecidade, preclienteuf, preclientetelefone1, preclientetelefone2, preclienteemail, preclientecep, preclientecontato, preclientergcontato, preclientetxtcpfcontato, preclientetxtobs, preclienteobs, preclienteresponsavel As String
    Public VerificaClienteExistenteCPF, gIdPlanoContas, BuscaCodigoPlanodeContasCodigoSubPlano, BuscaCodigoPlanodeContasPlano, BuscaCodigoPlanodeContasSubPlano, BuscaCodigoPlanodeContasSubPlanoIdPlano As String
    Public BuscaAgenciaeContaAGENCIA, BuscaAgenciaeContaCONTA, gIdSubPlanoContas, gMailaddress, gsmtp, gcredencialnome, gcredencialsenha, gDataRetorno, gtelCliente, gtelCliente2 As String
    Public gtelPreCliente, gtelPreCliente2, gInadimplente, gCidadeFeira, gdataFeira, genderecoFeira, geventoFeira, gdataFinal, GversaoSistema, gchave, gIdClienteEmpresa As String
    Public GnivelEmpresa, gAtivaEmpresa, preclienteIdAdmin, preclienteValor, preclienteVencimento, preclienteStatus, preclientetipoCliente As String
    Public Contratoclientecpf, Contratoclientenome, Contratoclientedatanascimento, Contratoclienteendereco, Contratoclientebairro As String
    Public Contratoclientecidade, Contratoclienteuf, Contratoclientetelefone1, Contratoclientetelefone2, Contratoclienteemail As String
    Public Contratoclientecep, Contratoclientecontato, Contratoclientergcontato, contratoClientInscricaoEstadual, contratoClienteFantasia, Contratoclientetxtcpfcontato, Contratoclientetxtobs, Contratoclienteresponsavel, ContratoCpfResponsavel As String
    Public gdescricaoAgenda, BuscaClienteBoletoLuzCGC, GBuscaClienteBoletoLuzNloja, BuscaClienteBoletoLuzEndereco, BuscaClienteBoletoLuzBairro, BuscaClienteBoletoLuzCidade, BuscaClienteBoletoLuzCep, BuscaClienteBoletoLuzUF As String
    Public BoletoLuzDescricao, BoletoLuzLoja, BoletoLuzCpfSacado, BoletoLuzSacado, BoletoLuzendereco, BoletoLuzbairro, BoletoLuzcidade, BoletoLuzCep, BoletoLuzUF, BoletoLuzNossoNumero, BoletoLuzNumeroDocumento, BoletoLuzNumeroValor, BoletoLuzNumeroStatus, BoletoLuzDATA, BuscaAgenciaeContaRazaoSocial, BuscaAgenciaContaCNPJ As String
    Public BuscaClienteBoletoID, BuscaClienteBoletoValor, BuscaClienteBoletoVencimento, BUSCADIGITOAGENCIA, BUSCADIGITOCONTA, BUSCACARTEIRA, gNumeroBancoFebraban, gCarenciaPagamento, gtaxaPagamento, gPortaSmtp, gConfPortSMS As String
    Public gDataSaldoInicial, gSaldoInicial As String
    ''' <summary>
    ''' Stores the connection string from the application settings; nothing else set up here is kept
    ''' in a field.
    ''' </summary>
    Public Sub New()
        Dim endereco1 As String = Application.StartupPath + "\PrideLor.mdb"
        Dim MachineOut As String = My.Computer.Name
        dados = My.Settings.peldavioConnectionString
    End Sub
    ''' <summary>
    ''' Returns True and stores the Versao column in GversaoSistema when a row exists for the given
    ''' Sistema. Conn.Open sits outside the Try, so a connection failure reaches the caller as an
    ''' exception. A query error is swallowed and the Boolean result falls back to False.
    ''' </summary>
    Public Function VerificaVersao(Sistema As String) As Boolean
        Dim Conn As New SqlConnection(dados)
        Conn.Open()
        Try
SQL = "Select * from [0ControleVersao] where Sistema=@Sistema"
            Dim CmdSelect = New SqlCommand(sql, Conn)
            CmdSelect.Parameters.AddWithValue("@Sistema", Sistema)
            Dim Dr = CmdSelect.ExecuteReader
            If Dr.Read = True Then
                ' The Object from the reader is converted to String on assignment, so a DBNull
                ' value throws, is caught, and the function returns False.
                GversaoSistema = Dr("versao")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Checks a login/password pair against tbEmpresa by matching both columns in SQL. On a match
    ''' it copies login, senha, Nivel and Chave into the public fields and returns True. If Open
    ''' fails, only a message box is shown and execution goes on. ExecuteReader then throws on the
    ''' closed connection, and the empty Catch leaves the result False.
    ''' </summary>
    Public Function LocalizarLogin(ByVal login As String, ByVal senha As String) As Boolean
        Dim Conn As New SqlConnection(dados)
        Try
            Conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

sql = "Select * from tbEmpresa where login=@login and senha=@senha"
                Dim Cmdselect As New SqlCommand(sql, Conn)
            Cmdselect.Parameters.AddWithValue("@Login", login)
            Cmdselect.Parameters.AddWithValue("@senha", senha)
            Dim DR = Cmdselect.ExecuteReader
            ' Only the first matching row is read. With duplicate login/senha pairs, the fields
            ' come from whichever row the server returns first.
            If DR.Read = True Then
                glogin = DR("login")
                gsenha = DR("senha")
                gnivel = DR("Nivel")
                gchave = DR("Chave")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Loads Serial, Data and TipoCliente for a company name into Gserial, gdataSerial and
    ''' gtipoCliente. The function has no declared type, so it returns Object. That is True on a
    ''' match and Nothing when no row matches or any error occurs.
    ''' </summary>
    Public Function CarregaSerial(ByVal NomeEmpresa As String)
        Dim conn As New SqlConnection(dados)
        Try
            conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

SQL = "Select * from TbSerial where NomeEmpresa=@NomeEmpresa"
            Dim CmdSelect As New SqlCommand(sql, conn)
            CmdSelect.Parameters.AddWithValue("@NomeEmpresa", NomeEmpresa)
            Dim DR As SqlDataReader = CmdSelect.ExecuteReader
            ' If a column is DBNull, the fields before it have already been overwritten when the
            ' exception is caught. For example, a null TipoCliente leaves Gserial and gdataSerial
            ' updated but the result Nothing.
            If DR.Read = True Then
                Gserial = DR("serial")
                gdataSerial = DR("data")
                gtipoCliente = DR("tipoCliente")
                Return True
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Overwrites the serial column of every TbSerial row whose NomeEmpresa matches. The result is
    ''' True even when no row matches, because the affected-row count from ExecuteNonQuery is
    ''' ignored. It is Nothing on any error.
    ''' </summary>
    Public Function DeletaSerial(ByVal NomeEmpresa As String, ByVal serial As String)
        Dim conn As New SqlConnection(dados)
        Try
            conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

' The parameters are added in a different order from their appearance in the SQL. SqlClient binds
' by name, so the order does not matter.
SQL = "Update tbSerial set serial=@serial where NomeEmpresa=@NomeEmpresa"
            Dim CmdSelect As New SqlCommand(sql, conn)
            CmdSelect.Parameters.AddWithValue("@NomeEmpresa", NomeEmpresa)
            CmdSelect.Parameters.AddWithValue("@serial", serial)
            CmdSelect.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Inserts one TbEmpresa row from the ten given values. It returns True after a successful
    ''' insert and False when the insert throws, because the swallowed exception falls through to
    ''' the final Return False.
    ''' </summary>
    Public Function ModuloEmpresa(ByVal cnpj As String, ByVal InsEstadual As String, ByVal Nome As String, ByVal endereco As String, ByVal bairro As String, ByVal cidade As String, ByVal cep As String, ByVal uf As String, ByVal telefone1 As String, ByVal telefone2 As String)
        Dim conn As New SqlConnection(dados)
        Try
            conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

SQL = "Insert INTO TbEmpresa(cnpj,InsEstadual,Nome,endereco,bairro,cidade,cep,uf,telefone1,telefone2)values(@cnpj,@InsEstadual,@Nome,@endereco,@bairro,@cidade,@cep,@uf,@telefone1,@telefone2)"

            Dim Cmdinsert As New SqlCommand(sql, conn)
            ' The parameter names here omit the @ prefix. SqlClient matches them to the @-prefixed
            ' placeholders in the INSERT.
            Cmdinsert.Parameters.AddWithValue("cnpj", cnpj)
            Cmdinsert.Parameters.AddWithValue("InsEstadual", InsEstadual)
            Cmdinsert.Parameters.AddWithValue("Nome", Nome)
            Cmdinsert.Parameters.AddWithValue("endereco", endereco)
            Cmdinsert.Parameters.AddWithValue("bairro", bairro)
            Cmdinsert.Parameters.AddWithValue("cidade", cidade)
            Cmdinsert.Parameters.AddWithValue("cep", cep)
            Cmdinsert.Parameters.AddWithValue("uf", uf)
            Cmdinsert.Parameters.AddWithValue("telefone1", telefone1)
            Cmdinsert.Parameters.AddWithValue("telefone2", telefone2)
            Cmdinsert.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Loads the first TbEmpresa row whose Ativa column equals the argument into the company
    ''' fields. It fills the same fields as BuscaEmpresa except gchave, so a previous gchave value
    ''' survives this call. It returns True on a match and Nothing otherwise.
    ''' </summary>
    Public Function BuscaSerial(ByVal ativa As String)
        Dim conn As New SqlConnection(dados)
        Try
            conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
' With several rows sharing the same Ativa value, only the first one read is used.
SQL = "Select * from TbEmpresa where ativa=@ativa"
                Dim CmEmpresa As New SqlCommand(sql, conn)
            CmEmpresa.Parameters.AddWithValue("@ativa", ativa)
            Dim DR4 = CmEmpresa.ExecuteReader
            If DR4.Read = True Then
                gNomeEmpresa = DR4("Nome")
                gCnpjEmpresa = DR4("Cnpj")
                genderecoEmpresa = DR4("Endereco")
                gBairroEmpresa = DR4("Bairro")
                gCidadeEmpresa = DR4("Cidade")
                gCepEmpresa = DR4("Cep")
                gUFEmpresa = DR4("Uf")
                gtelefoneEmpresa = DR4("Telefone1")
                gIdClienteEmpresa = DR4("IdNumero")
                GnivelEmpresa = DR4("Nivel")
                gAtivaEmpresa = DR4("Ativa")
                Return True
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Finds the company by login and password and fills the company fields plus gchave. The
    ''' Finally closes the connection even after Return True, which also closes the open reader. It
    ''' returns Nothing when no row matches or on error.
    ''' </summary>
    Public Function BuscaEmpresa(Login As String, senha As String)
        Dim conn As New SqlConnection(dados)
        Try
            conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

SQL = "Select * from TbEmpresa where login=@login and Senha=@Senha"
            Dim CmEmpresa As New SqlCommand(sql, conn)
            CmEmpresa.Parameters.AddWithValue("@login", Login)
            CmEmpresa.Parameters.AddWithValue("@Senha", senha)
            Dim DR4 = CmEmpresa.ExecuteReader
            If DR4.Read = True Then
                gNomeEmpresa = DR4("Nome")
                gCnpjEmpresa = DR4("Cnpj")
                genderecoEmpresa = DR4("Endereco")
                gBairroEmpresa = DR4("Bairro")
                gCidadeEmpresa = DR4("Cidade")
                gCepEmpresa = DR4("Cep")
                gUFEmpresa = DR4("Uf")
                gtelefoneEmpresa = DR4("Telefone1")
                gIdClienteEmpresa = DR4("IdNumero")
                GnivelEmpresa = DR4("Nivel")
                gAtivaEmpresa = DR4("Ativa")
                ' Chave is the last column read, so a DBNull in any earlier column leaves gchave
                ' unchanged.
                gchave = DR4("Chave")
                Return True
            End If
        Catch ex As Exception

        Finally
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Inserts one TbCliente row with 22 columns. Every value, including dates, is passed as a
    ''' String and converted by the server. It returns True on success and Nothing when the insert
    ''' fails, for example when a text value cannot be converted to its column type.
    ''' </summary>
    Public Function CadastroCliente(ByVal cpf As String, ByVal rg As String, ByVal nome As String, ByVal datanascimento As String, ByVal endereco As String, ByVal bairro As String, ByVal cidade As String, ByVal uf As String, ByVal telefone1 As String, ByVal telefone2 As String, ByVal email As String, ByVal cep As String, ByVal contato As String, ByVal rgcontato As String, ByVal cpfcontato As String, ByVal obs As String, ByVal operador As String, ByVal responsavel As String, ByVal Inadimplente As String, ByVal IdAdmin As String, ByVal Status As String, ByVal tipoCliente As String)
        Dim Conn As New SqlConnection(dados)
        Try
            Conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

SQL = "insert INTO TbCliente(cpf,rg,nome,datanascimento,endereco,bairro,cidade,uf,telefone1,telefone2,email,cep,contato, rgcontato, cpfcontato, obs,operador,responsavel,Inadimplente,IdAdmin,Status,tipoCliente)values(@cpf,@rg,@nome,@datanascimento,@endereco,@bairro,@cidade,@uf,@telefone1,@telefone2,@email,@cep,@contato,@rgcontato,@cpfcontato,@obs,@operador,@responsavel,@Inadimplente,@IdAdmin,@Status,@tipoCliente)"

            Dim Cmdinsert As New SqlCommand(sql, Conn)
            ' Each AddWithValue name must match a placeholder in the INSERT text above. Adding or
            ' removing a column means changing both the column list and these calls.
            Cmdinsert.Parameters.AddWithValue("@cpf", cpf)
            Cmdinsert.Parameters.AddWithValue("@rg", rg)
            Cmdinsert.Parameters.AddWithValue("@nome", nome)
            Cmdinsert.Parameters.AddWithValue("@datanascimento", datanascimento)
            Cmdinsert.Parameters.AddWithValue("@endereco", endereco)
            Cmdinsert.Parameters.AddWithValue("@bairro", bairro)
            Cmdinsert.Parameters.AddWithValue("@cidade", cidade)
            Cmdinsert.Parameters.AddWithValue("@uf", uf)
            Cmdinsert.Parameters.AddWithValue("@telefone1", telefone1)
            Cmdinsert.Parameters.AddWithValue("@telefone2", telefone2)
            Cmdinsert.Parameters.AddWithValue("@email", email)
            Cmdinsert.Parameters.AddWithValue("@cep", cep)
            Cmdinsert.Parameters.AddWithValue("@contato", contato)
            Cmdinsert.Parameters.AddWithValue("@rgcontato", rgcontato)
            Cmdinsert.Parameters.AddWithValue("@cpfcontato", cpfcontato)
            Cmdinsert.Parameters.AddWithValue("@obs", obs)
            Cmdinsert.Parameters.AddWithValue("@operador", operador)
            Cmdinsert.Parameters.AddWithValue("@responsavel", responsavel)
            Cmdinsert.Parameters.AddWithValue("@Inadimplente", Inadimplente)
            Cmdinsert.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Cmdinsert.Parameters.AddWithValue("@Status", Status)
            Cmdinsert.Parameters.AddWithValue("@tipoCliente", tipoCliente)
            Cmdinsert.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reports whether a client with this CPF exists under the given IdAdmin and stores the found
    ''' CPF in VerificaClienteExistenteCPF. The lookup is scoped per IdAdmin. For example, a CPF
    ''' registered under IdAdmin "1" gives False when checked with IdAdmin "2". Errors are swallowed
    ''' and yield False.
    ''' </summary>
    Public Function VerificaClienteExistente(ByVal CPF As String, IdAdmin As String) As Boolean
        Dim Conn As New SqlConnection(dados)
        Try
            Conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try


SQL = "Select * from Tbcliente where CPF=@CPF and IdAdmin=@IdAdmin"
            Dim Cmdselect = New SqlCommand(sql, Conn)
            Cmdselect.Parameters.AddWithValue("@CPF", CPF)
            Cmdselect.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            Dim DR = Cmdselect.ExecuteReader
            If DR.Read = True Then
                VerificaClienteExistenteCPF = DR("cpf")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Returns a DsLogradouro whose tbTipoLogradouro table holds the street types for one IdAdmin.
    ''' It returns the dataset in every case, so on failure the caller gets an empty table after a
    ''' message box rather than Nothing.
    ''' </summary>
    Public Function CarregaLagradouro(ByVal IdAdmin As String) As DsLogradouro
        Dim dsLoagradouro As New DsLogradouro
        Dim Conn As New SqlConnection(dados)
        Try
            Conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

SQL = "Select *  From TbTipoLogradouro where IdAdmin=@IdAdmin"


            Dim cmdSelect = New SqlCommand(SQL, Conn)
            Dim da = New SqlDataAdapter(cmdSelect)
            ' The parameter is added after the adapter is built. This works because the adapter
            ' keeps this same command object and reads its parameters only when Fill runs.
            cmdSelect.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            da.Fill(dsLoagradouro.tbTipoLogradouro)
            Return dsLoagradouro
        Catch ex As Exception
            ' The exception text is shown to the user here, unlike the empty handlers elsewhere in
            ' this class.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Conexao")
            Return dsLoagradouro
        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns a DsUF filled from Tbuf in ascending UF order. The Catch has no Return, so an error
    ''' makes the result Nothing. CarregaLagradouro returns an empty dataset in that case, so
    ''' callers must handle the two differently.
    ''' </summary>
    Public Function CarregaUf() As DsUF
        Dim dsUf As New DsUF
        Dim Conn As New SqlConnection(dados)
        Try
            Conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

SQL = "SELECT * FROM Tbuf Order by UF ASC"
            Dim cmdselect = New SqlCommand(SQL, Conn)
            Dim da = New SqlDataAdapter(cmdselect)
            da.Fill(dsUf.TbUf)
            Return dsUf
        Catch ex As Exception
        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the task categories for one IdAdmin, sorted by Categoria, in a DsCategoriaTarefa.
    ''' Errors are swallowed and the result is Nothing.
    ''' </summary>
    Public Function BuscaCategoriatarefa(ByVal IdAdmin As String) As DsCategoriaTarefa
        Dim DsCategoriaTarefa As New DsCategoriaTarefa
        Dim Conn As New SqlConnection(dados)
        Try
            Conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
SQL = "SELECT * From TbChatCategoriaTarefa where IdAdmin=@IdAdmin  order by Categoria asc"
            Dim CmdSelect = New SqlCommand(SQL, Conn)
            CmdSelect.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim DA = New SqlDataAdapter(CmdSelect)
            DA.Fill(DsCategoriaTarefa.TbChatCategoriaTarefa)
            Return DsCategoriaTarefa
        Catch ex As Exception

        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Inserts one TbChatTarefa row. Open is outside the Try, so a connection failure propagates to
    ''' the caller. Because data is typed DateTime, AddWithValue sends a date parameter rather than
    ''' text. The result is True on success and Nothing when the insert throws.
    ''' </summary>
    Public Function CadastraTarefa(ByVal data As DateTime, ByVal Cliente As String, ByVal assunto As String, ByVal descricao As String, ByVal status As String, ByVal responsavel As String, ByVal idadmin As String, ByVal Categoria As String, TipoChamado As String, solicitante As String)
        Dim Conn As New SqlConnection(dados)
        ' The Finally disposes the connection and clears the variable after closing it. The
        ' connection is local and not used again, so only this call is affected.
        Conn.Open()
        Try
SQL = "Insert into TbChatTarefa(data,Cliente,assunto,descricao,status,responsavel,idadmin,Categoria,TipoChamado,solicitante)values(@data,@Cliente,@assunto,@descricao,@status,@responsavel,@idadmin,@Categoria,@TipoChamado,@solicitante )"
            Dim cmdinsert As New SqlCommand(SQL, Conn)
            cmdinsert.Parameters.AddWithValue("@data", data)
            cmdinsert.Parameters.AddWithValue("@Cliente", Cliente)
            cmdinsert.Parameters.AddWithValue("@assunto", assunto)
            cmdinsert.Parameters.AddWithValue("@descricao", descricao)
            cmdinsert.Parameters.AddWithValue("@status", status)
            cmdinsert.Parameters.AddWithValue("@responsavel", responsavel)
            cmdinsert.Parameters.AddWithValue("@idadmin", idadmin)
            cmdinsert.Parameters.AddWithValue("@Categoria", Categoria)
            cmdinsert.Parameters.AddWithValue("@TipoChamado", TipoChamado)
            cmdinsert.Parameters.AddWithValue("@solicitante", solicitante)
            cmdinsert.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            conn.Close()
            conn.Dispose()
            conn = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Deletes the TbChatTarefa row with the given idNumero. It returns True when the command runs,
    ''' including when no row has that id, because the affected-row count is ignored. It shows the
    ''' error and returns False when the command throws.
    ''' </summary>
    Public Function DeletaTarefas(ByVal idnumero As String) As Boolean
        Dim Conn As New SqlConnection(dados)
        Try
            Conn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
SQL = "delete  From TbChatTarefa where idNumero=@idNumero"
            Dim CMDdelete As New SqlCommand(SQL, Conn)
            CMDdelete.Parameters.AddWithValue("@idnumero", idnumero)
            ' A failed Open earlier only shows a message. This call then throws on the closed
            ' connection and the method returns False.
            CMDdelete.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Conexao")
            Return False
        Finally
            Conn.Close()
        End Try
    End Function
End Class
