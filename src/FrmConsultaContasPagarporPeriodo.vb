' Lists one client's bills to pay between two dates, totals them, and lets the user delete, edit
' or print them. Both search paths, the search button and carregagrid, fill the grid from the
' shared Configuracoes instance by column position. SomaProdução then writes the total of column 4
' into TextBox1, and lbltotal gets the row count. Delete and edit both act on column 7 of the
' current row and then reload the grid. Printing reads the same grid, using the Tag of each row's
' first cell as a printed flag that BeginPrint resets and PrintPage sets.
Imports System.Drawing.Printing
Public Class FrmConsultaContasPagarporPeriodo

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        dispose()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shared by the search, reload and edit paths, so each of them works through this one
    ''' instance.
    ''' </summary>
    Dim cr As New Configuracoes
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim DataInicio As String = data1.Text
        Dim DataFinal As String = data2.Text

        Dim idlogin As String

        Try
            idlogin = MdiPrincipal.lblIdCliente.Text

            ' Queries bills for the logged-in client between the two picker dates, passed as their
            ' displayed text. The column indexes below assume the table's column order. An
            ' exception from any step is shown in a message, and the grid may be left half configured.
            Dim tabela = cr.BuscaContasaPagarPeriodo(DataInicio, DataFinal, idlogin)
            With gv
                .DataSource = tabela.TbContasPagar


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
            ' The total is recomputed only after the grid has been rebound, so it always sums the
            ' rows just loaded.
            SomaProdução()
            lbltotal.Text = gv.Rows.Count.ToString
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Adds every numeric cell of column 4 and skips blank or text cells. For example, 10.5, "abc"
    ''' and 20 give 30.5, shown with two decimals. Any exception is swallowed and leaves TextBox1
    ''' unchanged.
    ''' </summary>
    Sub SomaProdução()
        Try
            Dim Hora As Decimal
            Dim Linha As DataGridViewRow

            For Each Linha In gv.Rows
                If IsNumeric(Linha.Cells(4).Value) Then Hora += Linha.Cells(4).Value
            Next
            TextBox1.Text = FormatNumber(Hora, 2)
        Catch ex As Exception

        End Try
      
    End Sub
    ''' <summary>
    ''' 482 is the collapsed height that CheckBox1_Click also uses when the edit panel is hidden.
    ''' </summary>
    Private Sub FrmConsultaContasPagarporPeriodo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Height = 482
    End Sub

    ''' <summary>
    ''' Both balance refreshes run even when nothing was selected or the user answered No.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
        MdiPrincipal.BuscaSaldoReceber()
        MdiPrincipal.BuscaSaldoGeral()
    End Sub

    ''' <summary>
    ''' Does nothing without a current row. It sends column 7 of that row as the key and reloads the
    ''' grid only when the call reports success, with no message on failure.
    ''' </summary>
    Sub deleta()
        If gv.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
            Dim exDel As New Configuracoes
            Dim idnumero As String

            idnumero = gv.CurrentRow.Cells(7).Value.ToString
            Dim novo As Boolean = exDel.DeletaContasPagar(idnumero)

            If novo Then

                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                carregagrid()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Repeats the search button's query and layout without a Try, so exceptions reach deleta or
    ''' Button5_Click.
    ''' </summary>
    Sub carregagrid()

        Dim DataInicio As String = data1.Text
        Dim DataFinal As String = data2.Text
        Dim idlogin As String

        idlogin = MdiPrincipal.lblIdCliente.Text

        Dim tabela = cr.BuscaContasaPagarPeriodo(DataInicio, DataFinal, idlogin)
        With gv
            .DataSource = tabela.TbContasPagar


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

