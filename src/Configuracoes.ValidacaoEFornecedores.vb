' Runs data access for bills payable, bills receivable and suppliers against SQL Server, and
' checks the check digits of CPF and CNPJ numbers. Every database method follows one pattern: open
' a new connection from the class's dados string, showing a message box if that fails, write the
' query text into the shared sql field, bind parameters, then fill a typed data set or execute a
' command, with the connection closed in Finally. Errors inside the query block are swallowed, so
' callers get an empty data set, Nothing or False instead of an exception. The two validators are
' pure string checks and touch no shared state.
Imports System.Data.SqlClient

Partial Public Class Configuracoes
#Region "Buscas de Conta por Vencimento"

    Public Function BuscaContasaPagarDATA(datavencimento As Date, datahoje As Date) As DsContasPagar
        ' The datahoje argument is replaced here. FormatDateTime with ShortDate turns Now into a
        ' date-only string, which converts back to a Date at midnight. So the query returns open
        ' bills due before today, and bills due today are left out.
        datahoje = FormatDateTime(Now, DateFormat.ShortDate)
        Dim ds As New DsContasPagar
        Dim con As New SqlConnection(dados)
        Try
            ' If opening fails, the user gets a message box and the method carries on. The query
            ' then throws, the Catch handles it, and the caller receives an empty data set.
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = ("SELECT DataVencimento, DescricaoConta, PlanodeContas, ValorConta, DataCadastramento,StatusConta,idnumero FROM TbContasPagar WHERE  (StatusConta = 'Aberto') AND (DataVencimento < @datahoje)")
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@datahoje", datahoje)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbContasPagar)
            Return ds
        Catch ex As Exception
            Return ds
        Finally
            con.Close()
        End Try
    End Function
    Public Function BuscaContaAteHoje(datavencimento As String) As DsContasPagar
        Dim ds As New DsContasPagar
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            ' Totals the value of open bills due strictly before the given date. The date arrives
            ' as a string and is bound as a string parameter, so SQL Server converts it to the
            ' column's type using its own date-format rules.
            sql = ("SELECT Sum(ValorConta) FROM TbContasPagar WHERE  (StatusConta = 'Aberto') AND (DataVencimento < @datavencimento)")
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@datavencimento", datavencimento)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbContasPagar)
            Return ds
        Catch ex As Exception
            Return ds
        Finally
            con.Close()
        End Try
    End Function

#End Region

#Region "VALIDAÇÃO CPF"
    Public Function ValidaCPF(CPF As String) As Boolean
        Dim I, nc, nd, Cardinal As Integer
        Dim CODER As String()

        ' A CPF made of one repeated digit passes the check-digit arithmetic, so these are
        ' rejected up front. They are listed in punctuated form because the input must be
        ' punctuated too.
        CODER = New String() {"000.000.000-00", "111.111.111-11", "222.222.222-22", "333.333.333-33", "444.444.444-44", "555.555.555-55", "666.666.666-66", "777.777.777-77", "888.888.888-88", "999.999.999-99"}
        CPF = CPF.Trim()
        For Cardinal = 0 To CODER.Length - 1
            ' The length test sits inside the loop but fires on the first pass. Any input that is
            ' not exactly 14 characters is rejected, including 11 bare digits.
            If (CPF.Length() <> 14) Or CODER(Cardinal).Equals(CPF) Then Return False
        Next

        CPF = CPF.Replace(".", "").Replace("-", "")
        ' Pass 0 weighs digits 1 to 9 by 10 down to 2, and pass 1 weighs digits 1 to 10 by 11 down
        ' to 2. For 123.456.789-09, pass 0 sums to 210, and 210 mod 11 = 1 gives 11 - 1 = 10,
        ' which becomes 0. Pass 1 sums to 255, and 255 mod 11 = 2 gives 9. Both match the last two
        ' digits.
        For I = 0 To 1
            nd = 0
            For nc = 0 To (8 + I)
                nd += (Val(CPF.Substring(nc, 1)) * ((10 + I) - nc))
            Next
            ' nd - Int(nd / 11) * 11 is nd mod 11. A remainder of 1 or 0 gives 10 or 11, and the
            ' next line maps that to check digit 0.
            Cardinal = 11 - (nd - Int(nd / 11) * 11)
            If (Cardinal = 10) Or (Cardinal = 11) Then Cardinal = 0
            If Cardinal <> Val(CPF.Substring(9 + I, 1)) Then Return False
        Next
        Return True
    End Function
#End Region

