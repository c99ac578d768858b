' Test helper: reads and empties the tables a test writes, through the program's own connection
' setting.
Imports System.Data.SqlClient

Friend Module Banco
    ' Runs a SELECT, its values bound as @p0, @p1 …, and returns its rows.
    Public Function Ler(sql As String, ParamArray valores() As Object) As DataTable
        Dim tabela As New DataTable
        Using con As New SqlConnection(ObnoLio.My.MySettings.Default.peldavioConnectionString)
            Dim cmd As New SqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Call New SqlDataAdapter(cmd).Fill(tabela)
        End Using
        Return tabela
    End Function

    ' The stand-in data's INSERTs (stubs/SqlServer/Dados.sql, one a table), read once.
    Private ReadOnly Insercoes As String() = Text.RegularExpressions.Regex.Split(IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Banco).Assembly.Location), "../../../../../stubs/SqlServer/Dados.sql")), "\n(?=INSERT )")

    ' Returns the tables to what a new database holds: empties them, then puts back their rows of
    ' the stand-in data.
    Public Sub Limpar(ParamArray tabelas() As String)
        Using con As New SqlConnection(ObnoLio.My.MySettings.Default.peldavioConnectionString)
            con.Open()
            For Each t In tabelas
                For Each comando In {"DELETE FROM " & t}.Concat(Insercoes.Where(Function(i) i.StartsWith("INSERT INTO [dbo].[" & t & "]", StringComparison.OrdinalIgnoreCase)))
                    Using cmd As New SqlCommand(comando, con)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            Next
        End Using
    End Sub
End Module
