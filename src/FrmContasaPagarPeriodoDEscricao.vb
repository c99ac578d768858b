' Searches accounts payable for one client by date range and description, shows the rows in the
' grid gv, totals them, and lets the user delete, edit or print the entries. Button1_Click and
' carregagrid both query through the Configuracoes field cr and bind TbContasPagar, then call
' SomaProdução, whose total in TextBox1 is reused on the printed footer. Entering a cell copies
' that row into the Panel2 edit fields, which Button5 saves before reloading the grid. Printing
' uses a PrintDocument whose BeginPrint handler marks every row unprinted through the Tag of cell
' 0, and whose PrintPage handler prints unmarked rows until none remain.
Imports System.Drawing.Printing

Public Class FrmContasaPagarPeriodoDEscricao

    Private cr As New Configuracoes    'instanciando a classe Configuracoes que contém as funções'
    Private RelatorioTitulo As String
    ''' <summary>
    ''' Rows per page, recomputed on every page; together with PosicaoDaLinha, LinhaAtual and
    ''' PaginaActual it is state shared between the two print handlers, so Inicio_Impressao must run
    ''' before Relatorio.
    ''' </summary>
    Private LinhasPorPagina As Single = 0
    Private PosicaoDaLinha As Single = 0
    Private LinhaAtual As Integer = 0
    Private PaginaActual As Integer = 0
    Dim CanetaDaImpressora As New Pen(Color.Black, 1)
    Dim FonteNegrito As Font = New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As Font = New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As Font = New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As Font = New Font("Arial", 7)
    Dim FonteNormal As Font = New Font("Arial", 9)
    ''' <summary>
    ''' Used only for its height, as the vertical step between printed rows; FonteNormal's height
    ''' instead decides how many rows fit on a page.
    ''' </summary>
    Dim EspacoEntreLinhas As Font = New Font("Arial", 15)

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click    'Efetua a busca na tabela ContasaPagar por período e descrição'


        Dim Datainicial As String = data1.Text    'Armazenando informações em uma String para passagem de parametro'
        Dim Datafinal As String = data2.Text
        ' Any exception in the query or column setup jumps to the empty Catch, so the remaining
        ' steps are skipped without a message.
        Try
            ' The client filter comes from a label on the main MDI form, so the query runs for
            ' whichever client that form shows.
            Dim Idcliente As String = MdiPrincipal.lblIdCliente.Text
            Dim Descricao As String = txtDesc.Text

            'Realiza a consulta na classe Configuracoes com as datas e o resultado é utilizado para preencher o DTGdados'
            With gv
                ' Columns are addressed by index, so these headers are right only if the returned
                ' table keeps this column order; SomaProdução, deleta, gv_CellEnter and Relatorio
                ' also read the value from index 4 and the id from index 7.
                .DataSource = cr.BuscaContasaPagarPeriodoDescricaoPAGO(Datainicial, Datafinal, Descricao, Idcliente).TbContasPagar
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
            SomaProdução() ' somar coluna valor
            ' lbltotal shows the number of rows; the money total goes to TextBox1.
            lbltotal.Text = gv.Rows.Count.ToString

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Adds the Valor column (index 4) of every grid row as Decimal and shows it with two decimals,
    ''' e.g. 10.50 and 4.25 give 14.75 in the current culture's format. A cell that can't convert
    ''' aborts the loop inside the Try, leaving TextBox1 unchanged.
    ''' </summary>
    Public Sub SomaProdução()
        Dim vr As Decimal
        Try
            For Each linha As DataGridViewRow In gv.Rows

                vr += linha.Cells(4).Value

            Next
            TextBox1.Text = FormatNumber(vr, 2)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub FrmConsultaContasPagarporPeriodo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 482 is the collapsed height that hides Panel2; CheckBox1_Click switches between it and
        ' 594.
        Me.Height = 482
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click   'Chama a função deleta'
        deleta()
        ' These balance refreshes run after deleta returns whether or not anything was deleted,
        ' including when the user answered No.
        MdiPrincipal.BuscaSaldoReceber() 'Atualizando o saldo Geral do Menu Principal
        MdiPrincipal.BuscaSaldoGeral()

    End Sub

    Sub deleta()
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then ' Exibe uma mensagem ao usuário e exclui'
            Dim cr As New Configuracoes
            Dim Numero As String
            Dim ok As Boolean
            ' The check comes after the confirmation, so with no current row the user is asked and
            ' then nothing happens.
            If gv.CurrentRow Is Nothing Then Exit Sub
            Numero = gv.CurrentRow.Cells(7).Value.ToString ' deleta baseado no idnumero

            ok = cr.DeletaContasPagar(Numero)   'Deleta no banco'

            ' On a False result nothing is shown and the grid is not reloaded.
            If ok = True Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")
                carregagrid() 'Atualiza a Consulta'
            End If

        End If
    End Sub


    ''' <summary>
    ''' Repeats the Button1_Click query with the same dates, description and client, to refresh
    ''' after a delete or edit; it has no Try, so a query exception reaches the caller.
    ''' </summary>
    Sub carregagrid()
        Dim Datainicial As String = data1.Text    'Armazenando informações em uma String para passagem de parametro'
        Dim Datafinal As String = data2.Text
        Dim Idcliente As String = MdiPrincipal.lblIdCliente.Text
        'Realiza a consulta na classe Configuracoes com as datas e o resultado é utilizado para preencher o DTGdados'
        With gv
            ' This reload labels six columns as Button1_Click does; columns 5 and 7 keep their
            ' names, Lancamento and IdNumero.
            .DataSource = cr.BuscaContasaPagarPeriodoDescricaoPAGO(Datainicial, Datafinal, txtDesc.Text, Idcliente).TbContasPagar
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
        SomaProdução() ' somar coluna valor
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub


    ''' <summary>
    ''' Builds a new PrintDocument on each call, wires both print handlers and shows a maximized
    ''' preview at 100% zoom; the title is set first because Relatorio draws it, and any exception
    ''' is reported in a message box.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Contas a Pagar por Período"
            Dim doc As New PrintDocument
            AddHandler doc.PrintPage, AddressOf Me.Relatorio
            AddHandler doc.BeginPrint, AddressOf Me.Inicio_Impressao

            Dim I As New PrintPreviewDialog
            With I
                .Document = doc
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1.0
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs at the start of each print job, marking every row unprinted (Tag 0 on cell 0) and
    ''' restarting page numbers, so the preview and a print started from its dialog both begin at
    ''' the first row.
    ''' </summary>
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        For Each linha As DataGridViewRow In gv.Rows
            linha.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub

    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'código pra formatar as cabeçalhos e rodapes'
        Dim EsquerdaDaMargemImpressao As Single = e.MarginBounds.Top
        Dim DireitaDaMargemImpressao As Single = e.MarginBounds.Right
        Dim InferiorDaMargemImpressao As Single = e.MarginBounds.Bottom
        Dim SuperiorDaMargemImpressao As Single = e.MarginBounds.Left

        ' Rows on this page count from zero; rows already printed are skipped by their Tag, not by
        ' an index.
        LinhaAtual = 0

        'código pra imprimir os cabeçalhos e rodapés
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, DireitaDaMargemImpressao - 135, InferiorDaMargemImpressao + 20, New StringFormat)

        ' The footer repeats the full total from TextBox1 on every page, and the page number shown
        ' is the one before PaginaActual is incremented at the end.
        e.Graphics.DrawLine(CanetaDaImpressora, SuperiorDaMargemImpressao - 40, InferiorDaMargemImpressao + 15, DireitaDaMargemImpressao + 20, InferiorDaMargemImpressao + 15)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, SuperiorDaMargemImpressao + 270, InferiorDaMargemImpressao + 20, New StringFormat)
        e.Graphics.DrawString("AdmiSYS - Norte Sistemas", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)

        e.Graphics.DrawLine(CanetaDaImpressora, SuperiorDaMargemImpressao - 40, 60, DireitaDaMargemImpressao + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, SuperiorDaMargemImpressao, 80, New StringFormat)
        e.Graphics.DrawString(data1.Text & " até " & data2.Text, FonteTitulo, Brushes.Blue, 450, 80, New StringFormat)
        '--------------------------------------------------------------

        'desenha cor de fundo do cabeçalho das colunas
        Dim SolidBrush1 As New SolidBrush(Color.LightGray)
        ' The width is the right-margin coordinate minus 40; e.g. with left 100 and right 750 the
        ' strip spans 60 to 770, the same span as the rules drawn from left-40 to right+20.
        Dim Rectangle1 As Rectangle = New Rectangle(SuperiorDaMargemImpressao - 40, 135, DireitaDaMargemImpressao - 40, 30)
        Dim Region5 As Region = New Region(Rectangle1)

        e.Graphics.FillRegion(SolidBrush1, Region5)
        '-----------------------------------

        e.Graphics.DrawRectangle(CanetaDaImpressora, SuperiorDaMargemImpressao - 40, 135, DireitaDaMargemImpressao - 40, 30)
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, SuperiorDaMargemImpressao - 35, 142, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, SuperiorDaMargemImpressao + 70, 142, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, SuperiorDaMargemImpressao + 357, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, SuperiorDaMargemImpressao + 600, 142, New StringFormat)

        ' Margin height over the FonteNormal line height, less 30; e.g. a height of 900 and a line
        ' height of 15 gives 30 rows per page.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30
        For Each linha As DataGridViewRow In gv.Rows
            ' The While runs at most once per row, because printing a row sets its Tag to 1; it
            ' prints unprinted rows until the page quota is reached and leaves the rest for the
            ' next page.
            While LinhaAtual < LinhasPorPagina And linha.Cells(0).Tag = 0
                ' E.g. with a top margin of 100 and a row step of 20, the third row on a page
                ' (LinhaAtual 2) gets PosicaoDaLinha 140, its rule at 205 and its text at 210.
                PosicaoDaLinha = EsquerdaDaMargemImpressao + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawLine(CanetaDaImpressora, SuperiorDaMargemImpressao - 40, PosicaoDaLinha + 65, DireitaDaMargemImpressao + 20, PosicaoDaLinha + 65)

                Dim data As String
                data = linha.Cells(0).Value.ToString
                ' Keeps only the short date of the Vencimento value.
                data = FormatDateTime(data, DateFormat.ShortDate)

                e.Graphics.DrawString(data, FonteNormal, Brushes.Black, SuperiorDaMargemImpressao - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(1).Value.ToString, FonteNormal, Brushes.Black, SuperiorDaMargemImpressao + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(2).Value.ToString, FonteNormal, Brushes.Black, SuperiorDaMargemImpressao + 357, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(4).Value.ToString, FonteNormal, Brushes.Black, SuperiorDaMargemImpressao + 600, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawLine(CanetaDaImpressora, SuperiorDaMargemImpressao - 40, PosicaoDaLinha + 65, DireitaDaMargemImpressao + 20, PosicaoDaLinha + 65)

                LinhaAtual += 1
                linha.Cells(0).Tag = 1
            End While
        Next
        PaginaActual += 1
        ' Another page is requested while any row still has Tag 0; with an empty grid one page of
        ' headers is printed and printing stops.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click  'imprimir 
        Imprimir_Fornecedores()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click 'Panel2

        If CheckBox1.Checked = True Then
            ' 594 makes room for Panel2, the edit fields filled by gv_CellEnter and saved by
            ' Button5.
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
    ''' Each time a cell is entered, copies the current row's date in short format, description,
    ''' value and id (column 7) into the Panel2 fields that Button5 saves.
    ''' </summary>
    Private Sub gv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellEnter
        Dim iddoitem As Integer
        Dim localdata As String
        iddoitem = gv.CurrentRow.Cells(7).Value.ToString

        localdata = gv.CurrentRow.Cells(0).Value.ToString
        localdata = FormatDateTime(localdata, DateFormat.ShortDate)
        Dim descricao As String = gv.CurrentRow.Cells(1).Value.ToString
        Dim localvalor As Decimal
        localvalor = gv.CurrentRow.Cells(4).Value.ToString

        txtdata.Text = localdata
        txtDescricao.Text = descricao
        txtValor.Text = localvalor
        txtidnumero.Text = iddoitem

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Dim ok As Boolean
        Dim Vencimento As String
        Dim Descricao As String
        Dim valor As String
        Dim Idcliente As String
        Dim IdNumero As Integer
        Dim localIdNumero As String
        localIdNumero = txtidnumero.Text
        ' txtidnumero must hold a whole number. It is filled only by gv_CellEnter and cleared
        ' after a successful save; without it, or with a date or value that doesn't convert,
        ' nothing is saved.
        If Not IsNumeric(localIdNumero) OrElse Not IsDate(txtdata.Text) OrElse Not IsNumeric(txtValor.Text) Then Exit Sub
        IdNumero = CInt(localIdNumero)

        Vencimento = txtdata.Text
        Descricao = txtDescricao.Text
        valor = txtValor.Text

        Idcliente = MdiPrincipal.lblIdCliente.Text

        ' An empty description disables Button5 instead of saving, until a description is typed.
        If txtDescricao.Text = "" Then

            Button5.Enabled = False

        Else
            ' The result of AlteraContasPagar is converted with CBool; only True reloads the grid
            ' and clears the fields.
            ok = CBool(cr.AlteraContasPagar(Vencimento, Descricao, valor, IdNumero, Idcliente))
            If ok = True Then 'Então Faz
                MsgBox("Registro alterado com Sucesso", MsgBoxStyle.Exclamation, "Alterar")
                carregagrid() ' atualizando gridview'
                txtdata.Text = ""
                txtDescricao.Text = ""
                txtValor.Text = ""
                txtidnumero.Text = ""

            End If
        End If
    End Sub

    Private Sub txtValor_LostFocus(sender As Object, e As EventArgs) Handles txtValor.LostFocus
        Try
            ' Reformats the value with two decimals when the box loses focus; text FormatNumber
            ' can't convert throws and is left as typed.
            txtValor.Text = FormatNumber(txtValor.Text, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtValor_TextChanged(sender As Object, e As EventArgs) Handles txtValor.TextChanged

    End Sub

    Private Sub txtDescricao_TextChanged(sender As Object, e As EventArgs) Handles txtDescricao.TextChanged
        ' Re-enables Button5 once text is present again, undoing the disable in Button5_Click;
        ' clearing the box does not disable it here.
        If txtDescricao.Text <> "" Then Button5.Enabled = True
    End Sub
End Class
