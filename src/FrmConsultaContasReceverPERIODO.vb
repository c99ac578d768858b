' Lists one client's receivables due between two dates, totals them, and lets the user delete a
' row, edit a row or print the list as a paged report. carregagrid fetches rows from Configuracoes
' for the dates in data1 and data2 and the client id on MdiPrincipal, then binds them to gv and
' refreshes the total; delete and save both reload through it. Printing runs Inicio_Impressao once
' and then Relatorio once per page. They share the page counter and a 0/1 flag in each row's first
' cell Tag that marks rows already printed. Grid columns are read by fixed index: 0 due date, 1
' description, 2 chart of accounts, 3 value and 6 record id.
Imports System.Drawing.Printing
Public Class FrmConsultaContasReceverPERIODO
    ''' <summary>
    ''' Print state that lives across PrintPage calls: LinhaAtual counts rows drawn on the current
    ''' page, and PaginaActual is the number printed in the footer.
    ''' </summary>
    Dim RelatorioTitulo As String, LinhasPorPagina As Single = 0, PosicaoDaLinha As Single = 0, LinhaAtual As Integer = 0, PaginaActual As Integer = 0
    Dim CanetaDaImpressora As New Pen(Color.Black, 1)
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As New Font("Arial", 7)
    Dim FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' Only its line height is used, as the vertical step between printed rows.
    ''' </summary>
    Dim EspacoEntreLinhas As New Font("Arial", 15)
    ''' <summary>
    ''' Only the save in Button5 uses this shared instance; the other methods create their own
    ''' Configuracoes.
    ''' </summary>
    Dim cr As New Configuracoes
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        carregagrid()
    End Sub

    ''' <summary>
    ''' The date texts are parsed with CDate in the current culture; if they do not parse or the
    ''' fetch throws, the Catch leaves the grid, total and count as they were. Headers and widths
    ''' are set by position, so TbReceber's columns must come in this order.
    ''' </summary>
    Sub carregagrid()

        Try
            Dim Nome As String = MdiPrincipal.lblIdCliente.Text
            Dim DataInicial As String = data1.Text
            Dim DataFinal As String = data2.Text
            Dim Daocr As New Configuracoes


            With gv
                .DataSource = Daocr.BuscaContasaReceberPeriodo(CDate(DataInicial), CDate(DataFinal), Nome).TbReceber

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
            ' The total is summed from the rows just bound, and lbltotal then shows how many rows
            ' there are.
            SomaProdução()

            lbltotal.Text = gv.Rows.Count.ToString
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each row's column 3 is implicitly converted to Decimal and added. Rows 100.5 and 49.5 give
    ''' 150, shown as 150.00 in the current culture's format. A value that cannot convert jumps to
    ''' the empty Catch, and TextBox1 keeps its old text.
    ''' </summary>
    Sub SomaProdução()
        Try
            Dim SomaMaterial As Decimal
            For Each rowMaterial As DataGridViewRow In gv.Rows
                SomaMaterial += rowMaterial.Cells(3).Value

            Next
            TextBox1.Text = FormatNumber(SomaMaterial, 2)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
        ' The main window's balances are recomputed whether or not the user confirmed the
        ' deletion.
        MdiPrincipal.BuscaSaldoReceber()
        MdiPrincipal.BuscaSaldoGeral()
    End Sub
    Sub deleta()
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
            Dim Inserir As New Configuracoes
            ' The id is read from column 6 of the selected row, so a grid with no current row
            ' stops here.
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim id As String = gv.CurrentRow.Cells(6).Value.ToString
            Dim result As Boolean = Inserir.DeletaContasReceber(id)
            If result = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                carregagrid()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The preview drives the document: it raises BeginPrint once, then PrintPage until a page
    ''' reports no more pages.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Contas a Receber por Período"

            Dim D = New PrintDocument

            AddHandler D.PrintPage, AddressOf Relatorio
            AddHandler D.BeginPrint, AddressOf Inicio_Impressao

            With New PrintPreviewDialog
                .Document = D
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As PrintEventArgs)
        'Não mandar sair linhas da grid já impressas
        For Each Linha As DataGridViewRow In gv.Rows
            ' Marks every row as pending. Without this, a second print or preview run would skip
            ' every row that was already printed.
            Linha.Cells(0).Tag = 0
        Next

        'O número da página deve ser inicializado a 1
        PaginaActual = 1

    End Sub
    ''' <summary>
    ''' Draws one page: footer with the total and page number, header with title and period, a grey
    ''' column band, then as many pending rows as fit.
    ''' </summary>
    Private Sub Relatorio(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        'Margens do papel
        Dim margemDeCima As Single = e.MarginBounds.Top
        Dim margemDaDireita As Single = e.MarginBounds.Right
        Dim margemDeBaixo As Single = e.MarginBounds.Bottom
        Dim margemDaEsquerda As Single = e.MarginBounds.Left

        ' The row counter restarts on every page, so each page fills from its top.
        LinhaAtual = 0
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, margemDaDireita - 135, margemDeBaixo + 20, New StringFormat())
        e.Graphics.DrawLine(CanetaDaImpressora, margemDaEsquerda - 40, margemDeBaixo + 15, margemDaDireita + 20, margemDeBaixo + 15)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, margemDaEsquerda + 270, margemDeBaixo + 20, New StringFormat())

        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat())
        e.Graphics.DrawLine(CanetaDaImpressora, margemDaEsquerda - 40, 60, margemDaDireita + 20, 60)

        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, margemDaEsquerda, 80, New StringFormat())
        e.Graphics.DrawString(data1.Text & " até " & data2.Text, FonteTitulo, Brushes.Blue, 450, 80, New StringFormat())
        Dim b As New SolidBrush(Color.LightGray)
        Dim rec As New Rectangle(CInt((margemDaEsquerda - 40)), 135, CInt((margemDaDireita - 40)), 30)
        Dim reg As New [Region](rec)
        e.Graphics.FillRegion(b, reg)
        e.Graphics.DrawRectangle(CanetaDaImpressora, margemDaEsquerda - 40, 135, margemDaDireita - 40, 30)

        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, margemDaEsquerda - 35, 142, New StringFormat())
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, margemDaEsquerda + 70, 142, New StringFormat())
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, margemDaEsquerda + 357, 142, New StringFormat())
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, margemDaEsquerda + 600, 142, New StringFormat())

        'figuras sem as margens
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30

        ' The While loop prints a row only while it still has Tag 0 and the page has room, then
        ' sets its Tag to 1, so each row is drawn once. Rows that do not fit keep Tag 0 and go to
        ' the next page. Row Y is the top margin plus LinhaAtual times the line step: with a top
        ' margin of 100 and a step of 20, the third row (LinhaAtual 2) is at 140, its rule at 205
        ' and its text at 210.
        For Each Linha As DataGridViewRow In gv.Rows

            'ciclo, sair apenas as linhas que cabem na página, dar skip às já
            'impressas
            While LinhaAtual < LinhasPorPagina AndAlso Linha.Cells(0).Tag = 0

                'Coordenada Y onde a linha deve ser impressa
                PosicaoDaLinha = margemDeCima + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))

                e.Graphics.DrawLine(CanetaDaImpressora, margemDaEsquerda - 40, PosicaoDaLinha + 65, margemDaDireita + 20, PosicaoDaLinha + 65)

                'Valor de cada campo da linha
                Dim data As String = Linha.Cells(0).Value.ToString
                ' FormatDateTime with 2 converts the cell text to a date and renders it as a short
                ' date in the current culture.
                data = FormatDateTime(data, 2)
                'Print dos campos
                e.Graphics.DrawString(data, FonteNormal, Brushes.Black,
                                      margemDaEsquerda - 33, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(Linha.Cells(1).Value.ToString, FonteNormal, Brushes.Black,
                                      margemDaEsquerda + 70, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(Linha.Cells(2).Value.ToString, FonteNormal, Brushes.Black,
                                      margemDaEsquerda + 357, PosicaoDaLinha + 70, New StringFormat())
                e.Graphics.DrawString(Linha.Cells(3).Value.ToString, FonteNormal, Brushes.Black,
                                      margemDaEsquerda + 600, PosicaoDaLinha + 70, New StringFormat())

                e.Graphics.DrawLine(CanetaDaImpressora, margemDaEsquerda - 40, PosicaoDaLinha + 65, margemDaDireita + 20, PosicaoDaLinha + 65)

                'incremento do contador e marcação da linha como impressa!
                LinhaAtual += 1
                Linha.Cells(0).Tag = 1
            End While
        Next

        'incrementar Página
        PaginaActual += 1

        'Preparar a próxima página
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            ' Another page is requested while any row still has Tag 0; PaginaActual has already
            ' advanced for that page's footer.
            e.HasMorePages = True

        Else
            e.HasMorePages = False
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub

    ''' <summary>
    ''' The grid loads immediately on open, using whatever dates the two pickers start with.
    ''' </summary>
    Private Sub FrmConsultaContasReceverPERIODO_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Height = 490
        carregagrid()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        ' Checking the box enlarges the form and shows Panel2, the edit area; unchecking hides it
        ' again.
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
    ''' Fires on every cell entry and copies the current row's date, description, value and id into
    ''' the edit fields. Column 6 is implicitly converted to Integer and column 3 to Decimal.
    ''' </summary>
    Private Sub gv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellEnter
        Dim id As Integer = gv.CurrentRow.Cells(6).Value.ToString
        Dim Data As String = gv.CurrentRow.Cells(0).Value.ToString
        Data = FormatDateTime(Data, 2)
        Dim Descricao As String = gv.CurrentRow.Cells(1).Value.ToString
        Dim valor As Decimal = gv.CurrentRow.Cells(3).Value.ToString

        txtdata.Text = Data
        txtDescricao.Text = Descricao
        txtValor.Text = valor
        txtidnumero.Text = id
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Save needs an id taken from a selected row, a parseable date and a numeric value.
        If txtidnumero.Text = "" OrElse Not IsDate(txtdata.Text) OrElse Not IsNumeric(txtValor.Text) Then Exit Sub
        Dim txtid As Integer = txtidnumero.Text
        Dim txtdat As String = txtdata.Text
        Dim txtDesc As String = txtDescricao.Text
        Dim txtVal As String = txtValor.Text
        Dim result As Boolean
        Dim cliente As String = MdiPrincipal.lblIdCliente.Text
        ' An empty description disables Save instead of saving; typing a description enables it
        ' again.
        If txtDescricao.Text = "" Then
            Button5.Enabled = False
        Else
            ' CDate and CDec parse the text in the current culture; text that does not parse was
            ' turned away above.
            result = cr.AlteraContasReceber(CDate(txtdat), txtDesc, CDec(txtVal), CStr(txtid), cliente)
            If result = True Then
                MsgBox("Registro alterado com Sucesso", MsgBoxStyle.Exclamation, "Alterar")
                ' After a successful save, the grid reloads and the fields are cleared, so a
                ' second click stops at the empty-id check until another row is entered.
                carregagrid()

                txtdata.Text = ""
                txtDescricao.Text = ""
                txtValor.Text = ""
                txtidnumero.Text = ""
            End If
        End If

    End Sub

    Private Sub txtValor_LostFocus(sender As Object, e As EventArgs) Handles txtValor.LostFocus
        Try
            ' Rewrites the value with two decimals when the field loses focus; text FormatNumber
            ' cannot handle is left as typed.
            txtValor.Text = FormatNumber(txtValor.Text, 2)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtValor_TextChanged(sender As Object, e As EventArgs) Handles txtValor.TextChanged

    End Sub

    Private Sub txtDescricao_TextChanged(sender As Object, e As EventArgs) Handles txtDescricao.TextChanged
        ' Re-enables Save after an empty description disabled it.
        If txtDescricao.Text <> "" Then Button5.Enabled = True
    End Sub
End Class
