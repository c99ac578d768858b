' Registers a bank account for the company tied to the current admin user, whose id is read from
' MdiPrincipal.lblIdCliente. On load the form fills the grid of accounts already saved for that
' user, binds the bank combo to the national bank list, looks up the selected bank's number and
' pre-fills the company name and tax ID. Saving checks that the fields are filled, hands the
' values to Configuracoes.ModuloCadastroBanco, then reloads the grid and the company fields. Each
' helper creates its own Configuracoes instance, so no lookup state is shared between them.
Imports System.Data.OleDb

Public Class FrmCadastroBanco

    Private Sub BancosBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub BancosBindingNavigatorSaveItem_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub FrmCadastroBanco_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CarregaGrid()
        CarregaBanco()
        ' The explicit call fills txtNumeroBanco for whichever bank is selected once the combo is
        ' bound, rather than relying on the binding alone to raise the event.
        txtbanco_SelectedValueChanged(txtbanco, e)
        CarregaEmpresa()

    End Sub

    Sub CarregaEmpresa()

        Dim IdAdminUser As String
        Dim rsACOM As Boolean

        IdAdminUser = MdiPrincipal.lblIdCliente.Text

        Dim objconfiguracoes As New Configuracoes

        ' The lookup leaves its results in gNomeEmpresa and gCnpjEmpresa on this same instance, so
        ' they are read from it after the call.
        rsACOM = objconfiguracoes.BuscaEmpresaPORIDADMIN(IdAdminUser)

        Dim NomeEmpresa As String
        Dim CnpjEmpresa As String

        NomeEmpresa = objconfiguracoes.gNomeEmpresa
        CnpjEmpresa = objconfiguracoes.gCnpjEmpresa

        TXTCPF.Text = CnpjEmpresa
        txtCliente.Text = NomeEmpresa

    End Sub

    Sub CarregaBanco()

        Dim objconfiguracoes As New Configuracoes

        txtbanco.DataSource = objconfiguracoes.CarregaBancosFebraban.TbRelacaoBancosNacional
        ' Value and display both use the Banco column, so txtbanco.Text is the bank name that
        ' CarregaNumeroBanco looks up.
        txtbanco.ValueMember = "Banco"
        txtbanco.DisplayMember = "Banco"


    End Sub
    Sub CarregaNumeroBanco()

        Dim objconfiguracoes As New Configuracoes
        Dim NomeBanco As String

        NomeBanco = txtbanco.Text
        objconfiguracoes.CarregaNumeroBancosFebraban(NomeBanco)

        ' The number is read from the property that the lookup call just set on this instance.
        txtNumeroBanco.Text = objconfiguracoes.gNumeroBancoFebraban


    End Sub


    Sub CarregaGrid()

        Dim objconfiguracoes As New Configuracoes
        Dim IdAdminUser As String

        IdAdminUser = MdiPrincipal.lblIdCliente.Text

        With gv
            .DataSource = objconfiguracoes.CarregaBancos(IdAdminUser).TbBanco

            With gv
                ' Column 0 is treated as the record ID and narrowed to 40 pixels.
                .Columns(0).Width = 40
                .Columns(0).HeaderText = "ID"
            End With


        End With

        lbltotal.Text = gv.Rows.Count.ToString


    End Sub

    Private Sub FillByToolStripButton_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim IdAdminUser As String = MdiPrincipal.lblIdCliente.Text
        Dim Banco, ContaCorrente, Agencia, Cnpj As String
        Dim rsACOM As Boolean
        Dim Cliente As String
        Dim havendoBoleto As String

        Dim objconfiguracoes As New Configuracoes

        Banco = txtbanco.Text
        ContaCorrente = txtContaCorrente.Text
        Agencia = txtagencia.Text
        Cnpj = TXTCPF.Text
        Cliente = txtCliente.Text
        Dim codigo = txtNumeroBanco.Text

        ' The checkbox state is passed on as the string "True" or "False", not as a Boolean.
        If ck1.Checked = True Then
            havendoBoleto = "True"
        Else
            havendoBoleto = "False"
        End If


        ' Any one empty field blocks the save; txtNumeroBanco is not checked.
        If txtagencia.Text = "" Or txtbanco.Text = "" Or txtContaCorrente.Text = "" Or TXTCPF.Text = "" Or txtCliente.Text = "" Then
            MsgBox("Preencha todos os campos", MsgBoxStyle.Exclamation, "Validação de Campos")
        Else
            rsACOM = objconfiguracoes.ModuloCadastroBanco(codigo, Banco, ContaCorrente, Agencia, Cnpj, Cliente, havendoBoleto, IdAdminUser)

            If rsACOM = True Then
                MsgBox("Cadastrado Realizado com sucesso", MsgBoxStyle.Information, "Cadastro")
                CarregaGrid()
                ' Clears the pre-filled company name and tax ID as well; CarregaEmpresa refills
                ' them afterwards.
                LimpaCampo()
                CarregaEmpresa()
            Else
                MsgBox("Arquivo Não Cadastrado com sucesso", MsgBoxStyle.Information, "Cadastro")
            End If
        End If



    End Sub

    ''' <summary>
    ''' txtNumeroBanco and ck1 are not reset here.
    ''' </summary>
    Public Sub LimpaCampo()

        txtagencia.Text = ""
        txtbanco.Text = ""
        txtContaCorrente.Text = ""
        TXTCPF.Text = ""
        txtCliente.Text = ""


    End Sub

    Private Sub txtbanco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtbanco.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' Runs on every change of selection, keeping the bank number in step with the chosen bank.
    ''' </summary>
    Private Sub txtbanco_SelectedValueChanged(sender As Object, e As EventArgs) Handles txtbanco.SelectedValueChanged

        CarregaNumeroBanco()


    End Sub
End Class
