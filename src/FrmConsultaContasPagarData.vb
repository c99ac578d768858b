' Lists accounts payable for the date typed in data1 and the client id shown on MdiPrincipal,
' binding the TbContasPagar table to gv, labelling its eight columns and totalling column 4 into
' TextBox1. Entering a cell copies that row into the edit fields, which Button5 sends back through
' AlteraContasPagar, while Button3 deletes the current row by its IdNumero; both reload through
' CarregaGrid. Printing opens a preview whose BeginPrint handler marks every row unprinted in the
' Tag of its first cell. Each PrintPage call then draws rows until the page is full and flags them
' as printed, so the tags carry progress from one page to the next.
Option Explicit On
Imports System.Drawing.Printing
Public Class FrmConsultaContasPagarData
    Dim cr As New Configuracoes
    Private WithEvents m_PrintDocument As PrintDocument

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The text is converted to Date implicitly; text that doesn't parse throws, and the
            ' catch shows the message instead of loading the grid.
            Dim datai As Date = data1.Text
            Dim idCliente As String = MdiPrincipal.lblIdCliente.Text

            With Me.gv
                ' Columns are addressed by position, so the column order of TbContasPagar must
                ' match these labels: column 4 is the value that is summed and printed, and column
                ' 7 is the IdNumero used by delete and edit.
                .DataSource = cr.BuscaContasaPagarDATA(datai, idCliente).TbContasPagar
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
            ' The total and row count are refreshed after every bind, so TextBox1, which the
            ' printed footer reads, follows the grid.
            SomaProdução()
            lbltotal.Text = gv.Rows.Count.ToString
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.OkOnly)

        End Try
    End Sub
    ''' <summary>
    ''' Adds column 4 of every row into a Decimal and shows it with two decimals; for example, 10.5
    ''' and 4.25 give 14.75, with group and decimal signs taken from the current culture.
    ''' </summary>
    Public Sub SomaProdução()
        Try
            Dim Soma As Decimal
            For Each Linha As DataGridViewRow In gv.Rows
                ' Each value is converted implicitly. Null cells are skipped; a non-numeric cell
                ' throws, and the catch swallows it, so TextBox1 keeps its previous total.
                If Not IsDBNull(Linha.Cells(4).Value) Then Soma += Linha.Cells(4).Value
            Next
            TextBox1.Text = FormatNumber(Soma, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The balances on MdiPrincipal are refreshed after deleta returns, whether the user answered
    ''' No, no row was current or the delete failed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call deleta()
        Call MdiPrincipal.BuscaSaldoReceber()
        Call MdiPrincipal.BuscaSaldoGeral()
    End Sub
    Public Sub deleta()
        Dim delete As Integer
        delete = MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir")
        ' 6 is the value MsgBox returns for Yes (MsgBoxResult.Yes); any other answer leaves the
        ' grid untouched.
        If delete = 6 Then
            Dim DEL As New Configuracoes
            ' With no current row, the question has already been answered, but nothing is deleted
            ' and no message follows.
            If Me.gv.CurrentRow Is Nothing Then Exit Sub
            ' Column 7 holds the IdNumero key passed to DeletaContasPagar.
            Dim idNumero As String = Me.gv.CurrentRow.Cells(7).Value.ToString
            Dim ok As Boolean = DEL.DeletaContasPagar(idNumero)
            If ok = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                ' The grid is rebound for the same date, so the removed row drops out and the
                ' total is recomputed.
                Call CarregaGrid()

            Else
                ' A failed delete shows no message and leaves the grid as it was.
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Performs the same load as Button1_Click but without a Try, so a bad date or a failing query
    ''' reaches the caller.
    ''' </summary>
    Public Sub CarregaGrid()
        Dim datai As Date = data1.Text
        Dim idCliente As String = MdiPrincipal.lblIdCliente.Text

        With Me.gv
            .DataSource = cr.BuscaContasaPagarDATA(datai, idCliente).TbContasPagar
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
        lbltotal.Text = gv.Rows.Count.ToString

    End Sub

    ''' <summary>
    ''' The fields below hold print state and drawing objects shared by Inicio_Impressao and the
    ''' successive Relatorio calls.
    ''' </summary>
    Dim row As Integer = 0
    Dim pagina As Integer = 0
    Dim myFont1 As Font
    Dim RelatorioTitulo As String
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
    ''' Only its height is used, as the vertical step between printed rows.
    ''' </summary>
    Dim EspacoEntreLinhas As New Font("Arial", 15)

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub
    ''' <summary>
    ''' Builds a new PrintDocument on each call, wires the BeginPrint and PrintPage handlers, and
    ''' shows a maximized preview at 100% zoom. The preview raises those events itself, and both
    ''' objects are disposed once the dialog closes.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Dim prntdoc As PrintDocument
        Try
            RelatorioTitulo = "Contas a Pagar"
            prntdoc = New PrintDocument
            AddHandler prntdoc.PrintPage, AddressOf Relatorio
            AddHandler prntdoc.BeginPrint, AddressOf Inicio_Impressao
            Dim PrntPrev As New PrintPreviewDialog
            With PrntPrev
                'associate the report so the print preview can see it
                .Document = prntdoc
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1.0
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
            PrntPrev.Dispose()
            prntdoc.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.OkOnly)
        End Try
    End Sub
    'METODO QUE SERÁ EXECUTADO LOGO APÓS CLICAR PRA IMPRIMIR
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        ' Tag 0 means not yet printed; resetting every row here lets each print run start again
        ' from the first row.
        For Each Linha As DataGridViewRow In gv.Rows
            Linha.Cells(0).Tag = 0
        Next
        ' The page counter restarts with each run, and Relatorio advances it after drawing a page.
        PaginaActual = 1
    End Sub
    'NESTE METODO É QUE SERÁ PREPARADO O RELATORIO DE ACORDO COM AS CONDIÇÕES SOLICITADAS
    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Y As Single, YMargem As Single, XMargem As Single, X As Single
        'MARGEM SUPERIOR
        Y = e.MarginBounds.Top
        'MARGEM DIREITA
        XMargem = e.MarginBounds.Right
        'MARGEM INFERIOR
        YMargem = e.MarginBounds.Bottom
        'MARGEM ESQUERDA
        X = e.MarginBounds.Left
        ' LinhaAtual counts rows on this page only, so it restarts at 0, while the Tag flags
        ' remember the rows printed on earlier pages.
        LinhaAtual = 0
        ' The footer (total and page number) sits 20 units below the bottom margin, under a rule
        ' drawn 15 below it.
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, XMargem - 135, YMargem + 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, X - 40, YMargem + 15, XMargem + 20, YMargem + 15)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, X + 270, YMargem + 20, New StringFormat)
        ' The header text and rule use fixed coordinates rather than the margins.
        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, X - 40, 60, XMargem + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, X, 80, New StringFormat)
        e.Graphics.DrawString(data1.Text, FonteTitulo, Brushes.Blue, 450, 80, New StringFormat)
        Dim areaDestaque As New SolidBrush(Color.LightGray)
        ' The box starts at X - 40 and is XMargem - 40 wide; with default margins (X 100, XMargem
        ' 750) it spans 60 to 770, the same ends as the row rules at X - 40 and XMargem + 20.
        Dim Area As New Rectangle(X - 40, 135, XMargem - 40, 30)
        Dim Regiao As New Region(Area)
        e.Graphics.FillRegion(areaDestaque, Regiao)
        Regiao.Dispose()
        areaDestaque.Dispose()
        e.Graphics.DrawRectangle(CanetaDaImpressora, X - 40, 135, XMargem - 40, 30)
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, X - 35, 142, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, X + 70, 142, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, X + 357, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, X + 600, 142, New StringFormat)
        ' Page capacity is the margin height divided by the normal font's line height, minus 30;
        ' with a margin height of 900 and a line height of 15, that gives 900 / 15 - 30 = 30 rows.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30
        For Each Linha As DataGridViewRow In gv.Rows
            ' The While runs at most once per row, because the row's tag becomes 1 inside it; it
            ' skips rows printed on earlier pages and adds nothing once the page holds
            ' LinhasPorPagina rows.
            While LinhaAtual < LinhasPorPagina AndAlso Linha.Cells(0).Tag = 0
                ''AQUI VAI VERIFICAR A POSIÇÃO DA LINHA
                PosicaoDaLinha = Y + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                ''AQUI VAI CRIAR UMA LINHA RETANGULO ABAIXO DA DATA
                e.Graphics.DrawLine(CanetaDaImpressora, X - 40, PosicaoDaLinha + 65, XMargem + 20, PosicaoDaLinha + 65)
                ''AQUI VAI PREENCHER AS LINHAS COM DATA,DESC,CONTA E VALOR!
                Dim strl As String = Linha.Cells(0).Value.ToString 'DATA
                ' Cell text that parses as a date is reprinted as dd/MM/yyyy; anything else is
                ' printed as it stands.
                If IsDate(strl) Then strl = Format(CDate(strl), "dd/MM/yyyy")
                e.Graphics.DrawString(strl, FonteNormal, Brushes.Black, X - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Linha.Cells(1).Value.ToString, FonteNormal, Brushes.Black, X + 70, PosicaoDaLinha + 70, New StringFormat) 'DESCRIÇÃO
                e.Graphics.DrawString(Linha.Cells(2).Value.ToString, FonteNormal, Brushes.Black, X + 357, PosicaoDaLinha + 70, New StringFormat) 'CONTA
                e.Graphics.DrawString(Linha.Cells(4).Value.ToString, FonteNormal, Brushes.Black, X + 600, PosicaoDaLinha + 70, New StringFormat) 'VALOR
                ''AQUI VAI CRIAR UMA LINHA RETANGULO ABAIXO DA DATA
                e.Graphics.DrawLine(CanetaDaImpressora, X - 40, PosicaoDaLinha + 65, XMargem + 20, PosicaoDaLinha + 65)
                LinhaAtual += 1
                ' Marking the row here is what keeps it from being drawn again on later pages.
                Linha.Cells(0).Tag = 1
            End While
        Next
        ' Incremented after drawing, so the footer of this page already showed its own number.
        PaginaActual += 1
        ' More pages are requested only while a row is still unprinted.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Sets 30-unit margins on every side and landscape orientation for each page PrintDocument1
    ''' asks about.
    ''' </summary>
    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        Dim M As New Margins(30, 30, 30, 30)
        e.PageSettings.Margins = M
        e.PageSettings.Landscape = True
    End Sub

    Private Sub gv_RowDefaultCellStyleChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs)

    End Sub

    Private Sub FrmConsultaContasPagarData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts at its collapsed height; CheckBox1_Click switches between 482 and 594 as
        ' Panel2 is hidden or shown.
        Me.Height = 490
    End Sub

    Private Sub data1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles data1.ValueChanged

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If CheckBox1.Checked = True Then
            Me.Height = 594
            Panel2.Visible = True
        Else
            Me.Height = 482
            Panel2.Visible = False
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The IdNumero text is converted to Integer; nothing is saved while it is empty, or with a
        ' date or value that doesn't convert.
        If txtidnumero.Text = "" OrElse Not IsDate(txtdata.Text) OrElse Not IsNumeric(txtValor.Text) Then Exit Sub
        ' The IdNumero text is converted to Integer here, so non-numeric text in it throws.
        Dim idnumero As Integer = txtidnumero.Text
        Dim data As String = txtdata.Text
        Dim descricao As String = txtDescricao.Text
        Dim valor As String = txtValor.Text

        Dim controleok As Boolean
        Dim idCliente As String = MdiPrincipal.lblIdCliente.Text
        ' An empty description disables Button5 until txtDescricao_TextChanged sees text again.
        If txtDescricao.Text = "" Then
            Button5.Enabled = False
            Exit Sub
        Else
            ' Date and value are passed on as the text typed in the fields.
            controleok = cr.AlteraContasPagar(data, descricao, valor, idnumero, idCliente)


            If controleok = True Then
                MsgBox("Registro alterado com Sucesso", MsgBoxStyle.Exclamation, "Alterar")
                Call CarregaGrid()
                ' The fields are cleared after the reload, so the next change needs a row to be
                ' picked again.
                txtdata.Text = ""
                txtDescricao.Text = ""
                txtValor.Text = ""
                txtidnumero.Text = ""
            End If
        End If
    End Sub

    Private Sub txtDescricao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescricao.TextChanged
        If txtDescricao.Text <> "" Then Button5.Enabled = True
    End Sub

    Private Sub gv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gv.CellContentClick

    End Sub

    ''' <summary>
    ''' Runs each time a cell gets focus and copies the current row into the edit fields. IdNumero
    ''' and value pass through Integer and Decimal conversions, so a value there that isn't numeric
    ''' throws, as nothing catches it.
    ''' </summary>
    Private Sub gv_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gv.CellEnter
        Dim idnumero As Integer = Me.gv.CurrentRow.Cells(7).Value.ToString
        Dim data As String = Me.gv.CurrentRow.Cells(0).Value.ToString
        ' The date is reduced to its short-date form before it is shown, so Button5 saves the date
        ' part only.
        data = FormatDateTime(data, DateFormat.ShortDate)
        Dim descricao As String = Me.gv.CurrentRow.Cells(1).Value.ToString
        Dim valor As Decimal = Me.gv.CurrentRow.Cells(4).Value.ToString
        txtdata.Text = data
        txtDescricao.Text = descricao
        txtValor.Text = valor
        txtidnumero.Text = idnumero
    End Sub
End Class