#Region "CODIGO DA VALIDACAO"
    Public Function ValidaCNPJ(ByVal CGC As String) As Boolean
        ' These are declared As Object, so the arithmetic and comparisons below are late-bound.
        Dim Vetor(0 To 14), Cardinal, d1, d2 As Object
        Cardinal = CGC
        ' Expects exactly 14 bare digits with no punctuation, unlike ValidaCPF, which expects the
        ' formatted form.
        If Len(Cardinal) <> 14 Then Return False
        If Cardinal = "00000000000000" Then Return False
        If Cardinal = "11111111111111" Then Return False
        If Cardinal = "22222222222222" Then Return False
        If Cardinal = "33333333333333" Then Return False
        If Cardinal = "44444444444444" Then Return False
        If Cardinal = "55555555555555" Then Return False
        If Cardinal = "66666666666666" Then Return False
        If Cardinal = "77777777777777" Then Return False
        If Cardinal = "88888888888888" Then Return False
        If Cardinal = "99999999999999" Then Return False
        ' Vetor is filled from index 1 to match Mid positions. A non-digit character makes CInt
        ' throw, and nothing in this function catches it.
        Vetor(1) = CInt(Mid(Cardinal, 1, 1))
        Vetor(2) = CInt(Mid(Cardinal, 2, 1))
        Vetor(3) = CInt(Mid(Cardinal, 3, 1))
        Vetor(4) = CInt(Mid(Cardinal, 4, 1))
        Vetor(5) = CInt(Mid(Cardinal, 5, 1))
        Vetor(6) = CInt(Mid(Cardinal, 6, 1))
        Vetor(7) = CInt(Mid(Cardinal, 7, 1))
        Vetor(8) = CInt(Mid(Cardinal, 8, 1))
        Vetor(9) = CInt(Mid(Cardinal, 9, 1))
        Vetor(10) = CInt(Mid(Cardinal, 10, 1))
        Vetor(11) = CInt(Mid(Cardinal, 11, 1))
        Vetor(12) = CInt(Mid(Cardinal, 12, 1))
        Vetor(13) = CInt(Mid(Cardinal, 13, 1))
        Vetor(14) = CInt(Mid(Cardinal, 14, 1))
        ' The first check digit uses weights 5,4,3,2,9,8,7,6,5,4,3,2 over the first twelve digits.
        ' For 11222333000181 the sum is 102, and 102 mod 11 = 3 gives 11 - 3 = 8, matching digit
        ' 13.
        d1 = Vetor(1) * 5 + Vetor(2) * 4 + Vetor(3) * 3 + Vetor(4) * 2 + Vetor(5) * 9 + Vetor(6) * 8 + Vetor(7) * 7 + Vetor(8) * 6 + Vetor(9) * 5 + Vetor(10) * 4 + Vetor(11) * 3 + Vetor(12) * 2
        d1 = d1 - 11 * Int(d1 / 11)
        If d1 = 0 Or d1 = 1 Then
            d1 = 0
        Else
            d1 = 11 - d1
        End If
        If d1 = Vetor(13) Then
            ' The second digit is computed only when the first matches. It uses weights 6 down to
            ' 2, then 9 down to 2, over thirteen digits. For the same example the sum is 120, and
            ' 120 mod 11 = 10 gives 1, matching digit 14.
            d2 = Vetor(1) * 6 + Vetor(2) * 5 + Vetor(3) * 4 + Vetor(4) * 3 + Vetor(5) * 2 + Vetor(6) * 9 + Vetor(7) * 8 + Vetor(8) * 7 + Vetor(9) * 6 + Vetor(10) * 5 + Vetor(11) * 4 + Vetor(12) * 3 + Vetor(13) * 2
            d2 = d2 - 11 * Int(d2 / 11)
            If d2 = 0 Or d2 = 1 Then
                d2 = 0
            Else
                d2 = 11 - d2
            End If
            If d2 = Vetor(14) Then Return True Else Return False
        Else
            Return False
        End If
    End Function

#End Region

