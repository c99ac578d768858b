''' <summary>
''' Searches the clients of the id in MdiPrincipal.lblIdCliente by name (Button1) or by status
''' (Button5). Both paths end in CarregaGrig, which binds the returned DsCliente and labels columns
''' 0, 1 and 3. Button3 deletes the selected row by its column-0 id and then repeats the name search
''' through Button1.PerformClick. Button4 loads that id through buscaClienteparaalterar, which fills
''' the preclient fields of the same Configuracoes instance, and copies them into a new FrmCliente.
''' </summary>
Public Class FrmConsultaCliente

    Public Sub CarregaGrig(ds As DsCliente)
        gv.DataSource = ds.TbCliente
        gv.Columns(0).Width = 40
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).Width = 120
        gv.Columns(1).HeaderText = "CNPJ/CPF"
        ' Column 2 keeps its generated header and width.
        gv.Columns(3).Width = 250
        gv.Columns(3).HeaderText = "Cliente"
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim obj As New Configuracoes
        CarregaGrig(obj.BuscaClientePorNomeConsertado(txtnome.Text, MdiPrincipal.lblIdCliente.Text))
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim obj As New Configuracoes
        CarregaGrig(obj.BuscaClientePorNomeConsertadoStatus(cboStatus.Text, MdiPrincipal.lblIdCliente.Text))
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir") = vbYes Then
            If gv.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Dim obj As New Configuracoes
            If obj.DeletaCliente(gv.CurrentRow.Cells(0).Value.ToString) Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")
                ' The refresh repeats the name search, so after a delete made from a status search
                ' the grid shows the name results instead.
                Button1.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the picked client in FrmCliente, whose Salvar updates the row that lblidnumero names.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If gv.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim obj As New Configuracoes
        Dim idnumero As String = gv.CurrentRow.Cells(0).Value.ToString
        ' The preclient fields read below are filled by this call, so they are taken from this
        ' same obj only after it returns True.
        If obj.buscaClienteparaalterar(idnumero, MdiPrincipal.lblIdCliente.Text) Then
            Dim FormCliente As New FrmCliente
            FormCliente.lblidnumero.Text = idnumero
            FormCliente.txtCpf.Text = obj.preclientecpf
            FormCliente.txtnome.Text = obj.preclientenome
            FormCliente.txtdatanascimento.Text = obj.preclientedatanascimento
            FormCliente.txtenderecojunto.Text = obj.preclienteendereco
            FormCliente.txtbairro.Text = obj.preclientebairro
            FormCliente.txtcidade.Text = obj.preclientecidade
            FormCliente.txtuf.Text = obj.preclienteuf
            FormCliente.txttelefonecomercial.Text = obj.preclientetelefone1
            FormCliente.txttelefonecelular.Text = obj.preclientetelefone2
            FormCliente.txtmail.Text = obj.preclienteemail
            FormCliente.txtcep.Text = obj.preclientecep
            FormCliente.TextBox1.Text = obj.preclientecontato
            FormCliente.txtrgcontato.Text = obj.preclientergcontato
            FormCliente.txtcpfcontato.Text = obj.preclientetxtcpfcontato
            FormCliente.txtobs.Text = obj.preclientetxtobs
            FormCliente.txtResponsavel.Text = obj.preclienteresponsavel
            FormCliente.cboStatus.Text = obj.preclienteStatus
            FormCliente.cboTipoCliente.Text = obj.preclientetipoCliente
            ' A CPF has 11 digits, a CNPJ 14.
            FormCliente.ChecaCNPJ.Checked = obj.preclientecpf.Replace(".", "").Replace("-", "").Length <> 11
            FormCliente.ChecaCPF.Checked = Not FormCliente.ChecaCNPJ.Checked
            ' Setting MdiParent before Show opens the editor inside the main window, and this
            ' search form stays open beside it.
            FormCliente.MdiParent = MdiPrincipal
            FormCliente.Show()
        Else
            MsgBox("Cliente não encontrado", MsgBoxStyle.Exclamation, "Consulta")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
