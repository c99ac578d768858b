''' <summary>
''' Lists paid bills for a date range and a chosen plan of accounts, for the client id shown on
''' MdiPrincipal, and totals their values. It also lets the user delete a bill, return it to open
''' status, or print a paginated report. Load fills the plan combo. Button1 runs carregaGrid, which
''' binds the grid and then calls SomaProdução to put the sum in TextBox1 and the row count in
''' lbltotal. Printing reads the grid and TextBox1 directly, so it reports whatever the last load
''' produced. Delete and return both take the id from column 7 and reload the grid when the call
''' succeeds.
''' </summary>
Public Class FrmConsultaContasPagasContaContabil

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        carregaGrid()
    End Sub
    Public Sub carregaGrid()
        Dim d1, d2, cboplano As String

        d1 = data1.Text
        d2 = data2.Text

        cboplano = Me.cboplano.Text

        ' The dates stay as text until CDate runs at the query. An unparsable date, or any other
        ' error below, lands in the empty catch, so the grid and totals keep their previous
        ' contents with no message.
        Try

            Dim cliente As String = MdiPrincipal.lblIdCliente.Text
            With gv
                ' The column indexes assume the returned table has at least eight columns in this
                ' order. Column 4 is summed and printed, and column 7 is the id used by delete and
                ' return. If the table has fewer columns, Columns(n) throws and the steps after
                ' it, including the total, are skipped.
                .DataSource = cr.BuscaContasaPagasPeriodoContaContabil(CDate(d1), CDate(d2), cboplano, cliente).TbContasPagar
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
            ' The total is recomputed after every bind so that TextBox1 matches the rows now
            ' shown; the report prints TextBox1 as its total.
            SomaProdução()
            Me.lbltotal.Text = Me.gv.Rows.Count.ToString
        Catch ex As Exception
        End Try
    End Sub
    Public Sub SomaProdução()
        Try
            Dim Total As Decimal
            For Each rs As DataGridViewRow In gv.Rows
                ' The value column is added up row by row. For example, 100.50 and 20 give 120.5,
                ' shown with two decimals. If any addition throws, the catch leaves TextBox1 with
                ' its old text.
                Total += rs.Cells(4).Value
            Next
            Me.TextBox1.Text = FormatNumber(Total, 2)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub FrmConsultaContasPagasContaContabil_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGACOMBO()
    End Sub
    Public Sub CARREGACOMBO()
        Dim cliente As String = MdiPrincipal.lblIdCliente.Text

        ' ValueMember and DisplayMember are both the plan name, so cboplano.Text is the name that
        ' carregaGrid sends to the query.
        cboplano.DataSource = cr.CarregaPlanoContas(cliente).TbPlanodeContas
        cboplano.DisplayMember = "PlanodeContas"
        cboplano.ValueMember = "PlanodeContas"
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub
    Public Sub deleta()
        Dim resultado As MsgBoxResult = MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir")
        If resultado = MsgBoxResult.Yes Then
            Dim cr As New Configuracoes
            Dim id As String
            ' This needs a current row. With an empty grid CurrentRow is Nothing and nothing is
            ' deleted.
            If gv.CurrentRow Is Nothing Then Exit Sub
            ' Deletion uses the IdNumero column of the selected row, not its position in the grid.
            id = gv.CurrentRow.Cells(7).Value.ToString
            Dim excluir As Boolean
            excluir = cr.DeletaContasPagas(id)
            If excluir = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                ' Reloading also refreshes TextBox1 and lbltotal after the deleted row is gone.
                carregaGrid()
            End If
        End If
    End Sub

    '///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    '/// Implementando a classe de impressão de relatórios (hoje 08/05/2017)
    '/// Utilizaremos para imprimir relatórios com cabeçalho e rodapé em todas as IMPRESSORAS do windows ///
    Dim cr As New Configuracoes
    Dim RelatorioTitulo As String
    ''' <summary>
    ''' Row-layout state shared across PrintPage calls: the rows that fit one page, recomputed on
    ''' each page.
    ''' </summary>
    Dim LinhasPorPagina As Single = 0
    Dim PosicaoDaLinha As Single = 0
    ''' <summary>
    ''' Reset to 0 at the start of each page; it counts the rows drawn so far on that page.
    ''' </summary>
    Dim LinhaAtual As Integer = 0
    ''' <summary>
    ''' Set to 1 by BeginPrint and incremented after each page, so it holds the number of the page
    ''' being drawn.
    ''' </summary>
    Dim PaginaActual As Integer = 0
    Dim CanetaDaImpressora As New Pen(Color.Black, 1)
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As New Font("Arial", 7)
    Dim FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' Used only for its line height, as the vertical step between report rows.
    ''' </summary>
    Dim EspacoEntreLinhas As New Font("Arial", 15)
    Private Sub Imprimir_Fornecedores()
        Try
            ' Defenindo o Título do Relatório...
            RelatorioTitulo = "Contas Pagas por Contas Contábil"
            Dim Doc As New Printing.PrintDocument
            ' BeginPrint resets the printed flags before every print run, including a print
            ' started from the preview. PrintPage then draws pages until no unprinted row remains.
            AddHandler Doc.PrintPage, AddressOf Relatorio
            AddHandler Doc.BeginPrint, AddressOf Inicio_Impressao
            ' Invocar um objeto Preview de impressão na tela
            Dim FormPreview As New PrintPreviewDialog

            With FormPreview
                ' Informe ao form de Preview Que o objt a ser preview é o DOC...
                .Document = Doc
                ' Exibir o FormPreview em "full screen"
                .WindowState = FormWindowState.Maximized
                ' definir o zoom em 100%. Se não definir então o form ficará zoom minization...
                .PrintPreviewControl.Zoom = 1
                ' informe ao form o título do documento que será impresso.
                'Caso não seja passado nada, vão esta o nome do executável
                .Text = RelatorioTitulo
                ' Exibe o form de preview na sua aplicação.
                .ShowDialog()
            End With
            ' ShowDialog blocks until the preview closes, so both objects are disposed only after
            ' any printing from it.
            FormPreview.Dispose()
            Doc.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        ' Cell 0's Tag on each grid row is the printed flag that Relatorio reads and sets.
        For Each Registro As DataGridViewRow In gv.Rows
            ' Onde 0 (ZERO) significa que não foi impresso e 1 (um) que está tudo ok
            Registro.Cells(0).Tag = 0
        Next
        PaginaActual = 1 ' Estabeler que o número de páginas começa com 1 
    End Sub
    ''' <summary>
    ''' Draws one page: the header, the shaded column band, as many unprinted rows as fit, and a
    ''' footer with the grand total and page number.
    ''' </summary>
    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' VARIÁVEIS A SEREM UTILIZADAS
        Dim LimiteEsquerdo As Single = e.MarginBounds.Top
        ' The names do not match the edges they hold: LimiteEsquerdo is the top margin,
        ' LimiteSuperior the right, LimiteDireito the bottom and LimiteInferior the left. The
        ' drawing below uses them in that sense.
        Dim LimiteSuperior As Single = e.MarginBounds.Right
        Dim LimiteDireito As Single = e.MarginBounds.Bottom
        Dim LimiteInferior As Single = e.MarginBounds.Left
        LinhaAtual = 0

        ' The grand total from TextBox1 is drawn on every page, not only on the last one.
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, LimiteSuperior - 135, LimiteDireito + 20, New StringFormat)
        '*******************************************
        'Desenhando a barra de rodapé
        '*******************************************
        e.Graphics.DrawLine(CanetaDaImpressora, LimiteInferior - 40, LimiteDireito + 15, LimiteSuperior + 20, LimiteDireito + 15)

        Dim rodape As String = "Página : " & CStr(PaginaActual)
        e.Graphics.DrawString(rodape, FonteRodape, Brushes.Black, LimiteInferior + 270, LimiteDireito + 20, New StringFormat)

        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, LimiteInferior - 40, 60, LimiteSuperior + 20, 60)

        e.Graphics.DrawString(data1.Text & " até " & data2.Text, FonteNormal, Brushes.Blue, 500, 110, New StringFormat)

        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, LimiteInferior, 80, New StringFormat)

        ' Column 2, the plan, is not printed per row because the header shows the plan the grid
        ' was filtered by.
        e.Graphics.DrawString("Plano de Contas - " & cboplano.Text, FonteNormal, Brushes.Blue, 100, 110, New StringFormat)

        Dim br As SolidBrush = New SolidBrush(Color.LightGray)
        Dim r As Rectangle = New Rectangle(LimiteInferior - 40, 135, LimiteSuperior - 40, 30)
        Dim reg As New Region(r)
        e.Graphics.FillRegion(br, reg)
        reg.Dispose()
        br.Dispose()
        '*******************************************
        'CORES ->>  Color.Black...
        'PINCELS (br, White, Black, Blue) -> Brushes.White...
        e.Graphics.DrawRectangle(CanetaDaImpressora, LimiteInferior - 40, 135, LimiteSuperior - 40, 30)
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, LimiteInferior - 35, 142, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, LimiteInferior + 70, 142, New StringFormat)
        e.Graphics.DrawString("Conta Contábil", FonteNegrito, Brushes.Black, LimiteInferior + 357, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, LimiteInferior + 600, 142, New StringFormat)


        ' Example: with a 900-unit margin height and a font height of 15, 900 / 15 - 30 = 30, so
        ' rows with LinhaAtual 0 to 29 fit on the page.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30

        For Each Registro As DataGridViewRow In gv.Rows
            ' REGISTROS A SEREM IMPRESSOS
            While LinhaAtual < LinhasPorPagina AndAlso Registro.Cells(0).Tag = 0
                ' Rows advance by the 15-point font's height, which is larger than the 9-point
                ' text, leaving space between rows. Setting Tag to 1 at the end ends the While
                ' after a single pass, so it acts as a check on both page room and printed state.
                PosicaoDaLinha = LimiteEsquerdo + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawLine(CanetaDaImpressora, LimiteInferior - 40, PosicaoDaLinha + 65, LimiteSuperior + 20, PosicaoDaLinha + 65)

                Dim vencimento As String
                vencimento = Registro.Cells(0).Value.ToString
                ' The cell text is converted back to a date and shown in the short date format.
                vencimento = FormatDateTime(vencimento, DateFormat.ShortDate)

                e.Graphics.DrawString(vencimento, FonteNormal, Brushes.Black, LimiteInferior - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Registro.Cells(1).Value.ToString, FonteNormal, Brushes.Black, LimiteInferior + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Registro.Cells(3).Value.ToString, FonteNormal, Brushes.Black, LimiteInferior + 357, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Registro.Cells(4).Value.ToString, FonteNormal, Brushes.Black, LimiteInferior + 600, PosicaoDaLinha + 70, New StringFormat)


                e.Graphics.DrawLine(CanetaDaImpressora, LimiteInferior - 40, PosicaoDaLinha + 65, LimiteSuperior + 20, PosicaoDaLinha + 65)

                LinhaAtual += 1
                Registro.Cells(0).Tag = 1
            End While
        Next

        ' Incremetar Variável PaginaActual p/ controle no final da página...
        PaginaActual += 1

        ' Another page is requested while any row is still unprinted. With an empty grid, one page
        ' is drawn with only the header and footer.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(Registro) Registro.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If gv.CurrentRow Is Nothing Then Exit Sub
        ' The id from column 7 is converted to Integer here.
        Dim id As Integer = gv.CurrentRow.Cells(7).Value.ToString

        Dim tipo As String = "Aberto"
        Dim cliente As String = MdiPrincipal.lblIdCliente.Text
        ' Sends the bill back to "Aberto" for this client through the class-level Configuracoes
        ' instance.
        Dim valor As Boolean = cr.RetornarContaPagar(id, tipo, cliente)

        If valor = True Then
            MsgBox("Retorno de conta realizado com Sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")
            ' Reloading refreshes the rows and totals after the status change.
            carregaGrid()
        End If
    End Sub
End Class