#Region "Imprimir"
    ''' <summary>
    ''' Printing state kept between PrintPage calls: LinhaAtual counts rows on the current page and
    ''' PaginaActual the page number, which BeginPrint resets to 1.
    ''' </summary>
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
    Dim EspacoEntreLinhas As New Font("Arial", 15)

    ''' <summary>
    ''' Builds a new document for each request and wires this form's handlers to it. ShowDialog
    ''' blocks while the preview renders pages through those events, and both objects are disposed
    ''' once the dialog closes.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Contas a Pagar por Período"

            Dim PrintDocument1 = New Printing.PrintDocument
            AddHandler PrintDocument1.PrintPage, AddressOf Relatorio
            AddHandler PrintDocument1.BeginPrint, AddressOf Inicio_Impressao
            Dim PrintPreviewDialog1 = New PrintPreviewDialog
            With PrintPreviewDialog1
                .Document = PrintDocument1
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
            PrintPreviewDialog1.Dispose()
            PrintDocument1.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs at the start of each print run, including printing from the preview, so every row is
    ''' drawn again rather than left flagged from the previous run.
    ''' </summary>
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        ' Marca todas as colunas como não impressas
        Dim Linha As DataGridViewRow
        For Each Linha In gv.Rows
            Linha.Cells(0).Tag = 0 ' 0 = não impresso ; 1 = impresso
        Next

        PaginaActual = 1

    End Sub

    ''' <summary>
    ''' Draws one page. The footer is placed below the bottom margin, while the header sits at fixed
    ''' positions, so page margins move only the footer and the rows.
    ''' </summary>
    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim superior As Single = e.MarginBounds.Top
        Dim direita As Single = e.MarginBounds.Right
        Dim inferior As Single = e.MarginBounds.Bottom
        Dim esquerda As Single = e.MarginBounds.Left

        ' Reset per page; together with PaginaActual and the cell Tags, this is all the state that
        ' carries pages forward.
        LinhaAtual = 0


        e.Graphics.DrawString("Total a pagar:  " + TextBox1.Text, FonteNegrito, Brushes.Black, direita - 135, inferior + 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, esquerda - 40, inferior + 15, direita + 20, inferior + 15)

        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, esquerda + 270, inferior + 20, New StringFormat)



        ' ********************  Todas as Páginas  ********

        e.Graphics.DrawString("AdmiSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, esquerda - 40, 60, direita + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, esquerda, 80, New StringFormat)
        e.Graphics.DrawString(data1.Text + " até " + data2.Text, FonteTitulo, Brushes.Blue, 450, 80, New StringFormat)

        ' cabeçalho início das colunas
        Dim cor As SolidBrush = New SolidBrush(Color.LightGray)
        ' The header band spans y 135 to 165; rows start at superior + 65, so with a top margin of
        ' 100 the first row line meets the band's bottom edge.
        Dim r As Rectangle = New Rectangle(esquerda - 40, 135, direita - 40, 30)
        Dim reg As Region = New Region(r)
        e.Graphics.FillRegion(cor, reg)
        e.Graphics.DrawRectangle(CanetaDaImpressora, esquerda - 40, 135, direita - 40, 30)


        '------------------
        'CABEÇALHO DAS COLUNAS
        '--------------------

        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, esquerda - 35, 142, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, esquerda + 70, 142, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, esquerda + 357, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, esquerda + 600, 142, New StringFormat)
        ' Rows that fit are the margin height in normal-font lines minus 30. For example, with a
        ' height of 900 and a line height of 15, that gives 900 / 15 - 30 = 30 rows.
        LinhasPorPagina = (e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics)) - 30
        '-----------------------
        'IMPRIMINDO AS LINHAS
        '----------------------------

        Dim Mensagem As String

        For Each Row As DataGridViewRow In gv.Rows
            ' Acts as an If. Once a row is drawn its Tag becomes 1, so each row prints once, and
            ' rows reached after the page fills keep Tag 0 for the next page.
            While (LinhaAtual < LinhasPorPagina AndAlso Row.Cells(0).Tag = 0)

                ' Rows are spaced by the height of the 15-point font, not the 9-point font they
                ' are written in.
                PosicaoDaLinha = superior + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))

                ' Imprime o retângulo do Registro
                e.Graphics.DrawLine(CanetaDaImpressora, esquerda - 40, PosicaoDaLinha + 65, direita + 20, PosicaoDaLinha + 65)

                ' Imprime os dados
                Mensagem = Row.Cells(0).Value.ToString

                ' The due date is reparsed from its text and printed as a short date. Column 4
                ' below is printed with its raw ToString.
                Mensagem = FormatDateTime(Mensagem, DateFormat.ShortDate)
                e.Graphics.DrawString(Mensagem, FonteNormal, Brushes.Black, esquerda - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Row.Cells(1).Value.ToString, FonteNormal, Brushes.Black, esquerda + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Row.Cells(2).Value.ToString, FonteNormal, Brushes.Black, esquerda + 357, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Row.Cells(4).Value.ToString, FonteNormal, Brushes.Black, esquerda + 600, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawLine(CanetaDaImpressora, esquerda - 40, PosicaoDaLinha + 65, direita + 20, PosicaoDaLinha + 65)

                LinhaAtual += 1
                Row.Cells(0).Tag = 1 ' impresso

            End While
        Next


        PaginaActual += 1

        ' Another page is requested only while a row is still unprinted.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(linha) linha.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the print preview of the rows currently shown in the grid.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub

    Private Sub PrintDocument1_QueryPageSettings(sender As Object, e As QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings

    End Sub
#End Region

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

    End Sub
    ''' <summary>
    ''' Shows the edit panel by growing the form to 594 and hides it again at 482.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        If CheckBox1.Checked = True Then
            Me.Height = 594
            Panel2.Visible = True
        Else
            Me.Height = 482
            Panel2.Visible = False
        End If

    End Sub

    Private Sub gv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellContentClick

    End Sub


    ''' <summary>
    ''' Copies the current row into the edit boxes, or clears them when column 7 or column 4 is not
    ''' numeric, so Button5_Click finds no valid key to save.
    ''' </summary>
    Private Sub gv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellEnter
        If Not IsNumeric(gv.CurrentRow.Cells(7).Value) OrElse Not IsNumeric(gv.CurrentRow.Cells(4).Value) Then
            txtdata.Text = ""
            txtDescricao.Text = ""
            txtValor.Text = ""
            txtidnumero.Text = ""
            Exit Sub
        End If
        ' Both the id and the value are converted implicitly from the cell text.
        Dim idnumero As Integer = gv.CurrentRow.Cells(7).Value.ToString
        Dim date1 As String = gv.CurrentRow.Cells(0).Value.ToString
        date1 = FormatDateTime(date1, DateFormat.ShortDate)

        Dim dc As String = gv.CurrentRow.Cells(1).Value.ToString
        Dim val1 As Decimal = gv.CurrentRow.Cells(4).Value.ToString


        txtdata.Text = date1
        txtDescricao.Text = dc
        txtValor.Text = val1
        txtidnumero.Text = idnumero
    End Sub

    ''' <summary>
    ''' Saves only when the id is numeric, the date parses and the value is numeric. Otherwise it
    ''' exits silently.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If Not IsNumeric(txtidnumero.Text) OrElse Not IsDate(txtdata.Text) OrElse Not IsNumeric(txtValor.Text) Then Exit Sub
        Dim idnumero As Integer = txtidnumero.Text
        ' Inside this method, data1 is this string and no longer the form's start-date picker.
        Dim data1 As String = txtdata.Text
        Dim descr As String = txtDescricao.Text
        Dim val As String = txtValor.Text

        Dim novo As Boolean
        Dim idlogin As String
        idlogin = MdiPrincipal.lblIdCliente.Text

        ' An empty description disables the save button and saves nothing. Editing the description
        ' enables it again.
        If txtDescricao.Text = "" Then
            Button5.Enabled = False

        Else
            'rotina para salvar registro
            novo = cr.AlteraContasPagar(data1, descr, val, idnumero, idlogin)

            If novo Then
                MsgBox("Registro alterado com Sucesso", MsgBoxStyle.Exclamation, "Alterar")
                ' Reloads with the form's date pickers and then clears the edit boxes, so a second
                ' click fails the id check until another row is entered.
                carregagrid()

                txtdata.Text = ""
                txtDescricao.Text = ""

                txtValor.Text = ""
                txtidnumero.Text = ""

            End If
        End If
    End Sub

    ''' <summary>
    ''' Reformats the value to two decimals when leaving the box. Text that isn't a number throws,
    ''' which is swallowed, and stays as typed.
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
    ''' Clearing the box from code also raises this event when the text changes, so clearing the
    ''' edit boxes re-enables the button.
    ''' </summary>
    Private Sub txtDescricao_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescricao.TextChanged
        Button5.Enabled = True
    End Sub
End Class
