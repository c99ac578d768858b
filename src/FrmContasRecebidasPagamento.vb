' Lists the receivables for the client shown on the main MDI window, within a date range and for
' one payment type, then totals them and lets the user reopen, delete or print rows. Load fills
' the payment combo, and CarregaGrid runs the query and fills the grid. After each load it
' recomputes the total and the row count. Printing uses a PrintDocument: BeginPrint resets a
' per-row flag kept in the Tag of column 0. PrintPage draws rows whose flag is 0, marks them 1,
' and asks for another page while any remain. Reopen and delete use the id in column 7 of the
' current row and reload the grid when they succeed.
Imports System.Drawing.Printing
Public Class FrmContasRecebidasPagamento
    ''' <summary>
    ''' Shared instance used for loading payments, querying and reopening; deleta creates its own
    ''' instance instead.
    ''' </summary>
    Dim cr As New Configuracoes
    '#########################################################################################################################
    ''Bloco de impressao de nota
    '#########################################################################################################################
    Dim RelatorioTitulo As String
    ''' <summary>
    ''' Page state shared between Inicio_Impressao and Relatorio: LinhaAtual restarts at 0 on each
    ''' page, and PaginaActual is set to 1 when printing begins and goes up after each page.
    ''' </summary>
    Dim LinhasPorPagina As Single = 0
    Dim PosicaoDaLinha As Single = 0
    Dim LinhaAtual As Integer = 0
    Dim PaginaActual As Integer = 0
    Dim CanetaDaImpressora As New Pen(Color.Black, 1)
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As New Font("Arial", 7)
    Dim FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' Used only for its height, which sets the vertical step between printed rows.
    ''' </summary>
    Dim EspacoEntreLinhas As New Font("Arial", 15)
    '#########################################################################################################################

    Private Sub FrmContasRecebidasPagamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The client id is taken as text from the main form's label and passed on unchanged.
        Dim Idcliente = MdiPrincipal.lblIdCliente.Text
        cboPagamento.DataSource = cr.CarregaPagamentos(Idcliente).TbPagamento
        cboPagamento.DisplayMember = "Nome"
        ' CarregaGrid filters by the combo's displayed text (the Nome column), not by this value
        ' member.
        cboPagamento.ValueMember = "Carencia"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call CarregaGrid()
    End Sub

    Public Sub CarregaGrid()
        Dim Idcliente = MdiPrincipal.lblIdCliente.Text
        ' Both dates are passed as the raw text of the date controls.
        Dim d1 As String = data1.Text
        Dim d2 As String = data2.Text
        Dim pg As String = cboPagamento.Text
        With gv
            ' The column indexes below assume the column order of the returned table; SomaProdução
            ' and Relatorio also read cells by index.
            .DataSource = (cr.BuscaContasaRecebidasPeriodoPORPagamento(d1, d2, pg, Idcliente).TbReceber)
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
        ' Must run after DataSource is set so the total covers the new rows; the label then shows
        ' the row count.
        SomaProdução()
        lbltotal.Text = (gv.Rows.Count).ToString
    End Sub

    Public Sub SomaProdução()
        Try
            Dim fa As Decimal
            ' Adds the value of column 3 in each row through implicit conversion. If any cell
            ' fails to convert, the exception ends the loop and the textbox keeps its previous
            ' text.
            For Each r As DataGridViewRow In gv.Rows
                fa += r.Cells(3).Value
            Next
            ' Two decimals, grouped by the current culture, for example 1234.5 becomes 1,234.50
            ' under an en-US culture.
            TextBox1.Text = FormatNumber(fa, 2)

        Catch ex As Exception

            Exit Sub

        End Try
        
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Needs a selected row. The id is read from column 7, and the status "Aberto" is passed so
        ' the account is returned to open.
        Dim ID As Integer = gv.CurrentRow.Cells(7).Value.ToString
        Dim status As String = "Aberto"
        Dim idcliente = MdiPrincipal.lblIdCliente.Text
        Dim resultaReceber As Boolean = Me.cr.RetornarContaReceber(ID, status, idcliente)
        ' The grid is reloaded only on success; a False result shows no message.
        If resultaReceber = True Then
            MsgBox("Retorno de conta realizado com Sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")
            Call CarregaGrid()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call Imprimir_Fornecedores()
    End Sub
    Private Sub Imprimir_Fornecedores()
        Try
            ' The title is used both as the preview caption and as the page heading drawn by
            ' Relatorio.
            Me.RelatorioTitulo = "Contas a Pagas"

            ' The handlers are attached before the preview opens, because the dialog triggers
            ' BeginPrint and PrintPage to render the pages. Using disposes the document once the
            ' dialog closes.
            Using Doc As New System.Drawing.Printing.PrintDocument
                AddHandler Doc.PrintPage, AddressOf Relatorio
                AddHandler Doc.BeginPrint, AddressOf Inicio_Impressao
                'Abrir a tela de preview do relatório.
                Using Dlg As New PrintPreviewDialog
                    With Dlg
                        .Document = Doc
                        .WindowState = FormWindowState.Maximized
                        .PrintPreviewControl.Zoom = 1
                        .Text = Me.RelatorioTitulo
                        .ShowDialog()
                    End With
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        For Each LinhaDaGrid As DataGridViewRow In gv.Rows
            ' Tag 0 means "not yet printed". The Tags remain on the grid rows between runs, so
            ' without this reset a second preview or print would find nothing left to draw.
            LinhaDaGrid.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub
    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim MargemSuperior As Single = e.MarginBounds.Top
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemInferior As Single = e.MarginBounds.Bottom
        Dim MargemEsquerda As Single = e.MarginBounds.Left
        ' Resetting per page makes row positions start again from the top margin.
        LinhaAtual = 0
        Dim Formato As New StringFormat
        ' Escrever o rodapé na página actual.
        e.Graphics.DrawString("Contas Receber por Pagamentos:  " + TextBox1.Text, FonteNegrito, Brushes.Black, MargemDireita - 135, MargemInferior + 20, Formato)
        ' Every page's footer repeats the grid total from TextBox1, not a subtotal for that page.
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, MargemInferior + 15, MargemDireita + 20, MargemInferior + 15)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, MargemEsquerda + 270, MargemInferior + 20, Formato)
        e.Graphics.DrawString("CondSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, Formato)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, 60, MargemDireita + 20, 60)
        e.Graphics.DrawString(data1.Text & " até " & data2.Text, FonteNormal, Brushes.Blue, 500, 110, Formato)
        ' Escrever o cabeçalho na página actual.
        e.Graphics.DrawString(Me.RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, MargemEsquerda, MargemSuperior - 75, Formato)
        ' Desenhar a cinzento o rectângulo onde fica o cabeçalho das colunas.
        Dim CorDePenteado As New SolidBrush(Color.LightGray)
        ' Column header band at a fixed Y of 135 and 30 units high; its width is the right margin
        ' minus 40.
        Dim Rectangulo As New Rectangle(MargemEsquerda - 40, 135, MargemDireita - 40, 30)
        Dim Regiao As New Region(Rectangulo)
        e.Graphics.FillRegion(CorDePenteado, Regiao)
        Regiao.Dispose()
        CorDePenteado.Dispose()
        ' Desenhar o rectângulo à volta do cabeçalho das colunas.
        e.Graphics.DrawRectangle(CanetaDaImpressora, MargemEsquerda - 40, 135, MargemDireita - 40, 30)
        ' Escrever apenas N colunas.
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, MargemEsquerda - 35, 142, Formato)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, MargemEsquerda + 70, 142, Formato)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, MargemEsquerda + 357, 142, Formato)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, MargemEsquerda + 600, 142, Formato)

        ' Calcular as linhas que cabem em cada página.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30
        ' Escrever as linhas.
        For Each LinhaDaGrid As DataGridViewRow In gv.Rows
            ' Ignorar as linhas se as mesmas já foram impressas.
            While LinhaAtual < LinhasPorPagina AndAlso LinhaDaGrid.Cells(0).Tag = 0

                ' Calcular a posição Y do texto.
                PosicaoDaLinha = MargemSuperior + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                ' Each row draws only while it still fits and is unflagged, so the inner loop runs
                ' at most once per row. The row limit is the margin height divided by the normal
                ' font height, minus 30: a height of 900 with a font height of 15 gives 30 rows.
                ' With a top margin of 100 and a spacing height of 23, the third row (LinhaAtual
                ' 2) sits at 146, its rule at 211 and its text at 216.
                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, PosicaoDaLinha + 65, MargemDireita + 20, PosicaoDaLinha + 65)
                Dim Dat As String = LinhaDaGrid.Cells(0).Value.ToString
                ' Converts the cell text to a date using the current culture and prints it in
                ' short date form.
                Dat = FormatDateTime(Dat, DateFormat.ShortDate)

                ' Fazer o DrawString das colunas que se quer imprimir.
                e.Graphics.DrawString(Dat, FonteNormal, Brushes.Black, MargemEsquerda - 33, PosicaoDaLinha + 70, Formato)
                ' Columns 1 to 3 are printed under the Descrição, Plano de Contas and Valor
                ' headings; each cell's Value must be non-null for ToString.
                e.Graphics.DrawString(LinhaDaGrid.Cells(1).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 70, PosicaoDaLinha + 70, Formato)
                e.Graphics.DrawString(LinhaDaGrid.Cells(2).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 357, PosicaoDaLinha + 70, Formato)
                e.Graphics.DrawString(LinhaDaGrid.Cells(3).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 600, PosicaoDaLinha + 70, Formato)
                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, PosicaoDaLinha + 65, MargemDireita + 20, PosicaoDaLinha + 65)
                ' Incrementar o número de linhas impressas.
                LinhaAtual += 1
                ' Flagging the row ends its while loop and keeps it off later pages. Rows left at
                ' 0 once the page is full carry over to the next page.
                LinhaDaGrid.Cells(0).Tag = 1
            End While
        Next

        ' Incrementar o número de páginas.
        PaginaActual += 1
        ' Another page is requested only while a row is still unprinted.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            ' Ainda há linhas para imprimir, activar flag.
            e.HasMorePages = True
        Else
            ' Não há mais linhas para imprimir.
            e.HasMorePages = False
        End If
        ' The StringFormat is created again for each page, so it is disposed at the end of each
        ' page.
        Formato.Dispose()

    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call deleta()
    End Sub
    Public Sub deleta()
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
            Dim l As New Configuracoes
            ' The selection is checked only after the user confirms the deletion.
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim ID = gv.CurrentRow.Cells(7).Value.ToString
            Dim Result As Boolean = l.DeletaContasReceber(ID)
            If Result = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                Call CarregaGrid()
            End If
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        ' Dispose after Close releases the form's resources explicitly.
        Me.Dispose()
    End Sub
End Class
