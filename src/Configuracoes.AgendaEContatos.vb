' Stores and reads SQL Server rows for an agenda, agenda and contact categories, contacts,
' TbCategoriaFornecedor, issued cheques and bank statement entries, each tied to an IdAdmin. Every
' method builds a fresh SqlConnection from the shared connection string dados and tries to open
' it. It then runs one parameterized command whose text is first written to the shared field sql.
' Inserts and deletes report success as True, and readers fill one table of a typed dataset and
' return it. Except in CarregaDescricaoAgenda, errors are caught, so callers get False or Nothing
' instead of an exception. Lookups and inserts are scoped by IdAdmin, while deletes and the
' description lookup key on idNumero alone.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Net.Mail
Imports System.Net
Imports System.IO


Partial Public Class Configuracoes


    ''' <summary>
    ''' Inserts one agenda entry for the given admin. data is bound as a Date while hora is bound as
    ''' free text, so the stored time format is whatever the caller passes. Returns True after
    ''' ExecuteNonQuery, and False on any error, including the one raised when the connection never
    ''' opened.
    ''' </summary>
    Public Function cadastrarAgenda(ByVal data As Date, tarefa As String, hora As String, historico As String, IdAdmin As String) As Boolean
        Dim con As New SqlConnection(dados)
        Try
            ' A failed Open only shows a message; execution continues into the next Try, where the
            ' command fails on the closed connection and that block's Catch decides the result.
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "insert into TbAgenda (data,tarefa,hora,historico,IdAdmin) values (@data,@tarefa,@hora,@historico,@IdAdmin)"

            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@data", data)
            cmd.Parameters.AddWithValue("@tarefa", tarefa)
            cmd.Parameters.AddWithValue("@hora", hora)
            cmd.Parameters.AddWithValue("@historico", historico)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            cmd.Dispose()


            Return True
        Catch ex As Exception
            Return False
        Finally
            ' Finally runs on both the True and False paths, so the connection is released after
            ' each call.
            con.Close()
            con.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Fills TbCategoriaAgenda of a new typed dataset with one admin's categories. An admin with no
    ''' categories gets a dataset with an empty table. Any error falls into the empty Catch, and the
    ''' function then returns Nothing, so callers must tell these two cases apart.
    ''' </summary>
    Public Function CarregaCategoriaAgenda(IdAdmin As String) As DsCategoriaAgenda
        Dim dsA As New DsCategoriaAgenda
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Select *  From TbCategoriaAgenda where IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim Da As New SqlDataAdapter(cmd)
            Da.Fill(dsA.TbCategoriaAgenda)
            Return dsA
        Catch ex As Exception

        Finally
            cn.Close()
            cn.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Deletes by idNumero alone, with no IdAdmin check. Returns True even when no row matched,
    ''' since the row count from ExecuteNonQuery is ignored. On error the empty Catch leaves the
    ''' Boolean default, False.
    ''' </summary>
    Public Function DeletaCategoriaAgenda(idnumero As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "delete  From TbCategoriaAgenda where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)

            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        Finally
            cn.Close()
            cn.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Same insert pattern as cadastrarAgenda, for a category name; the code does not look for an
    ''' existing category with the same name first.
    ''' </summary>
    Public Function cadastrarCategoriaAgenda(ByVal Categoria As String, IdAdmin As String) As Boolean
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "insert into TbCategoriaAgenda (Categoria,IdAdmin) values (@Categoria,@IdAdmin)"

            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Categoria", Categoria)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            cmd.Dispose()


            Return True
        Catch ex As Exception
            Return False
        Finally
            con.Close()
            con.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns one admin's entries whose data equals the passed Date exactly, time part included,
    ''' ordered by hora. Returns an empty table when nothing matches and Nothing on error.
    ''' </summary>
    Public Function CarregaAgenda(data As Date, IdAdmin As String) As DsAgenda
        Dim dsA As New DsAgenda
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Select *  From TbAgenda where data=@data and IdAdmin=@IdAdmin order by hora asc"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@data", data)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim Da As New SqlDataAdapter(cmd)
            Da.Fill(dsA.TbAgenda)
            Return dsA
        Catch ex As Exception

        Finally
            cn.Close()
            cn.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Looks up one agenda entry by IdNumero, copies its Historico column into the shared field
    ''' gdescricaoAgenda and returns True. When no row matches it returns False and leaves that
    ''' field unchanged, so callers should read gdescricaoAgenda only after a True result. This
    ''' method has no Catch, so a failed open or query raises to the caller, though Finally still
    ''' closes what was opened.
    ''' </summary>
    Public Function CarregaDescricaoAgenda(IdNumero As String) As Boolean
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try

        sql = "Select * from TbAgenda where IdNumero=@IdNumero"

        Dim cmd As New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("IdNumero", IdNumero)

        Dim RS As SqlDataReader = Nothing
        Try
            RS = cmd.ExecuteReader
            ' Only the first row returned is read; any further matches are ignored.
            If RS.Read = True Then
                gdescricaoAgenda = RS("Historico")

                Return True

            End If
            Return False
        Finally
            ' RS is still Nothing when ExecuteReader throws, hence the check before closing it.
            If RS IsNot Nothing Then RS.Close()
            con.Close()
            con.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Same delete pattern as DeletaCategoriaAgenda, applied to TbAgenda: True once the command
    ''' runs, False if it throws.
    ''' </summary>
    Public Function DeletaAgenda(idnumero As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "delete  From TbAgenda where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)

            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        Finally
            cn.Close()
            cn.Dispose()
        End Try


    End Function
    ''' <summary>
    ''' Requests the URL held in the VerificaConexaoUrl setting and returns True if any response
    ''' arrives. Any exception from GetResponse yields False, for example a timeout, a name lookup
    ''' failure or an HTTP error status raised as WebException. The Uri is built outside the Try, so
    ''' a malformed setting value throws to the caller instead of returning False.
    ''' </summary>
    Function ExisteConexaoInternet() As Boolean
        Dim myUri As New Uri(My.Settings.VerificaConexaoUrl)
        Dim myWebRequest As WebRequest = WebRequest.Create(myUri)
        Try
            Dim myWebResponse As WebResponse = myWebRequest.GetResponse()
            ' Closing the response releases its connection; the body is never read, because only
            ' reachability matters.
            myWebResponse.Close()
            myWebRequest = Nothing
            Return True
        Catch e As Exception
            myWebRequest = Nothing
            Return False
        End Try
    End Function

#Region "Contatos Telefonicos"
    ''' <summary>
    ''' Inserts one contact with twelve string fields bound in the column order of the INSERT.
    ''' tservico is the value that BuscaContato matches exactly and that BuscaContatoSimples sorts
    ''' by.
    ''' </summary>
    Public Function CadastraContatos(cliente As String, Cep As String, cidade As String, endereco As String, Estado As String, bairro As String, telefone As String, celular As String, email As String, tservico As String, Obs As String, IdAdmin As String) As Boolean
        Dim con As New SqlConnection(dados)

        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try

            sql = "insert into TbContato (cliente,Cep,Cidade,endereco,Estado,bairro,telefone,celular,email,tservico,obs,IdAdmin) values (@cliente,@Cep,@Cidade,@endereco,@Estado,@bairro,@telefone,@celular,@email,@tservico,@obs,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@cliente", cliente)
            cmd.Parameters.AddWithValue("@Cep", Cep)
            cmd.Parameters.AddWithValue("@cidade", cidade)
            cmd.Parameters.AddWithValue("@endereco", endereco)
            cmd.Parameters.AddWithValue("@Estado", Estado)
            cmd.Parameters.AddWithValue("@bairro", bairro)
            cmd.Parameters.AddWithValue("@telefone", telefone)
            cmd.Parameters.AddWithValue("@celular", celular)
            cmd.Parameters.AddWithValue("@email", email)
            cmd.Parameters.AddWithValue("@tservico", tservico)
            cmd.Parameters.AddWithValue("@Obs", Obs)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        Finally
            con.Close()
            con.Dispose()
        End Try
    End Function
