' Lets the user pick one of the current client's chart-of-accounts entries, list its sub-accounts,
' add a new sub-account with a generated code and delete the selected one. The client id is always
' read from MdiPrincipal's label. Loading or changing the combo runs CarregaIdPlano, which sets
' idnumero and txtcodigoPlano and then refills the grid and lbltotal. Button1 builds the new code
' from those values, so they must be current before it runs.
Imports System.Data.SqlClient
Public Class FrmSubPlanodeContas
    Dim cr As New Configuracoes
    ''' <summary>
    ''' Account code of the selected entry, set by CarregaIdPlano and used as the prefix of new
    ''' sub-account codes.
    ''' </summary>
    Dim idnumero As String

    Private Sub FrmSubPlanodeContas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        cboPlano.DataSource = cr.ConsultaPlano(idcliente).TbPlanodeContas
        cboPlano.DisplayMember = "PlanodeContas"
        cboPlano.ValueMember = "PlanodeContas"
        ' Mono raises no SelectedValueChanged when the members are set, so the first account is
        ' loaded here.
        CarregaIdPlano()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dispose()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim idcliente As String = (MdiPrincipal.lblIdCliente.Text)
        Dim resp As Boolean
        Dim idP As String = idnumero ' CÓD DO PLANO DE CONTAS
        Dim sub1 As String = txtsubPlano.Text ' nome do subPlano
        Dim nnn As String 'numero do subpoano
        Dim c As String = cboPlano.Text

        ' lbltotal holds the grid's row count as text, so zero rows give the first number, 1.
        If lbltotal.Text = 0 Then
            nnn = lbltotal.Text + 1
        Else
            Dim maior As Integer = 0
            For Each r As DataGridViewRow In gv.Rows
                Dim cod As String = Convert.ToString(r.Cells(0).Value)
                Dim n As Integer
                ' Only the part after the last dot is parsed; a code with no dot is parsed whole
                ' and a non-numeric tail is skipped. Rows 3.2 and 3.10 give maior 10, because the
                ' comparison is numeric, not textual.
                If Integer.TryParse(cod.Substring(cod.LastIndexOf(".") + 1), n) AndAlso n > maior Then maior = n
            Next
            nnn = maior + 1
        End If
        ' The new code is the account code, a dot, and the highest number listed plus one. For example,
        ' account "3" with "3.4" as its highest listed code gives "3.5".
        Dim CDsub As String = (idnumero) & "." & (nnn)

        ' After a successful insert the grid is reloaded, so lbltotal and the next generated
        ' number include the new row.
        resp = cr.CadastroSubPlanodeConta(sub1, idP, CDsub, c, idcliente)


        If resp = True Then
            txtsubPlano.Text = ""

            MsgBox("Cadastro Realizado com Sucesso!", MsgBoxStyle.Exclamation, "Cadastro")
            carregaGridPORnOME()

        Else
            MsgBox("Cadastro Recusado!", MsgBoxStyle.Exclamation, "Cadastro")

        End If

    End Sub

    ''' <summary>
    ''' Passes the account code from txtcodigoPlano to MontacodigoSubPlano2, then reads that call's
    ''' result from cr.gIdPlanoContas.
    ''' </summary>
    Public Sub SalvaCodigoPlano()
        Dim combo As String = cboPlano.Text
        Dim c As Boolean

        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim IDPlanoConta As String
        Dim IDPlanoContaS As String

        IDPlanoConta = txtcodigoPlano.Text

        c = cr.MontacodigoSubPlano2(IDPlanoConta, idcliente)
        IDPlanoContaS = cr.gIdPlanoContas
        Dim i As String = IDPlanoContaS

    End Sub

    Public Sub CarregaIdPlano()

        Dim c As Boolean
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text

        Dim combo As String
        combo = cboPlano.Text
        ' CarregaIDPlanoContas looks up the selected account name and leaves its code in
        ' cr.gIdPlanoContas, which is read next.
        c = cr.CarregaIDPlanoContas(combo, idcliente)
        idnumero = cr.gIdPlanoContas

        ' The text box must be set before carregaGridPORnOME, which filters the grid by its text.
        txtcodigoPlano.Text = idnumero

        carregaGridPORnOME()

    End Sub
    Public Sub carregaGridPORnOME()

        Dim BC As New Configuracoes
        Dim g As String = txtcodigoPlano.Text
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        With gv
            ' Column 0 holds the sub-account code that Button1 and deleta read, and column 1 holds
            ' its name.
            .DataSource = BC.buscaPORIDPLANO(g, idcliente).TbSubPlanodeContas
            .Columns(0).Width = 65
            .Columns(0).HeaderText = "Cod."
            .Columns(1).Width = 250
            .Columns(1).HeaderText = "SubPlano de Contas"
        End With

        ' Stored for Button1, which uses it to tell an empty list from a populated one.
        Dim tt As String = gv.Rows.Count.ToString()
        lbltotal.Text = tt
    End Sub

    ''' <summary>
    ''' Each new selection reloads the account code and the grid.
    ''' </summary>
    Private Sub cboPlano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboPlano.SelectedValueChanged

        CarregaIdPlano()
    End Sub

    Sub deleta()
        ' deleção
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") _
           = MsgBoxResult.Yes Then


            Dim BC As New Configuracoes
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim d As String = gv.CurrentRow.Cells(0).Value.ToString()

            Dim e As Boolean
            ' Deletion is keyed by the code in column 0 alone; if it fails, no message is shown
            ' and the grid is left as it is.
            e = BC.DeletaSubPlano(d)

            If e = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")

                carregaGridPORnOME()
            End If

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub

    Private Sub cboPlano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPlano.SelectedIndexChanged

    End Sub
End Class
