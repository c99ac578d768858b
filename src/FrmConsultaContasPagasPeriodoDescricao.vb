' Searches bills payable by date range, description and the client id shown on MdiPrincipal, shows
' them in grid gv, and lets the user delete or edit the selected bill and print a paged report.
' The search and the reload both bind gv and then call SomaProdução, so the value total and the
' row count always follow the grid. Editing works through Panel2: gv_CellEnter copies the current
' row into the edit boxes and Button5 saves them back. Printing keeps its progress in form fields
' and in each row's first-cell Tag, which Inicio_Impressao must reset before Relatorio draws any
' page.
Imports System.Drawing.Printing
Public Class FrmConsultaContasPagasPeriodoDescricao
    ''' <summary>
    ''' Disposes the form's resources before closing it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared data-access object used by the search, the reload and the save; deleta creates its
    ''' own instance.
    ''' </summary>
    Dim cr As New Configuracoes
    ''' <summary>
    ''' Binds the search result and then styles the first eight columns by index, so the returned
    ''' table must have at least eight columns in this order; any exception ends the remaining steps
    ''' with no message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim d1, d2 As String
        d1 = data1.Text
        d2 = data2.Text
        Try
            Dim idcli, descri As String
            idcli = MdiPrincipal.lblIdCliente.Text
            descri = txtDesc.Text
            With gv
                ' Dates, description and client id are passed as the raw text of the controls; any
                ' conversion is left to BuscaContasaPagarPeriodoDescricao.
                .DataSource = cr.BuscaContasaPagarPeriodoDescricao((d1), (d2), (descri), (idcli)).TbContasPagar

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
            ' Totals are recomputed after binding so they describe the new rows; lbltotal gets the
            ' number of rows, not an amount.
            SomaProdução()
            lbltotal.Text = gv.Rows.Count.ToString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds column 4 of every grid row into a Decimal through implicit conversion, so rows of 10.5
    ''' and 4.25 give 14.75, shown with two decimals in the current culture's format; an empty grid
    ''' shows zero, and a cell that won't convert leaves TextBox1 unchanged.
    ''' </summary>
    Public Sub SomaProdução()
        Dim varTotal As Decimal
        Try
            For Each row As DataGridViewRow In gv.Rows
                varTotal += row.Cells(4).Value
            Next
            TextBox1.Text = FormatNumber((varTotal), 2)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' 482 is the collapsed height that CheckBox1_Click also restores when the edit panel is
    ''' hidden.
    ''' </summary>
    Private Sub FrmConsultaContasPagarporPeriodo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Height = 482
    End Sub

    ''' <summary>
    ''' The balances on MdiPrincipal are refreshed after every click, even when the user declines or
    ''' nothing is deleted.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        deleta()
        MdiPrincipal.BuscaSaldoReceber()
        MdiPrincipal.BuscaSaldoGeral()
    End Sub

    Sub deleta()
        ' Confirmation is asked before a row is checked; the bill's id comes from column 7 as
        ' text.
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
            Dim ct As New Configuracoes
            Dim id As String
            If gv.CurrentRow Is Nothing Then Exit Sub
            id = gv.CurrentRow.Cells(7).Value.ToString
            Dim v As Boolean
            ' Only a True result shows the success message and reloads; a False result changes
            ' nothing on screen.
            v = ct.DeletaContasPagar(id)
            If v = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                Call carregagrid()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads the grid with the current filters after a delete or save; it has no exception
    ''' handling, so failures reach deleta or Button5_Click, and columns 3 and 4 get narrower widths
    ''' than the search gives them.
    ''' </summary>
    Sub carregagrid()
        Dim d1, d2, idcli As String
        d1 = data1.Text
        d2 = data2.Text

        idcli = MdiPrincipal.lblIdCliente.Text
        With gv
            ' This reload sets fewer column headers than the search button does.
            .DataSource = cr.BuscaContasaPagarPeriodoDescricao((d1), (d2), (txtDesc.Text), (idcli)).TbContasPagar

            .Columns(0).Width = 90
            .Columns(0).HeaderText = "Vencimento"

            .Columns(1).Width = 210
            .Columns(1).HeaderText = "Descrição"

            .Columns(2).Width = 220
            .Columns(2).HeaderText = "Plano de Contas"


            .Columns(3).Width = 80
            .Columns(3).HeaderText = "Ct Cont."

            .Columns(4).Width = 90
            .Columns(4).HeaderText = "Valor"

            .Columns(6).Width = 80
            .Columns(6).HeaderText = "Status"
        End With
        SomaProdução()
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    ''' <summary>
    ''' Print state kept across PrintPage calls: PaginaActual persists between pages, while
    ''' LinhaAtual is reset at the start of each page.
    ''' </summary>
    Private RelatorioTitulo As String
    Private LinhasPorPagina As Single = 0
    Private PosicaoDaLinha As Single = 0
    Private LinhaAtual As Integer = 0
    Private PaginaActual As Integer = 0

    'Definição de todos os pincéis e fontes
    Private CanetaDaImpressora As New Pen(Color.Black, 1)
    Private FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Private FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Private FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Private FonteRodape As New Font("Arial", 7)
    Private FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' Used only for its height, as the vertical step between printed rows.
    ''' </summary>
    Private EspacoEntreLinhas As New Font("Arial", 15)

    ''' <summary>
    ''' Wires Inicio_Impressao to BeginPrint and Relatorio to PrintPage, then shows the preview; any
    ''' error in setting up or previewing appears as a message box.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()

        Try
            Me.RelatorioTitulo = "Contas a Pagar por Período"

            Dim Doc As New PrintDocument() 'Instancia do PrintDocument
            AddHandler Doc.PrintPage, AddressOf Relatorio 'Evento de impressão
            AddHandler Doc.BeginPrint, AddressOf Inicio_Impressao

            Dim PreviewDialog As New PrintPreviewDialog 'Instancia da Interface do Utilizador com o "PrintPreview"

            With PreviewDialog
                .Document = Doc
                .WindowState = FormWindowState.Maximized 'Tamanho Maximizado
                .PrintPreviewControl.Zoom = 1 '100% de Zoom
                .Text = Me.RelatorioTitulo 'Titulo da janela
                .ShowDialog()
            End With

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Marks every row as unprinted with Tag 0; Relatorio sets it to 1, so without this reset a
    ''' second print or preview run would find no rows left to draw.
    ''' </summary>
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

        For Each LinhaDaGrid As DataGridViewRow In gv.Rows 'Linhas da Data Grid View
            LinhaDaGrid.Cells(0).Tag = 0 'Marca a linha como ainda não impressa
        Next

        'Inicialização de variáveis auxiliares
        PaginaActual = 1
    End Sub
    ''' <summary>
    ''' Draws one page: footer with total and page number, heading, a grey column-header band, then
    ''' as many unprinted rows as fit, and finally requests another page while any row remains
    ''' unprinted.
    ''' </summary>
    Private Sub Relatorio(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        'Determina quais são as margens da página em que iremos desenhar
        Dim TopoDaPagina As Single = e.MarginBounds.Top
        Dim DireitoDaPagina As Single = e.MarginBounds.Right
        Dim FundoDaPagina As Single = e.MarginBounds.Bottom
        Dim EsquerdaDaPagina As Single = e.MarginBounds.Left

        ' Each page restarts its row count so the first row drawn sits at the top of the body.
        LinhaAtual = 0


        ' The footer repeats the grand total from TextBox1 on every page, below the bottom margin.
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito,
                              Brushes.Black, DireitoDaPagina - 135, FundoDaPagina + 20,
                              New StringFormat())
        e.Graphics.DrawLine(Me.CanetaDaImpressora, EsquerdaDaPagina - 40, FundoDaPagina + 15,
                            DireitoDaPagina + 20, FundoDaPagina + 15)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black,
                                EsquerdaDaPagina + 270, FundoDaPagina + 20, New StringFormat())

        e.Graphics.DrawString("AdmiSYS - Peldavio Solution", FontePeldavio, Brushes.Black,
                                600, 50, New StringFormat())
        e.Graphics.DrawLine(Me.CanetaDaImpressora, EsquerdaDaPagina - 40, 60, DireitoDaPagina + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue,
                              EsquerdaDaPagina, 80, New StringFormat())
        e.Graphics.DrawString(data1.Text & " até " & data2.Text, FonteTitulo, Brushes.Blue,
                              450, 80, New StringFormat())

        Dim cor As New SolidBrush(Color.LightGray)
        Dim ret As New Rectangle(EsquerdaDaPagina - 40, 135, DireitoDaPagina - 40, 30)
        Dim reg As New Region(ret)
        e.Graphics.FillRegion(cor, reg)
        e.Graphics.DrawRectangle(CanetaDaImpressora, EsquerdaDaPagina - 40, 135,
                                 DireitoDaPagina - 40, 30)
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, EsquerdaDaPagina - 35, 142,
                              New StringFormat())

        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, EsquerdaDaPagina + 70, 142,
                              New StringFormat())
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, EsquerdaDaPagina + 357, 142,
                                     New StringFormat())
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, EsquerdaDaPagina + 600, 142,
                                     New StringFormat())
        ' With a margin height of 900 and a FonteNormal height of 15, the limit is 900 / 15 - 30 =
        ' 30 rows per page.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30 'Determina o numero de linhas para imprimir

        For Each LinhaDaGrid As DataGridViewRow In gv.Rows 'Para cada linha da Grid
            ' Because each pass sets the row's Tag to 1, the While runs at most once per row; rows
            ' from earlier pages are skipped, and once the page limit is hit the rest keep Tag 0
            ' for the next page.
            While (LinhaAtual < LinhasPorPagina AndAlso LinhaDaGrid.Cells(0).Tag = 0)
                'Enquanto houver linhas para a pagina e houver linhas no Grid para imprimir
                PosicaoDaLinha = TopoDaPagina + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))

                ' Row y positions step by the spacing font's height: with a top of 100 and a step
                ' of 23, the third row (LinhaAtual 2) gets 146, its rule at 211 and its text at
                ' 216.
                e.Graphics.DrawLine(CanetaDaImpressora, EsquerdaDaPagina - 40, PosicaoDaLinha + 65, DireitoDaPagina + 20, PosicaoDaLinha + 65)
                Dim vencimento As String = LinhaDaGrid.Cells(0).Value.ToString
                ' Column 0 must hold a value CDate accepts, since it is reformatted as a short
                ' date.
                vencimento = FormatDateTime(CDate(vencimento), DateFormat.ShortDate)

                e.Graphics.DrawString(vencimento, FonteNormal, Brushes.Black, EsquerdaDaPagina - 33, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(LinhaDaGrid.Cells(1).Value.ToString, FonteNormal, Brushes.Black, EsquerdaDaPagina + 70, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(LinhaDaGrid.Cells(2).Value.ToString, FonteNormal, Brushes.Black, EsquerdaDaPagina + 357, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(LinhaDaGrid.Cells(4).Value.ToString, FonteNormal, Brushes.Black, EsquerdaDaPagina + 600, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawLine(CanetaDaImpressora, EsquerdaDaPagina - 40, PosicaoDaLinha + 65, DireitoDaPagina + 20, PosicaoDaLinha + 65)

                LinhaAtual += 1 'Incrementa o contador da linha
                LinhaDaGrid.Cells(0).Tag = 1 'Informa a GridView que já imprimiu esta linha

            End While

        Next
        PaginaActual += 1 'Incrementa o valor da página

        ' Any row still tagged 0 requests one more page; an empty grid prints a single page with
        ' only heading and footer.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True 'Força mais uma página
        Else
            e.HasMorePages = False

        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Call Imprimir_Fornecedores()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Checking shows Panel2 and grows the form to 594 so the edit fields fit; unchecking hides
    ''' them and returns to 482.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If CheckBox1.Checked = True Then
            Me.Height = 594
            Panel2.Visible = True
        Else
            Me.Height = 482
            Panel2.Visible = False
        End If

    End Sub

    Private Sub gv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gv.CellContentClick

    End Sub

    ''' <summary>
    ''' Fires whenever a cell of gv gets focus, copying that row's id, date, description and value
    ''' into the edit fields that Button5_Click reads.
    ''' </summary>
    Private Sub gv_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gv.CellEnter
        Dim idnumero As Integer
        idnumero = gv.CurrentRow.Cells(7).Value.ToString

        Dim data, descri As String
        Dim valor As Decimal
        data = gv.CurrentRow.Cells(0).Value.ToString
        data = FormatDateTime(CDate(data), DateFormat.ShortDate)
        descri = gv.CurrentRow.Cells(1).Value.ToString
        valor = gv.CurrentRow.Cells(4).Value.ToString

        txtdata.Text = data
        txtDescricao.Text = descri
        txtValor.Text = valor
        txtidnumero.Text = idnumero
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Nothing is saved without a chosen bill, or with a date or value that doesn't convert.
        If Not IsNumeric(txtidnumero.Text) OrElse Not IsDate(txtdata.Text) OrElse Not IsNumeric(txtValor.Text) Then Exit Sub
        Dim idnumero As Integer = txtidnumero.Text
        Dim data As String = txtdata.Text
        Dim descri As String = txtDescricao.Text
        Dim valor As String = txtValor.Text
        Dim v As Boolean
        Dim idcli As String
        idcli = MdiPrincipal.lblIdCliente.Text
        ' An empty description disables the save button until a description is typed.
        If txtDescricao.Text = "" Then
            Button5.Enabled = False
        Else

            ' The date and value are converted here after the checks above; the id goes back as
            ' text and the client id comes from MdiPrincipal as in the search.
            v = cr.AlteraContasPagar(CDate(data), (descri), CDec(valor), CStr(idnumero), (idcli))
            If v = True Then
                MsgBox("Registro alterado com Sucesso", MsgBoxStyle.Exclamation, "Alterar")
                ' After a successful save the grid is reloaded and the edit fields are cleared, so
                ' another save needs a new row to be selected.
                Call carregagrid()
                txtdata.Text = ""
                txtDescricao.Text = ""
                txtValor.Text = ""
                txtidnumero.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reformats the value to two decimals on leaving the box; text FormatNumber can't convert
    ''' stays as typed because the exception is dropped.
    ''' </summary>
    Private Sub txtValor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValor.LostFocus
        Try
            txtValor.Text = FormatNumber(txtValor.Text, 2)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtValor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValor.TextChanged

    End Sub

    ''' <summary>
    ''' Re-enables the save button that Button5_Click disables on an empty description; clearing the
    ''' text never disables it here.
    ''' </summary>
    Private Sub txtDescricao_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescricao.TextChanged
        If txtDescricao.Text <> "" Then Button5.Enabled = True
    End Sub

End Class