#End Region

#Region "CategoriaContatos"
    ''' <summary>
    ''' Same pattern as cadastrarCategoriaAgenda, for TbCategoriaContatos: True on insert and False
    ''' on any error.
    ''' </summary>
    Public Function cadastrarCATEGORIAContatos(ByVal Categoria As String, IdAdmin As String) As Boolean

        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "insert into TbCategoriaContatos (Categoria,IdAdmin) values (@Categoria,@IdAdmin)"

            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Categoria", Categoria)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()

            cmd.Dispose()

            Return True
        Catch ex As Exception
            Return False
        Finally
            con.Close()
            con.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Fills TbCategoriaContatos for one admin and returns the dataset. Returns Nothing if anything
    ''' fails.
    ''' </summary>
    Public Function CarregaCategoriaContatos(IdAdmin As String) As DsCategoriaContatos
        Dim dsA As New DsCategoriaContatos
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Select *  From TbCategoriaContatos where IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, cn)
            Dim da As New SqlDataAdapter(cmd)
            ' The adapter was created before this parameter was added. It still works because the
            ' adapter holds the same cmd object and reads its Parameters collection only when Fill
            ' runs.
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            da.Fill(dsA.TbCategoriaContatos)
            Return dsA


        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Deletes a contact category by idNumero and returns True. An error leaves the Boolean
    ''' default, False.
    ''' </summary>
    Public Function DeletaCategoriaContatos(idnumero As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "delete  From TbCategoriaContatos where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)

            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        End Try


    End Function
    ''' <summary>
    ''' Finds an admin's contacts with one exact Tservico whose Cliente starts with the given text,
    ''' ordered by Cliente. The '%' is appended in SQL, so Cliente "Jo" matches "Joao" and "Jose"
    ''' but not "Ana Jo". An empty Cliente gives the pattern '%' and returns every contact with that
    ''' Tservico. Returns Nothing on error.
    ''' </summary>
    Public Function BuscaContato(Tservico As String, Cliente As String, IdAdmin As String) As DsContato
        Dim dsA As New DsContato
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM TbContato WHERE (Cliente LIKE @Cliente + '%')and(Tservico=@Tservico)and(IdAdmin=@IdAdmin) order by Cliente"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@Cliente", Cliente)
            cmd.Parameters.AddWithValue("@Tservico", Tservico)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim Da As New SqlDataAdapter(cmd)
            Da.Fill(dsA.TbContato)
            Return dsA


        Catch ex As Exception
        Finally
            cn.Close()
            cn.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns all of one admin's contacts with no name filter, sorted by Tservico so that rows
    ''' with the same value sit together. Returns Nothing on error.
    ''' </summary>
    Public Function BuscaContatoSimples(IdAdmin As String) As DsContato
        Dim dsA As New DsContato
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT * FROM TbContato where IdAdmin=@IdAdmin order by Tservico"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim Da As New SqlDataAdapter(cmd)
            Da.Fill(dsA.TbContato)

            Return dsA
        Catch ex As Exception
        Finally
            cn.Close()
            cn.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Deletes one contact by idNumero. Returns True after the command runs, or False, the Boolean
    ''' default, if it throws.
    ''' </summary>
    Public Function DeletaContato(idnumero As String) As Boolean
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "delete From TbContato where idNumero=@idNumero"

            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)

            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception
        Finally
            con.Close()
            con.Dispose()
        End Try

    End Function
