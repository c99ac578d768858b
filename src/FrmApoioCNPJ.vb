' Fetches a JSON record for the entered number from a web service whose base URL comes from
' application settings, and copies the result into FrmCliente. BuscaEmpresa downloads and
' deserializes the record into RootObject, then stores selected values in shared fields. The click
' handler calls it first and then reads those shared fields, so the fields only hold meaningful
' data after a successful call. Errors are rethrown by BuscaEmpresa and shown to the user by the
' handler.
Imports System.Net

Public Class FrmApoioCNPJ
    ''' <summary>
    ''' These shared fields keep only the most recent lookup: each call to BuscaEmpresa overwrites
    ''' them, and btosalvar_Click reads them afterwards.
    ''' </summary>
    Shared email As String
    Shared telefone As String
    Shared endereco As String
    Shared Numero As String
    Shared Bairro As String
    Shared Nome As String
    Shared Cep As String
    Shared Abertura As String
    Shared Socio As String
    Shared Atividade As String

    Private Sub FrmApoioCNPJ_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Shared Function BuscaEmpresa(ByVal CNPJ As String) As RootObject

        Dim wc As New WebClient
        ' The input is trimmed and appended as-is to the configured base URL.
        Dim url As String = My.Settings.ConsultaCNPJUrl & CNPJ.Trim

        Try
            Dim json As String = wc.DownloadString(New Uri(url))
            Dim dadosEmpresa As RootObject = Newtonsoft.Json.JsonConvert.DeserializeObject(Of RootObject)(json)
            Nome = dadosEmpresa.nome
            email = dadosEmpresa.email
            telefone = dadosEmpresa.telefone
            endereco = dadosEmpresa.logradouro
            Numero = dadosEmpresa.numero
            Bairro = dadosEmpresa.bairro
            Cep = dadosEmpresa.cep
            Abertura = dadosEmpresa.abertura
            ' Takes up to two entries from qsa and the first from atividade_principal; missing
            ' entries leave the fields empty.
            Socio = If(dadosEmpresa.qsa Is Nothing, "", String.Join(" / ", dadosEmpresa.qsa.Take(2).Select(Function(q) q.nome)))
            ' With three partners A, B and C, Socio becomes "A / B"; an empty atividade_principal
            ' list makes FirstOrDefault return Nothing.
            Atividade = If(dadosEmpresa.atividade_principal Is Nothing, "", dadosEmpresa.atividade_principal.Select(Function(a) a.text).FirstOrDefault())


            Return dadosEmpresa
        Catch ex As Exception
            ' Throw rethrows the same exception unchanged, and Finally disposes the WebClient on
            ' both the success and failure paths.
            Throw
        Finally
            wc.Dispose()
        End Try
    End Function

    Private Sub btosalvar_Click(sender As Object, e As EventArgs) Handles btosalvar.Click
        Dim dadosEmpresa As RootObject
        Try
            ' On failure the message is shown and the handler exits before FrmCliente is opened or
            ' changed.
            dadosEmpresa = BuscaEmpresa(txtCpf.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        FrmCliente.Show()
        FrmCliente.txtCpf.Text = txtCpf.Text
        FrmCliente.txtCpf.BackColor = Color.AntiqueWhite
        FrmCliente.txtnome.Text = Nome
        FrmCliente.txtnome.BackColor = Color.AntiqueWhite
        FrmCliente.TextBox1.Text = Nome
        FrmCliente.TextBox1.BackColor = Color.AntiqueWhite
        ' A street "Rua X" and number "10" become "Rua X - 10".
        FrmCliente.txtenderecojunto.Text = endereco & " - " & Numero
        FrmCliente.txtenderecojunto.BackColor = Color.AntiqueWhite
        FrmCliente.txtbairro.Text = Bairro
        FrmCliente.txtbairro.BackColor = Color.AntiqueWhite
        FrmCliente.txtcep.Text = Cep
        FrmCliente.txtcep.BackColor = Color.AntiqueWhite
        FrmCliente.txtmail.Text = email
        FrmCliente.txtmail.BackColor = Color.AntiqueWhite
        FrmCliente.txtdatanascimento.Text = Abertura
        FrmCliente.txtdatanascimento.BackColor = Color.AntiqueWhite
        FrmCliente.txtResponsavel.Text = Socio
        FrmCliente.txtResponsavel.BackColor = Color.AntiqueWhite
        FrmCliente.txtcpfcontato.Text = Atividade
        FrmCliente.txtcpfcontato.BackColor = Color.AntiqueWhite

        Dim telefonecomercial As String
        Dim telefonecelular As String
        Dim strNumeros() As String
        ' If telefone is Nothing, splitting "" still yields one empty element, so index 0 is
        ' always present. "1111 / 2222" gives the commercial number "1111" and the mobile number
        ' "2222" after trimming; any parts after the second are ignored.
        strNumeros = If(telefone, "").Split("/")
        telefonecomercial = strNumeros(0)
        If strNumeros.Length > 1 Then
            telefonecelular = strNumeros(1)
        Else
            telefonecelular = ""
        End If
        FrmCliente.txttelefonecomercial.Text = telefonecomercial.Trim
        FrmCliente.txttelefonecomercial.BackColor = Color.AntiqueWhite

        FrmCliente.txttelefonecelular.Text = telefonecelular.Trim
        FrmCliente.txttelefonecelular.BackColor = Color.AntiqueWhite
        ' These two fields get fixed values rather than data from the lookup.
        FrmCliente.txtrgcontato.Text = "Diretor"
        FrmCliente.txtrgcontato.BackColor = Color.AntiqueWhite
        FrmCliente.txtobs.Text = "*"
        FrmCliente.txtobs.BackColor = Color.AntiqueWhite

        Me.Dispose()
        Me.Close()


    End Sub
End Class
