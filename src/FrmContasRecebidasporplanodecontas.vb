' Shows a client's received accounts, filtered by a date range, an account plan and a sub-plan, in
' a grid, with a running total and a print preview. The client id comes from the MDI parent's
' label and is passed to every Configuracoes query. Choosing a plan reloads the sub-plan combo,
' and the grid reads both combos and both date boxes each time it reloads. Deleting a row or
' reopening it uses the id in grid column 7, then reloads the grid. Printing resets page state in
' BeginPrint before PrintPage draws the footer.
Imports System.Drawing.Printing

Public Class FrmContasRecebidasporplanodecontas
    Dim RelatorioTitulo As String
    Dim LinhasPorPagina As Single = 0
    Dim CanetaDaImpressora As New Pen(Color.Black, 1)
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As New Font("Arial", 7)
    Dim FonteNormal As New Font("Arial", 9)
    Dim EspacoEntreLinhas As New Font("Arial", 15)
    Dim PosicaoDaLinha As Single = 0
    Dim LinhaAtual As Integer = 0
    Dim PaginaActual As Integer = 0
    ''' <summary>
    ''' Shared instance used only by Button5_Click; the other methods create a local Configuracoes
    ''' of the same name that hides this one.
    ''' </summary>
    Dim cr As New Configuracoes
    Private Sub FrmContasRecebidasporPeriodo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' CarregaCombo must run before carregacombo2, because the sub-plan query uses the text of
        ' the selected plan.
        CarregaCombo()

        CarregaGV()

        carregacombo2()


    End Sub
    Sub CarregaCombo()

        Dim cr As New Configuracoes
        Dim IdCliente As String
        IdCliente = MdiPrincipal.lblIdCliente.Text
        ' Display and value are the same column, so cboplano.Text is the plan name that the
        ' sub-plan and grid queries expect.
        cboplano.DataSource = cr.CarregaPlanoContas(IdCliente).TbPlanodeContas
        cboplano.DisplayMember = "PlanodeContas"
        cboplano.ValueMember = "PlanodeContas"
    End Sub

    Sub carregacombo2()


        Dim idCliente As String = MdiPrincipal.lblIdCliente.Text
        Dim cr As New Configuracoes
        Dim dr As String = cboplano.Text

        ' Sub-plans are looked up by the plan's text, so an empty plan combo yields the sub-plans
        ' for an empty name.
        CboPlanodeContas.DataSource = cr.ConsultaSubPlano(dr, idCliente).TbSubPlanodeContas
        CboPlanodeContas.DisplayMember = "SubPlano"
        CboPlanodeContas.ValueMember = "SubPlano"




    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click


        CarregaGV()
    End Sub
    Sub CarregaGV()
        Dim IdCliente As String

        IdCliente = MdiPrincipal.lblIdCliente.Text

        Dim cr As New Configuracoes

        Dim dataDe, dataAte As String

        ' The date boxes are read as text and converted with CDate below, so text that is not a
        ' date throws and is caught.
        dataDe = data1.Text
        dataAte = data2.Text
        Dim plano As String
        Dim subplano As String
        plano = cboplano.Text
        subplano = CboPlanodeContas.Text


        Try
            With gv


                ' The column setup below assumes the returned table has at least eight columns in
                ' this order. Column 3 is summed and column 7 is used as the row key.
                .DataSource = cr.BuscaContasaReceberPeriodoComPlano(CDate(dataDe), CDate(dataAte), plano, subplano, IdCliente).TbReceber

                .Columns(0).Width = 90
                .Columns(0).HeaderText = "Vencimento"
                .Columns(1).Width = 210
                .Columns(1).HeaderText = "Descrição"

                .Columns(2).Width = 220
                .Columns(2).HeaderText = "Plano de Contas"
                .Columns(3).Width = 100
                .Columns(3).HeaderText = "Valor"
                .Columns(4).Width = 220
                .Columns(4).HeaderText = "Ct Cont."
                .Columns(5).Width = 120
                .Columns(5).HeaderText = "Lancamento"
                .Columns(6).Width = 80

                .Columns(6).HeaderText = "Status"
                .Columns(7).Width = 80

                .Columns(7).HeaderText = "IdNumero"

            End With

            SomaProdução()
            ' Row count, shown alongside the money total from SomaProdução.
            lbltotal.Text = gv.Rows.Count.ToString

        Catch ex As Exception

        End Try
    End Sub
    Sub SomaProdução()
        Try
            Dim total As Decimal = 0

            ' Adds up column 3 and skips DBNull cells. For example, 10.50, empty and 4.25 give
            ' 14.75, shown with two decimals in the current culture.
            For Each item As DataGridViewRow In gv.Rows
                If Not IsDBNull(item.Cells(3).Value) Then total += item.Cells(3).Value


            Next
            TextBox1.Text = FormatNumber(total, 2)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()


    End Sub
    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Contas Receber por Contas Contábil + Plano de Contas"
            ' PrintPage draws each page and BeginPrint resets state once per run, so a preview and
            ' a later print both start from page 1.
            Dim PD As PrintDocument = New PrintDocument()
            AddHandler PD.PrintPage, AddressOf Relatorio
            AddHandler PD.BeginPrint, AddressOf Inicio_Impressao
            Dim PPV As PrintPreviewDialog = New PrintPreviewDialog()

            With PPV
                .Document = PD
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
            ' ShowDialog blocks until the preview closes, so disposing here happens only after
            ' printing is done.
            PPV.Dispose()
            PD.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
    End Sub
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As PrintEventArgs)

        For Each row As DataGridViewRow In gv.Rows

            ' Marks every row as not yet printed before the first page.
            row.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub

    Private Sub Relatorio(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim MargemEsquerda As Single = e.MarginBounds.Top
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemInferior As Single = e.MarginBounds.Bottom
        Dim MargemSuperior As Single = e.MarginBounds.Left

        LinhaAtual = 0

        ' Lines that fit, minus 30. For example, a 900-unit margin height and a 15-unit font give
        ' 60 − 30 = 30.
        LinhasPorPagina = e.MarginBounds.Height() / FonteNormal.GetHeight(e.Graphics) - 30


        'Rodape
        e.Graphics.DrawString("Total a pagar:  " + TextBox1.Text, FonteNegrito, Brushes.Black, MargemDireita - 135, MargemInferior + 20, New StringFormat)


        e.Graphics.DrawLine(CanetaDaImpressora, MargemSuperior - 40, MargemInferior + 15, MargemDireita + 20, MargemInferior + 15)


        PaginaActual += 1

        ' LinhaAtual was just set to 0, so more pages are requested only when LinhasPorPagina
        ' comes out negative.
        If LinhaAtual > LinhasPorPagina Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub


    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        deleta()
    End Sub

    Sub deleta()

        If gv.CurrentRow Is Nothing Then Exit Sub
        Dim resp As MsgBoxResult

        resp = MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir")
        If resp = MsgBoxResult.Yes Then

            Dim cr As New Configuracoes
            Dim Id As String


            ' Column 7, titled IdNumero, is the key sent to the delete call. The grid reloads only
            ' when the delete reports success.
            Id = gv.CurrentRow.Cells(7).Value.ToString
            Dim sucesso As Boolean
            sucesso = cr.DeletaContasrecebidasplanoContas(Id)

            If sucesso = True Then

                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                CarregaGV()


            End If
        End If


    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        If gv.CurrentRow Is Nothing Then Exit Sub
        ' Reopens the selected receivable by setting its status to "Aberto". CInt throws if the id
        ' cell is not numeric.
        Dim Numero As Integer = CInt(gv.CurrentRow.Cells(7).Value.ToString)
        Dim baixado As String = "Aberto"
        Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text
        Dim sucesso As Boolean = cr.RetornarContaReceber(Numero, baixado, IdCliente)

        If sucesso = True Then

            MsgBox("Retorno de conta realizado com Sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")
            CarregaGV()


        End If


    End Sub



    Private Sub cboplano_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboplano.SelectedIndexChanged


    End Sub

    Private Sub cboplano_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cboplano.SelectedValueChanged
        ' Each change of the selected plan reloads the sub-plan list from the new plan text.
        carregacombo2()
    End Sub
End Class
