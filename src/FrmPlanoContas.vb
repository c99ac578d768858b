''' <summary>
''' Registers and deletes entries for the client whose id is in MdiPrincipal's lblIdCliente and
''' lists them in gv. CarregaGrig rebinds the grid from ConsultaPlano and refreshes the row count
''' label. It runs on Load, after a successful save (which also clears txtplano) and after a
''' successful delete. A delete asks for confirmation first, then passes the text of the current
''' row's column 0, the ID column, to DeletaPlano. Nothing happens if no row is current.
''' </summary>
Public Class FrmPlanoContas
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim obj As New Configuracoes
        If obj.CadastroPlanodeConta(txtplano.Text, MdiPrincipal.lblIdCliente.Text) Then
            MsgBox("Cadastrado Realizado com sucesso", vbInformation, "Cadastro")
            CarregaGrig()
            txtplano.Text = ""
        Else
            MsgBox("Arquivo Não Cadastrado com sucesso", vbInformation, "Cadastro")
        End If
    End Sub

    Private Sub FrmPlanoContas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaGrig()
    End Sub

    Public Sub CarregaGrig()
        Dim obj As New Configuracoes
        gv.DataSource = obj.ConsultaPlano(MdiPrincipal.lblIdCliente.Text).TbPlanodeContas
        gv.Columns(0).Width = 40
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).Width = 250
        gv.Columns(1).HeaderText = "Plano de Contas"
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir") = vbYes Then
            If gv.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Dim obj As New Configuracoes
            If obj.DeletaPlano(gv.CurrentRow.Cells(0).Value.ToString) Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")
                CarregaGrig()
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
