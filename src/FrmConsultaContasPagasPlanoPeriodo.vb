' Windows form that lists a client's paid bills between two dates, filtered by an account plan and
' a sub-plan picked in two linked combo boxes, and lets the user delete a bill, reopen it, or
' preview a printed page. The client id comes from the main MDI form's label, and every data call
' goes through Configuracoes. The sub-plan list is queried with the plan combo's current text, so
' the plan list must be filled first. Each successful grid load recomputes the Valor total and the
' row count; the print page reads that total back from TextBox1.
Imports System.Data.SqlClient

Public Class FrmConsultaContasPagasPlanoPeriodo

#Region "Declaração de Variaveis / caneta e fontes / impressora / "

    Private RelatorioTitulo As String                                   '  Titulo do Relatório
    Dim LinhasPorPagina As Single = 0                                   'Número máximo de linhas por página
    Dim PosicaoDaLinha As Single = 0                                    'Posição de impressão
    Dim LinhaAtual As Integer = 0                                       'Linhas a imprimir
    Dim PaginaActual As Integer = 0                                     'Página actual
    ''' <summary>
    ''' The pen and fonts are form-level, so every PrintPage call reuses the same objects.
    ''' </summary>
    Dim CanetaDaImpressora As New Pen(Color.Black, 1) 'Caneta para a impressora
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)   ' Fontes
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)   ' Fontes
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold) ' Fontes
    Dim FonteRodape As New Font("Arial", 7)
    Dim FonteNormal As New Font("Arial", 9)
    Dim EspacoEntreLinhas As New Font("Arial", 15)
    ''' <summary>
    ''' Shared instance used only by the reopen button; the other methods create their own
    ''' Configuracoes.
    ''' </summary>
    Dim cr As New Configuracoes

#End Region

    ''' <summary>
    ''' Order matters: the grid query reads both combos, and carregacombo2 reads the plan text that
    ''' CarregaCombo has just loaded.
    ''' </summary>
    Private Sub FrmConsultaContasPagasPlanoPeriodo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaCombo()
        CarregaGV()
        carregacombo2()
    End Sub
    Public Sub CarregaGV()
        Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text
        Dim Configuracoes As New Configuracoes
        Dim data1 As String = Me.data1.Text
        Dim data2 As String = Me.data2.Text
        Dim cboplano As String = Me.cboplano.Text
        Dim SubPlanodeContas As String = Me.CboPlanodeContas.Text

        ' Any failure, such as a bad date, is reported and leaves the grid, total and count as
        ' they were.
        Try

            With Me.gv
                ' CDate parses the text box text, and an unparsable date throws here. The column
                ' settings below address indexes 0 to 7, so the returned table must have at least
                ' eight columns in this order.
                .DataSource = Configuracoes.BuscaContasaPagasPeriodoComPlano(CDate(data1), CDate(data2), cboplano, SubPlanodeContas, IdCliente).TbContasPagar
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

            SomaProdução()
            ' Row count of the grid as just reloaded, shown next to the summed total.
            Me.lbltotal.Text = Me.gv.Rows.Count.ToString

        Catch ex As Exception
            MsgBox(ex.Message.ToString)

        End Try

    End Sub
    Public Sub CarregaCombo()

        Dim Configuracoes As New Configuracoes
        Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text
        Me.cboplano.DataSource = Configuracoes.CarregaPlanoContas(IdCliente).TbPlanodeContas
        Me.cboplano.DisplayMember = "PlanodeContas"
        Me.cboplano.ValueMember = "PlanodeContas"

    End Sub
    Public Sub carregacombo2()

        Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text
        Dim Configuracoes As New Configuracoes
        ' The sub-plan query is keyed on the plan's display text, which is empty until
        ' CarregaCombo has bound the plan list.
        Dim PlanodeContas As String = Me.cboplano.Text
        Me.CboPlanodeContas.DataSource = Configuracoes.ConsultaSubPlano(PlanodeContas, IdCliente).TbSubPlanodeContas
        Me.CboPlanodeContas.DisplayMember = "SubPlano"
        Me.CboPlanodeContas.ValueMember = "SubPlano"
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CarregaGV()
    End Sub

    Public Sub SomaProdução()

        Dim total As Decimal

        ' An error while summing is swallowed, and TextBox1 keeps its previous text.
        Try

            For Each dr As DataGridViewRow In Me.gv.Rows

                ' A null or non-numeric Valor cell is skipped and adds nothing to the total.
                If IsNumeric(dr.Cells(4).Value) Then total += CDec(dr.Cells(4).Value)

            Next

            ' Column 4 values 100, 25.5 and an empty cell give 125.5, shown as 125.50 with the
            ' current culture's separators.
            TextBox1.Text = FormatNumber(total, 2)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Dispose runs before Close, and it also releases the form's controls.
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub cboplano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Runs whenever the selected plan changes, so the sub-plan list always follows the plan shown.
    ''' </summary>
    Private Sub cboplano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedValueChanged
        carregacombo2()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub
    Public Sub deleta()

        ' Confirmation is asked first; the check for a selected row only runs after Yes.
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = vbYes Then

            Dim Configuracoes As New Configuracoes
            Dim ID As String
            If Me.gv.CurrentRow Is Nothing Then Exit Sub
            ' Column 7 holds IdNumero, the key sent to DeletaContasPagas.
            ID = Me.gv.CurrentRow.Cells(7).Value.ToString
            Dim RegistroExcluido As Boolean = Configuracoes.DeletaContasPagas(ID)

            If RegistroExcluido = True Then

                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                ' Reloading removes the deleted row and recomputes the total and count.
                Me.CarregaGV()
            End If
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub

    Private Sub Imprimir_Fornecedores()

        Try

            'Definir o titulo do relatório
            RelatorioTitulo = "Contas Pagas por Contas Contábil + Plano de Contas"

            'Instanciar um componente de impressão
            Dim Impressao As New System.Drawing.Printing.PrintDocument

            ' Handlers are attached to a new PrintDocument on each call, so they never stack
            ' across clicks; both objects are disposed once the preview closes.
            AddHandler Impressao.PrintPage, AddressOf Relatorio

            AddHandler Impressao.BeginPrint, AddressOf Inicio_Impressao

            'Definir um PrintPreviewDialog para visualizar a impressão
            Dim Preview As New PrintPreviewDialog

            With Preview
                'Definir o documento a visualizar
                .Document = Impressao

                'Maximizar a janela
                .WindowState = FormWindowState.Maximized

                'Definir o zoom da visualização
                .PrintPreviewControl.Zoom = 1

                'Definir o titulo do preview
                .Text = RelatorioTitulo

                'Visualizar o PrintPreviewDialog
                .ShowDialog()

            End With

            Preview.Dispose()
            Impressao.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' BeginPrint runs before the first PrintPage of each print run, including the preview render
    ''' and any print started from the preview window.
    ''' </summary>
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

        'Inicializar a primeira linha a imprimir
        For Each linha As DataGridViewRow In Me.gv.Rows

            ' Tag 0 is placed on the first cell of every row, and the page counter is reset below.
            linha.Cells(0).Tag = 0

        Next

        'Inicializar a página actual
        PaginaActual = 1

    End Sub

    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Capacity example: a margin height of 900 and a font height of 15 give 900 / 15 - 30 = 30
        ' lines.
        Dim MargemSuperior As Single = e.MarginBounds.Top
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemInferior As Single = e.MarginBounds.Bottom
        Dim MargemEsquerda As Single = e.MarginBounds.Left

        'Inicializar a variável com a linha que está a ser impressa
        LinhaAtual = 0

        'Calcular o número máximo de linhas por página
        LinhasPorPagina = (e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics)) - 30

        ' The total is drawn 20 units below the bottom margin and 135 left of the right margin;
        ' the rule above it sits 15 below the margin and extends 40 left and 20 right past the
        ' margins.
        e.Graphics.DrawString("Total a pagar:  " & Me.TextBox1.Text, FonteNegrito, Brushes.Black, MargemDireita - 135, MargemInferior + 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, MargemInferior + 15, MargemDireita + 20, MargemInferior + 15)
        ' HasMorePages is set by comparing LinhaAtual, reset to 0 above, with the computed
        ' capacity, so another page is requested only when that capacity is negative.
        PaginaActual += 1

        'Testar se é necessária uma página adicional
        If LinhaAtual > LinhasPorPagina Then
            'Será necessária mais uma página
            e.HasMorePages = True
        Else
            'Não será necessária mais nenhuma página
            e.HasMorePages = False
        End If

    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' The cell text is assigned to an Integer by implicit conversion, so a non-numeric
        ' IdNumero raises a conversion error.
        Dim IdNumero As Integer
        If Me.gv.CurrentRow Is Nothing Then Exit Sub
        IdNumero = Me.gv.CurrentRow.Cells(7).Value.ToString
        ' Passing status Aberto makes RetornarContaPagar return the paid bill to open.
        Dim Status As String = "Aberto"
        Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text

        Dim RetornoConta As Boolean = cr.RetornarContaPagar(IdNumero, Status, IdCliente)

        If RetornoConta Then

            MsgBox("Retorno de conta realizado com Sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")
            ' After a successful reopen, the grid reload drops the bill if the query no longer
            ' returns it, and the total is recomputed.
            CarregaGV()

        End If


    End Sub
End Class
