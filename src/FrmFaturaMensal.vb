''' <summary>
''' Fills in, previews, prints and records a two-copy billing receipt for a client chosen from a
''' bound list. On load, the client and account-plan combos are bound through Configuracoes. Their
''' selection handlers then fill the CPF/CNPJ box, the sub-plan list and the plan code, and the next
''' document number is proposed. The print button opens a preview whose PrintPage handler reads the
''' controls' current text and draws both copies, with the amount spelled out in Portuguese words by
''' NumeroToExtenso and its two recursive helpers. A separate button saves the receipt and posts a
''' matching receivable only after that save succeeds, and each database step creates its own
''' Configuracoes and reads results from its properties after the query call.
''' </summary>
Public Class FrmFaturaMensal

    Private RelatorioTitulo As String
    Private LinhasPorPagina As Single = 0
    Private PosicaoDaLinha As Single = 0
    Private LinhaAtual As Integer = 0
    Private PaginaActual As Integer = 0
    ''' <summary>
    ''' This 1-unit black pen outlines every box on the page and draws both horizontal rules, and it
    ''' is kept for the lifetime of the form rather than made per page.
    ''' </summary>
    Dim CanetaDaImpressora As New Pen(Color.Black, 1) 'Cria uma caneta para imprimir 

    ''' <summary>
    ''' On the page, captions use the 7-point bold font, field values use the 9-point regular font,
    ''' and this 9-point bold font is used only for the two receipt titles.
    ''' </summary>
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteNegritoMenor As New Font("Arial", 7, FontStyle.Bold)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteNormal As New Font("Arial", 9, FontStyle.Regular)
    Dim EspacoEntreLinhas As New Font("Arial", 15, FontStyle.Regular)

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only emptiness is checked here. Whether the value is numeric is checked later, inside the
    ''' page renderer, before it is spelled out.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If txtVALOR.Text = "" Or txtDesconto.Text = "" Then
            MsgBox("Preencha todos os Valores", vbExclamation, "VALIDAÇÃO")
        Else
            Imprimir_Fornecedores()
        End If

    End Sub
    ''' <summary>
    ''' The preview dialog triggers page rendering itself, so Relatorio runs when the preview builds
    ''' its page and again if the user prints from the dialog. Each run reads the controls as they
    ''' are at that moment.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Try
            Dim Documento As New Drawing.Printing.PrintDocument
            AddHandler Documento.PrintPage, AddressOf Relatorio
            AddHandler Documento.BeginPrint, AddressOf Inicio_Impressao

            Dim preImpresao As New PrintPreviewDialog

            With preImpresao
                .Document = Documento
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                ' ShowDialog blocks until the preview is closed, so the dialog and the document
                ' are disposed only after the user has finished with them.
                .ShowDialog()
            End With
            preImpresao.Dispose()
            Documento.Dispose()

        Catch ex As Exception
            ' Any failure while building or showing the preview becomes a message box instead of
            ' propagating to the button handler.
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    Private Sub Inicio_Impressao(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

    End Sub
    ''' <summary>
    ''' Draws a single page, since e.HasMorePages is never set and stays False. The page holds two
    ''' stacked copies of the same receipt, marked Via Cedente and Via Sacado. Coordinates are
    ''' absolute values in the default print unit of hundredths of an inch, and all field text is
    ''' read straight from the form's controls.
    ''' </summary>
    Private Sub Relatorio(ByVal sender As System.Object,
                       ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Only the left and right margins affect the output, positioning the header rule;
        ' everything else uses fixed coordinates.
        Dim MargemCima As Single = e.MarginBounds.Top
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemBaixo As Single = e.MarginBounds.Bottom
        Dim MargemEsquerda As Single = e.MarginBounds.Left

        LinhaAtual = 0

        e.Graphics.DrawString("Software PrideLor - Peldavio Solution", FontePeldavio,
                              Brushes.Black, 590, 50, New StringFormat)
        ' The rule at y=60 runs from 50 units left of the left margin to 50 right of the right
        ' margin. With default 100-unit margins on an 850-wide Letter page, that is x=50 to x=800.
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 50, 60, MargemDireita + 50, 60)

        ' The logo is loaded from a fixed absolute path on every render and released by Using once
        ' drawn. If the file is absent, Image.FromFile throws and the page is not completed.
        Using logo As Image = Image.FromFile("C:\DropBox\Logo\Recibo.jpg")
            e.Graphics.DrawImage(logo, 50, 50)
        End Using

        ' linha is the top y of the current row and coluna is a box width. Every cell rectangle
        ' starts at x=50, so widths rather than positions make the dividers. For example, widths
        ' 241.66, 483.32 and 725 leave vertical lines near x=291.66 and x=533.32, just left of
        ' captions drawn at x=300 and x=535.
        Dim linha As Single = 200
        Dim coluna As Single = 241.66


        'RECIBO O VIA DO CEDENTE
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 30)
        linha += 30
        ' linha has already moved to 230, so the title uses the literal 200+5 to sit 5 units
        ' inside the first box.
        e.Graphics.DrawString("Fatura de Cobrança", FonteNegrito,
                       Brushes.Black, 360, 200 + 5, New StringFormat)
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 30)
        e.Graphics.DrawString("Sacado:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(cboCliente.Text, FonteNormal,
                              Brushes.Black, 50, linha + 13, New StringFormat)
        ' Overlaying a 485-wide rectangle on the full-width one draws the divider at x=535 that
        ' separates the client name from CPF/CNPJ.
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 485, 30)
        e.Graphics.DrawString("CPF/CNPJ:", FonteNegritoMenor,
                              Brushes.Black, 535, linha, New StringFormat)
        e.Graphics.DrawString(TXTCPF.Text, FonteNormal,
                              Brushes.Black, 535, linha + 13, New StringFormat)


        linha += 30
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Mes Ref.:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(cboMes.Text, FonteNormal,
                             Brushes.Black, 50, linha + 13, New StringFormat)

        coluna += 241.66
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Num.Doc:", FonteNegritoMenor,
                              Brushes.Black, 300, linha, New StringFormat)
        e.Graphics.DrawString(txtNumeroDocumento.Text, FonteNormal,
                            Brushes.Black, 300, linha + 13, New StringFormat)

        coluna += 241.66
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Vencimento:", FonteNegritoMenor,
                              Brushes.Black, 535, linha, New StringFormat)
        e.Graphics.DrawString(txtData.Text, FonteNormal,
                              Brushes.Black, 535, linha + 13, New StringFormat)

        ' The description is drawn at a point, not inside a rectangle, so DrawString does not wrap
        ' it. It breaks only at newlines typed into the box, and text taller than the 70-unit box
        ' is not clipped.
        Dim descricao = txtDescrição.Text
        descricao = descricao.Replace(Microsoft.VisualBasic.vbCrLf,
                                      Microsoft.VisualBasic.vbCrLf)

        linha += 30
        coluna = 725
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 70)
        e.Graphics.DrawString("Descrição:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)

        e.Graphics.DrawString(descricao, FonteNormal, Brushes.Black, 50, linha + 13, New StringFormat)


        linha += 70
        ' Widths 362.5 and 725 split this row at x=412.5, so the Valor caption at x=420 sits just
        ' right of the divider.
        coluna = 362.5
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Desconto:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(txtDesconto.Text, FonteNormal,
                              Brushes.Black, 50, linha + 13, New StringFormat)


        coluna += 362.5
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Valor:", FonteNegritoMenor,
                              Brushes.Black, 420, linha, New StringFormat)
        e.Graphics.DrawString(txtVALOR.Text, FonteNormal,
                              Brushes.Black, 420, linha + 13, New StringFormat)


        ' IsNumeric accepts the grouped text left by the LostFocus formatting, such as "1.234,50"
        ' under a comma-decimal culture. NumeroToExtenso then receives it through implicit
        ' culture-aware conversion to Decimal.
        Dim Texto As String = String.Empty
        Texto = txtVALOR.Text

        Dim extenSoVALOR As String

        If Texto = String.Empty OrElse Not IsNumeric(Texto) Then
            MsgBox("Informe um valor válido. Ex: 123.456.258,99")
        Else
            'VALOR POR EXTENSO
            extenSoVALOR = NumeroToExtenso(Texto)
        End If

        linha += 30
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 30)
        e.Graphics.DrawString("Valor por Extenso:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(extenSoVALOR, FonteNormal,
                              Brushes.Black, 50, linha + 13, New StringFormat)

        linha += 30
        ' A 185-wide box at x=590 ends at 775, flush with the right edge of the full-width rows
        ' (50+725).
        e.Graphics.DrawRectangle(CanetaDaImpressora, 590, linha, 185, 30)
        e.Graphics.DrawString("Via Cedente", FonteNormal, Brushes.Black, 640, linha + 8, New StringFormat)
        linha += 30

        e.Graphics.DrawString("Nós da " & cboCliente.Text & ",  nos comprometemos pagar esse valor descrito na fatura," & " referente a Descrição acima",
                              FonteRodape, Brushes.Black, 80, linha + 8, New StringFormat)

        ' Tracing linha, the first copy starts at y=200 and this cut line falls at y=530. After
        ' the +15 and +150 steps, the second copy starts at y=695.
        linha += 80
        e.Graphics.DrawLine(CanetaDaImpressora, 50, linha, 780, linha)
        linha += 15


        'RECIBO O VIA DO SACADO
        linha += 150

        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 30)
        linha += 30
        ' This is the same 5-unit inset as the first title, written as linha - 25 because linha
        ' has already passed the box top (695+30-25=700).
        e.Graphics.DrawString("Recibo de Cobrança", FonteNegrito,
                       Brushes.Black, 360, linha - 25, New StringFormat)
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 30)
        e.Graphics.DrawString("Sacado:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(cboCliente.Text, FonteNormal,
                              Brushes.Black, 50, linha + 13, New StringFormat)
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 485, 30)
        e.Graphics.DrawString("CPF/CNPJ:", FonteNegritoMenor,
                              Brushes.Black, 535, linha, New StringFormat)
        e.Graphics.DrawString(TXTCPF.Text, FonteNormal,
                              Brushes.Black, 535, linha + 13, New StringFormat)


        linha += 30
        ' coluna arrives here as 725, from 362.5+362.5 in the first copy. Two subtractions of
        ' 241.66 then give 483.34 and 241.68, so this row draws the same nested widths in reverse
        ' order and produces the same dividers.
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Mes Ref.:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(cboMes.Text, FonteNormal,
                             Brushes.Black, 50, linha + 13, New StringFormat)

        coluna -= 241.66

        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Num.Doc:", FonteNegritoMenor,
                              Brushes.Black, 300, linha, New StringFormat)
        e.Graphics.DrawString(txtNumeroDocumento.Text, FonteNormal,
                            Brushes.Black, 300, linha + 13, New StringFormat)

        coluna -= 241.66
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Vencimento:", FonteNegritoMenor,
                              Brushes.Black, 535, linha, New StringFormat)
        e.Graphics.DrawString(txtData.Text, FonteNormal,
                              Brushes.Black, 535, linha + 13, New StringFormat)


        linha += 30
        coluna = 725
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 70)
        e.Graphics.DrawString("Descrição:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)

        e.Graphics.DrawString(descricao, FonteNormal, Brushes.Black, 50, linha + 13, New StringFormat)


        linha += 70
        coluna = 362.5
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Desconto:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(txtDesconto.Text, FonteNormal,
                              Brushes.Black, 50, linha + 13, New StringFormat)


        coluna += 362.5
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, coluna, 30)
        e.Graphics.DrawString("Valor:", FonteNegritoMenor,
                              Brushes.Black, 420, linha, New StringFormat)
        e.Graphics.DrawString(txtVALOR.Text, FonteNormal,
                              Brushes.Black, 420, linha + 13, New StringFormat)

        If Texto = String.Empty OrElse Not IsNumeric(Texto) Then
            MsgBox("Informe um valor válido. Ex: 123.456.258,99")
        Else
            'VALOR POR EXTENSO
            extenSoVALOR = NumeroToExtenso(Texto)
        End If

        linha += 30
        e.Graphics.DrawRectangle(CanetaDaImpressora, 50, linha, 725, 30)
        e.Graphics.DrawString("Valor por Extenso:", FonteNegritoMenor,
                              Brushes.Black, 50, linha, New StringFormat)
        e.Graphics.DrawString(extenSoVALOR, FonteNormal,
                              Brushes.Black, 50, linha + 13, New StringFormat)

        linha += 30
        e.Graphics.DrawRectangle(CanetaDaImpressora, 590, linha, 185, 30)
        e.Graphics.DrawString("Via Sacado", FonteNormal, Brushes.Black, 640, linha + 8, New StringFormat)
        linha += 30

        e.Graphics.DrawString("Nós da " & cboCliente.Text & ",  nos comprometemos pagar esse valor descrito na fatura," & " referente a Descrição acima",
                              FonteRodape, Brushes.Black, 80, linha + 8, New StringFormat)


        LinhasPorPagina = (e.MarginBounds.Height /
                         FonteNormal.GetHeight(e.Graphics)) - 46

        Dim GrelhaLinha As Single = 190
        Dim GrelhaColuna As Single = 50

    End Sub

    ''' <summary>
    ''' Splits the amount into whole units and cents and chooses singular, cents-only or plural
    ''' wording. For example, 1234.56 gives cent 56 and number 1234, producing "Mil, Duzentos e
    ''' Trinta e Quatro Reais e Cinquenta e Seis centavos", with extra blanks where the helpers
    ''' append trailing spaces. Any exception yields an empty string.
    ''' </summary>
    Function NumeroToExtenso(ByVal number As Decimal) As String
        Try
            ' Zero is answered before any splitting. Later, a whole part of exactly 1 gets the
            ' singular "Um Real" wording.
            If (number = 0) Then
                Return "Zero Reais"
            End If

            ' The fractional part times 100 is rounded by Convert.ToInt32, and Int then floors the
            ' amount. For example, 0.50 gives cent 50 and number 0, taking the cents-only branch.
            Dim cent As Integer = Convert.ToInt32((number - Int(number)) * 100)
            number = Int(number)

            If (cent > 0) Then
                If (number = 1) Then
                    Return "Um Real e " + getDecimal(cent) + " centavos"
                ElseIf (number = 0) Then
                    Return getDecimal(cent) + " centavos"
                Else
                    Return getInteger(number) + " Reais e " + getDecimal(cent) + " centavos"
                End If
            Else
                If (number = 1) Then
                    Return "Um Real"
                Else
                    Return getInteger(number) + " Reais"
                End If
            End If
        Catch e As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Spells 1 to 99 for the cents part. Zero and anything above 99 give an empty string. For 20
    ''' to 99, the tens word comes from index number\10 - 2 (56 gives index 3, "Cinquenta"), and
    ''' nonzero units are appended after " e " by recursion.
    ''' </summary>
    Function getDecimal(ByVal number As Byte) As String
        Try
            Select Case number
                Case 0
                    Return ""
                Case 1 To 19
                    Dim unidades As String() = {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove", "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezasseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return unidades(number - 1) + " "
                Case 20 To 99
                    Dim dezenas As String() = {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    If (number Mod 10 = 0) Then
                        Return dezenas(number \ 10 - 2) + " "
                    Else
                        Return dezenas(number \ 10 - 2) + " e " + getDecimal(number Mod 10) + " "
                    End If
                Case Else
                    Return ""
            End Select

        Catch e As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Converts a whole number to words recursively. Negative values get a "-" prefix. Each
    ''' magnitude band spells its leading group and then recurses on the remainder, joining a
    ''' remainder of 100 or less with " e " and a larger one with ", ". For example, 2050 gives
    ''' "Dois Mil e Cinquenta", while 1234 gives "Mil, " followed by the words for 234.
    ''' </summary>
    Function getInteger(ByVal number As Decimal) As String
        Try
            number = Int(number)

            Select Case number
                Case Is < 0
                    Return "-" + getInteger(-number)
                Case 0
                    Return ""
                Case 1 To 19
                    Dim unidades As String() = {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove", "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezasseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return unidades(number - 1) + " "
                Case 20 To 99
                    Dim dezenas As String() = {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    If (number Mod 10 = 0) Then
                        Return dezenas(number \ 10 - 2)
                    Else
                        Return dezenas(number \ 10 - 2) + " e " + getInteger(number Mod 10)
                    End If
                ' Exactly 100 is "Cem", while 101 to 999 use the "Cento"/"-centos" forms. For
                ' example, 300 has no remainder and returns "Trezentos ".
                Case 100
                    Return "Cem"
                Case 101 To 999
                    Dim centenas As String() = {"Cento", "Duzentos", "Trezentos", "Quatrocentos", "Quinhentos", "Seiscentos", "Setecentos", "Oitocentos", "Novecentos"}
                    If (number Mod 100 = 0) Then
                        Return centenas(number \ 100 - 1) + " "
                    Else
                        Return centenas(number \ 100 - 1) + " e " + getInteger(number Mod 100)
                    End If
                ' Thousands from 1000 to 1999 omit a leading "Um": 1000 is "Mil" and 1050 is "Mil
                ' e Cinquenta".
                Case 1000 To 1999
                    Select Case number Mod 1000
                        Case 0
                            Return "Mil"
                        Case Is <= 100
                            Return "Mil e " + getInteger(number Mod 1000)
                        Case Else
                            Return "Mil, " + getInteger(number Mod 1000)
                    End Select
                Case 2000 To 999999
                    Select Case number Mod 1000
                        Case 0
                            ' TrimEnd drops the trailing blank that the lower bands append, so the
                            ' thousands group joins " Mil" with a single space.
                            Return getInteger(number \ 1000).TrimEnd() + " Mil"
                        Case Is <= 100
                            Return getInteger(number \ 1000).TrimEnd() + " Mil e " + getInteger(number Mod 1000)
                        Case Else
                            Return getInteger(number \ 1000).TrimEnd() + " Mil, " + getInteger(number Mod 1000)
                    End Select
                ' An exact million returns "Um Milhão". Otherwise, the leading "Um " from the 1 to
                ' 19 band comes before "Milhão".
                Case 1000000 To 1999999
                    Select Case number Mod 1000000
                        Case 0
                            Return "Um Milhão"
                        Case Is <= 100
                            Return getInteger(number \ 1000000) + "Milhão e " + getInteger(number Mod 1000000)
                        Case Else
                            Return getInteger(number \ 1000000) + "Milhão, " + getInteger(number Mod 1000000)
                    End Select
                Case 2000000 To 999999999
                    Select Case number Mod 1000000
                        Case 0
                            Return getInteger(number \ 1000000) + " Milhões"
                        Case Is <= 100
                            Return getInteger(number \ 1000000) + "Milhões e " + getInteger(number Mod 1000000)
                        Case Else
                            Return getInteger(number \ 1000000) + "Milhões, " + getInteger(number Mod 1000000)
                    End Select
                Case 1000000000 To 1999999999
                    Select Case number Mod 1000000000
                        Case 0
                            Return "Um Bilhão"
                        Case Is <= 100
                            Return getInteger(number \ 1000000000) + "Bilhão e " + getInteger(number Mod 1000000000)
                        Case Else
                            Return getInteger(number \ 1000000000) + "Bilhão, " + getInteger(number Mod 1000000000)
                    End Select
                ' Amounts of two billion and up reach this branch, since negative values were
                ' handled by the first case.
                Case Else
                    Select Case number Mod 1000000000
                        Case 0
                            Return getInteger(number \ 1000000000) + " Bilhões"
                        Case Is <= 100
                            Return getInteger(number \ 1000000000) + "Bilhões e " + getInteger(number Mod 1000000000)
                        Case Else
                            Return getInteger(number \ 1000000000) + "Bilhões, " + getInteger(number Mod 1000000000)
                    End Select
            End Select

        Catch e As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Reformats the entry to two decimals with the current culture's grouping, e.g. "1234,5"
    ''' becomes "1.234,50" under a comma-decimal culture. Non-numeric text makes FormatNumber throw,
    ''' and that exception is swallowed, so the text stays as typed.
    ''' </summary>
    Private Sub txtDesconto_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtDesconto.LostFocus
        Try
            txtDesconto.Text = FormatNumber(txtDesconto.Text, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtDesconto_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtDesconto.TextChanged

    End Sub

    ''' <summary>
    ''' Follows the same formatting rule as the discount box, which is what lets the renderer's
    ''' IsNumeric check accept grouped amounts.
    ''' </summary>
    Private Sub txtVALOR_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtVALOR.LostFocus
        Try
            txtVALOR.Text = FormatNumber(txtVALOR.Text, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtVALOR_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtVALOR.TextChanged

    End Sub

    Private Sub FrmFaturaMensal_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Pre-filling the discount lets the print button's empty-field check pass when no discount
        ' applies.
        txtDesconto.Text = "0,00"
        ' Mono raises no SelectedValueChanged when the members are set, so the CPF box and the
        ' sub-plan list are filled here.
        cARREGA()
        ' These calls come after cARREGA, so the combos already hold their first bound item when
        ' the handlers read cboCliente.Text and cboplano.Text.
        cboCliente_SelectedValueChanged(cboCliente, e)
        cboplano_SelectedValueChanged(cboplano, e)
        CarregaCodigo()
    End Sub
    ''' <summary>
    ''' Proposes the next document number as the last stored receipt number for the id in
    ''' MdiPrincipal.lblIdCliente plus one. Val keeps only a leading numeric part, so "41" becomes
    ''' 42, and a non-numeric result counts as 0, which gives 1.
    ''' </summary>
    Sub CarregaCodigo()
        Dim c As New Configuracoes
        Dim idCliente = MdiPrincipal.lblIdCliente.Text


        Dim numero As Integer = Val(c.UltimoRegistroRecibo(idCliente))

        txtNumeroDocumento.Text = numero + 1
    End Sub
    ''' <summary>
    ''' DataSource is assigned before the member names. Display and value both use the name column,
    ''' so the combo's text is the client name that carregaCPFCLIENTE uses as its lookup key.
    ''' </summary>
    Sub cARREGA()
        Dim c As New Configuracoes
        Dim idCliente = MdiPrincipal.lblIdCliente.Text

        cboCliente.DataSource = c.BuscaCliente(idCliente).TbCliente
        cboCliente.ValueMember = "Nome"
        cboCliente.DisplayMember = "Nome"

        cboplano.DataSource = c.CarregaPlanoContas(idCliente).TbPlanodeContas
        cboplano.DisplayMember = "PlanodeContas"
        cboplano.ValueMember = "PlanodeContas"
    End Sub
    ''' <summary>
    ''' Looks up the CPF/CNPJ by the displayed client name. The result is read from preclientecpf on
    ''' the same Configuracoes instance, so the lookup call must come first. CType throws if the
    ''' label text is not an integer.
    ''' </summary>
    Sub carregaCPFCLIENTE()
        Dim NOMEcliente = cboCliente.Text
        Dim c As New Configuracoes
        Dim idCliente = CType(MdiPrincipal.lblIdCliente.Text, Integer)

        c.buscaClientePorNomeCPF(NOMEcliente, idCliente)
        TXTCPF.Text = c.preclientecpf
    End Sub
    ''' <summary>
    ''' Posts an open receivable with fixed document and account labels. It is called only after
    ''' CadastraRecibo has checked IsDate, so the implicit String-to-Date conversion of txtData.Text
    ''' here does not meet an invalid date.
    ''' </summary>
    Sub CadastraContasReveber()
        Dim pStatus = "Aberto"
        Dim pVencimento As Date = txtData.Text
        Dim pDescricao = "Recibo - " & cboCliente.Text
        Dim pNumDoc = "Boleto"
        Dim pPlano = cboplano.Text
        Dim pConta = "Recibo"
        Dim pValor = txtVALOR.Text


        ' pPlano ends up holding the sub-plan selection, while the main plan travels separately as
        ' plano.
        pPlano = CboPlanodeContas.Text

        pConta = "Recibo"
        pValor = txtVALOR.Text
        Dim plano = cboplano.Text
        Dim CodPlano = txtCodPlano.Text
        Dim idCliente = MdiPrincipal.lblIdCliente.Text
        Dim c As New Configuracoes

        Dim resultado As Boolean = c.PlanoRecebimento(pVencimento, pDescricao, pNumDoc, pPlano, pConta, pValor, pStatus,
                       plano, CodPlano, idCliente)
        ' A failure here only shows a message, and the receipt already saved stays in place.
        If resultado = False Then
            MsgBox("Conta a receber não cadastrada!", vbExclamation, "Cadastro")
        End If
    End Sub
    ''' <summary>
    ''' Reloads the sub-plan list for the plan now shown in cboplano. Replacing DataSource also
    ''' replaces CboPlanodeContas' current selection.
    ''' </summary>
    Sub carregacomboPlano()
        Dim c As New Configuracoes
        Dim PLANO As String = cboplano.Text
        Dim idCliente = MdiPrincipal.lblIdCliente.Text

        CboPlanodeContas.DataSource = c.ConsultaSubPlano(PLANO, idCliente).TbSubPlanodeContas
        CboPlanodeContas.DisplayMember = "SubPlano"
        CboPlanodeContas.ValueMember = "SubPlano"
    End Sub
    ''' <summary>
    ''' Works in the reverse direction of CarregaCodPlano2. It looks up by the code typed in
    ''' txtCodPlano and writes the plan and sub-plan names back into the combos, reading them from
    ''' instance properties after the query call.
    ''' </summary>
    Sub carregaCodPlano()
        Dim c As New Configuracoes
        Dim SUBPLANO As String = txtCodPlano.Text
        Dim idCliente = MdiPrincipal.lblIdCliente.Text

        Dim resultado As Boolean = c.BuscaCodigoPlanodeContas(SUBPLANO, idCliente)

        Dim codigo As String = c.BuscaCodigoPlanodeContasPlano
        Dim codigo2 As String = c.BuscaCodigoPlanodeContasSubPlano

        cboplano.Text = codigo
        CboPlanodeContas.Text = codigo2
    End Sub
    ''' <summary>
    ''' Combines the current plan and sub-plan texts to find the sub-plan code, then shows it in
    ''' txtCodPlano.
    ''' </summary>
    Sub CarregaCodPlano2()
        Dim c As New Configuracoes
        Dim PLANO As String = cboplano.Text
        Dim SUBPLANO As String = CboPlanodeContas.Text
        Dim idCliente = MdiPrincipal.lblIdCliente.Text

        Dim resultado As Boolean = c.BuscaCodigoPlanodeContasCODIGO(PLANO, SUBPLANO, idCliente)

        Dim cod As String = c.BuscaCodigoPlanodeContasCodigoSubPlano

        txtCodPlano.Text = cod
    End Sub
    Private Sub cboplano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Order matters here. The sub-plans must be reloaded for the new plan before CarregaCodPlano2
    ''' reads CboPlanodeContas.Text, or the code lookup would pair the new plan with the old
    ''' sub-plan.
    ''' </summary>
    Private Sub cboplano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedValueChanged
        carregacomboPlano()
        CarregaCodPlano2()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        CadastraRecibo()
    End Sub
    ''' <summary>
    ''' Saves the receipt using the raw text of the fields, and only the due date is validated. The
    ''' receivable is posted only after a successful save, so a refused receipt creates none.
    ''' </summary>
    Sub CadastraRecibo()
        Dim pNomeCliente = cboCliente.Text
        Dim pMesRef = cboMes.Text
        Dim pDescricao = txtDescrição.Text
        Dim pVencimento = txtData.Text
        Dim pDesconto = txtDesconto.Text
        Dim pValor = txtVALOR.Text
        Dim pIdCliente = MdiPrincipal.lblIdCliente.Text
        Dim resultado As Boolean
        Dim c As New Configuracoes

        If Not IsDate(pVencimento) Then
            MsgBox("Informe uma data de vencimento válida", vbExclamation, "Cadastro")
            Exit Sub
        End If

        resultado = c.CadastraRecibo(pNomeCliente, pMesRef, pDescricao, pVencimento, pDesconto, pValor, pIdCliente)
        If resultado = True Then
            MsgBox("Cadastro Realizado com Sucesso!", vbExclamation, "Cadastro")
            CadastraContasReveber()
        Else
            MsgBox("Cadastro Recusado!", vbExclamation, "Cadastro")
        End If
    End Sub

    Private Sub cboCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCliente.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Refreshes the CPF/CNPJ box on every selection change, including the direct call made during
    ''' Load.
    ''' </summary>
    Private Sub cboCliente_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboCliente.SelectedValueChanged
        carregaCPFCLIENTE()
    End Sub
End Class
