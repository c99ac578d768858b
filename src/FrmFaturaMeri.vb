''' <summary>
''' Invoice with a free description. Saving records it as a printed receipt (gravarRecibo); the
''' preview draws it as FrmFaturaMensal draws its invoice.
''' </summary>
Public Class FrmFaturaMeri

    ''' <summary>
    ''' Set to "Fatura" just before the preview opens, and used as the preview window's caption.
    ''' </summary>
    Private RelatorioTitulo As String
    ''' <summary>
    ''' The pen and fonts are built once with the form and reused on each render of Relatorio.
    ''' FonteNegrito is for the heading, FonteNegritoMenor for field captions, FonteNormal for
    ''' values and FontePeldavio for the top line.
    ''' </summary>
    Dim CanetaDaImpressora As New Pen(Color.Black, 1)
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteNegritoMenor As New Font("Arial", 7, FontStyle.Bold)
    Dim FonteNormal As New Font("Arial", 9, FontStyle.Regular)

    Private Sub FrmFaturaMeri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim c As New Configuracoes
        Dim idCliente = MdiPrincipal.lblIdCliente.Text

        ' Binds the TbCliente rows for the client id in MdiPrincipal's label. Both members are
        ' Nome, so cboCliente.Text is the customer name and SelectedItem is the DataRowView whose
        ' address columns Button3 reads.
        cboCliente.DataSource = c.BuscaCliente(idCliente).TbCliente
        cboCliente.ValueMember = "Nome"
        cboCliente.DisplayMember = "Nome"
    End Sub

    Private Sub txtVALOR_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtVALOR.LostFocus
        Try
            ' FormatNumber reads the text in the current culture and writes it back with two
            ' decimals, so 1500 becomes 1.500,00 under pt-BR. Text it cannot read raises, and the
            ' empty Catch leaves it as typed.
            txtVALOR.Text = FormatNumber(txtVALOR.Text, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The address goes with the invoice from the chosen customer's row.
        Dim cliente As DataRowView = cboCliente.SelectedItem
        ' The text, formatted or not, converts to Decimal in the current culture, so 1.500,00
        ' under pt-BR gives 1500.00.
        Dim pValor As Decimal = txtVALOR.Text
        Dim resultado As Boolean
        Dim c As New Configuracoes

        ' pValor goes in twice with two zeros between them, and the row is tagged Fatura. Now.Date
        ' and txtData's date are both passed without a time of day.
        resultado = c.gravarRecibo(txtNumeroDocumento.Text, cboCliente.Text, cliente("Endereco").ToString, cliente("Bairro").ToString, cliente("Cidade").ToString,
                                   cliente("cep").ToString, cliente("Uf").ToString, Now.Date, txtData.Value.Date, pValor,
                                   0, 0, pValor, txtDescricao.Text, "Fatura")
        If resultado = True Then
            MsgBox("Cadastro Realizado com Sucesso!", vbExclamation, "Cadastro")
        Else
            MsgBox("Cadastro Recusado!", vbExclamation, "Cadastro")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only the value is required for the preview; other empty fields print blank.
        If txtVALOR.Text = "" Then
            MsgBox("Preencha todos os Valores", vbExclamation, "VALIDAÇÃO")
        Else
            Imprimir_Fornecedores()
        End If
    End Sub

    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Fatura"
            Dim Documento As New Drawing.Printing.PrintDocument
            ' Each click makes a new PrintDocument with a single handler, so handlers never pile
            ' up across previews.
            AddHandler Documento.PrintPage, AddressOf Relatorio

            Dim preImpresao As New PrintPreviewDialog

            With preImpresao
                .Document = Documento
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                .ShowDialog()
            End With

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one page, in hundredths of an inch, from the controls' current text. HasMorePages
    ''' stays False, so nothing continues onto a second page.
    ''' </summary>
    Private Sub Relatorio(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemEsquerda As Single = e.MarginBounds.Left

        e.Graphics.DrawString("Software PrideLor - Peldavio Solution", FontePeldavio, Brushes.Black, 590, 50, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 50, 60, MargemDireita + 50, 60)

        Dim linha As Single = 200
        ' This is a third of the 725 width. The boxes of width coluna, coluna*2 and 725 all start
        ' at x=50, so their right edges at about 291.7, 533.3 and 775 split the row in three, and
        ' the captions at 300 and 535 sit just inside the second and third parts.
        Dim coluna As Single = 241.66
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 30)
        e.Graphics.DrawString("Fatura de Cobrança", FonteNegrito, Brushes.Black, 360, linha + 5, New StringFormat)

        ' Each row is 30 high, so the rows start at 200, 230, 260 and 290.
        linha += 30
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 30)
        e.Graphics.DrawString("Sacado:", FonteNegritoMenor, Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(cboCliente.Text, FonteNormal, Brushes.Black, 50, linha + 13, New StringFormat)

        linha += 30
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Num.Doc:", FonteNegritoMenor, Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(txtNumeroDocumento.Text, FonteNormal, Brushes.Black, 50, linha + 13, New StringFormat)
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna * 2, 30)
        e.Graphics.DrawString("Vencimento:", FonteNegritoMenor, Brushes.Black, 300, linha, New StringFormat)
        e.Graphics.DrawString(txtData.Text, FonteNormal, Brushes.Black, 300, linha + 13, New StringFormat)
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 30)
        e.Graphics.DrawString("Valor:", FonteNegritoMenor, Brushes.Black, 535, linha, New StringFormat)
        e.Graphics.DrawString(txtVALOR.Text, FonteNormal, Brushes.Black, 535, linha + 13, New StringFormat)

        linha += 30
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 200)
        e.Graphics.DrawString("Descrição:", FonteNegritoMenor, Brushes.Black, 50, linha, New StringFormat)
        ' The text is drawn from a point, so it is not wrapped to the 200-high box; only line
        ' breaks typed into txtDescricao start new lines.
        e.Graphics.DrawString(txtDescricao.Text, FonteNormal, Brushes.Black, 50, linha + 13, New StringFormat)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
