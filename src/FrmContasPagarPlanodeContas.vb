' Lists a client's accounts payable for a date range, filtered by a chart-of-accounts plan and
' sub-plan. It shows the sum of their values and lets the user delete or reopen the selected entry
' or preview a printed report. On load the plan combo is filled first, then the grid, then the
' sub-plan combo, and choosing another plan refills the sub-plan combo. The queries and the reopen
' call go through Configuracoes with the client id read from MdiPrincipal.lblIdCliente. Every grid
' reload recomputes the total in TextBox1, which the print handler then draws at the page foot.
Imports System.Drawing.Printing

Public Class FrmContasPagarPlanodeContas

    Private RelatorioTitulo As String
    ''' <summary>
    ''' Print state shared between the BeginPrint and PrintPage handlers; PaginaActual is reset to 1
    ''' when printing starts and grows by one per page.
    ''' </summary>
    Private LinhasPorPagina As Single = 0
    Private PosicaoDaLinha As Single = 0
    Private LinhaAtual As Integer = 0
    Private PaginaActual As Integer = 0
    Private CanetaDaImpressora As New Pen(Color.Black, 1)
    Private FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Private FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Private FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Private FonteRodape As New Font("Arial", 7)
    Private FonteNormal As New Font("Arial", 9)
    Private EspacoEntreLinhas As New Font("Arial", 15)
    ''' <summary>
    ''' Shared instance used only by the reopen button; the other methods create a fresh
    ''' Configuracoes for each call.
    ''' </summary>
    Dim cr As New Configuracoes

    Private Sub FrmConsultaContasPagasPlanoPeriodo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CarregaGV reads the text of both combos, so it filters by whatever they hold at this
        ' point in the load.
        CarregaCombo()
        CarregaGV()
        carregacombo2()

    End Sub

    Sub CarregaGV()

        Dim id As String
        id = MdiPrincipal.lblIdCliente.Text
        Dim dba As New Configuracoes
        ' The picker texts are implicitly converted to Date here, before the Try.
        Dim dataini As Date = data1.Text
        Dim datafim As Date = data2.Text
        Dim plano As String = cboplano.Text
        Dim subplano As String = CboPlanodeContas.Text

        Try
            With gv
                .DataSource = dba.BuscaContasaPagarPeriodoComPlano(dataini, datafim, plano, subplano, id).TbContasPagar

                ' Columns are addressed by position, so the returned table's column order matters:
                ' index 4 is summed as the value and index 7 is read as the row key by delete and
                ' reopen.
                .Columns(0).Width = 90
                .Columns(0).HeaderText = "Vencimento"

                .Columns(1).Width = 210
                .Columns(1).HeaderText = "Descrição"

                .Columns(2).Width = 220
                .Columns(2).HeaderText = "Plano de Contas"

                .Columns(3).Width = 220
                .Columns(3).HeaderText = "Ct Cont."

                .Columns(4).Width = 100
                .Columns(4).HeaderText = "Valor"

                .Columns(5).Width = 120
                .Columns(5).HeaderText = "Lancamento"

                .Columns(6).Width = 80
                .Columns(6).HeaderText = "Status"

                .Columns(7).Width = 80
                .Columns(7).HeaderText = "IdNumero"

            End With

            ' The total is recomputed after each rebinding so it matches the filtered rows.
            SomaProdução()

            ' This label gets the number of rows, not the sum, which goes to TextBox1.
            lbltotal.Text = gv.Rows.Count.ToString
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub
    Sub CarregaCombo()
        Dim dba As New Configuracoes
        Dim id As String
        id = MdiPrincipal.lblIdCliente.Text
        cboplano.DataSource = dba.CarregaPlanoContas(id).TbPlanodeContas
        cboplano.DisplayMember = "PlanodeContas"
        cboplano.ValueMember = "PlanodeContas"

    End Sub

    Sub carregacombo2()

        Dim id As String
        id = MdiPrincipal.lblIdCliente.Text
        Dim dba As New Configuracoes
        Dim plano As String = cboplano.Text
        CboPlanodeContas.DataSource = dba.ConsultaSubPlano(plano, id).TbSubPlanodeContas
        CboPlanodeContas.DisplayMember = "SubPlano"
        CboPlanodeContas.ValueMember = "SubPlano"

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CarregaGV()
    End Sub

    Sub SomaProdução()
        Try
            Dim total As Decimal
            For Each row As DataGridViewRow In gv.Rows
                ' Empty or non-numeric cells are skipped.
                If IsNumeric(row.Cells(4).Value) Then total += row.Cells(4).Value
            Next
            ' Two decimals in the current culture's format, for example 150.5 and 49.5 give
            ' 200.00; any error is swallowed and the previous text stays.
            TextBox1.Text = FormatNumber(total, 2)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub cboplano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedIndexChanged

    End Sub

    Private Sub cboplano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedValueChanged
        ' Keeps the sub-plan list tied to the selected plan.
        carregacombo2()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub
    Sub deleta()
        ' The user confirms before the selected row is checked, so with no row selected the method
        ' quits only after Yes.
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
            Dim ctr As New Configuracoes
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim Id As String = gv.CurrentRow.Cells(7).Value.ToString
            Dim RSP = ctr.DeletaContasPagas(Id)

            ' The grid is reloaded only when the delete reports success; a False result shows
            ' nothing.
            If RSP = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                CarregaGV()
            End If

        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub
    Private Sub Imprimir_Fornecedores()

        Try

            RelatorioTitulo = "Contas por Contas Contábil + Plano de Contas"
            Dim Doc As New PrintDocument
            ' The preview dialog renders pages through these handlers, and BeginPrint runs before
            ' the first PrintPage.
            AddHandler Doc.PrintPage, AddressOf Relatorio
            AddHandler Doc.BeginPrint, AddressOf Inicio_Impressao
            Dim pdp As New PrintPreviewDialog
            With pdp
                .Document = Doc
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1.0
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
            pdp.Dispose()
            Doc.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub
    Private Sub Inicio_Impressao(sender As Object, e As PrintEventArgs)

        For Each dataRow As DataGridViewRow In gv.Rows
            ' Each row's first cell gets a Tag of 0, and the page counter is reset before any page
            ' is rendered.
            dataRow.Cells(0).Tag = 0
        Next

        PaginaActual = 1
    End Sub
    Private Sub Relatorio(sender As Object, e As PrintPageEventArgs)

        Dim MargemSuperior As Single = e.MarginBounds.Top
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemInferior As Single = e.MarginBounds.Bottom
        Dim MargemEsquerda As Single = e.MarginBounds.Left

        LinhaAtual = 0

        ' Lines that fit between the margins minus 30; for example, a 900-unit margin height with
        ' a 15-unit font line gives 60 - 30 = 30.
        LinhasPorPagina = (e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics)) - 30

        ' The total is drawn 20 units below the bottom margin, starting 135 units left of the
        ' right margin, with a rule 15 units below the margin running from 40 left of the left
        ' margin to 20 right of the right one.
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, MargemDireita - 135, MargemInferior + 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, MargemInferior + 15, MargemDireita + 20, MargemInferior + 15)

        PaginaActual += 1

        ' LinhaAtual was set to 0 above, so another page is requested only when LinhasPorPagina is
        ' below zero.
        If LinhaAtual > LinhasPorPagina Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If gv.CurrentRow Is Nothing Then Exit Sub
        ' The IdNumero cell is converted to Integer and sent with status Aberto and the client id,
        ' and the grid reloads only on success.
        Dim ida As Integer = gv.CurrentRow.Cells(7).Value.ToString
        Dim status As String = "Aberto"
        Dim id As String = MdiPrincipal.lblIdCliente.Text
        Dim RSP As Boolean = cr.RetornarContaPagar(ida, status, id)

        If RSP = True Then
            MsgBox("Retorno de conta realizado com Sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")
            CarregaGV()
        End If


    End Sub
End Class
