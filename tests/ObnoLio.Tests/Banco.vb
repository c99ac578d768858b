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

    ' Runs an INSERT or UPDATE that no screen of the program writes, its values bound as @p0, @p1 ….
    Public Sub Executar(sql As String, ParamArray valores() As Object)
        Using con As New SqlConnection(ObnoLio.My.MySettings.Default.peldavioConnectionString)
            con.Open()
            Dim cmd As New SqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Limpar(ParamArray tabelas() As String)
        Using con As New SqlConnection(ObnoLio.My.MySettings.Default.peldavioConnectionString)
            con.Open()
            For Each t In tabelas
                Using cmd As New SqlCommand("DELETE FROM " & t, con)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub
End Module
