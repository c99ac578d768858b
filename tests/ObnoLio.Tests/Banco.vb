' Test helper: empties the tables a test writes, through the program's own connection setting.
Imports System.Data.SqlClient

Friend Module Banco
    Public Sub Limpar(ParamArray tabelas() As String)
        Programa.LerConfiguracao()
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
