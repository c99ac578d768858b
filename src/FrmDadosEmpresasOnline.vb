' Looks up company registration data online: BuscaEmpresa appends the CNPJ to a base URL from
' settings, downloads the JSON reply and deserializes it into a RootObject, which it returns.
' Leaving the CNPJ text box runs this lookup, and any download or parse error is shown in a
' message box.
Imports Newtonsoft.Json
Imports System.Net
Public Class FrmDadosEmpresasOnline
    Public Shared Function BuscaEmpresa(ByVal CNPJ As String) As RootObject
        Dim webClient As New System.Net.WebClient
        Dim DadosEmpresas As RootObject


        Dim nome, email, telefone, endereco, bairro, url As String

        ' Only surrounding spaces are removed; the CNPJ is not otherwise checked before the
        ' request is sent.
        url = My.Settings.ConsultaCNPJUrl & CNPJ.Trim

        Try
            Dim resultado = webClient.DownloadString(New Uri(url))
            DadosEmpresas = JsonConvert.DeserializeObject(Of RootObject)(resultado)
            nome = DadosEmpresas.nome
            email = DadosEmpresas.email
            telefone = DadosEmpresas.telefone
            endereco = DadosEmpresas.logradouro
            bairro = DadosEmpresas.bairro

            Return DadosEmpresas

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Sub FrmDadosEmpresasOnline_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles txtCnpj.LostFocus
        Try
            BuscaEmpresa(txtCnpj.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles txtCnpj.TextChanged

    End Sub
End Class
