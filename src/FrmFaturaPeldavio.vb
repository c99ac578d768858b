' A Windows Forms screen that fills in an invoice for a client, lists that client's completed
' service tasks for a reference month, saves the invoice with a matching receivable, and prints it
' through a preview. On load it binds the client and account-plan combo boxes, pulls the selected
' client's details and tasks, proposes the next document number and sets the reference month to
' the month before the date in txtData. Changing the client or the month reloads the client fields
' and the task grid; changing the plan reloads its sub-plans and plan code. Saving writes the
' invoice first and writes the receivable only if that succeeds. Printing walks the gv rows and
' marks each printed row in its first cell's Tag, so a following page resumes where the last one
' stopped.
Imports System.Drawing
Imports System.Drawing.Printing

Public Class FrmFaturaPeldavio
    ''' <summary>
    ''' Used as the caption of the print preview window.
    ''' </summary>
    Private RelatorioTitulo As String
    ''' <summary>
    ''' Recomputed on every page from the margin height and the normal font's line height; caps how
    ''' many grid rows one page prints.
    ''' </summary>
    Private LinhasPorPagina As Single = 0
    Private PosicaoDaLinha As Single = 0
    ''' <summary>
    ''' Count of detail rows already drawn on the current page; Relatorio resets it to 0 at the
    ''' start of each page.
    ''' </summary>
    Private LinhaAtual As Int32 = 0
    ''' <summary>
    ''' Set to 1 when a print pass begins and raised by one after each page is drawn.
    ''' </summary>
    Private PaginaActual As Int32 = 0
    ''' <summary>
    ''' The pen and the fonts below are created once with the form and shared by every page that
    ''' Relatorio draws.
    ''' </summary>
    Private CanetaDaImpressora As New Pen(Color.Black, 1)
    Private FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Private FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Private FonteNegritoMenor As New Font("Arial", 7, FontStyle.Bold)
    Private FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Private FonteRodape As New Font("Arial", 7)
    Private FonteNormal As New Font("Arial", 9)
    Private EspacoEntreLinhas As New Font("Arial", 15)
    ''' <summary>
    ''' Order matters: the combos must be bound before the two value-changed handlers are called by
    ''' hand, so the client details and the sub-plans are read from items that exist.
    ''' </summary>
    Private Sub FrmFaturaPeldavio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim mesReferencia As String
        CarregaComboCliente()
        cboCliente_SelectedValueChanged(cboCliente, e)
        cboplano_SelectedValueChanged(cboplano, e)
        CarregaCodigo()
        Dim d As Date
        ' txtData must hold text that converts to a Date under the current culture, or this
        ' assignment throws.
        d = txtData.Text
        Dim mes As String = Format(d, "MM")
        Dim ano As String = Format(d, "yyyy")
        Dim mes2 As String
        ' The month string is compared as a number, so "01" equals 1; January wraps to "12", which
        ' the Select below maps to Dezembro.
        If mes = 1 Then
            mes2 = 12
        Else
            ' Subtracts one and pads back to two digits so the result matches the Select cases; a
            ' date in March gives "03", 3 - 1 = 2, "02", so Fevereiro.
            mes2 = Format(mes - 1, "00")
        End If

        Select Case mes2

            Case "01"
                mesReferencia = "Janeiro"
            Case "02"
                mesReferencia = "Fevereiro"
            Case "03"
                mesReferencia = "Março"
            Case "04"
                mesReferencia = "Abril"
            Case "05"
                mesReferencia = "Maio"
            Case "06"
                mesReferencia = "Junho"
            Case "07"
                mesReferencia = "Julho"
            Case "08"
                mesReferencia = "Agosto"
            Case "09"
                mesReferencia = "Setembro"
            Case "10"
                mesReferencia = "Outubro"
            Case "11"
                mesReferencia = "Novembro"
            Case "12"
                mesReferencia = "Dezembro"

        End Select
        ' If this text selects an item in the combo, its value-changed handler reloads the client
        ' and the grid for this month.
        cboMesServiço.Text = mesReferencia
    End Sub
    ''' <summary>
    ''' Proposes the next document number from the last receipt saved for the owning client; Val
    ''' turns text with no leading digits into 0, so the first number proposed is then 1, and a last
    ''' number of 41 gives 42.
    ''' </summary>
    Sub CarregaCodigo()
        Dim DaoRecibo As New Configuracoes
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim ver As Integer = Val(DaoRecibo.UltimoRegistroRecibo(idcliente))
        txtNumeroDocumento.Text = ver + 1
    End Sub
    ''' <summary>
    ''' Both lists come from the owning client's data and use the same text column as value and
    ''' display, so later code reads the combos' Text as the lookup key.
    ''' </summary>
    Sub CarregaComboCliente()
        Dim DaoRecibo As New Configuracoes
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        cboCliente.DataSource = DaoRecibo.BuscaCliente(idcliente).TbCliente
        cboCliente.ValueMember = "Nome"
        cboCliente.DisplayMember = "Nome"
        cboplano.DataSource = DaoRecibo.CarregaPlanoContas(idcliente).TbPlanodeContas
        cboplano.DisplayMember = "PlanodeContas"
        cboplano.ValueMember = "PlanodeContas"
    End Sub
    ''' <summary>
    ''' Looks the client up by the selected name and owning client id and copies the CPF/CNPJ,
    ''' contact and value into the form, then reloads the task grid.
    ''' </summary>
    Sub CarregaCliente()
        Try
            Dim preclientenome As String = cboCliente.Text
            Dim dao As New Configuracoes
            Dim idcliente As Integer = MdiPrincipal.lblIdCliente.Text
            ' The lookup fills properties on the dao object, which the lines below read.
            dao.buscaClientePorNomeCPF(preclientenome, idcliente)

            TXTCPF.Text = dao.preclientecpf
            ' The contact text placed here is the requester filter that CarregaGV uses to find
            ' this client's tasks.
            txtfantasia.Text = dao.preclientecontato
            txtVALOR.Text = dao.preclienteValor
            ' The discount is reset with a comma as decimal separator each time a client is
            ' loaded.
            txtDesconto.Text = "0,00"
            Dim puxamodeobramensal As String = dao.preclienteVencimento

            Dim mes As String = Format(Now, "MM")
            Dim ano As String = Format(Now, "yyyy")

            CarregaGV()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills gv with tasks marked completed ("1") whose requester is the text in txtfantasia and
    ''' whose date falls inside the reference month chosen in cboMesServiço.
    ''' </summary>
    Sub CarregaGV()
        Dim dao As New Configuracoes
        Dim Concluido As String = "1"
        Dim solicitante As String = txtfantasia.Text
        'Aqui a data tem que ser passada pela data vencimento e mes anterior
        Dim d As Date
        d = txtData.Text
        Dim mes As String = Format(d, "MM")
        Dim ano As String = Format(d, "yyyy")
        ' The year comes from txtData; when the reference month is Dezembro and txtData is in
        ' January of year Y, the search uses December of Y - 1.
        If cboMesServiço.Text = "Dezembro" Then
            If mes = 1 Then
                ' ano is a String; the subtraction converts it to a number and the result is
                ' stored back as text.
                ano -= 1
            End If
        End If


        Dim mes3 As String
        ' Maps the month name back to two digits; text that is none of the twelve names is left as
        ' is, and CInt below then throws.
        mes3 = cboMesServiço.Text
        'Busca mês trabalhado pelo meio do vencimento
        Select Case mes3
            Case "Janeiro"
                mes3 = "01"
            Case "Fevereiro"
                mes3 = "02"
            Case "Março"
                mes3 = "03"
            Case "Abril"
                mes3 = "04"
            Case "Maio"
                mes3 = "05"
            Case "Junho"
                mes3 = "06"
            Case "Julho"
                mes3 = "07"
            Case "Agosto"
                mes3 = "08"
            Case "Setembro"
                mes3 = "09"
            Case "Outubro"
                mes3 = "10"
            Case "Novembro"
                mes3 = "11"
            Case "Dezembro"
                mes3 = "12"
        End Select

        ' Builds the bounds as day/month/year text; DaysInMonth accounts for leap years, so
        ' February gives a last day of 28 or 29.
        Dim primeirodia As String = "01" & "/" & mes3 & "/" & ano
        Dim ultimodia As String = Date.DaysInMonth(CInt(ano), CInt(mes3)) & "/" & mes3 & "/" & ano

        ' Columns are configured by position, so this depends on the column order of TbChatTarefa:
        ' 0 is the id, 1 the date, 3 the description and 10 the requester; Relatorio reads the
        ' same indices when printing.
        gv.DataSource = dao.BuscaTarefaPendeteTodasSolucionada(Concluido, solicitante, primeirodia, ultimodia).TbChatTarefa
        gv.Columns.Item(0).Width = 40
        gv.Columns.Item(0).HeaderText = "ID"
        gv.Columns.Item(1).Width = 100
        gv.Columns.Item(1).HeaderText = "Data"
        gv.Columns.Item(2).Visible = False
        gv.Columns.Item(3).Width = 300
        gv.Columns.Item(3).HeaderText = "Descrição"
        gv.Columns.Item(4).Visible = False
        gv.Columns.Item(5).Visible = False
        gv.Columns.Item(6).Visible = False
        gv.Columns.Item(7).Visible = False
        gv.Columns.Item(8).Visible = False
        gv.Columns.Item(9).Visible = False
        gv.Columns.Item(10).Width = 150
        gv.Columns.Item(10).HeaderText = "Solicitante"
    End Sub
    Private Sub cboCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCliente.SelectedIndexChanged

    End Sub

    Private Sub cboCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboCliente.SelectedValueChanged
        CarregaCliente()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        CadastraRecibo()
    End Sub
    ''' <summary>
    ''' The period saved is the month of the date in txtData itself, not the reference month shown
    ''' in cboMesServiço.
    ''' </summary>
    Sub CadastraRecibo()
        Dim nome As String = cboCliente.Text
        Dim Periodo As String


        Dim d As Date
        d = txtData.Text
        Dim mes As String = Format(d, "MM")

        Select Case mes
            Case "01"
                Periodo = "Janeiro"
            Case "02"
                Periodo = "Fevereiro"
            Case "03"
                Periodo = "Março"
            Case "04"
                Periodo = "Abril"
            Case "05"
                Periodo = "Maio"
            Case "06"
                Periodo = "Junho"
            Case "07"
                Periodo = "Julho"
            Case "08"
                Periodo = "Agosto"
            Case "09"
                Periodo = "Setembro"
            Case "10"
                Periodo = "Outubro"
            Case "11"
                Periodo = "Novembro"
            Case "12"
                Periodo = "Dezembro"
        End Select

        Dim complemento As String = txtDescrição.Text
        Dim vencimento As String = txtData.Text
        Dim desconto As String = txtDesconto.Text
        Dim total As String = txtVALOR.Text
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text

        Dim dao As New Configuracoes

        Dim ver As Boolean
        ' The dao returns True when the invoice was stored; only then is the receivable created.
        ver = dao.CadastraRecibo(nome, Periodo, complemento, vencimento, desconto, total, idcliente)
        If ver = True Then
            ' Style 48 shows the message with the exclamation icon.
            MsgBox("Cadastro Realizado com Sucesso!", 48, "Cadastro")

            CadastraContasReveber()
        Else
            MsgBox("Cadastro Recusado!", 48, "Cadastro")
        End If


    End Sub
    ''' <summary>
    ''' Records an open receivable of type Boleto, due on the date in txtData, for the invoice just
    ''' saved; if this call fails only a message appears, and the invoice already stored stays.
    ''' </summary>
    Sub CadastraContasReveber()

        Dim situacao As String = "Aberto"
        Dim vcto As Date
        vcto = txtData.Text
        Dim fornecedor As String = "Recibo - " & cboCliente.Text
        Dim Forma As String = "Boleto"
        Dim planoDeContas As String = cboplano.Text
        Dim subplano As String = "Recibo"
        Dim valor As String = txtVALOR.Text
        ' planoDeContas ends up holding the sub-plan text, while the main plan name travels as
        ' cod1 and the plan code from txtCodPlano as cod2.
        planoDeContas = CboPlanodeContas.Text
        subplano = "Recibo"
        valor = txtVALOR.Text

        Dim cod1 As String = cboplano.Text
        Dim cod2 As String = txtCodPlano.Text

        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim dao As New Configuracoes
        Dim ver As Boolean
        ver = dao.PlanoRecebimento(vcto, fornecedor, Forma, planoDeContas, subplano, valor, situacao, cod1, cod2, idcliente)
        If ver = False Then MsgBox("Cadastro do Contas a Receber Recusado!", 48, "Cadastro")
    End Sub

    Private Sub cboplano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The sub-plan list is rebound first so that CboPlanodeContas.Text holds a sub-plan of the new
    ''' plan before the code lookup reads it.
    ''' </summary>
    Private Sub cboplano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedValueChanged
        carregacomboPlano()
        CarregaCodPlano2()
    End Sub
    ''' <summary>
    ''' Binds the sub-plans of the selected plan for the owning client, using the SubPlano column as
    ''' both value and display.
    ''' </summary>
    Sub carregacomboPlano()
        Dim dao As New Configuracoes
        Dim Plano As String = cboplano.Text

        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text

        CboPlanodeContas.DataSource = dao.ConsultaSubPlano(Plano, idcliente).TbSubPlanodeContas
        CboPlanodeContas.DisplayMember = "SubPlano"
        CboPlanodeContas.ValueMember = "SubPlano"
    End Sub
    ''' <summary>
    ''' Reverse lookup from the code in txtCodPlano to the plan and sub-plan names; the returned
    ''' flag is not checked, so the combos receive whatever the dao properties hold after the call.
    ''' </summary>
    Sub carregaCodPlano()
        Dim dao As New Configuracoes
        Dim cod1 As String = txtCodPlano.Text
        Dim plano As String
        Dim subPlano As String
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim ver As Boolean
        ver = dao.BuscaCodigoPlanodeContas(cod1, idcliente)

        plano = dao.BuscaCodigoPlanodeContasPlano
        subPlano = dao.BuscaCodigoPlanodeContasSubPlano

        cboplano.Text = plano
        CboPlanodeContas.Text = subPlano
    End Sub
    ''' <summary>
    ''' Finds the sub-plan code for the selected plan and sub-plan pair and shows it in txtCodPlano.
    ''' </summary>
    Sub CarregaCodPlano2()
        Dim dao As New Configuracoes
        Dim cod1 As String = cboplano.Text
        Dim cod2 As String = CboPlanodeContas.Text
        Dim cod3 As String
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim ver As Boolean
        ver = dao.BuscaCodigoPlanodeContasCODIGO(cod1, cod2, idcliente)
        cod3 = dao.BuscaCodigoPlanodeContasCodigoSubPlano
        txtCodPlano.Text = cod3
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Imprimir_Fornecedores()

    End Sub
    ''' <summary>
    ''' Attaches the page and begin handlers before showing the preview; ShowDialog blocks while the
    ''' preview renders, and any later print from the preview runs BeginPrint again, so each pass
    ''' starts from the first row.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()

        Try
            Dim pd As New PrintDocument
            AddHandler pd.PrintPage, AddressOf Relatorio
            AddHandler pd.BeginPrint, AddressOf Inicio_Impressao

            Dim dialog As New PrintPreviewDialog
            With dialog
                .Document = pd
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
            dialog.Dispose()
            pd.Dispose()
        Catch ex As Exception
            ' Errors raised while setting up or showing the preview are shown in a message box.
            MsgBox(ex.Message.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Marks every grid row as not yet printed (Tag 0), which Relatorio uses to page through the
    ''' rows.
    ''' </summary>
    Private Sub Inicio_Impressao(sender As Object, e As PrintEventArgs)

        For Each row As DataGridViewRow In gv.Rows
            row.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub 'Inicio_Impressao

    ''' <summary>
    ''' Draws one page: header and logo, client block, due date, month, task table, totals and
    ''' footer; every page repeats the header and totals blocks, and only the table rows differ.
    ''' </summary>
    Private Sub Relatorio(sender As Object, e As PrintPageEventArgs)

        Dim MargemSuperior As Single = CType(e.MarginBounds.Top, Single)   '  margem superior  
        Dim MargemDireita As Single = CType(e.MarginBounds.Right, Single)  '  margem direita
        Dim MargemInferior As Single = CType(e.MarginBounds.Bottom, Single) '  margem inferior
        Dim MargemEsquerda As Single = CType(e.MarginBounds.Left, Single)  '  margem esquerda
        LinhaAtual = 0

        ' Imprime cabeçalho da página

        e.Graphics.DrawString("Software peldavio - Peldavio Informatica", FontePeldavio, Brushes.Black, 590, 50, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 50, 60, MargemDireita + 50, 60)
        ' The logo is read from a fixed file path on every page, and Using releases the file after
        ' drawing.
        Using logo As Image = Image.FromFile("C:\LogoSYS\recibo1.jpg")
            e.Graphics.DrawImage(logo, 20, 20)
        End Using

        Dim PosicaoX As Single
        Dim PosicaoY As Single = 200

        '  Titulo do recibo
        PosicaoX = 20
        ' Only the second X takes effect: the invoice number sits at x 530, y 200, level with
        ' "Dados Clientes:" at the left.
        PosicaoX = 530

        e.Graphics.DrawString("Fatura Nº:  " & txtNumeroDocumento.Text, FonteTitulo, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)

        PosicaoX = 20
        e.Graphics.DrawString("Dados Clientes: ", FonteNegritoMenor, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)
        PosicaoY = PosicaoY + 10

        '  Razao social
        e.Graphics.DrawString(cboCliente.Text, FonteNormal, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)

        PosicaoY = PosicaoY + 20

        e.Graphics.DrawString("Nome Fantasia: ", FonteNegritoMenor, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)

        PosicaoY = PosicaoY + 10

        e.Graphics.DrawString(txtfantasia.Text, FonteNormal, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)

        PosicaoY = PosicaoY + 20

        e.Graphics.DrawString("CPF/CNPJ:", FonteNegritoMenor, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)

        PosicaoY = PosicaoY + 10
        e.Graphics.DrawString(TXTCPF.Text, FonteNormal, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)

        PosicaoY = PosicaoY + 20
        'Aqui selecionar o mes referenciando de acordo com o mês abaixo

        e.Graphics.DrawString("S/Ref.:", FonteNegritoMenor, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)
        PosicaoY = PosicaoY + 10

        ' The right column is drawn with negative offsets so it lines up with the client block:
        ' PosicaoY is 300 here, so "Descrição" lands at y 260.
        PosicaoX = 530

        e.Graphics.DrawString("Descrição", FonteNegritoMenor, Brushes.Black, PosicaoX, PosicaoY - 40, New StringFormat)
        PosicaoY = PosicaoY + 10
        e.Graphics.DrawString(txtDescrição.Text, FonteNormal, Brushes.Black, PosicaoX, PosicaoY - 40, New StringFormat)

        ' After the step above PosicaoY is 310, so the due-date box spans y 200 to 240 and the
        ' date text is drawn at y 220 inside it.
        e.Graphics.DrawRectangle(CanetaDaImpressora, MargemEsquerda + 410, PosicaoY - 110, 220, 40)
        e.Graphics.DrawString("Data Vencimento:  " & txtData.Text, FonteNormal, Brushes.Black, PosicaoX, PosicaoY - 90, New StringFormat)

        PosicaoX = 20
        Dim d As Date
        d = txtData.Text

        ' The month printed under "S/Ref." is the month of the date in txtData itself, not the
        ' reference month in cboMesServiço.
        Dim mes2 As String
        Dim mes As String = Format(d, "MM")
        Select Case mes
            Case "01"
                mes2 = "Janeiro"
            Case "02"
                mes2 = "Fevereiro"
            Case "03"
                mes2 = "Março"
            Case "04"
                mes2 = "Abril"
            Case "05"
                mes2 = "Maio"
            Case "06"
                mes2 = "Junho"
            Case "07"
                mes2 = "Julho"
            Case "08"
                mes2 = "Agosto"
            Case "09"
                mes2 = "Setembro"
            Case "10"
                mes2 = "Outubro"
            Case "11"
                mes2 = "Novembro"
            Case "12"
                mes2 = "Dezembro"
        End Select


        e.Graphics.DrawString(mes2, FonteNormal, Brushes.Black, PosicaoX, PosicaoY - 10, New StringFormat)
        PosicaoY = PosicaoY + 20
        '  topo do detalhe
        PosicaoX = 20
        PosicaoY = PosicaoY + 10
        LinhaAtual = 0

        e.Graphics.DrawString("Relatório de Atendimento:", FonteNegrito, Brushes.Black, PosicaoX + 280, PosicaoY - 20, New StringFormat)

        Dim myBrush As New SolidBrush(Color.LightGray)

        ' The grey header band starts at x 20 and takes the right margin's x coordinate as its
        ' width; with PosicaoY at 340 it covers y 335 to 365.
        Dim RectFillRegion As New Rectangle(PosicaoX, PosicaoY - 5, MargemDireita, 30)
        Dim myRegion As New Region(RectFillRegion)

        e.Graphics.FillRegion(myBrush, myRegion)
        myRegion.Dispose()
        myBrush.Dispose()
        e.Graphics.DrawRectangle(CanetaDaImpressora, PosicaoX, (PosicaoY - 5), MargemDireita, 30)
        e.Graphics.DrawString("Id", FonteNegrito, Brushes.Black, MargemEsquerda - 50, PosicaoY, New StringFormat)
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, MargemEsquerda + 10, PosicaoY, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, MargemEsquerda + 100, PosicaoY, New StringFormat)
        e.Graphics.DrawString("Solicitante", FonteNegrito, Brushes.Black, MargemEsquerda + 500, PosicaoY, New StringFormat)

        '  Quantas linhas cabem em uma página
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30


        '  Imprime o detalhe
        For Each row As DataGridViewRow In gv.Rows

            ' Each row is drawn at most once because its Tag becomes 1 inside the loop; the
            ' per-page count is the margin height over the normal font's line height minus 30, so
            ' a height of 900 over 15 allows 30 rows, and rows left at Tag 0 wait for the next
            ' page.
            While LinhaAtual < LinhasPorPagina AndAlso row.Cells(0).Tag = 0
                ' Text goes 20 below this value, so the first row's text sits at 370, just under
                ' the header band, and each further row moves down by 20.
                PosicaoDaLinha = PosicaoY + 10
                Dim value1 As String
                value1 = row.Cells(1).Value.ToString
                ' Reformats the stored date as a short date in the current culture, dropping any
                ' time part.
                value1 = FormatDateTime(value1, DateFormat.ShortDate)
                e.Graphics.DrawString(row.Cells(0).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda - 50, PosicaoDaLinha + 20, New StringFormat)
                e.Graphics.DrawString(value1, FonteNormal, Brushes.Black, MargemEsquerda + 10, PosicaoDaLinha + 20, New StringFormat)
                e.Graphics.DrawString(row.Cells(3).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 100, PosicaoDaLinha + 20, New StringFormat)
                e.Graphics.DrawString(row.Cells(10).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 500, PosicaoDaLinha + 20, New StringFormat)

                LinhaAtual += 1

                row.Cells(0).Tag = 1

                PosicaoY = PosicaoY + 20
                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 60, PosicaoDaLinha + 20, MargemDireita + 15, PosicaoDaLinha + 20)
            End While
        Next

        ' The totals block begins 60 below the last row drawn on this page.
        PosicaoY = PosicaoY + 60
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 80, PosicaoY, MargemDireita + 60, PosicaoY)
        PosicaoY = PosicaoY + 20
        e.Graphics.DrawRectangle(CanetaDaImpressora, MargemEsquerda + 600, PosicaoY - 5, 70, 25)
        e.Graphics.DrawString("Desconto:", FonteNegrito, Brushes.Black, MargemEsquerda + 500, PosicaoY, New StringFormat)
        e.Graphics.DrawString(txtDesconto.Text, FonteNegrito, Brushes.Black, MargemEsquerda + 600, PosicaoY, New StringFormat)

        PosicaoY = PosicaoY + 35
        e.Graphics.DrawRectangle(CanetaDaImpressora, MargemEsquerda + 600, PosicaoY - 5, 70, 25)
        e.Graphics.DrawString("Total:", FonteNegrito, Brushes.Black, MargemEsquerda + 500, PosicaoY, New StringFormat)
        e.Graphics.DrawString(txtVALOR.Text, FonteNegrito, Brushes.Black, MargemEsquerda + 600, PosicaoY, New StringFormat)
        ' Steps back up so the Complemento box sits at the left, level with the Desconto row, and
        ' the observation text goes 30 below it.
        PosicaoY = PosicaoY - 30
        e.Graphics.DrawRectangle(CanetaDaImpressora, PosicaoX, PosicaoY - 5, 500, 25)
        e.Graphics.DrawString("Complemento:", FonteNegrito, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)
        PosicaoY = PosicaoY + 30
        e.Graphics.DrawString(txtobs.Text, FonteNormal, Brushes.Black, PosicaoX, PosicaoY, New StringFormat)
        ' The footer line and text are placed relative to the bottom margin, so they stay fixed
        ' whatever the table's length.
        e.Graphics.DrawLine(CanetaDaImpressora, PosicaoX, MargemInferior + 15, MargemDireita, MargemInferior + 15)

        e.Graphics.DrawString("www.peldavio.example - (00) 0000-0000", FonteRodape, Brushes.Black, MargemEsquerda + 200, MargemInferior + 25, New StringFormat)


        PaginaActual += 1



        ' Prepara a próxima página

        e.HasMorePages = False
        ' The page is requested again while any row still has Tag 0, which makes the print system
        ' call Relatorio for one more page.
        For Each row As DataGridViewRow In gv.Rows
            If row.Cells(0).Tag = 0 Then e.HasMorePages = True
        Next

    End Sub

    Private Sub cboMesServiço_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMesServiço.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Choosing another reference month reloads the client fields and the task grid for that month.
    ''' </summary>
    Private Sub cboMesServiço_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboMesServiço.SelectedValueChanged
        CarregaCliente()
    End Sub
End Class
