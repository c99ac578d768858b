' Queries accounts payable between two dates for the chart-of-accounts entry chosen in cboplano
' and the client id shown on MdiPrincipal, and lists them in gv with a row count and a total of
' column 4. Deleting a row and reopening it as "Aberto" both act on the id in column 7 and reload
' through carregaGrid only when the call returns True. Printing depends on order: Inicio_Impressao
' marks every row unprinted with Tag 0, and then Relatorio draws one page per call, marking rows
' it prints with Tag 1. The fonts, pen, title and page counters are form fields shared by the
' print handlers.
Imports System.Drawing.Printing
Public Class FrmConsultaContasPagarContaContabil
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        carregaGrid()
    End Sub

    ''' <summary>
    ''' Shared Configuracoes instance used to load the grid and combo and to reopen entries; deleta
    ''' uses its own local instance.
    ''' </summary>
    Dim cr As New Configuracoes

    Public Sub carregaGrid()
        ' These conversions run outside the Try, so a date box that cannot convert raises out of
        ' the click handler instead of reaching the message box below.
        Dim d1 As Date = CDate(Me.data1.Text)
        Dim d2 As Date = CDate(Me.data2.Text)
        Dim f As String = cboplano.Text

        ' Any failure leaves the grid, count and total as they were and shows the error message.
        Try
            Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text
            With Me.gv
                ' The widths and headers below assume the returned table has at least eight
                ' columns in this order; column 4 is summed and printed as the value, and column 7
                ' is the id used by delete and reopen.
                .DataSource = cr.BuscaContasaPagarContaContabil(d1, d2, f, IdCliente).TbContasPagar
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
            ' The total is computed after binding so it reflects the new rows, and lbltotal shows
            ' the row count, not the money total.
            SomaProdução()
            lbltotal.Text = gv.Rows.Count.ToString
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Adds column 4 of every grid row into el, which starts at zero, so an empty grid shows 0 with
    ''' two decimals; for example 10.5 and 4.25 give 14.75, formatted by FormatNumber with the
    ''' current culture's separators.
    ''' </summary>
    Public Sub SomaProdução()
        Try
            Dim el As Decimal
            For Each row As DataGridViewRow In gv.Rows
                ' A cell that cannot convert to Decimal ends the sum, clears the total
                ' in TextBox1 and shows the error message.
                el += row.Cells(4).Value
            Next
            TextBox1.Text = FormatNumber(el, 2)
        Catch ex As Exception
            TextBox1.Text = ""
            MsgBox(ex.Message.ToString)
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
        Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text
        ' DisplayMember and ValueMember are both PlanodeContas, so cboplano.Text, which
        ' carregaGrid uses as the filter, is the plan name itself.
        Me.cboplano.DataSource = cr.CarregaPlanoContas(IdCliente).TbPlanodeContas
        Me.cboplano.DisplayMember = "PlanodeContas"
        Me.cboplano.ValueMember = "PlanodeContas"
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub

    ''' <summary>
    ''' Nothing happens if the user answers No or no row is current; a successful delete reloads the
    ''' grid, while a False result gives no message.
    ''' </summary>
    Public Sub deleta()
        Dim resp As Integer
        resp = MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir")
        If resp = vbYes Then
            ' This local variable hides the form's cr field within this method.
            Dim cr As New Configuracoes
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim idExcluir As String = gv.CurrentRow.Cells(7).Value.ToString
            Dim teste As Boolean = cr.DeletaContasPagas(idExcluir)
            If teste = True Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")
                carregaGrid()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Set by Imprimir_Fornecedores before the preview opens and drawn by Relatorio as the page
    ''' heading.
    ''' </summary>
    Dim RelatorioTitulo As String

    ''' <summary>
    ''' Método para impressão da lista
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Contas por Contas Contábil"
            ' Both Using blocks dispose the document and the dialog once the preview window is
            ' closed; BeginPrint fires each time the document is rendered, so the preview and a
            ' print started from it both start again from the first row.
            Using MyDocument As New PrintDocument()
                AddHandler MyDocument.PrintPage, AddressOf Relatorio
                AddHandler MyDocument.BeginPrint, AddressOf Inicio_Impressao
                '-----------------------------------------
                Using Visualizacao As New PrintPreviewDialog
                    With Visualizacao
                        .Document = MyDocument
                        .WindowState = FormWindowState.Maximized
                        .PrintPreviewControl.Zoom = 1
                        .Text = RelatorioTitulo
                        .ShowDialog()
                    End With
                End Using
            End Using
        Catch exp As Exception
            MsgBox(exp.Message.ToString)
        End Try
    End Sub

    Dim CanetaDaImpressora As Pen = New Pen(Color.Black, 1)
    ''' <summary>
    ''' Recomputed on every page from the margin height and the normal font.
    ''' </summary>
    Dim LinhasPorPagina As Single = 0
    Dim PosicaoDaLinha As Single = 0
    Dim FonteNegrito As Font = New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As Font = New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As Font = New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As Font = New Font("Arial", 7)
    Dim FonteNormal As Font = New Font("Arial", 9)
    Dim EspacoEntreLinhas As Font = New Font("Arial", 15)
    ''' <summary>
    ''' Reset to zero at the start of each page; counts rows drawn on the current page.
    ''' </summary>
    Dim LinhaAtual As Integer = 0
    ''' <summary>
    ''' Set to 1 by Inicio_Impressao and advanced after each page, so the footer shows the number of
    ''' the page being drawn.
    ''' </summary>
    Dim PaginaActual As Integer = 0

    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        For Each Item As DataGridViewRow In gv.Rows
            ' Tag 0 means the row has not been printed yet; Relatorio depends on this reset before
            ' its first call.
            Item.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub

    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Footer and header are drawn first on every page, partly at fixed coordinates and partly
        ' relative to the margins.
        Dim YPosicaoMargem As Single = e.MarginBounds.Top
        Dim XPosicaoMargemDaDireita As Single = e.MarginBounds.Right
        Dim YPosicaoMargemInferior As Single = e.MarginBounds.Bottom
        Dim XPosicaoMargemEsquerda As Single = e.MarginBounds.Left
        LinhaAtual = 0
        'RODAPÉ
        e.Graphics.DrawString("Total a pagar:  " & CStr(TextBox1.Text), FonteNegrito, Brushes.Black, XPosicaoMargemDaDireita - 135, YPosicaoMargemInferior + 20, New StringFormat())
        e.Graphics.DrawLine(CanetaDaImpressora, XPosicaoMargemEsquerda - 40, YPosicaoMargemInferior + 15, XPosicaoMargemDaDireita + 20, YPosicaoMargemInferior + 15)
        e.Graphics.DrawString("Página : " & CStr(PaginaActual), FonteRodape, Brushes.Black, XPosicaoMargemEsquerda + 270, YPosicaoMargemInferior + 20, New StringFormat())
        e.Graphics.DrawString("PrideLor - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat())
        'CABEÇALHO MARGEM SUPERIOR
        e.Graphics.DrawLine(CanetaDaImpressora, XPosicaoMargemEsquerda - 40, 60, XPosicaoMargemDaDireita + 20, 60)
        e.Graphics.DrawString(Me.data1.Text & " até " & Me.data2.Text, FonteNormal, Brushes.Blue, 500, 110, New StringFormat())
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, XPosicaoMargemEsquerda, 80, New StringFormat())
        e.Graphics.DrawString("Plano de Contas - " & Me.cboplano.Text, FonteNormal, Brushes.Blue, 100, 110, New StringFormat())
        ' Cabeçalho da Tabela do Relatório
        Dim Preenchimento As SolidBrush = New SolidBrush(Color.LightGray)
        Dim Desenho As Rectangle = New Rectangle(XPosicaoMargemEsquerda - 40, 135, XPosicaoMargemDaDireita - 40, 30)
        Dim Area As Region = New Region(Desenho)
        e.Graphics.FillRegion(Preenchimento, Area)
        Area.Dispose()
        Preenchimento.Dispose()
        e.Graphics.DrawRectangle(CanetaDaImpressora, XPosicaoMargemEsquerda - 40, 135, XPosicaoMargemDaDireita - 40, 30)
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, XPosicaoMargemEsquerda - 35, 135 + 7, New StringFormat())
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, XPosicaoMargemEsquerda + 70, 135 + 7, New StringFormat())
        e.Graphics.DrawString("Conta Contábil", FonteNegrito, Brushes.Black, XPosicaoMargemEsquerda + 357, 135 + 7, New StringFormat())
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, XPosicaoMargemEsquerda + 600, 135 + 7, New StringFormat())
        ' With a margin height of 900 and a normal font height of 15, the limit is 900 / 15 - 30 =
        ' 30 rows per page.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30
        For Each Item As DataGridViewRow In gv.Rows
            ' The body runs at most once per row because it sets the Tag to 1, so this acts as
            ' "print this row if the page has room and it is not yet printed"; rows from earlier
            ' pages are skipped, and rows that do not fit keep Tag 0 for the next page.
            While LinhaAtual < LinhasPorPagina AndAlso Item.Cells(0).Tag = 0
                ' Row spacing uses the 15-point font height even though the row limit uses the
                ' 9-point font; for LinhaAtual 2 the separator sits at top + 2 × that height + 65
                ' and the text 5 units lower.
                PosicaoDaLinha = YPosicaoMargem + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawLine(CanetaDaImpressora, XPosicaoMargemEsquerda - 40, PosicaoDaLinha + 65, XPosicaoMargemDaDireita + 20, PosicaoDaLinha + 65)
                Dim val As String = Item.Cells(0).Value.ToString
                ' Column 0 must convert to a date; it is printed in the short date format.
                val = FormatDateTime(CDate(val), DateFormat.ShortDate)
                e.Graphics.DrawString(val, FonteNormal, Brushes.Black, XPosicaoMargemEsquerda - 33, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(Item.Cells(1).Value.ToString, FonteNormal, Brushes.Black, XPosicaoMargemEsquerda + 70, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(Item.Cells(3).Value.ToString, FonteNormal, Brushes.Black, XPosicaoMargemEsquerda + 357, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(Item.Cells(4).Value.ToString, FonteNormal, Brushes.Black, XPosicaoMargemEsquerda + 600, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawLine(CanetaDaImpressora, XPosicaoMargemEsquerda - 40, PosicaoDaLinha + 65, XPosicaoMargemDaDireita + 20, PosicaoDaLinha + 65)
                LinhaAtual += 1
                Item.Cells(0).Tag = 1
            End While
        Next
        PaginaActual += 1
        'Controles - avisam se há mais linhas da DataGirdView para serem impressas ou se deve acabar a impressão
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Reopens the selected entry by setting status "Aberto" for the id in column 7 and the
        ' current client, then reloads the grid on success.
        Dim idlanc As Integer
        If gv.CurrentRow Is Nothing Then Exit Sub
        ' The id text is converted implicitly to Integer here, so a value that is not numeric
        ' raises an error.
        idlanc = gv.CurrentRow.Cells(7).Value.ToString
        Dim st1 As String = "Aberto"
        Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text

        Dim teste As Boolean = cr.RetornarContaPagar(idlanc, st1, IdCliente)
        If teste = True Then
            MsgBox("Retorno de conta realizado com Sucesso!", vbExclamation, "Baixar Conta")
            Me.carregaGrid()
        End If
    End Sub
End Class
