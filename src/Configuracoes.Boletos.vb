' Reads and writes bank-slip records, the bank statement, receivables and bank details in a SQL
' Server database. Each method opens its own SqlConnection from the dados connection string and
' closes it before returning. Every statement is built in the shared sql field and filled through
' named parameters, and most of them filter on IdAdmin so that rows stay scoped to one
' administrator. Lookups either return a typed DataSet or copy the first matching row into
' class-level fields, such as the BuscaClienteBoletoLuz and BoletoLuz groups, which the caller
' reads after a True result. Several lookups write the same fields, so a caller must read them
' before another lookup overwrites them. Inside the Try blocks, an exception is caught and
' discarded, and the function then returns Nothing.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports ObnoLio.query
Imports System.Drawing.Printing
Imports Newtonsoft.Json

Partial Public Class Configuracoes

    'VAR BUSCA CLIENTE PARA GERÇÃO DE BOLETO
    'VAR BOLETO LUZ PENDETE
    'VARIAVEIS DADOS BANCARIOS


    Public Function BuscaExtratoReceber(data1 As Date, data2 As Date, Banco As String, IdAdmin As String) As DsExtratoBanco

        ' Returns Descricao and valor of the statement rows with Status 'Recebido' for one Banco
        ' and IdAdmin, ordered by date. BETWEEN keeps both bounds, so rows dated exactly data1 or
        ' data2 are included.
        Dim ds As New DsExtratoBanco
        Dim con As New SqlConnection(dados)
        ' Opening is wrapped on its own, so a connection failure shows a message box instead of
        ' throwing. The query block below still runs after that failure, and its own errors are
        ' swallowed, which makes the function return Nothing.
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try

            sql = "SELECT  Descricao, valor FROM TbExtratoBanco WHERE (data BETWEEN @data1 AND @data2)and (Banco = @Banco) AND (Status = 'Recebido')And IdAdmin=@IdAdmin ORDER BY data"
            Dim cmd As New SqlCommand(sql, con)

            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)

            cmd.Parameters.AddWithValue("@Banco", Banco)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)


            ' Rows go into the TbExtratoBanco table of the typed set. With no match the table
            ' stays empty, but the set is still returned.
            da.Fill(ds.TbExtratoBanco)

            ' Returning from inside Try still runs Finally, so the connection is closed after the
            ' set is filled.
            Return ds

        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function

    ''' <summary>
    ''' Lists every promotional-fund slip with Status 'Pendente' for the IdAdmin, ordered by
    ''' Descricao, in the TbBoletoFundoPromocao table of a typed set.
    ''' </summary>
    Public Function ConsultaBoletosPendentesFundoPromocao(IdAdmin As String) As DsFundoPromocao
        Dim ds As New DsFundoPromocao


        Dim con As New SqlConnection(dados)
        ' Open sits outside the Try, so a connection failure throws to the caller rather than
        ' being swallowed. The same holds for the other methods that open this way.
        con.Open()

        Try
            sql = "Select * from tbBoletoFundoPromocao where Status='Pendente' and IdAdmin=@IdAdmin Order by Descricao"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbBoletoFundoPromocao)

            Return ds

        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same query as the pending list, but for slips already marked 'Impresso' whose data falls
    ''' within data1..data2, both bounds included.
    ''' </summary>
    Public Function ConsultaBoletosPendentesFundoPromocaoIMPRESSO(IdAdmin As String, data1 As Date, data2 As Date) As DsFundoPromocao

        Dim ds As New DsFundoPromocao


        Dim con As New SqlConnection(dados)
        con.Open()

        Try
            sql = "Select * from tbBoletoFundoPromocao where (data BETWEEN @data1 AND @data2)and Status='Impresso' and IdAdmin=@IdAdmin Order by Descricao"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbBoletoFundoPromocao)

            Return ds

        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function

    ''' <summary>
    ''' Sets Status on the promotional-fund slip with this IdNumero. The match uses IdNumero alone,
    ''' with no IdAdmin condition. True is returned once the update runs, even if no row matched.
    ''' </summary>
    Public Function ReImprimiBoleto(IdNumero As String, Status As String)
        Dim ds As New DsFundoPromocao

        Dim con As New SqlConnection(dados)
        con.Open()

        Try
            sql = "Update TbBoletoFundoPromocao set Status=@Status where IdNumero=@IdNumero"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
            cmd.Parameters.AddWithValue("@Status", Status)
            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function

    'INICIO CADASTRO DE BOLETO PROMOCIONAL
    Public Function CadastroBoletoFundoPromocao(Descricao As String, Loja As String, CpfSacado As String, Sacado As String, endereco As String, bairro As String, cidade As String, cep As String, uf As String, nossonumero As String, numerodocumento As String, valor As String, status As String, data As Date, IdAdmin As String)
        ' Inserts one promotional-fund slip with the payer's identity, address, slip numbers,
        ' value, status and date. It returns True after the insert, or Nothing if the insert
        ' throws (for example on a constraint violation), because the Catch is empty.
        Dim con As New SqlConnection(dados)
        con.Open()

        Try
            sql = "Insert INTO TbBoletoFundoPromocao(Descricao,Loja,CpfSacado,Sacado,endereco,bairro,cidade,cep,uf,nossonumero,numerodocumento,valor,status,data,IdAdmin)values(@Descricao,@Loja,@CpfSacado,@Sacado,@endereco,@bairro,@cidade,@cep,@uf,@nossonumero,@numerodocumento,@valor,@status,@data,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, con)

            cmd.Parameters.AddWithValue("@descricao", Descricao)
            cmd.Parameters.AddWithValue("@Loja", Loja)
            cmd.Parameters.AddWithValue("@CpfSacado", CpfSacado)
            cmd.Parameters.AddWithValue("@Sacado", Sacado)
            cmd.Parameters.AddWithValue("@endereco", endereco)
            cmd.Parameters.AddWithValue("@bairro", bairro)
            cmd.Parameters.AddWithValue("@cidade", cidade)
            cmd.Parameters.AddWithValue("@cep", cep)
            cmd.Parameters.AddWithValue("@uf", uf)
            cmd.Parameters.AddWithValue("@nossonumero", nossonumero)
            cmd.Parameters.AddWithValue("@numerodocumento", numerodocumento)
            ' valor is passed as a String, so AddWithValue types the parameter as text. Any
            ' conversion to the column's type happens in the server.
            cmd.Parameters.AddWithValue("@valor", valor)
            cmd.Parameters.AddWithValue("@Status", status)
            cmd.Parameters.AddWithValue("@data", data)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function
    'FIM CADASTRO DE BOLETO PROMOCIONAL

    'BUSCA CLIENTE PARA GERAR BOLETO FUNDO PROMOCIONAL INICIO
    Public Function BuscaClienteBoletoFundoPromocao(Nome As String, IdAdmin As String)

        ' Looks up a TbCliente row by exact Nome and IdAdmin. It copies cpf, address, IdNumero,
        ' Valor and Vencimento into shared fields. These are the same BuscaClienteBoletoLuz fields
        ' that BuscaClienteBoletoLuz fills, so whichever of the two ran last decides their values.
        Dim con As New SqlConnection(dados)
        con.Open()

        Try

            sql = "Select * from TbCliente where Nome=@Nome and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Nome", Nome)

            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim p As SqlDataReader = cmd.ExecuteReader
            ' Only the first matching row is used. With no match, Return True is skipped and the
            ' function returns Nothing, and the fields keep their previous values.
            If p.Read = True Then
                BuscaClienteBoletoLuzCGC = p("cpf")
                BuscaClienteBoletoLuzEndereco = p("Endereco")
                BuscaClienteBoletoLuzBairro = p("Bairro")
                BuscaClienteBoletoLuzCidade = p("cidade")
                BuscaClienteBoletoLuzCep = p("Cep")
                BuscaClienteBoletoLuzUF = p("uf")
                BuscaClienteBoletoID = p("IdNumero")
                BuscaClienteBoletoValor = p("Valor")
                BuscaClienteBoletoVencimento = p("Vencimento")


                Return True

            End If
        Catch ex As Exception

        Finally
            con.Close()
        End Try
    End Function
    'BUSCA CLIENTE PARA GERAR BOLETO FUNDO PROMOCIONAL FIM


    Public Function PlanoRecebimento(data As Date, descricao As String, origem As String, planoReceber As String, FormaRecebimento As String, Valor As String, StatusConta As String, IdAdmin As String)
        '******conta como recebida queem via cliente
        Dim con As New SqlConnection(dados)
        ' Records one receivable in TBReceber with its plan, payment form, value and StatusConta
        ' for the IdAdmin. As in the slip inserts, Valor travels as text. It returns True on
        ' success and Nothing when the insert throws.
        con.Open()

        Try
            sql = "Insert INTO TBReceber(data,descricao,origem,planoReceber,FormaRecebimento,Valor,StatusConta,IdAdmin)values(@data,@descricao,@origem,@planoReceber,@FormaRecebimento,@Valor,@StatusConta,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, con)

            cmd.Parameters.AddWithValue("@data", data)
            cmd.Parameters.AddWithValue("@descricao", descricao)
            cmd.Parameters.AddWithValue("@origem", origem)
            cmd.Parameters.AddWithValue("@planoReceber", planoReceber)
            cmd.Parameters.AddWithValue("@FormaRecebimento", FormaRecebimento)
            cmd.Parameters.AddWithValue("@Valor", Valor)
            cmd.Parameters.AddWithValue("@StatusConta", StatusConta)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function

    ''' <summary>
    ''' Changes the Status of one promotional-fund slip, matched by idnumero and scoped by IdAdmin.
    ''' An id that belongs to another IdAdmin updates nothing, yet True is returned either way.
    ''' </summary>
    Public Function BaixaBoletoContaFundoPromocao(idnumero As String, Status As String, IdAdmin As String)

        Dim con As New SqlConnection(dados)
        con.Open()

        Try
            sql = "update TbBoletoFundoPromocao set Status=@Status where idnumero=@idnumero and IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, con)

            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.Parameters.AddWithValue("@Status", Status)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function

    ''' <summary>
    ''' Copies Agencia, Conta, RazaoSocial and CNPJ of the TbBanco row with this IdNumero into
    ''' shared fields. With no Try here, any database error propagates to the caller. True is
    ''' returned even when no row matched, and in that case the fields keep their earlier values.
    ''' </summary>
    Public Function BuscaDadosBoleto(IdNumero As String, IdAdmin As String)

        Dim con As New SqlConnection(dados)
        con.Open()


        sql = "select * from TbBanco where IdNumero=@IdNumero AND IdAdmin=@IdAdmin"
        Dim cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
        cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
        Dim dr As SqlDataReader = cmd.ExecuteReader

        If dr.Read = True Then
            BuscaAgenciaeContaAGENCIA = dr("Agencia")
            BuscaAgenciaeContaCONTA = dr("Conta")
            BuscaAgenciaeContaRazaoSocial = dr("RazaoSocial")
            BuscaAgenciaContaCNPJ = dr("CNPJ")
        End If

        ' The reader is closed before the connection, because a connection with an open reader
        ' cannot run another command.
        dr.Close()
        con.Close()
        Return True
    End Function

    ''' <summary>
    ''' Same lookup as BuscaDadosBoleto, but keyed by Banco and NumeroBanco. It also fills the
    ''' agency and account check digits and Carteira. BuscaDadosBoleto leaves those three fields
    ''' untouched, so after calling it they still hold whatever this method last loaded.
    ''' </summary>
    Public Function BuscaDadosBoletoTBBANCO(Banco As String, NumeroBanco As String, IdAdmin As String)

        Dim con As New SqlConnection(dados)
        con.Open()

        sql = "select * from TbBanco where Banco=@Banco and NumeroBanco=@NumeroBanco AND IdAdmin=@IdAdmin"
        Dim cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Banco", Banco)
        cmd.Parameters.AddWithValue("@NumeroBanco", NumeroBanco)
        cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
        Dim dr As SqlDataReader = cmd.ExecuteReader

        If dr.Read = True Then
            BuscaAgenciaeContaAGENCIA = dr("Agencia")
            BuscaAgenciaeContaCONTA = dr("Conta")
            BuscaAgenciaeContaRazaoSocial = dr("RazaoSocial")
            BuscaAgenciaContaCNPJ = dr("CNPJ")
            BUSCADIGITOAGENCIA = dr("DigAg")
            BUSCADIGITOCONTA = dr("DigCC")
            BUSCACARTEIRA = dr("Carteira")
        End If

        dr.Close()
        con.Close()
        Return True
    End Function

    'INICIO BOLETO LUZ
    Public Function CadastroBoletoLuz(Descricao As String, Loja As String, CpfSacado As String, Sacado As String, endereco As String, bairro As String, cidade As String, cep As String, uf As String, nossonumero As String, numerodocumento As String, valor As String, status As String, data As Date, IdAdmin As String)
        ' Same insert as CadastroBoletoFundoPromocao, with identical columns and parameters, but
        ' into TbBoletoLuz.
        Dim con As New SqlConnection(dados)
        con.Open()

        Try
            sql = "Insert INTO TbBoletoLuz(Descricao,Loja,CpfSacado,Sacado,endereco,bairro,cidade,cep,uf,nossonumero,numerodocumento,valor,status,data,IdAdmin)values(@Descricao,@Loja,@CpfSacado,@Sacado,@endereco,@bairro,@cidade,@cep,@uf,@nossonumero,@numerodocumento,@valor,@status,@data,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, con)

            cmd.Parameters.AddWithValue("@descricao", Descricao)
            cmd.Parameters.AddWithValue("@Loja", Loja)
            cmd.Parameters.AddWithValue("@CpfSacado", CpfSacado)
            cmd.Parameters.AddWithValue("@Sacado", Sacado)
            cmd.Parameters.AddWithValue("@endereco", endereco)
            cmd.Parameters.AddWithValue("@bairro", bairro)
            cmd.Parameters.AddWithValue("@cidade", cidade)
            cmd.Parameters.AddWithValue("@cep", cep)
            cmd.Parameters.AddWithValue("@uf", uf)
            cmd.Parameters.AddWithValue("@nossonumero", nossonumero)
            cmd.Parameters.AddWithValue("@numerodocumento", numerodocumento)
            cmd.Parameters.AddWithValue("@valor", valor)
            cmd.Parameters.AddWithValue("@Status", status)
            cmd.Parameters.AddWithValue("@data", data)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function


    'BUSCA CLIENTE PARA GERA BOLETO LUZ E FUNDO DE PROMOCAO

    Public Function BuscaClienteBoletoLuz(FANTASIA As String, IdAdmin As String)

        ' Looks up a TBLOJISTA row by exact FANTASIA and IdAdmin and copies its CGC, nLOJA and
        ' address into shared fields. CGC lands in the same field that
        ' BuscaClienteBoletoFundoPromocao fills from cpf, so callers read one field for either
        ' kind of payer.
        Dim con As New SqlConnection(dados)
        con.Open()

        Try

            sql = "Select * from TBLOJISTA where FANTASIA=@FANTASIA AND IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@FANTASIA", FANTASIA)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim p As SqlDataReader = cmd.ExecuteReader
            ' With no match the function returns Nothing, and every field,
            ' GBuscaClienteBoletoLuzNloja included, stays unchanged.
            If p.Read = True Then
                BuscaClienteBoletoLuzCGC = p("CGC")
                GBuscaClienteBoletoLuzNloja = p("nLOJA")
                BuscaClienteBoletoLuzEndereco = p("Endereco")
                BuscaClienteBoletoLuzBairro = p("Bairro")
                BuscaClienteBoletoLuzCidade = p("cidade")
                BuscaClienteBoletoLuzCep = p("Cep")
                BuscaClienteBoletoLuzUF = p("uf")
                Return True

            End If
        Catch ex As Exception

        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads one TbBoletoLuz row by IdNumero and IdAdmin into the BoletoLuz fields. No Status
    ''' condition is applied, so the row's Status is copied to BoletoLuzNumeroStatus for the caller
    ''' to check.
    ''' </summary>
    Public Function BuscaBoletoLuzPendete(IdNumero As String, IdAdmin As String)
        Dim con As New SqlConnection(dados)
        con.Open()

        Try

            sql = "Select * from tbBoletoLuz where IdNumero=@IdNumero AND IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim p As SqlDataReader = cmd.ExecuteReader
            If p.Read = True Then
                BoletoLuzDescricao = p("Descricao")
                BoletoLuzLoja = p("Loja")
                BoletoLuzCpfSacado = p("CpfSacado")
                BoletoLuzSacado = p("Sacado")
                BoletoLuzendereco = p("endereco")
                BoletoLuzbairro = p("bairro")
                BoletoLuzcidade = p("cidade")
                BoletoLuzCep = p("Cep")
                BoletoLuzUF = p("UF")
                BoletoLuzNossoNumero = p("nossonumero")
                BoletoLuzNumeroDocumento = p("numerodocumento")
                BoletoLuzNumeroValor = p("Valor")
                BoletoLuzNumeroStatus = p("Status")
                BoletoLuzDATA = p("Data")

                Return True

            End If
        Catch ex As Exception

        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' TbBoletoLuz counterpart of BaixaBoletoContaFundoPromocao. It sets Status by idnumero within
    ''' the IdAdmin and returns True whether or not a row changed.
    ''' </summary>
    Public Function BaixaBoletoContaLuz(idnumero As String, Status As String, IdAdmin As String)

        Dim con As New SqlConnection(dados)
        con.Open()

        Try
            sql = "update TbBoletoLuz set Status=@Status where idnumero=@idnumero AND IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, con)

            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            cmd.Parameters.AddWithValue("@Status", Status)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function


    ''' <summary>
    ''' Overwrites LeituraAnterior for the Cliente in TbLeituraAnteriorLuz. This is only an update,
    ''' so a Cliente with no existing row gets nothing inserted, and True is still returned.
    ''' </summary>
    Public Function MUDAULTIMALEITURALUZ(Cliente As String, LeituraAnterior As String, IdAdmin As String)

        Dim con As New SqlConnection(dados)
        con.Open()

        Try
            sql = "update TbLeituraAnteriorLuz set LeituraAnterior=@LeituraAnterior where Cliente=@Cliente AND IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Cliente", Cliente)
            cmd.Parameters.AddWithValue("@LeituraAnterior", LeituraAnterior)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)

            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads one promotional-fund slip by IdNumero and IdAdmin into the same BoletoLuz fields that
    ''' BuscaBoletoLuzPendete fills, so the two lookups share one set of results and the later call
    ''' wins. No Status condition is applied here either.
    ''' </summary>
    Public Function BuscaBoletoFundoPromocaoPendete(IdNumero As String, IdAdmin As String)

        Dim con As New SqlConnection(dados)
        con.Open()

        Try

            sql = "Select * from tbBoletoFundoPromocao where (IdNumero=@IdNumero) AND (IdAdmin=@IdAdmin)"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@IdNumero", IdNumero)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim p As SqlDataReader = cmd.ExecuteReader
            If p.Read = True Then
                BoletoLuzDescricao = p("Descricao")
                BoletoLuzLoja = p("Loja")
                BoletoLuzCpfSacado = p("CpfSacado")
                BoletoLuzSacado = p("Sacado")
                BoletoLuzendereco = p("endereco")
                BoletoLuzbairro = p("bairro")
                BoletoLuzcidade = p("cidade")
                BoletoLuzCep = p("Cep")
                BoletoLuzUF = p("UF")
                BoletoLuzNossoNumero = p("nossonumero")
                BoletoLuzNumeroDocumento = p("numerodocumento")
                BoletoLuzNumeroValor = p("Valor")
                BoletoLuzNumeroStatus = p("Status")
                ' The column is read as "data" here and as "Data" in the TbBoletoLuz lookup, so
                ' each name must match its own table's column.
                BoletoLuzDATA = p("data")

                Return True

            End If
        Catch ex As Exception

        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns every row of TbRelacaoBancosNacional, ordered by Banco. There is no IdAdmin
    ''' condition, so every administrator gets the same list.
    ''' </summary>
    Public Function CarregaBancosFebraban() As DsBancosFebrabam
        Dim ds As New DsBancosFebrabam
        Dim con As New SqlConnection(dados)
        con.Open()
        Try

            sql = "Select * from TbRelacaoBancosNacional Order by Banco"

            Dim cmd As New SqlCommand(sql, con)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbRelacaoBancosNacional)

            Return ds
        Catch ex As Exception

        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Stores the NumeroBanco of the first row whose Banco matches in gNumeroBancoFebraban. The
    ''' function has no Return statement, so it yields Nothing and callers read the shared field
    ''' instead. If no bank matches, the field keeps its previous value.
    ''' </summary>
    Public Function CarregaNumeroBancosFebraban(Banco As String) As DsBancosFebrabam
        Dim ds As New DsBancosFebrabam
        Dim con As New SqlConnection(dados)
        con.Open()
        Try

            sql = "Select * from TbRelacaoBancosNacional where Banco=@banco Order by Banco"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Banco", Banco)
            ' A reader is used instead of the adapter because only one value from the first row is
            ' needed.
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read = True Then
                gNumeroBancoFebraban = dr("NumeroBanco")
            End If
        Catch ex As Exception

        Finally
            con.Close()
        End Try
    End Function


End Class
