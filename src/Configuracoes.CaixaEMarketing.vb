' Data-access helpers for the Configuracoes class cover company lookup, boleto banks, receipts,
' the cash register (TbCaixa), marketing follow-up records (TbMkt), ready-made messages, and SMS
' and mail settings. Each method creates its own SqlConnection from the connection string in dados
' and writes its statement into the class-level sql field before building a command from it.
' Because that field is shared, each method must assign it just before use. Each method then binds
' parameters and does one of these: fills a typed dataset table, reads one row into global g*
' variables, reads one scalar, or runs an insert or delete. Results reach callers either as the
' return value or through those globals, so code that reads the globals must call the matching
' lookup first.
Imports System.Data.SqlClient
Imports System.Net.Mail
Partial Public Class Configuracoes

    ''' <summary>
    ''' Loads the company row whose IdNUMERO matches into the gNomeEmpresa through gchave globals
    ''' and returns True. With no match or any error it returns Nothing, and the globals keep their
    ''' earlier values.
    ''' </summary>
    Public Function BuscaEmpresaPORIDADMIN(ByVal IdNUMERO As String)


        Dim dadosParaConexao As New SqlConnection(dados)

        Try
            dadosParaConexao.Open()

        Catch ex As Exception
            ' A failed Open only warns the user and execution continues. The query below then
            ' fails on the closed connection, and the second Catch turns that into a Nothing
            ' result.
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")

        End Try

        Try

            sql = "Select * from TbEmpresa where IdNUMERO=@IdNUMERO"

            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
            Comando_Sql.Parameters.AddWithValue("@IdNUMERO", IdNUMERO)
            Dim myreader As SqlDataReader = Comando_Sql.ExecuteReader

            ' Only the first row is read, so IdNUMERO is expected to identify a single company.
            If myreader.Read Then
                ' The globals are overwritten one at a time, so an error partway through leaves a
                ' mix of new and old company values.
                gNomeEmpresa = myreader.Item("Nome")
                gCnpjEmpresa = myreader.Item("Cnpj")
                genderecoEmpresa = myreader.Item("Endereco")
                gBairroEmpresa = myreader.Item("Bairro")
                gCidadeEmpresa = myreader.Item("Cidade")
                gCepEmpresa = myreader.Item("Cep")
                gUFEmpresa = myreader.Item("Uf")
                gtelefoneEmpresa = myreader.Item("Telefone1")
                gIdClienteEmpresa = myreader.Item("IdNumero")
                GnivelEmpresa = myreader.Item("Nivel")
                gAtivaEmpresa = myreader.Item("Ativa")
                gchave = myreader.Item("Chave")


                ' Returning inside the Try still runs the Finally, so the connection is closed on
                ' this path too.
                Return True
            End If
        Catch ex As Exception

        Finally
            dadosParaConexao.Close()
        End Try


    End Function
    ''' <summary>
    ''' Returns the banks flagged boleto='True' for this IdAdmin in ds.TbBanco, sorted by name. Open
    ''' sits outside the Try, so a connection failure propagates to the caller, while a query
    ''' failure returns Nothing.
    ''' </summary>
    Function CarregaBancosLiberadosBoletos(ByVal IdAdmin As String) As DsBanco

        Dim ds As New DsBanco
        ' Declarações da conexão
        Dim dadosParaConexao As New SqlConnection(dados)


        ' Tratando erros
        ' Conectando com o BD

        dadosParaConexao.Open()

        Try
            ' Comparing with the literal 'True' works for a text column holding that word, or for
            ' a bit column, since SQL Server converts 'True' to 1.
            sql = "Select * from TbBanco where boleto='True' and IdAdmin=@IdAdmin Order by Banco"
            ' Camando para a tarefa do SQL
            Dim Comando_SQL As New SqlCommand(sql, dadosParaConexao)
            Comando_SQL.Parameters.AddWithValue("@IdAdmin", IdAdmin)


            Dim DataAdapter As New SqlDataAdapter(Comando_SQL)
            ' Fill runs on the already-open connection and leaves it open, so the Finally's Close
            ' is what releases it.
            DataAdapter.Fill(ds.TbBanco)
            Return ds

        Catch ex As Exception

        Finally
            dadosParaConexao.Close()
        End Try

    End Function
    ''' <summary>
    ''' Looks up a bank by name and stores its NumeroBanco in gNumeroBancoFebraban. The value
    ''' travels only through that global, because no Return hands back a DsBanco. If no row matches,
    ''' the global keeps its previous value.
    ''' </summary>
    Public Function CarregaNumeroBancosBOLETO(ByVal Banco As String) As DsBanco

        Dim ds As New DsBanco
        ' Declarações da conexão
        Dim dadosParaConexao As New SqlConnection(dados)


        ' Tratando erros
        ' Conectando com o BD

        dadosParaConexao.Open()

        ' Conectando com o AD
        Try
            ' Banco is matched exactly and IdAdmin is not filtered, so a name shared by several
            ' rows resolves to whichever row the server returns first.
            sql = "Select * from TbBanco where Banco=@banco Order by Banco"
            ' Camando para a tarefa do SQL
            Dim Comando_SQL As New SqlCommand(sql, dadosParaConexao)
            Comando_SQL.Parameters.AddWithValue("@Banco", Banco)

            Dim myreader As SqlDataReader = Comando_SQL.ExecuteReader

            If myreader.Read Then
                gNumeroBancoFebraban = myreader.Item("NumeroBanco")

            End If
        Catch ex As Exception

        Finally
            dadosParaConexao.Close()
        End Try

    End Function
    ''' <summary>
    ''' Fills ds.TbContatosEmail with the e-mail contacts of one IdAdmin, ordered by Destinatario. A
    ''' query error returns Nothing.
    ''' </summary>
    Function BuscaEmailResponsavel(ByVal IdAdmin As String) As DsEmailResponsavel

        Dim ds As New DsEmailResponsavel

        Dim dadosParaConexao As New SqlConnection(dados)


        dadosParaConexao.Open()

        Try

            sql = "SELECT * From TbContatosEmail where IdAdmin=@IdAdmin order by Destinatario"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
            Comando_Sql.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            ' Declarações do item DataAdapter
            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbContatosEmail)

            Return ds
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Returns the highest TbRecibo IdNumero for this IdAdmin as text. For example, receipts 3, 7
    ''' and 12 give "12". With no receipts MAX yields NULL, which Convert.ToString turns into an
    ''' empty string. An error returns Nothing.
    ''' </summary>
    Public Function UltimoRegistroRecibo(ByVal IdAdmin As String) As String

        ' Declarações da conexão
        Dim dadosParaConexao As New SqlConnection(dados)


        ' Tratando erros
        ' Conectando com o BD

        dadosParaConexao.Open()

        ' Conectando com o AD
        Try
            sql = "SELECT Max(IdNumero) From TbRecibo Where IdAdmin=@IdAdmin"
            ' Camando para a tarefa do SQL
            Dim Comando_SQL As New SqlCommand(sql, dadosParaConexao)
            Comando_SQL.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            ' ExecuteScalar returns the first column of the first row, which here is the single
            ' MAX value.
            Dim TotalNumero As String = Convert.ToString(Comando_SQL.ExecuteScalar())
            Comando_SQL.Dispose()

            Return TotalNumero

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Inserts one receipt and returns True. On failure the exception is swallowed and the Object
    ''' result is Nothing, so callers should test for True rather than for False.
    ''' </summary>
    Public Function CadastraRecibo(ByVal Cliente As String, ByVal MesReferencia As String, ByVal Descricao As String, ByVal Vencimento As Date, ByVal Desconto As String, ByVal Valor As Decimal, ByVal IdAdmin As String)

        Dim dadosParaConexao As New SqlConnection(dados)

        dadosParaConexao.Open()

        Try
            ' IdNumero is not in the column list, so its value comes from the table definition
            ' rather than from this call.
            sql = "Insert INTO TbRecibo(Cliente, MesReferencia,Descricao,Vencimento,Desconto,Valor,IdAdmin)values(@Cliente, @MesReferencia,@Descricao,@Vencimento,@Desconto,@Valor,@IdAdmin)"
            Dim Comando_SQL As New SqlCommand(sql, dadosParaConexao)
            Comando_SQL.Parameters.AddWithValue("@Cliente", Cliente)
            Comando_SQL.Parameters.AddWithValue("@MesReferencia", MesReferencia)
            Comando_SQL.Parameters.AddWithValue("@Descricao", Descricao)
            ' AddWithValue infers the SQL type from the .NET type, so Vencimento is sent as a
            ' date-time, Valor as a decimal and Desconto as text.
            Comando_SQL.Parameters.AddWithValue("@Vencimento", Vencimento)
            Comando_SQL.Parameters.AddWithValue("@Desconto", Desconto)
            Comando_SQL.Parameters.AddWithValue("@Valor", Valor)
            Comando_SQL.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            Comando_SQL.ExecuteNonQuery()
            Return True

        Catch ex As Exception

        Finally
            dadosParaConexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Records one cash entry (date, payment type, amount) and returns True. On failure it returns
    ''' Nothing.
    ''' </summary>
    Public Function CadastrarCaixa(ByVal data As Date, ByVal TipoPagamento As String, ByVal Valor As Decimal, ByVal IdAdmin As String)

        Dim dadosParaConexao As New SqlConnection(dados)

        dadosParaConexao.Open()

        Try
            ' ConsultaCaixa later compares this Data value for exact equality, so the time part
            ' stored here decides whether that search finds the entry.
            sql = "Insert INTO TbCaixa(Data,TipoPagamento,Valor,IdAdmin)values(@Data,@TipoPagamento,@Valor,@IdAdmin)"
            Dim Comando_SQL As New SqlCommand(sql, dadosParaConexao)
            Comando_SQL.Parameters.AddWithValue("@Data", data)
            Comando_SQL.Parameters.AddWithValue("@TipoPagamento", TipoPagamento)
            Comando_SQL.Parameters.AddWithValue("@Valor", Valor)
            Comando_SQL.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            Comando_SQL.ExecuteNonQuery()
            Return True

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Returns, in ds.TbCaixa, the TbCaixa rows of one IdAdmin whose Data equals the given value
    ''' exactly. An entry on the same day with a different time is not matched.
    ''' </summary>
    Function ConsultaCaixa(ByVal IdAdmin As String, ByVal Data As Date) As DsConsultaCaixa

        Dim ds As New DsConsultaCaixa

        Dim dadosParaConexao As New SqlConnection(dados)

        Try
            dadosParaConexao.Open()
        Catch ex As Exception
            ' As in BuscaEmpresaPORIDADMIN, a failed Open only shows a warning; the query then
            ' fails and the method returns Nothing.
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "SELECT * From TbCaixa where IdAdmin=@IdAdmin and Data=@data order by data"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
            Comando_Sql.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Comando_Sql.Parameters.AddWithValue("@data", Data)

            ' Declarações do item DataAdapter
            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbCaixa)

            Return ds
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Deletes the cash entry with this idnumero and returns True, even when no row matched. Any
    ''' error makes the Boolean result False.
    ''' </summary>
    Function DeletaItensCAIXA(ByVal idnumero As String) As Boolean
        Dim catalogoConn As New SqlConnection(dados)
        catalogoConn.Open()
        Try
            sql = "delete  From TbCaixa where idNumero=@idNumero"
            Dim catalogoComm As New SqlCommand(sql, catalogoConn)
            catalogoComm.Parameters.AddWithValue("@idnumero", idnumero)


            catalogoComm.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        Finally
            catalogoConn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads CARENCIA and TAXA for the payment type named Nome under this IdAdmin into
    ''' gCarenciaPagamento and gtaxaPagamento. The values come back only through these globals, and
    ''' with no match both keep their earlier values.
    ''' </summary>
    Public Function CarregaCarenciaPagamento(ByVal Nome As String, ByVal IdAdmin As String) As DsTipoPagamento

        Dim dsTipo As New DsTipoPagamento


        Dim dadosParaConexao As New SqlConnection(dados)
        dadosParaConexao.Open()
        Try
            sql = "Select * from TbPagamento where Nome=@Nome and IdAdmin=@IdAdmin Order by Nome"
            ' Camando para a tarefa do SQL
            Dim Comando_SQL As New SqlCommand(sql, dadosParaConexao)
            Comando_SQL.Parameters.AddWithValue("@Nome", Nome)
            Comando_SQL.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            Dim retornacarencia As SqlDataReader = Comando_SQL.ExecuteReader()


            ' If several rows share this Nome, ordering by Nome does not separate them, so which
            ' one is read depends on the server.
            If retornacarencia.Read Then
                gCarenciaPagamento = retornacarencia.Item("CARENCIA")
                gtaxaPagamento = retornacarencia.Item("TAXA")
            End If
        Catch ex As Exception

        Finally
            dadosParaConexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Deletes one TbBoletoFundoPromocao row by idnumero. It returns True on success, including
    ''' when nothing matched, and False on error.
    ''' </summary>
    Function DeletaBoleto(ByVal idnumero As String) As Boolean
        Dim catalogoConn As New SqlConnection(dados)
        catalogoConn.Open()
        Try
            sql = "delete  From TbBoletoFundoPromocao where idNumero=@idNumero"
            Dim catalogoComm As New SqlCommand(sql, catalogoConn)
            catalogoComm.Parameters.AddWithValue("@idnumero", idnumero)


            catalogoComm.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Inserts one marketing contact record into TbMkt and returns True. Errors give Nothing.
    ''' </summary>
    Public Function CadastraMKT(ByVal Atendente As String, ByVal DataAtendimento As Date, ByVal CktipoCliente As String, ByVal Cliente As String, ByVal Responsavel As String, ByVal obs As String, ByVal CkRetorno As String, ByVal DataRetorno As String, ByVal telefone1 As String, ByVal telefone2 As String, ByVal IdAdmin As String)

        Dim dadosParaConexao As New SqlConnection(dados)

        dadosParaConexao.Open()

        Try
            sql = "Insert INTO TbMkt(Atendente,DataAtendimento,CktipoCliente,Cliente,Responsavel,obs,CkRetorno,DataRetorno,telefone1,telefone2,IdAdmin)values(@Atendente,@DataAtendimento,@CktipoCliente,@Cliente,@Responsavel,@obs,@CkRetorno,@DataRetorno,@telefone1,@telefone2,@IdAdmin)"
            Dim Comando_SQL As New SqlCommand(sql, dadosParaConexao)
            Comando_SQL.Parameters.AddWithValue("@Atendente", Atendente)
            Comando_SQL.Parameters.AddWithValue("@DataAtendimento", DataAtendimento)
            Comando_SQL.Parameters.AddWithValue("@CktipoCliente", CktipoCliente)
            Comando_SQL.Parameters.AddWithValue("@Cliente", Cliente)
            Comando_SQL.Parameters.AddWithValue("@Responsavel", Responsavel)
            Comando_SQL.Parameters.AddWithValue("@obs", obs)
            ' CkRetorno is stored as the text passed in, and the TbMkt searches below filter on
            ' 'True' or 'False'. Callers should pass exactly one of those values for the record to
            ' appear in them.
            Comando_SQL.Parameters.AddWithValue("@CkRetorno", CkRetorno)
            ' DataRetorno is a string here and in the searches that match it, so both sides should
            ' use the same date format.
            Comando_SQL.Parameters.AddWithValue("@DataRetorno", DataRetorno)
            Comando_SQL.Parameters.AddWithValue("@telefone1", telefone1)
            Comando_SQL.Parameters.AddWithValue("@telefone2", telefone2)
            Comando_SQL.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            Comando_SQL.ExecuteNonQuery()
            Return True

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Returns follow-up records (CkRetorno='True') whose DataRetorno equals the given text. This
    ''' query has no IdAdmin filter, so it covers every administrator.
    ''' </summary>
    Function BuscaMKTporRetorno(ByVal DataRetorno As String) As DsMkt

        Dim ds As New DsMkt

        Dim dadosParaConexao As New SqlConnection(dados)


        dadosParaConexao.Open()

        Try

            ' Only the ten listed columns are selected, so IdAdmin and CkRetorno are not returned
            ' into ds.TbMkt.
            sql = "Select  IdNumero, Atendente, DataAtendimento, CktipoCliente, Cliente, Responsavel, DataRetorno, Telefone1, telefone2, Obs From TbMkt where (DataRetorno=@DataRetorno) and (CkRetorno='True') order by DataRetorno"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
            Comando_Sql.Parameters.AddWithValue("@DataRetorno", DataRetorno)

            ' Declarações do item DataAdapter
            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbMkt)

            Return ds
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Same as BuscaMKTporRetorno, but for records flagged CkRetorno='False'.
    ''' </summary>
    Function BuscaMKTsemRetorno(ByVal DataRetorno As String) As DsMkt

        Dim ds As New DsMkt

        Dim dadosParaConexao As New SqlConnection(dados)


        dadosParaConexao.Open()

        Try

            sql = "Select  IdNumero, Atendente, DataAtendimento, CktipoCliente, Cliente, Responsavel, DataRetorno, Telefone1, telefone2, Obs From TbMkt where (DataRetorno=@DataRetorno) and (CkRetorno='False') order by DataRetorno"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
            Comando_Sql.Parameters.AddWithValue("@DataRetorno", DataRetorno)

            ' Declarações do item DataAdapter
            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbMkt)

            Return ds
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Returns every record flagged for follow-up, for all administrators, ordered by return date.
    ''' </summary>
    Function BuscaMKT() As DsMkt

        Dim ds As New DsMkt

        Dim dadosParaConexao As New SqlConnection(dados)


        dadosParaConexao.Open()

        Try

            sql = "Select  IdNumero, Atendente, DataAtendimento, CktipoCliente, Cliente, Responsavel, DataRetorno, Telefone1, telefone2, Obs From TbMkt where (CkRetorno='True') order by DataRetorno"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)


            ' Declarações do item DataAdapter
            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbMkt)

            Return ds
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Overload without a date that returns every record with CkRetorno='False', ordered by
    ''' DataRetorno.
    ''' </summary>
    Function BuscaMKTsemRetorno() As DsMkt

        Dim ds As New DsMkt

        Dim dadosParaConexao As New SqlConnection(dados)


        dadosParaConexao.Open()

        Try

            sql = "Select  IdNumero, Atendente, DataAtendimento, CktipoCliente, Cliente, Responsavel, DataRetorno, Telefone1, telefone2, Obs From TbMkt where (CkRetorno='False') order by DataRetorno"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)


            ' Declarações do item DataAdapter
            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbMkt)

            Return ds
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Prefix search on the client name, limited to one IdAdmin and to follow-up records.
    ''' </summary>
    Function BuscaMKTporCliente(ByVal Cliente As String, ByVal IdAdmin As String) As DsMkt

        Dim ds As New DsMkt

        Dim dadosParaConexao As New SqlConnection(dados)

        dadosParaConexao.Open()

        Try

            ' The pattern is the parameter followed by %. For example, "Jo" matches "Joana" and
            ' "Jose" but not "Maria Jo". Any % or _ inside Cliente also acts as a wildcard.
            sql = "Select  IdNumero, Atendente, DataAtendimento, CktipoCliente, Cliente, Responsavel, DataRetorno, Telefone1, telefone2, Obs From TbMkt where (Cliente LIKE @Cliente + N'%') and (CkRetorno='True') and (IdAdmin=@IdAdmin)order by DataRetorno"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
            Comando_Sql.Parameters.AddWithValue("@Cliente", Cliente)
            Comando_Sql.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            ' Declarações do item DataAdapter
            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbMkt)

            Return ds
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same prefix search, but for records flagged CkRetorno='False'.
    ''' </summary>
    Function BuscaMKTporClienteSemRetorno(ByVal Cliente As String, ByVal IdAdmin As String) As DsMkt

        Dim ds As New DsMkt

        Dim dadosParaConexao As New SqlConnection(dados)

        dadosParaConexao.Open()

        Try

            sql = "Select  IdNumero, Atendente, DataAtendimento, CktipoCliente, Cliente, Responsavel, DataRetorno, Telefone1, telefone2, Obs From TbMkt where (Cliente LIKE @Cliente + N'%') and (CkRetorno='False') and (IdAdmin=@IdAdmin)order by DataRetorno"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
            Comando_Sql.Parameters.AddWithValue("@Cliente", Cliente)
            Comando_Sql.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            ' Declarações do item DataAdapter
            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbMkt)

            Return ds
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Deletes a TbMkt record by idnumero. It returns True on success and False on error.
    ''' </summary>
    Function Deletamkt(ByVal idnumero As String) As Boolean
        Dim catalogoConn As New SqlConnection(dados)
        catalogoConn.Open()
        Try
            sql = "delete  From TbMkt where idNumero=@idNumero"
            Dim catalogoComm As New SqlCommand(sql, catalogoConn)
            catalogoComm.Parameters.AddWithValue("@idnumero", idnumero)


            catalogoComm.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Reads the first TbContato row for this exact client name and IdAdmin into gtelCliente
    ''' (telefone) and gtelCliente2 (Celular). The query does not fill the returned DsCliente, so
    ''' callers read the numbers from the globals.
    ''' </summary>
    Function BuscaContatoMKT(ByVal Cliente As String, ByVal IdAdmin As String) As DsCliente

        Dim ds As New DsCliente

        Dim dadosParaConexao As New SqlConnection(dados)

        Try
            dadosParaConexao.Open()

        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")

        End Try


        Try
            sql = "SELECT * FROM TbContato WHERE Cliente =@Cliente and IdAdmin=@IdAdmin order by Cliente"

            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
            Comando_Sql.Parameters.AddWithValue("@Cliente", Cliente)
            Comando_Sql.Parameters.AddWithValue("IdAdmin", IdAdmin)
            Dim mycontato As SqlDataReader = Comando_Sql.ExecuteReader()


            ' With no matching contact, both globals are left unchanged from any earlier lookup.
            If mycontato.Read Then
                gtelCliente = mycontato.Item("telefone")
                gtelCliente2 = mycontato.Item("Celular")
            End If

            Return ds
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Loads every ready-made message from TbMensagemPronta, ordered by titulo, with no IdAdmin
    ''' filter.
    ''' </summary>
    Public Function BuscaMensagemPronta() As DsSmsMensagemPronta

        Dim ds As New DsSmsMensagemPronta

        Dim dadosParaConexao As New SqlConnection(dados)


        dadosParaConexao.Open()

        Try

            sql = "Select  * From TbMensagemPronta order by titulo"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)


            ' Declarações do item DataAdapter
            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbMensagemPronta)

            Return ds
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Stores one row in TbMensagemGravadas with name, phone, the time as text, and date, then
    ''' returns True. Errors give Nothing.
    ''' </summary>
    Public Function CadastroSMS(ByVal Nome As String, ByVal Telefone As String, ByVal Hora As String, ByVal Data As Date)

        Dim dadosParaConexao As New SqlConnection(dados)
        dadosParaConexao.Open()

        Try
            sql = "Insert into TbMensagemGravadas(Nome,Telefone,Hora,Data)Values(@Nome,@telefone,@Hora,@Data)"

            Dim Comando_sql As New SqlCommand(sql, dadosParaConexao)

            Comando_sql.Parameters.AddWithValue("@Nome", Nome)
            Comando_sql.Parameters.AddWithValue("@Telefone", Telefone)
            Comando_sql.Parameters.AddWithValue("@Hora", Hora)
            Comando_sql.Parameters.AddWithValue("@Data", Data)

            Comando_sql.ExecuteNonQuery()
            Return True


        Catch ex As Exception

        Finally
            dadosParaConexao.Close()
        End Try

    End Function
    ''' <summary>
    ''' Loads this idadmin's mail settings into gMailaddress, gsmtp, gcredencialnome,
    ''' gcredencialsenha and gPortaSmtp and returns True, or returns False when no row exists. No
    ''' Try surrounds these calls, so connection and query errors reach the caller.
    ''' </summary>
    Public Function BuscaConfiguracaoMail(ByVal idadmin As String) As Boolean
        Dim dadosParaConexao As New SqlConnection(dados)
        dadosParaConexao.Open()
        sql = "Select * from tbConfiguracaoMail where idadmin=@idadmin"
        Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
        Comando_Sql.Parameters.AddWithValue("idadmin", idadmin)
        Dim myreader As SqlDataReader = Comando_Sql.ExecuteReader

        If myreader.Read Then
            gMailaddress = myreader.Item("Mailaddress")
            gsmtp = myreader.Item("smtp")
            gcredencialnome = myreader.Item("credencialnome")
            gcredencialsenha = myreader.Item("credencialsenha")
            gPortaSmtp = myreader.Item("Porta")
            ' The reader is closed before the connection, and both are closed explicitly here
            ' because no Finally exists to do it.
            myreader.Close()
            dadosParaConexao.Close()
            dadosParaConexao.Dispose()
            Return True
        Else
            dadosParaConexao.Close()
            dadosParaConexao.Dispose()
        End If

    End Function

    ''' <summary>
    ''' Follows the BuscaConfiguracaoMail pattern for SMS settings. The Porta column goes into
    ''' gConfPortSMS; the result is True when found and False otherwise, and errors propagate to the
    ''' caller.
    ''' </summary>
    Function BuscaConfSMS(ByVal IdAdmin As String) As Boolean
        Dim dadosParaConexao As New SqlConnection(dados)
        dadosParaConexao.Open()
        sql = "Select * from tbConfSMS where IdAdmin=@IdAdmin"
        Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)
        Comando_Sql.Parameters.AddWithValue("IdAdmin", IdAdmin)
        Dim myreader As SqlDataReader = Comando_Sql.ExecuteReader

        If myreader.Read Then
            gConfPortSMS = myreader.Item("Porta")
            myreader.Close()
            dadosParaConexao.Close()
            dadosParaConexao.Dispose()

            Return True
        Else

            dadosParaConexao.Close()
            dadosParaConexao.Dispose()

        End If

    End Function
    ''' <summary>
    ''' Returns all rows of TbSolberexTipoServico in ds.TbSolberexTipoServico, ordered by idnumero.
    ''' A query error returns Nothing.
    ''' </summary>
    Function BuscaTipoServiço() As DsTipoServiço

        Dim ds As New DsTipoServiço
        Dim dadosParaConexao As New SqlConnection(dados)
        dadosParaConexao.Open()
        Try

            sql = "SELECT * FROM TbSolberexTipoServico order by idnumero"
            Dim Comando_Sql As New SqlCommand(sql, dadosParaConexao)

            Dim DataAdapter As New SqlDataAdapter(Comando_Sql)
            DataAdapter.Fill(ds.TbSolberexTipoServico)

            Return ds
        Catch ex As Exception

        End Try

    End Function
End Class
