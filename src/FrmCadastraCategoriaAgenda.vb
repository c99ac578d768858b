''' <summary>
''' Manages the agenda categories of the client id in MdiPrincipal.lblIdCliente. CarregaGrig reloads
''' the grid and the lbltotal count from Configuracoes. It runs on load, after a successful insert
''' and after a successful delete, so the grid shows the result of the latest query.
''' </summary>
Public Class FrmCadastraCategoriaAgenda
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim obj As New Configuracoes
        If obj.cadastrarCategoriaAgenda(txtcategoria.Text, MdiPrincipal.lblIdCliente.Text) Then
            MsgBox("Cadastrado Realizado com sucesso", vbInformation, "Cadastro")
            CarregaGrig()
            ' The text is cleared only after a successful insert, so a failed entry can be retried
            ' as typed.
            txtcategoria.Text = ""
        Else
            MsgBox("Arquivo Não Cadastrado com sucesso", vbInformation, "Cadastro")
        End If
    End Sub

    Private Sub FrmCadastraCategoriaAgenda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaGrig()
    End Sub

    Public Sub CarregaGrig()
        Dim obj As New Configuracoes
        gv.DataSource = obj.CarregaCategoriaAgenda(MdiPrincipal.lblIdCliente.Text).TbCategoriaAgenda
        gv.Columns(0).Width = 40
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).Width = 250
        gv.Columns(1).HeaderText = "Categoria"
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir") = vbYes Then
            ' The check comes after the confirmation, so with no row selected the user is asked
            ' and then nothing happens.
            If gv.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Dim obj As New Configuracoes
            ' The id in column 0 is passed as text. On a failed delete no message appears and the
            ' grid is not reloaded.
            If obj.DeletaCategoriaAgenda(gv.CurrentRow.Cells(0).Value.ToString) Then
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
