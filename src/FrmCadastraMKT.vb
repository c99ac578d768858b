Imports System.Net
Imports Newtonsoft.Json

Public Class FrmCadastraMKT
    ''' <summary>
    ''' Shared data-access helper; each lookup below leaves its results in the helper's gtelCliente
    ''' and gtelCliente2 members, which the calling method reads right after the call.
    ''' </summary>
    Dim cr As New Configuracoes
    ''' <summary>
    ''' Read once from the main window label when the form is created, then passed as the owner id
    ''' to every lookup and to the save.
    ''' </summary>
    Dim IdAdmin As String = MdiPrincipal.lblIdCliente.Text

    Private Sub chRetorno_CheckedChanged(sender As Object, e As EventArgs) Handles chRetorno.CheckedChanged
        ' The return date picker is editable only while the return box is ticked, and cadastrar
        ' reads it only in that case.
        If chRetorno.Checked = True Then
            data1.Enabled = True
        Else
            data1.Enabled = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub FrmCadastraMKT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Today's date in short format becomes the attendance date and is later parsed back with
        ' CDate when saving.
        Dim itens = FormatDateTime(Now(), DateFormat.ShortDate) 'Pega a data
        txtatendimento.Text = MdiPrincipal.lblUser.Text
        txtdata.Text = itens
        cboCliente.Text = ""

        ' The combo is bound before the handler runs so the handler can look up the phones for the
        ' entry binding has selected.
        Call CarregaCliente()
        ' Called directly so the phone boxes match the current entry as soon as the form opens.
        cboCliente_SelectedValueChanged(cboCliente, e)
    End Sub
    ''' <summary>
    ''' Rebinds the combo to the list for the checked option: rd2 clients, rd1 contacts, rd3 leads.
    ''' Display and value use the same name column, so the selected value is the name text. If no
    ''' option is checked, the previous binding stays.
    ''' </summary>
    Sub CarregaCliente()
        Dim IdConserto As String = MdiPrincipal.lblIdCliente.Text

        If rd2.Checked = True Then
            cboCliente.DataSource = cr.BuscaClientEConserto(IdConserto).TbCliente
            Me.cboCliente.DisplayMember = "Nome"
            cboCliente.ValueMember = "Nome"
        End If
        If rd1.Checked = True Then
            cboCliente.DataSource = cr.BuscaContatoSimples(IdConserto).TbContato
            Me.cboCliente.DisplayMember = "Cliente"
            cboCliente.ValueMember = "Cliente"

        End If
        If rd3.Checked = True Then
            cboCliente.DataSource = cr.BuscaClientEConsertoLeads(IdConserto).TbCliente
            Me.cboCliente.DisplayMember = "Nome"
            cboCliente.ValueMember = "Nome"
        End If
    End Sub

    ''' <summary>
    ''' The lookup must run first, because the phone fields read next hold whatever the helper's
    ''' most recent lookup stored.
    ''' </summary>
    Sub CadastroCliente()
        Dim cliente As String = cboCliente.Text
        cr.BuscaClientePorNomeMKT(cliente, IdAdmin)

        Dim tel As String = cr.gtelCliente
        Dim tel2 As String = cr.gtelCliente2

        txttelefone1.Text = tel
        txttelefone2.Text = tel2
    End Sub
    ''' <summary>
    ''' Same flow as CadastroCliente, but the name is searched among leads.
    ''' </summary>
    Sub CadastroClienteLeads()
        Dim cliente As String = cboCliente.Text
        cr.BuscaClientePorNomeMKTLeads(cliente, IdAdmin)

        Dim tel As String = cr.gtelCliente
        Dim tel2 As String = cr.gtelCliente2

        txttelefone1.Text = tel
        txttelefone2.Text = tel2
    End Sub
    Private Sub btosalvar_Click(sender As Object, e As EventArgs) Handles btosalvar.Click
        Call cadastrar()
    End Sub
    ''' <summary>
    ''' tipocliente stays Nothing when no option is checked and is sent that way.
    ''' </summary>
    Sub cadastrar()
        Dim atendimento As String = txtatendimento.Text
        Dim dataatend As String = txtdata.Text
        Dim tipocliente As String = Nothing
        If rd2.Checked = True Then
            tipocliente = "Cliente"
        End If
        If rd1.Checked = True Then
            tipocliente = "Contato"
        End If
        If rd3.Checked = True Then
            tipocliente = "Leads"
        End If
        Dim cliente As String = cboCliente.Text
        Dim responsavel As String = txtResponsavel.Text
        Dim obs As String = txtobs.Text

        Dim flag As String
        Dim data As String

        Dim telefone As String = txttelefone1.Text
        Dim telefone2 As String = txttelefone2.Text

        ' With return ticked, the record gets the picker's text and flag "true". Otherwise the
        ' attendance date is repeated as the return date and the flag is "False". The strings
        ' differ in case and are passed exactly as written.
        If chRetorno.Checked = True Then
            data = data1.Text
            flag = "true"
        Else
            data = txtdata.Text
            flag = "False"
        End If

        ' CDate throws if the attendance text does not parse in the current culture. On success
        ' the form closes; on failure it stays open so the user can retry.
        Dim RET As Boolean = CBool(cr.CadastraMKT(atendimento, CDate(dataatend), tipocliente, cliente, responsavel, obs, flag, data, telefone, telefone2, IdAdmin))

        If RET = True Then
            MsgBox("Cadastro realizado com Sucesso!", MsgBoxStyle.Exclamation, "MKT")
            Me.Dispose()
            Me.Close()
        Else
            MsgBox("O cadastro não foi Realizado!", MsgBoxStyle.Exclamation, "MKT")
        End If

    End Sub
    Sub limpa()
    End Sub

    Private Sub rd1_CheckedChanged(sender As Object, e As EventArgs)
        Call CarregaCliente()
    End Sub

    Private Sub rd2_CheckedChanged(sender As Object, e As EventArgs) Handles rd2.CheckedChanged
        Call CarregaCliente()
    End Sub

    Private Sub cboCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCliente.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Refreshes the phone boxes for the selected name using the lookup that matches the checked
    ''' option.
    ''' </summary>
    Private Sub cboCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboCliente.SelectedValueChanged
        If rd2.Checked = True Then
            Call CadastroCliente()
        End If
        If rd1.Checked = True Then
            Call CarregaContato()
        End If
        'leads
        If rd3.Checked = True Then
            Call CadastroClienteLeads()
        End If

    End Sub
    ''' <summary>
    ''' Contact counterpart of CadastroCliente, filling the phones from the contact search.
    ''' </summary>
    Sub CarregaContato()
        Dim contato As String = cboCliente.Text
        cr.BuscaContatoMKT(contato, IdAdmin)
        Dim tel As String = cr.gtelCliente
        Dim tel2 As String = cr.gtelCliente2

        txttelefone1.Text = tel
        txttelefone2.Text = tel2
    End Sub
    ''' <summary>
    ''' Appends the trimmed CNPJ to the base URL from settings, downloads the JSON text and
    ''' deserializes it into a RootObject for the caller. Network and parse errors reach the caller.
    ''' Being Shared, it needs no open form.
    ''' </summary>
    Public Shared Function BuscaEmpresa(ByVal CNPJ As String) As RootObject
        Using cliente As New WebClient
            Dim Email As String
            Dim Telefone As String
            Dim Endereco As String
            Dim Bairro As String
            Dim Nome As String
            Dim cnpjs As String = My.Settings.ConsultaCNPJUrl + CNPJ.Trim()
            Try
                'Baixamos o resultado da API Consulta CNPJ 
                Dim resultadoJson As String = cliente.DownloadString(New Uri(cnpjs))
                'Convertemos o resultado Json para o Obj da classe RootObject
                Dim resultadoObjeto As RootObject = JsonConvert.DeserializeObject(Of RootObject)(resultadoJson)

                Nome = resultadoObjeto.nome
                Email = resultadoObjeto.email
                Telefone = resultadoObjeto.telefone
                Endereco = resultadoObjeto.logradouro
                Bairro = resultadoObjeto.bairro

                Return resultadoObjeto
            Catch ex As Exception
                Throw ex
            End Try
        End Using
    End Function
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Opens the application-wide default instance of the CNPJ helper form.
        FrmApoioCNPJ.Show()
    End Sub

    Private Sub rd3_CheckedChanged(sender As Object, e As EventArgs) Handles rd3.CheckedChanged
        Call CarregaCliente()
    End Sub

    Private Sub rd1_CheckedChanged_1(sender As Object, e As EventArgs) Handles rd1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Clicking rd3 reruns the same phone refresh as the value-changed handler, for the option now
    ''' checked.
    ''' </summary>
    Private Sub rd3_Click(sender As Object, e As EventArgs) Handles rd3.Click
        If rd2.Checked = True Then
            Call CadastroCliente()
        End If
        If rd1.Checked = True Then
            Call CarregaContato()
        End If
        'leads
        If rd3.Checked = True Then
            Call CadastroClienteLeads()
        End If
    End Sub

    ''' <summary>
    ''' Same refresh as rd3_Click, run when rd1 is clicked.
    ''' </summary>
    Private Sub rd1_Click(sender As Object, e As EventArgs) Handles rd1.Click
        If rd2.Checked = True Then
            Call CadastroCliente()
        End If
        If rd1.Checked = True Then
            Call CarregaContato()
        End If
        'leads
        If rd3.Checked = True Then
            Call CadastroClienteLeads()
        End If
    End Sub
End Class
