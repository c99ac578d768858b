' Shows a client's receivables for a date in the grid gv, lets the user edit or delete the
' selected entry, and prints the grid as a paged report. The search button and CarregaGrid both
' fetch rows through Configuracoes for the date in data1 and the client id shown on MdiPrincipal,
' then total the value column. Selecting a cell copies that row into the edit fields, and the save
' and delete buttons write through Configuracoes and reload the grid. Printing goes through a
' preview dialog: BeginPrint marks every row as unprinted, and each PrintPage call draws a header
' and then rows until the page is full.
Imports System.Drawing.Printing

Public Class FrmConsultaContasReceberDATA

    Private RelatorioTitulo As String
    ''' <summary>
    ''' LinhasPorPagina, PosicaoDaLinha, LinhaAtual and PaginaActual hold print state that lasts
    ''' across the PrintPage calls of one print run.
    ''' </summary>
    Private LinhasPorPagina As Single = 0
    Private PosicaoDaLinha As Single = 0
    Private LinhaAtual As Integer = 0
    Private PaginaActual As Integer = 0
    Private CanetaDaImpressora As New Pen(Color.Black, 1)
    Private FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Private FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Private FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Private FonteRodape As New Font("Arial", 7)
    Private FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' This font is never used to draw text; Relatorio uses only its line height as the vertical
    ''' step between printed rows.
    ''' </summary>
    Private EspacoEntreLinhas As New Font("Arial", 15)
    ''' <summary>
    ''' Form-wide Configuracoes used by the save button; delete declares its own local instance
    ''' under the same name.
    ''' </summary>
    Dim cr As New Configuracoes

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim vdata = data1.Text
            Dim idcliente As String = MdiPrincipal.lblIdCliente.Text

            Dim cs As New Configuracoes

            With gv
                .DataSource = cs.BuscaContasaReceberDATA(vdata, idcliente).TbReceber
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
            ' The grid's total value is written to TextBox1, while lbltotal receives the row
            ' count.
            SomaProdução()
            lbltotal.Text = gv.Rows.Count.ToString
        Catch ex As Exception
            MsgBox(ex.Message.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid after a delete or an edit. It sets only the headers and widths of columns
    ''' 0, 1, 3 and 4, and it labels column 0 "Data" instead of "Vencimento".
    ''' </summary>
    Public Sub CarregaGrid()


        Dim vdata = data1.Text
        Dim cs As New Configuracoes
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text

        With gv
            .DataSource = cs.BuscaContasaReceberDATA(vdata, idcliente).TbReceber
            .Columns(0).Width = 90
            .Columns(0).HeaderText = "Data"
            .Columns(1).Width = 210
            .Columns(1).HeaderText = "Descrição"
            .Columns(3).Width = 80
            .Columns(3).HeaderText = "Valor"
            .Columns(4).Width = 90
            .Columns(4).HeaderText = "Cadastro"
        End With
        SomaProdução()
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    ''' <summary>
    ''' Adds column 3 of every row into a Decimal and shows it with two decimals, so 100 and 250.5
    ''' give 350.50. If any cell fails to convert, the catch is empty and TextBox1 keeps its
    ''' previous text.
    ''' </summary>
    Sub SomaProdução()
        Try
            Dim Total As Decimal
            For Each row As DataGridViewRow In gv.Rows
                Total += row.Cells(3).Value
            Next
            TextBox1.Text = FormatNumber(Total, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The form is disposed first and then closed.
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        delete()
        ' Both balances on MdiPrincipal are refreshed after every call to delete, even when the
        ' user answers No.
        MdiPrincipal.BuscaSaldoReceber()
        MdiPrincipal.BuscaSaldoGeral()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the current row by the id in column 6. If no row is
    ''' selected it exits quietly. On success the grid is reloaded through CarregaGrid.
    ''' </summary>
    Sub delete()
        Dim op As Integer
        op = MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir")
        If op = vbYes Then
            Dim cr As New Configuracoes

            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim iddoitem = gv.CurrentRow.Cells(6).Value.ToString

            Dim tit = cr.DeletaContasReceber(iddoitem)

            If tit = True Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")
                CarregaGrid()
            End If


        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub


    ''' <summary>
    ''' Wires Relatorio and Inicio_Impressao to a new PrintDocument and shows it in a maximized
    ''' preview at 100% zoom. ShowDialog blocks until the preview closes, and only then are the
    ''' dialog and the document disposed.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Try

            RelatorioTitulo = "Contas a Receber"

            Dim df As New System.Drawing.Printing.PrintDocument
            AddHandler df.PrintPage, AddressOf Relatorio
            AddHandler df.BeginPrint, AddressOf Inicio_Impressao

            Dim df_Visualizar As New PrintPreviewDialog


            With df_Visualizar

                .Document = df
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
            df_Visualizar.Dispose()
            df.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' BeginPrint runs at the start of each render of the document, so the preview and a print
    ''' started from it each begin with every row unprinted.
    ''' </summary>
    Private Sub Inicio_Impressao(sender As Object, e As PrintEventArgs)

        'Cada linha da gridview recebe o valor 0; quando for impressa passa a 1 e assim não será impressa de novo
        For Each Linha As DataGridViewRow In gv.Rows
            Linha.Cells(0).Tag = 0
        Next

        ' Page numbering restarts at 1 for each new print run.
        PaginaActual = 1


    End Sub

    Private Sub Relatorio(sender As Object, e As Printing.PrintPageEventArgs)

        ' The Margem* names do not match what they hold: MargemEsquerda is the top margin,
        ' MargemEsquerdaMatriz the right, MargemEsquerdaInferior the bottom, and
        ' MargemEsquerdaTopo the left.
        Dim MargemEsquerda As Single = e.MarginBounds.Top

        Dim MargemEsquerdaMatriz As Single = e.MarginBounds.Right

        Dim MargemEsquerdaInferior As Single = e.MarginBounds.Bottom
        Dim MargemEsquerdaTopo As Single = e.MarginBounds.Left


        ' The row counter restarts on every page, while the cell Tags keep track of which rows
        ' were already printed.
        LinhaAtual = 0

        'INICIO DO RELATORIO 
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, MargemEsquerdaMatriz - 135, MargemEsquerdaInferior + 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerdaTopo - 40, MargemEsquerdaInferior + 15, MargemEsquerdaMatriz + 20, MargemEsquerdaInferior + 15)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, MargemEsquerdaTopo + 270, MargemEsquerdaInferior + 20, New StringFormat)
        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerdaTopo - 40, 60, MargemEsquerdaMatriz + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, MargemEsquerdaTopo, 80, New StringFormat)
        e.Graphics.DrawString(data1.Text, FonteTitulo, Brushes.Blue, 450, 80, New StringFormat)

        Dim cor As New SolidBrush(Color.LightGray)
        ' The gray header band sits 40 units left of the left margin, at a fixed height of 135,
        ' and is 30 units tall.
        Dim retangulo As New Rectangle(MargemEsquerdaTopo - 40, 135, MargemEsquerdaMatriz - 40, 30)
        Dim regiao As New Region(retangulo)
        e.Graphics.FillRegion(cor, regiao)
        regiao.Dispose()
        cor.Dispose()

        e.Graphics.DrawRectangle(CanetaDaImpressora, MargemEsquerdaTopo - 40, 135, MargemEsquerdaMatriz - 40, 30)

        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, MargemEsquerdaTopo - 35, 142, New StringFormat)

        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, MargemEsquerdaTopo + 70, 142, New StringFormat)

        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, MargemEsquerdaTopo + 357, 142, New StringFormat)

        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, MargemEsquerdaTopo + 600, 142, New StringFormat)

        ' Usable rows per page are the margin height divided by the normal font's line height,
        ' minus 30. For example, a height of 900 and a line height of 15 give 60 - 30 = 30 rows.
        ' Rows are spaced by the larger EspacoEntreLinhas height, not by this one.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30
        For Each Linha As DataGridViewRow In gv.Rows

            ' This runs at most once per grid row, because the body sets the Tag to 1. In effect
            ' it prints the row only if there is room and the row is not yet printed. Rows skipped
            ' here keep Tag 0 for the next page.
            While LinhaAtual < LinhasPorPagina AndAlso Linha.Cells(0).Tag = 0

                ' Each row is placed at top margin + LinhaAtual × line step, with the text 70
                ' units below that. With a top of 100 and a step of 23, the third row (LinhaAtual
                ' 2) starts at 146 and its text is at 216.
                PosicaoDaLinha = MargemEsquerda + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))

                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerdaTopo - 40, PosicaoDaLinha + 65, MargemEsquerdaMatriz + 20, PosicaoDaLinha + 65)

                Dim codigo = Linha.Cells(0).Value.ToString
                ' The date column prints the grid's cell value as a date.
                If IsDate(codigo) Then codigo = Format(CDate(codigo), "dd/MM/yyyy")
                e.Graphics.DrawString(codigo, FonteNormal, Brushes.Black, MargemEsquerdaTopo - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Linha.Cells(1).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerdaTopo + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Linha.Cells(2).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerdaTopo + 357, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Linha.Cells(3).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerdaTopo + 600, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerdaTopo - 40, PosicaoDaLinha + 65, MargemEsquerdaMatriz + 20, PosicaoDaLinha + 65)

                LinhaAtual += 1
                ' Tag 1 marks the row as printed, so later pages skip it.
                Linha.Cells(0).Tag = 1
            End While
        Next


        PaginaActual += 1
        ' Another page is requested while any row is still unprinted. Otherwise the document ends.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Shows or hides the edit panel and resizes the form to make room for it.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        If CheckBox1.Checked Then
            Me.Height = 594
            Panel2.Visible = True
        Else
            Me.Height = 482
            Panel2.Visible = False
        End If

    End Sub

    Private Sub FrmConsultaContasReceberDATA_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form opens at 498, which differs from both heights the checkbox sets.
        Me.Height = 498
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Try

            ' txtidnumero is disabled, so the id comes only from the grid. If it is empty the
            ' conversion throws and the catch reports the error.
            Dim idnumero As Integer = txtidnumero.Text
            Dim data As String = txtdata.Text
            Dim descricao As String = txtDescricao.Text
            Dim valor As String = txtValor.Text
            Dim confirmaok As Boolean
            Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
            If txtDescricao.Text = "" Then
                ' An empty description disables Save until the description is edited again.
                Button5.Enabled = False
            Else
                ' The value is passed as the raw text of txtValor, and the id is the Integer
                ' converted above.
                confirmaok = cr.AlteraContasReceber(data, descricao, valor, idnumero, idcliente)


                If confirmaok = True Then
                    MsgBox("Registro alterado com Sucesso", vbExclamation, "Alterar")

                    ' After a successful save, the grid is reloaded and the edit fields are
                    ' cleared for the next edit.
                    CarregaGrid()
                    txtdata.Text = ""
                    txtDescricao.Text = ""
                    txtValor.Text = ""
                    txtidnumero.Text = ""

                    Exit Sub
                Else
                    MsgBox("Não foi possível alterar o registro", vbExclamation, "Alterar")
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    Private Sub txtDescricao_TextChanged(sender As Object, e As EventArgs) Handles txtDescricao.TextChanged
        ' Any change to the description, including one made by gv_CellEnter, turns Save back on.
        Button5.Enabled = True
    End Sub

    Private Sub gv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellContentClick

    End Sub

    ''' <summary>
    ''' Copies the current row into the edit fields: the id from column 6, the date from column 0 as
    ''' a short date, the description from column 1, and the value from column 3. The id and value
    ''' pass through Integer and Decimal conversions, and there is no Try here.
    ''' </summary>
    Private Sub gv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellEnter
        Dim idnumero As Integer = gv.CurrentRow.Cells(6).Value.ToString
        Dim data As String = gv.CurrentRow.Cells(0).Value.ToString
        data = FormatDateTime(data, DateFormat.ShortDate)
        Dim descricao As String = gv.CurrentRow.Cells(1).Value.ToString
        Dim valor As Decimal = gv.CurrentRow.Cells(3).Value.ToString
        txtdata.Text = data
        txtDescricao.Text = descricao
        txtValor.Text = valor
        txtidnumero.Text = idnumero


    End Sub
End Class
