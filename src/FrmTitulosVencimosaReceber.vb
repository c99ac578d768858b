' Lists overdue receivables for the client id shown in MdiPrincipal and the date typed in data1,
' lets the user edit one entry, and prints them as a paged report. carregagrid fills gv through
' Configuracoes, then SomaProdução writes the sum of the value column into TextBox1. Entering a
' grid cell copies that row into the edit fields, and Button5 saves them and reloads the grid. For
' printing, the Tag of each row's column 0 marks whether the row has been printed.
' Inicio_Impressao clears these marks, and Relatorio draws rows until the page is full, asking for
' another page while any row is still unprinted.
Imports System.Drawing.Printing

Public Class FrmTitulosVencimosaReceber

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        carregagrid()

    End Sub


    ''' <summary>
    ''' Column indexes 0 to 5 follow the column order of TbReceber. They can only be set after
    ''' DataSource has generated the columns. Any failure is shown to the user, and the grid and
    ''' the totals stay as they were.
    ''' </summary>
    Sub carregagrid()

        Try
            ' Both values go to BuscaContasaReceberVencidos as text, without any date or number
            ' check here.
            Dim id As String = MdiPrincipal.lblIdCliente.Text
            Dim data As String = data1.Text

            Dim cr As New Configuracoes

            With gv
                .DataSource = cr.BuscaContasaReceberVencidos(data, id).TbReceber
                .Columns(0).Width = 90
                .Columns(0).HeaderText = "Vencimento"
                .Columns(1).Width = 210
                .Columns(1).HeaderText = "Descrição"
                .Columns(2).Width = 220
                .Columns(2).HeaderText = "Plano de Contas"
                .Columns(3).Width = 80
                .Columns(3).HeaderText = "Valor"
                .Columns(4).Width = 90
                .Columns(4).HeaderText = "Cadastro"
                .Columns(5).Width = 80
                .Columns(5).HeaderText = "Status"
            End With

            ' The sum must run after DataSource is assigned, because it reads the rows just bound.
            SomaProdução()

            ' The row count is shown separately from the money total in TextBox1.
            lbltotal.Text = gv.Rows.Count.ToString

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try


    End Sub


    ''' <summary>
    ''' Adds cell 3 of every row. For example, values 100.5 and 49.5 give 150 and appear as "150.00"
    ''' under a culture using a point. FormatNumber uses the current culture.
    ''' </summary>
    Sub SomaProdução()

        Try
            Dim Total As Decimal
            For Each linha As DataGridViewRow In gv.Rows
                ' This is a late-bound add, so a DBNull or a non-numeric value throws into the
                ' empty Catch, and TextBox1 keeps its previous text.
                Total += linha.Cells(3).Value
            Next
            TextBox1.Text = FormatNumber(Total, 2)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmTitulosVencimosaReceber_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' 482 is the collapsed height, with Panel2 hidden. It matches the unchecked state in
        ' CheckBox1_Click.
        Me.Height = 482

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Imprimir_Fornecedores()

    End Sub


    Private Sub Imprimir_Fornecedores()
        Try
            ' Relatorio reads this field for the page title, so it must be set before the preview
            ' triggers PrintPage.
            RelatorioTitulo = "Titulos Vencidos a Receber"
            Dim Docto As New PrintDocument

            AddHandler Docto.PrintPage, AddressOf Relatorio
            ' BeginPrint fires before each print run, including the preview render and a later
            ' print from the preview. Without it, rows already marked as printed would be skipped
            ' and pages would come out empty.
            AddHandler Docto.BeginPrint, AddressOf Inicio_Impressao

            Dim Visualizar As New PrintPreviewDialog
            With Visualizar
                .Document = Docto
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                ' ShowDialog blocks until the preview closes, which is why disposal follows it.
                .ShowDialog()
            End With
            Visualizar.Dispose()
            Docto.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        For Each linha As DataGridViewRow In gv.Rows
            ' Tag 0 means not yet printed. Relatorio sets it to 1 once the row is drawn.
            linha.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub
    Private RelatorioTitulo As String
    ''' <summary>
    ''' Recomputed on every page from the margin height.
    ''' </summary>
    Private LinhasPorPagina As Single = 0
    Private PosicaoDaLinha As Single = 0
    ''' <summary>
    ''' Counts rows drawn on the current page only, and sets their vertical position.
    ''' </summary>
    Private LinhaAtual As Integer = 0
    Private PaginaActual As Integer = 0
    Private CanetaDaImpressora As New Pen(Color.Black, 1)
    Private FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Private FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Private FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Private FonteRodape As New Font("Arial", 7)
    Private FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' Only its height is used, as the vertical step between printed rows.
    ''' </summary>
    Private EspacoEntreLinhas As New Font("Arial", 15)


    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim MargemSuperior As Single = e.MarginBounds.Top
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemInferior As Single = e.MarginBounds.Bottom
        Dim MargemEsquerda As Single = e.MarginBounds.Left

        ' Restarting the count puts the first row of each page right under the header band.
        LinhaAtual = 0
        ' The footer repeats the grand total from TextBox1 on every page, not a per-page subtotal.
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, MargemDireita - 125, MargemInferior - 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, MargemInferior + 15, MargemDireita + 20, MargemInferior + 15)
        e.Graphics.DrawString("Impresso em " & System.DateTime.Now.ToString, FonteRodape, Brushes.Black, MargemDireita - 135, MargemInferior + 20, New StringFormat)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, MargemEsquerda + 270, MargemInferior + 20, New StringFormat)
        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)

        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, 60, MargemDireita + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, MargemEsquerda, 80, New StringFormat)
        e.Graphics.DrawString(data1.Text, FonteTitulo, Brushes.Blue, 450, 80, New StringFormat)

        Dim Cinza As New SolidBrush(Color.LightGray)
        Dim Rec As New Rectangle(CInt(MargemEsquerda - 40), 135, CInt(MargemDireita - 40), 30)
        Dim Regiao As New Region(Rec)
        e.Graphics.FillRegion(Cinza, Regiao)
        Regiao.Dispose()
        Cinza.Dispose()
        e.Graphics.DrawRectangle(CanetaDaImpressora, MargemEsquerda - 40, 135, MargemDireita - 40, 30)
        ' Header labels sit 7 units inside the grey band that starts at y 135. Their x offsets
        ' match the row columns drawn below.
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, MargemEsquerda - 35, 135 + 7, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, MargemEsquerda + 70, 135 + 7, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, MargemEsquerda + 420, 135 + 7, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, MargemEsquerda + 600, 135 + 7, New StringFormat)

        ' For example, if the division gives 63.4, the limit is 33.4, so counts 0 to 33 pass the
        ' test and 34 rows fit on the page.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30

        For Each linha As DataGridViewRow In gv.Rows
            ' The While works like an If. A row drawn once gets Tag 1 and is never drawn again.
            ' Once the page is full, the loop still walks the rest of the rows but draws nothing,
            ' leaving them for the next page.
            While LinhaAtual < LinhasPorPagina AndAlso linha.Cells(0).Tag = 0
                ' With a top margin of 100, the first row's rule falls at y 165, which is the
                ' bottom edge of the 30-high header band at 135.
                PosicaoDaLinha = MargemSuperior + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, PosicaoDaLinha + 65, MargemDireita + 20, PosicaoDaLinha + 65)
                Dim valor As String = linha.Cells(0).Value.ToString
                ' CDate parses using the current culture, so a column 0 value that is not a date
                ' throws out of the page handler.
                valor = Format(CDate(valor), "dd/MM/yyyy")
                e.Graphics.DrawString(valor, FonteNormal, Brushes.Black, MargemEsquerda - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(1).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(2).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 420, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(3).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 600, PosicaoDaLinha + 70, New StringFormat)

                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, PosicaoDaLinha + 65, MargemDireita + 20, PosicaoDaLinha + 65)
                LinhaAtual += 1
                linha.Cells(0).Tag = 1
            End While
        Next
        ' The page number is advanced after drawing, so the next page's footer shows the next
        ' number.
        PaginaActual += 1
        ' More pages are requested only while a row is still unprinted.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Form-level instance used only by Button5. carregagrid creates its own.
    ''' </summary>
    Dim cr As New Configuracoes
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' The id comes from column 6 of the selected row via gv_CellEnter. If the field is empty,
        ' or the date or value doesn't convert, nothing is saved.
        Dim idnumero As Integer
        If Not Integer.TryParse(txtidnumero.Text, idnumero) OrElse Not IsDate(txtdata.Text) OrElse Not IsNumeric(txtValor.Text) Then Exit Sub
        Dim data As String = txtdata.Text
        Dim descricao As String = txtDescricao.Text
        Dim valor As String = txtValor.Text


        Dim ret As Boolean
        Dim id As String = MdiPrincipal.lblIdCliente.Text

        ' An empty description disables the save button. Typing in txtDescricao enables it again
        ' through TextChanged.
        If txtDescricao.Text = "" Then
            Button5.Enabled = False
            Exit Sub
        End If

        ' When ret is False, nothing is shown and the fields keep the user's edits.
        ret = cr.AlteraContasReceber(data, descricao, valor, idnumero, id)
        If ret = True Then
            MsgBox("Registro alterado com Sucesso", MsgBoxStyle.Exclamation, "Alterar")
            carregagrid()
            ' Clearing txtDescricao raises TextChanged, so Button5 ends up enabled again.
            txtdata.Text = ""
            txtDescricao.Text = ""
            txtValor.Text = ""
            txtidnumero.Text = ""

        End If

    End Sub

    Private Sub txtDescricao_TextChanged(sender As Object, e As EventArgs) Handles txtDescricao.TextChanged
        Button5.Enabled = True
    End Sub

    Private Sub gv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellContentClick


    End Sub

    Private Sub gv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellEnter

        ' Column 6 has no configured header but carries the record id. The string converts
        ' implicitly to Integer. CellEnter fires on every cell entry, including when binding sets
        ' the current cell.
        Dim idnumero As Integer = gv.CurrentRow.Cells(6).Value.ToString()
        Dim data As String = gv.CurrentRow.Cells(0).Value.ToString()
        ' Drops any time part and formats the date by the current culture's short date pattern.
        data = FormatDateTime(data, DateFormat.ShortDate)
        Dim descricao As String = gv.CurrentRow.Cells(1).Value.ToString()
        ' The value goes through Decimal and back to text, so txtValor shows it in current-culture
        ' form, which IsNumeric in Button5 accepts.
        Dim valor As Decimal = gv.CurrentRow.Cells(3).Value.ToString()

        txtdata.Text = data
        txtDescricao.Text = descricao
        txtValor.Text = valor
        txtidnumero.Text = idnumero

    End Sub

    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click

        ' 594 makes room for the edit fields in Panel2. 482 hides them again.
        If CheckBox1.Checked = True Then
            Me.Height = 594
            Panel2.Visible = True
        Else
            Me.Height = 482
            Panel2.Visible = False
        End If

    End Sub
End Class
