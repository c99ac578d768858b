' Shows the paid and received entries for one bank and date range in two grids, with their totals
' and the balance, and prints both side by side. Configuracoes supplies the bank list and each
' grid's table. After each grid loads, its total and the balance are recomputed from the text
' boxes. Printing uses a PrintDocument: its BeginPrint handler marks every row unprinted and
' resets the page counters. Its PrintPage handler draws rows up to a per-page limit, marks each
' one printed, and asks for another page while any row is still unmarked.
Imports System.Drawing.Printing

Public NotInheritable Class FrmExtratoPeriodoBanco
    Private cr As Configuracoes = New Configuracoes
    Dim RelatorioTitulo As String
    ''' <summary>
    ''' Row limit for the current page, recomputed from the margin height on every page.
    ''' </summary>
    Dim LinhasPorPagina As Single = 0
    Dim PosicaoDaLinha As Single = 0
    ''' <summary>
    ''' Row counters for the paid and received columns. Relatorio resets both to zero at the start
    ''' of each page.
    ''' </summary>
    Dim LinhaAtual As Integer = 0
    Dim linhaAtual2 As String = CStr(0)
    ''' <summary>
    ''' Page number shown in the footer. It is set to 1 when a print job begins and advances after
    ''' each page.
    ''' </summary>
    Dim PaginaActual As Integer = 0
    Dim PaginaActualReceber As Integer = 0

    Dim CanetaDaImpressora As New Pen(Color.Black, 1)
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As New Font("Arial", 7)
    Dim FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' Used only for its height, which is the vertical pitch between printed rows.
    ''' </summary>
    Dim EspacoEntreLinhas As New Font("Arial", 15)

    Private Sub FrmExtratoPeriodoBanco_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaBanco()
        CarregaGVPagar()
        CarregaGVReceber()
    End Sub

    ''' <summary>
    ''' The bank name is both the display and the value member, so the grid loaders filter by
    ''' cboBanco.Text.
    ''' </summary>
    Sub CarregaBanco()
        Dim sIdCliente As String = MdiPrincipal.lblIdCliente.Text

        cboBanco.DataSource = cr.CarregaBancos(sIdCliente).TbBanco
        cboBanco.DisplayMember = "Banco"
        cboBanco.ValueMember = "Banco"
    End Sub

    ''' <summary>
    ''' Reads the bank, both dates and the client id from MdiPrincipal's label, then binds the
    ''' returned table. The headers assume column 0 is the entry number and column 1 the amount.
    ''' Both date controls must hold text convertible to Date, or the conversion throws here.
    ''' </summary>
    Sub CarregaGVPagar()
        Dim metodo As New Configuracoes
        Dim sIdCliente = MdiPrincipal.lblIdCliente.Text
        Dim VBanco = cboBanco.Text
        Dim VData1 As Date = data1.Text
        Dim VData2 As Date = data2.Text

        gvPagar.DataSource = metodo.BuscaExtratoPagar(VData1, VData2, VBanco, sIdCliente).TbExtratoBanco
        With gvPagar
            .Columns(0).HeaderText = "Numero Lançamento"
            .Columns(0).Width = 240
            .Columns(1).HeaderText = "Valor"
            .Columns(1).Width = 80
        End With

        ' Soma produção do GV
        SomaProduçãoPagar()
    End Sub

    ''' <summary>
    ''' Totals the amount column into txtpagar, then recomputes the balance by reading both total
    ''' boxes back. If txtReceber does not yet hold a number, the conversion throws and the empty
    ''' Catch leaves txtsaldo unchanged.
    ''' </summary>
    Sub SomaProduçãoPagar()
        'Soma produção do GV
        Dim SomaGrid As Decimal
        Try
            For Each row As DataGridViewRow In gvPagar.Rows
                ' A null value counts as nothing, so the total and balance still reflect the grid.
                If Not IsDBNull(row.Cells(1).Value) Then SomaGrid += row.Cells(1).Value
            Next
            txtpagar.Text = FormatNumber(SomaGrid, 2)

            Dim Portemp, rectemp, saldotemp As Decimal
            Portemp = txtpagar.Text
            rectemp = txtReceber.Text
            ' For example, a payable total of 150.00 and a receivable total of 400.00 give a
            ' balance of 250.
            saldotemp = rectemp - Portemp
            txtsaldo.Text = saldotemp
        Catch ex As Exception

        End Try

    End Sub

    Sub SomaProduçãoReceber()
        'Soma produção do GV
        Dim SomaGrid As Decimal
        Try
            For Each row As DataGridViewRow In gvReceber.Rows
                SomaGrid += row.Cells(1).Value
            Next
            txtReceber.Text = FormatNumber(SomaGrid, 2)

            ' Same balance as in SomaProduçãoPagar. Because the load and Button1 handlers call
            ' this second, this is the call that leaves txtsaldo reflecting both totals.
            Dim Portemp, rectemp, saldotemp As Decimal
            Portemp = txtpagar.Text
            rectemp = txtReceber.Text
            saldotemp = rectemp - Portemp
            txtsaldo.Text = saldotemp
        Catch ex As Exception

        End Try

    End Sub

    Sub CarregaGVReceber()
        Dim metodo As New Configuracoes
        Dim BancoT = cboBanco.Text
        Dim VData1 As Date = data1.Text
        Dim VData2 As Date = data2.Text
        Dim sIdCliente = MdiPrincipal.lblIdCliente.Text
        gvReceber.DataSource = metodo.BuscaExtratoReceber(VData1, VData2, BancoT, sIdCliente).TbExtratoBanco
        With gvReceber
            .Columns(0).HeaderText = "Numero Lançamento"
            .Columns(0).Width = 240
            .Columns(1).HeaderText = "Valor"
            .Columns(1).Width = 80
        End With

        ' Soma produção do GV
        SomaProduçãoReceber()
    End Sub

    ''' <summary>
    ''' Each call builds a fresh PrintDocument with its own handlers, and the Using blocks dispose
    ''' it once the preview closes. Any error is shown in a message box.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Try
            Using PrintDoc As New PrintDocument()
                AddHandler PrintDoc.PrintPage, AddressOf Relatorio
                AddHandler PrintDoc.BeginPrint, AddressOf Inicio_Impressao

                Using Pview As New PrintPreviewDialog
                    With Pview
                        .Document = PrintDoc
                        .WindowState = FormWindowState.Maximized
                        .PrintPreviewControl.Zoom = 1.0
                        .Text = RelatorioTitulo
                        .ShowDialog()
                    End With
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Runs at the start of each print job, including the preview. Tag 0 on a row's first cell
    ''' means not yet printed, so every row becomes printable again and page numbering restarts at
    ''' 1.
    ''' </summary>
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As PrintEventArgs)
        For Each linha As DataGridViewRow In gvPagar.Rows
            linha.Cells(0).Tag = 0
        Next
        For Each Linha As DataGridViewRow In gvReceber.Rows
            Linha.Cells(0).Tag = 0
        Next

        PaginaActual = 1
        PaginaActualReceber = 1
    End Sub

    Private Sub Relatorio(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim Topo As Single = e.MarginBounds.Top
        Dim Direita As Single = e.MarginBounds.Right
        Dim Baixo As Single = e.MarginBounds.Bottom
        Dim Esquerda As Single = e.MarginBounds.Left
        LinhaAtual = 0
        linhaAtual2 = CStr(0)
        'Página
        e.Graphics.DrawLine(CanetaDaImpressora, Esquerda - 40, Baixo + 15, Direita + 20, Baixo + 15)
        e.Graphics.DrawString("Página : " & CStr(PaginaActual), FonteRodape, Brushes.Black, Esquerda + 270, Baixo + 20, New StringFormat())


        'Contorno do Cabeçalho
        e.Graphics.DrawString("PrideLor - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat())
        e.Graphics.DrawLine(CanetaDaImpressora, Esquerda - 40, 60, Direita + 20, 60)

        'Cabeçalho da Coluna Principal
        e.Graphics.DrawRectangle(CanetaDaImpressora, Esquerda - 40, 135, Direita - 40, 30)
        e.Graphics.DrawString("Contas Pagas", FonteNormal, Brushes.Black, 170, 115, New StringFormat())
        e.Graphics.DrawString("Contas Recebidas", FonteNormal, Brushes.Black, 500, 115, New StringFormat())

        Dim mySolidBrush As New SolidBrush(Color.LightGray)

        ' The gray fill paints over the outline drawn above, so the same rectangle is outlined
        ' again afterwards.
        Dim myRegion As New Region(New Rectangle(Esquerda - 40, 135, Direita - 40, 30))
        e.Graphics.FillRegion(mySolidBrush, myRegion)
        myRegion.Dispose()
        mySolidBrush.Dispose()

        'Cabeçalho 
        e.Graphics.DrawRectangle(CanetaDaImpressora, Esquerda - 40, 135, Direita - 40, 30)

        e.Graphics.DrawString("Descrição Pagos", FonteNegrito, Brushes.Black, 65, 142, New StringFormat())
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, 350, 142, New StringFormat())
        ' For example, a margin height of 900 and a font height of 15 give 900 / 15 - 30 = 30 rows
        ' per page.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30
        e.Graphics.DrawString("Descrição Recebidos", FonteNegrito, Brushes.Black, 450, 142, New StringFormat())
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, 700, 142, New StringFormat())
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30


        For Each Linha As DataGridViewRow In gvPagar.Rows
            ' The row's Tag becomes 1 on the first pass, so this loop body runs at most once per
            ' row. Rows that do not fit keep Tag 0 and are drawn on the next page, starting again
            ' at the top.
            While LinhaAtual < LinhasPorPagina AndAlso Linha.Cells(0).Tag = 0
                ' For example, with Topo 100 and a pitch of 23, row 2 sits at 146. Its text is
                ' drawn at 216 and its separator at 211, just above the text.
                PosicaoDaLinha = Topo + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawString(Linha.Cells(0).Value.ToString(), FonteNormal, Brushes.Black, Esquerda - 30, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(Linha.Cells(1).Value.ToString(), FonteNormal, Brushes.Black, Esquerda + 250, PosicaoDaLinha + 70, New StringFormat())

                e.Graphics.DrawLine(CanetaDaImpressora, Esquerda - 40, PosicaoDaLinha + 65, 410, PosicaoDaLinha + 65)

                LinhaAtual += 1
                Linha.Cells(0).Tag = 1
            End While
        Next

        ' Receivable rows fill their own column, up to the same page limit.
        For Each LinhaReceber As DataGridViewRow In gvReceber.Rows
            While linhaAtual2 < LinhasPorPagina AndAlso LinhaReceber.Cells(0).Tag = 0
                PosicaoDaLinha = CSng(Topo + (CDbl(linhaAtual2) * EspacoEntreLinhas.GetHeight(e.Graphics)))
                e.Graphics.DrawString(LinhaReceber.Cells(0).Value.ToString(), FonteNormal, Brushes.Black, Esquerda + 350, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(LinhaReceber.Cells(1).Value.ToString(), FonteNormal, Brushes.Black, Esquerda + 600, PosicaoDaLinha + 70, New StringFormat())

                ' Separators for the received column start at x 415 and run to the right edge,
                ' while the paid column's separators end at 410.
                e.Graphics.DrawLine(CanetaDaImpressora, 415, PosicaoDaLinha + 65, Direita + 20, PosicaoDaLinha + 65)

                linhaAtual2 += 1
                LinhaReceber.Cells(0).Tag = 1
                PaginaActualReceber += 1
            End While
        Next

        ' Advanced here so the next page's footer shows the following number.
        PaginaActual += 1
        If LinhaAtual > LinhasPorPagina Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

        PaginaActualReceber += 1
        ' This replaces the value set above: another page follows while either grid still has an
        ' unprinted row.
        If gvPagar.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) OrElse gvReceber.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub

    ''' <summary>
    ''' Reloads both grids for the current bank and dates. Receivables load second so the balance is
    ''' computed with both totals in place.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CarregaGVPagar()
        CarregaGVReceber()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Imprimir_Fornecedores()
    End Sub

End Class