#End Region

#Region "Fornecedores"
    ''' <summary>
    ''' Declared with no return type, so it returns Object. That is True after a successful insert
    ''' into TbCategoriaFornecedor, or Nothing when the command throws, since the Catch is empty.
    ''' Callers testing the result must allow for Nothing as well as True.
    ''' </summary>
    Public Function CadastraFornecedor(CategoriaFornecedor As String, IdAdmin As String)
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Insert INTO TbCategoriaFornecedor(CategoriaFornecedor,IdAdmin)Values(@CategoriaFornecedor,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@CategoriaFornecedor", CategoriaFornecedor)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
        Finally
            con.Close()
            con.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads one admin's TbCategoriaFornecedor rows into the typed dataset. Returns an empty table
    ''' when none exist and Nothing on error.
    ''' </summary>
    Public Function CategoriaFornecedor(IdAdmin As String) As DsCategoriaFornecedor
        Dim ds As New DsCategoriaFornecedor
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Select * from tbCategoriaFornecedor where IdAdmin=@IdAdmin"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbCategoriaFornecedor)
            Return ds
        Catch ex As Exception
        Finally
            con.Close()
            con.Dispose()
        End Try
    End Function
#End Region


#Region "Cheques"
    ''' <summary>
    ''' Deletes one TbChequeEmitidos row by idNumero. Returns True once the command runs, or False
    ''' if it throws.
    ''' </summary>
    Public Function DeletaChequesEmitidos(idnumero As String) As Boolean
        Dim cn As New SqlConnection(dados)
        Try
            cn.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "delete  From TbChequeEmitidos where idNumero=@idNumero"
            Dim cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@idnumero", idnumero)

            cmd.ExecuteNonQuery()

            Return True
        Catch ex As Exception

        End Try


    End Function

#End Region


#Region "Contas Bancarias "
    ''' <summary>
    ''' Records one bank statement line, with Valor bound as Decimal and Data as Date so their types
    ''' carry into the parameters. Like CadastraFornecedor, it has no declared return type and
    ''' yields True or Nothing. Status is stored as passed, and BuscaExtratoPagar returns only rows
    ''' whose Status equals 'Pago'.
    ''' </summary>
    Public Function CadastraExtratoBanco(Data As Date, Banco As String, Lancamento As String, Valor As Decimal, Status As String, Descricao As String, IdAdmin As String)
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "Insert INTO TbExtratoBanco(Data,Banco,Lancamento,Valor,Status,Descricao,IdAdmin)Values(@Data,@Banco,@Lancamento,@Valor,@Status,@Descricao,@IdAdmin)"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Data", Data)
            cmd.Parameters.AddWithValue("@Banco", Banco)
            cmd.Parameters.AddWithValue("@Lancamento", Lancamento)
            cmd.Parameters.AddWithValue("@Valor", Valor)
            cmd.Parameters.AddWithValue("@Status", Status)
            cmd.Parameters.AddWithValue("@Descricao", Descricao)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            cmd.ExecuteNonQuery()

            Return True

        Catch ex As Exception
        Finally
            con.Close()
            con.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns Descricao and valor of the 'Pago' entries for one bank and admin between two dates,
    ''' oldest first. Only these two columns are fetched into the typed TbExtratoBanco rows. BETWEEN
    ''' includes both ends, so passing the same value as data1 and data2 selects rows whose data
    ''' equals that value. Returns Nothing on error.
    ''' </summary>
    Public Function BuscaExtratoPagar(data1 As Date, data2 As Date, banco As String, IdAdmin As String) As DsExtratoBanco
        Dim ds As New DsExtratoBanco
        Dim con As New SqlConnection(dados)
        Try
            con.Open()
        Catch ex As Exception
            MsgBox("Verifique a Conexao de Internet", MsgBoxStyle.Exclamation, "Conexao")
        End Try
        Try
            sql = "SELECT Descricao, valor FROM TbExtratoBanco WHERE (data BETWEEN @data1 AND @data2)and (Banco = @Banco) AND (Status = 'Pago')And IdAdmin=@IdAdmin ORDER BY data"
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@data1", data1)
            cmd.Parameters.AddWithValue("@data2", data2)
            cmd.Parameters.AddWithValue("@Banco", banco)
            cmd.Parameters.AddWithValue("@IdAdmin", IdAdmin)
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(ds.TbExtratoBanco)
            Return ds

        Catch ex As Exception

        Finally
            con.Close()
            con.Dispose()
        End Try
    End Function
#End Region
End Class