#Region "Fornecedor"
    ''' <summary>
    ''' No return type is declared, so the function returns Object. It returns boxed True once the
    ''' insert runs, or boxed False if anything in the insert block throws, including use of a
    ''' connection that failed to open.
    ''' </summary>
    Public Function ModuloCadastroFornecedor(ByVal cnpj As String, ByVal InsEstadual As String, ByVal Nome As String, ByVal endereco As String, ByVal bairro As String, ByVal cidade As String, ByVal cep As String, ByVal uf As String, ByVal telefone1 As String, ByVal telefone2 As String, ByVal contato As String, ByVal Categoria As String, ByVal IdAdmin As String)
        Dim con As New SqlConnection(dados)

        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = ("Insert INTO TbFornecedor(cnpj,InsEstadual,Nome,endereco,bairro,cidade,cep,uf,telefone1,telefone2,contato,Categoria,IdAdmin)values(@cnpj,@InsEstadual,@Nome,@endereco,@bairro,@cidade,@cep,@uf,@telefone1,@telefone2,@contato,@Categoria,@IdAdmin)")
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("cnpj", cnpj)
            cmd.Parameters.AddWithValue("InsEstadual", InsEstadual)
            cmd.Parameters.AddWithValue("Nome", Nome)
            cmd.Parameters.AddWithValue("endereco", endereco)
            cmd.Parameters.AddWithValue("bairro", bairro)
            cmd.Parameters.AddWithValue("cidade", cidade)
            cmd.Parameters.AddWithValue("cep", cep)
            cmd.Parameters.AddWithValue("uf", uf)
            cmd.Parameters.AddWithValue("telefone1", telefone1)
            cmd.Parameters.AddWithValue("telefone2", telefone2)
            cmd.Parameters.AddWithValue("contato", contato)
            cmd.Parameters.AddWithValue("Categoria", Categoria)
            cmd.Parameters.AddWithValue("IdAdmin", IdAdmin)

            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            con.Close()
        End Try
    End Function
    ''' <summary>
    ''' Lists every supplier sorted by name, with none of the Categoria or IdAdmin filters that
    ''' BuscaFornecedorPorNome applies.
    ''' </summary>
    Public Function BuscaFornecedor() As DsFornecedores
        Dim ds As New DsFornecedores
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        ' On a query error the Catch falls through without a Return, so the function returns
        ' Nothing rather than an empty set. The search methods below behave the same way.
        Try
            sql = ("SELECT IdNumero, Nome, endereco, bairro, cidade, cep, uf, telefone1, telefone2, contato FROM TbFornecedor order by Nome")
            Dim cmd As New SqlCommand(sql, con)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbFornecedor)
            Return ds
        Catch ex As Exception
        Finally
            con.Close()
        End Try
    End Function
    Public Function BuscaFornecedorPorNome(Nome As String, CATEGORIA As String, IdAdmin As String) As DsFornecedores
        Dim ds As New DsFornecedores
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            ' This is a prefix match within one category and owner. For example, Nome "Dist" finds
            ' "Distribuidora Sul". Any % or _ typed by the user acts as a LIKE wildcard.
            sql = ("SELECT IdNumero, Nome, endereco, bairro, cidade, cep, uf, telefone1, telefone2, contato FROM TbFornecedor WHERE Nome LIKE @nome + N'%' and Categoria=@Categoria and IdAdmin=@IdAdmin")
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@nome", Nome)
            cmd.Parameters.AddWithValue("@Categoria", CATEGORIA)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbFornecedor)
            Return ds
        Catch ex As Exception
        Finally
            con.Close()
        End Try
    End Function

    Public Function DeletaFornecedor(idnumero As String) As Boolean
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            sql = "delete From TbFornecedor where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)
            ' Returns True once the delete runs, even if no row had that id. On error the function
            ' falls through and returns False, the Boolean default.
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            con.Close()
        End Try

    End Function
#End Region

#Region "Buscas de Conta por Vencimento a Receber"
    Public Function BuscaContasaReceberDATA(data As Date, IdAdmin As String) As DsContasReceber
        Dim ds As New DsContasReceber
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            ' Data must equal the parameter exactly, so only open receivables of this owner whose
            ' stored value matches that date are returned.
            sql = ("SELECT Data,Descricao,PlanoReceber, Valor,FormaRecebimento,statusConta,IdNumero FROM TbReceber WHERE (StatusConta='Aberto') AND (Data=@Data)and IdAdmin=@IdAdmin")
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@data", data)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbReceber)
            Return ds
        Catch ex As Exception
        Finally
            con.Close()
        End Try
    End Function
    Public Function BuscaContasaReceberResumida(data As String) As DsReceberResumido
        Dim ds As New DsReceberResumido
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            ' Unlike the other receivable searches, this one applies no IdAdmin filter. It takes
            ' the date as a string and fills the smaller DsReceberResumido set.
            sql = ("SELECT IdNumero, Data, Descricao, Valor, statusConta FROM TbReceber WHERE (StatusConta='Aberto') AND (Data=@Data)")
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@data", data)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbReceber)
            Return ds
        Catch ex As Exception
        Finally
            con.Close()
        End Try
    End Function

    Public Function BuscaContasaReceberPeriodo(data1 As Date, data2 As Date, IdAdmin As String) As DsContasReceber
        Dim ds As New DsContasReceber
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            ' BETWEEN includes both ends. Passing the 1st and the 31st of a month returns open
            ' items dated on either day, sorted oldest first.
            sql = ("SELECT Data, Descricao, PlanoReceber, Valor,FormaRecebimento,StatusConta,Idnumero FROM TbReceber WHERE (Data BETWEEN @data1 AND @data2) AND (StatusConta = 'Aberto')and IdAdmin=@IdAdmin ORDER BY Data")
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbReceber)
            Return ds
        Catch ex As Exception
        Finally
            con.Close()
        End Try
    End Function

    Public Function BuscaContasaReceberVencidos(data1 As Date, IdAdmin As String) As DsContasReceber
        Dim ds As New DsContasReceber
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        Try
            ' Overdue here means dated strictly before data1, so items dated on data1 itself are
            ' left out.
            sql = ("SELECT Data, Descricao, PlanoReceber,Valor,FormaRecebimento,StatusConta,Idnumero FROM TbReceber WHERE(data < @data1)AND (StatusConta = 'Aberto')and IdAdmin=@IdAdmin ORDER BY Data")
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbReceber)
            Return ds
        Catch ex As Exception
        Finally
            con.Close()
        End Try
    End Function

#End Region

End Class
