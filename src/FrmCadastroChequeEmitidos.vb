''' <summary>
''' Windows form that records an issued cheque for the client whose id is shown on MdiPrincipal, and
''' can also post the cheque as an open accounts-payable entry. Button1 checks the cheque number,
''' amount and payee, then cadastraCheque sends them with the bank number and date to
''' Configuracoes.CadastroCheques. The plan combo, the sub-plan combo and the code box are kept in
''' step. Load fills the plans, and each plan change reloads the sub-plans and then the code.
''' Leaving the code box looks the plan and sub-plan up from the code. NumeroToExtenso, getInteger
''' and getDecimal spell an amount in Portuguese words as reais and centavos.
''' </summary>
Public Class FrmCadastroChequeEmitidos

    ''' <summary>
    ''' Shared instance used only by cadastraCheque; the other methods each create their own
    ''' Configuracoes.
    ''' </summary>
    Dim cr As New Configuracoes
    Public dia As String
    Public mes As String
    Public ano As String
    ''' <summary>
    ''' data and extenso are filled by cadastraCheque from the date box and the spelled-out amount.
    ''' </summary>
    Public data As String
    Public extenso As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The form stays open when a required field is blank or the cheque number or amount
        ' cannot be converted; otherwise it is disposed and closed after the save attempt.
        If TXTNumeroCheque.Text = "" Or txtvalorCheque.Text = "" Or txtfavorecido.Text = "" Then
            MsgBox("Preencha todos os campos obrigatórios!", MsgBoxStyle.Exclamation, "Cadastro")
            Exit Sub
        End If
        Try
            ' Implicit String-to-number conversions used only as a test: unconvertible text throws
            ' and lands in the Catch below, and the values are discarded.
            Dim numeroTeste As Integer = TXTNumeroCheque.Text
            Dim valorTeste As Decimal = txtvalorCheque.Text
        Catch ex As Exception
            MsgBox("Número do cheque ou valor inválido!", MsgBoxStyle.Exclamation, "Cadastro")
            Exit Sub
        End Try
        cadastraCheque()
        Dispose()
        Close()
    End Sub

    ''' <summary>
    ''' Repeats the blank-field guard so it can be called on its own, then reads the form and saves
    ''' through the shared cr.
    ''' </summary>
    Sub cadastraCheque()

        If TXTNumeroCheque.Text = "" Or txtvalorCheque.Text = "" Or txtfavorecido.Text = "" Then
            Exit Sub
        Else


            ' The client id is read from the main window's label, so records belong to whichever
            ' client that label shows.
            Dim idCliente As String = MdiPrincipal.lblIdCliente.Text
            Dim NumCheque As Integer = TXTNumeroCheque.Text
            Dim NumeroBanco As Integer = txtNumeroBanco.Text
            Dim valorCheque As String = txtvalorCheque.Text
            ' The amount text is converted to Decimal at the call; with Button1's validation this
            ' matches the value tested there.
            extenso = NumeroToExtenso(valorCheque)
            data = Txtdata.Text
            Dim Favorecido As String = txtfavorecido.Text


            ' The amount goes to CadastroCheques as its original text, not as the Decimal tested
            ' earlier; the result only chooses which message is shown.
            Dim aux As Boolean = cr.CadastroCheques(NumCheque, NumeroBanco, valorCheque, Favorecido, data, idCliente)
            If aux = True Then
                MsgBox("Cadastro Realizado com Sucesso!", MsgBoxStyle.Exclamation, "Cadastro")
            Else
                MsgBox("Cadastro Recusado!", MsgBoxStyle.Exclamation, "Cadastro")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds an accounts-payable row from the cheque fields with status "Aberto" and observation
    ''' "Cheque", saved through its own Configuracoes instance.
    ''' </summary>
    Sub CadastraContasPagar()

        Dim Cr As New Configuracoes
        Dim aux As Boolean
        Dim status As String

        Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text
        Dim subplano As String
        subplano = CboPlanodeContas.Text
        status = "Aberto"
        Dim codigo As String
        Dim empresa As String = MdiPrincipal.lblNomeEmpresa.Text
        Dim vencimento As Date = Txtdata.Text
        ' Description joins payee, "CH" and cheque number, e.g. payee "Fornecedor" and cheque 123
        ' give "Fornecedor CH - 123".
        Dim descricao As String = txtfavorecido.Text & " " & "CH" & " - " & TXTNumeroCheque.Text
        Dim Planodecontas As String = cboplano.Text
        Dim valorprincipal As String = txtvalorCheque.Text
        codigo = txtCodPlano.Text
        Dim observacao As String = "Cheque"
        ' Formatting Now as dd/MM/yyyy and converting back to Date keeps today's date and drops
        ' the time of day.
        Dim databaixa As Date = Format(Now(), "dd/MM/yyyy")

        aux = Cr.CadastroContasaPagar(empresa, vencimento, descricao, Planodecontas, valorprincipal, databaixa, status, subplano, codigo, observacao, IdCliente)
        ' On success the main window's financial panel is refreshed before this form is disposed
        ' and hidden.
        If aux = True Then

            MdiPrincipal.painelFinanceiro()
            Dispose()
            Me.Hide()

        Else
            MsgBox("Cadastro Recusado!", MsgBoxStyle.Exclamation, "Cadastro")
        End If

        ' The payable and overall balances on the main window are refreshed whether or not the
        ' save succeeded.
        MdiPrincipal.buscaSaldoPagar()
        MdiPrincipal.BuscaSaldoGeral()
    End Sub

    ''' <summary>
    ''' Splits the amount into whole reais and cents and joins the spelled parts, e.g. 12.34 gives
    ''' "Doze Reais e Trinta e Quatro centavos". Any exception yields an empty string.
    ''' </summary>
    Public Function NumeroToExtenso(number As Decimal) As String
        Try
            If number = 0 Then
                Return "Zero Reais"
            End If
            ' quantidade de centavos 
            Dim centavos As Integer = (number - Int(number)) * 100
            ' parte inteira do valor 
            number = Int(number)
            ' centavos was rounded to whole cents on conversion to Integer, halves to even, so
            ' 12.345 gives 34. The singular "Real" is used only when the whole part is exactly 1.
            If centavos > 0 Then
                If number = 1 Then
                    Return "Um Real e " & getDecimal(centavos) & "centavos"
                ElseIf number = 0 Then
                    ' Less than one real spells the cents alone, e.g. 0.50 gives "Cinquenta
                    ' centavos".
                    Return getDecimal(centavos) & "centavos"
                Else
                    Return Trim(getInteger(number)) & " Reais e " & getDecimal(centavos) & "centavos"
                End If
            Else
                If number = 1 Then
                    Return "Um Real"
                Else
                    Return Trim(getInteger(number)) & " Reais"
                End If
            End If
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Spells 1 to 99 for cents. Every non-empty result ends with a space, which separates it from
    ''' the "centavos" the caller appends. 0 and anything above 99 give "".
    ''' </summary>
    Public Function getDecimal(number As Byte) As String
        Try
            Select Case number
                Case 0
                    Return ""
                Case 1 To 19
                    Dim arr() As String = {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove", "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezasseis", "Dezessete", "Dezoito", "Dezenove"}
                    ' The array is zero-based, so 1 maps to index 0.
                    Return arr(number - 1) & " "
                Case 20 To 99
                    Dim arr() As String = {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    If number Mod 10 = 0 Then
                        Return arr(number \ 10 - 2) & " "
                    Else
                        ' Tens word plus recursion for the unit, e.g. 34: 34 \ 10 - 2 = 1 gives
                        ' "Trinta", then " e " and "Quatro ", so "Trinta e Quatro ".
                        Return arr(number \ 10 - 2) + " e " + getDecimal(number Mod 10)
                    End If
                Case Else
                    Return ""
            End Select
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Spells the whole part by recursing on each scale's count and remainder. A remainder of 100
    ''' or less is joined with " e " and a larger one with ", ". Words from 1 to 19 carry a trailing
    ''' space, which callers trim.
    ''' </summary>
    Public Function getInteger(ByVal number As Decimal) As String
        Try
            '# parte inteira do valor
            number = Int(number)
            Select Case number
                Case Is < 0
                    ' Negative values are spelled as their absolute value with a leading minus
                    ' sign.
                    Return "-" & getInteger(-number)
                Case 0
                    Return ""
                Case 1 To 19
                    Dim arr() As String = {"Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete", "Oito", "Nove", "Dez", "Onze", "Doze", "Treze", "Quatorze", "Quinze", "Dezasseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return arr(number - 1) & " "
                Case 20 To 99.0
                    Dim arr() As String = {"Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta", "Oitenta", "Noventa"}
                    ' Round tens such as 40 return "Quarenta" with no trailing space; other values
                    ' append " e " and the unit.
                    If number Mod 10 = 0 Then Return arr(number \ 10 - 2)
                    Return arr(number \ 10 - 2) & " e " & getInteger(number Mod 10)
                Case 100
                    Return "Cem"
                ' e.g. 345: 345 \ 100 - 1 = 2 gives "Trezentos", then " e " and getInteger(45), so
                ' "Trezentos e Quarenta e Cinco ".
                Case 101 To 999.0
                    Dim arr() As String = {"Cento", "Duzentos", "Trezentos", "Quatrocentos", "Quinhentos", "Seiscentos", "Setecentos", "Oitocentos", "Novecentos"}
                    If number Mod 100 = 0 Then
                        Return arr(number \ 100 - 1) & " "
                    Else
                        Return arr(number \ 100 - 1) & " e " & getInteger(number Mod 100)
                    End If
                ' One thousand is spelled "Mil" with no count, e.g. 1050 gives "Mil e Cinquenta"
                ' and 1250 gives "Mil, Duzentos e Cinquenta".
                Case 1000 To 1999.0
                    Select Case number Mod 1000
                        Case 0
                            Return "Mil"
                        Case Is <= 100
                            Return "Mil e " & getInteger(number Mod 1000)
                        Case Else
                            Return "Mil, " & getInteger(number Mod 1000)
                    End Select
                ' The count of thousands is spelled by recursion, e.g. 25000 gives "Vinte e Cinco"
                ' & " Mil". The recursive result is trimmed and a single space is the separator.
                Case 2000 To 999999.0
                    Select Case number Mod 1000
                        Case 0
                            Return Trim(getInteger(number \ 1000)) & " Mil"
                        Case Is <= 100
                            Return Trim(getInteger(number \ 1000)) & " Mil e " & getInteger(number Mod 1000)
                        Case Else
                            Return Trim(getInteger(number \ 1000)) & " Mil, " & getInteger(number Mod 1000)
                    End Select
                ' The count here is 1, spelled "Um " with its trailing space, which separates it
                ' from "Milhão" since the result is not trimmed.
                Case 1000000 To 1999999.0
                    Select Case number Mod 1000000
                        Case 0
                            Return "Um Milhão"
                        Case Is <= 100
                            Return getInteger(number \ 1000000) & "Milhão e " & getInteger(number Mod 1000000)
                        Case Else
                            Return getInteger(number \ 1000000) & "Milhão, " & getInteger(number Mod 1000000)
                    End Select
                ' The count of millions is trimmed and spaced, e.g. 3000000 gives "Três Milhões".
                Case 2000000 To 999999999.0
                    Select Case number Mod 1000000
                        Case 0
                            Return Trim(getInteger(number \ 1000000)) & " Milhões"
                        Case Is <= 100
                            Return Trim(getInteger(number \ 1000000)) & " Milhões e " & getInteger(number Mod 1000000)
                        Case Else
                            Return Trim(getInteger(number \ 1000000)) & " Milhões, " & getInteger(number Mod 1000000)
                    End Select
                ' As in the millions case, "Bilhão" follows the untrimmed "Um " from the count.
                Case 1000000000 To 1999999999.0
                    Select Case number Mod 1000000000
                        Case 0
                            Return "Um Bilhão"
                        Case Is <= 100
                            Return getInteger(number \ 1000000000) & "Bilhão e " & getInteger(number Mod 1000000000)
                        Case Else
                            Return getInteger(number \ 1000000000) & "Bilhão, " & getInteger(number Mod 1000000000)
                    End Select
                ' Two billion and above: the count of billions comes from recursion, untrimmed,
                ' followed by "Bilhões" and the remainder.
                Case Else
                    Select Case number Mod 1000000000
                        Case 0
                            Return getInteger(number \ 1000000000) & " Bilhões"
                        Case Is <= 100
                            Return getInteger(number \ 1000000000) & "Bilhões e " & getInteger(number Mod 1000000000)
                        Case Else
                            Return getInteger(number \ 1000000000) & "Bilhões, " & getInteger(number Mod 1000000000)
                    End Select
            End Select
        Catch ex As Exception
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Rewrites the amount with two decimal places in the current culture's number format. Text
    ''' that is not numeric raises an exception, which is ignored, so the text stays as typed.
    ''' </summary>
    Private Sub txtvalorCheque_LostFocus(sender As Object, e As EventArgs) Handles txtvalorCheque.LostFocus
        Try

            txtvalorCheque.Text = FormatNumber(txtvalorCheque.Text, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtvalorCheque_TextChanged(sender As Object, e As EventArgs) Handles txtvalorCheque.TextChanged

    End Sub


    ''' <summary>
    ''' Closes without saving.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
        Dispose()
    End Sub

    ''' <summary>
    ''' Binds the plan combo to the client's plan table, then runs the selection handler so the
    ''' sub-plans and code follow the first plan.
    ''' </summary>
    Private Sub FrmCadastroChequeEmitidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cr As New Configuracoes
        Dim Plano = cboplano.Text
        Dim SubPlano = cboplano.Text
        Dim idCliente = MdiPrincipal.lblIdCliente.Text


        ' Mono raises no SelectedValueChanged when the members are set, so the handler runs below
        ' for the first plan.
        cboplano.DataSource = cr.CarregaPlanoContas(idCliente).TbPlanodeContas
        ' The column PlanodeContas is both shown and returned as the value, so Text and
        ' SelectedValue carry the same plan name.
        cboplano.DisplayMember = "PlanodeContas"
        cboplano.ValueMember = "PlanodeContas"

        cboplano_SelectedValueChanged(cboplano, e)
    End Sub
    ''' <summary>
    ''' Reloads the sub-plan combo with the sub-plans of the plan currently shown in cboplano.
    ''' </summary>
    Sub carregacomboPlano()


        Dim cr As New Configuracoes
        Dim Sub1 = cboplano.Text
        Dim idCliente = MdiPrincipal.lblIdCliente.Text

        CboPlanodeContas.DataSource = cr.ConsultaSubPlano(Sub1, idCliente).TbSubPlanodeContas
        CboPlanodeContas.DisplayMember = "SubPlano"
        CboPlanodeContas.ValueMember = "SubPlano"


    End Sub

    Private Sub txtCodPlano_LostFocus(sender As Object, e As EventArgs) Handles txtCodPlano.LostFocus

        carregaCodPlano()
    End Sub

    ''' <summary>
    ''' Looks the typed code up. The plan and sub-plan are then read from properties that
    ''' BuscaCodigoPlanodeContas filled on the same cr, so the lookup must run first on that
    ''' instance.
    ''' </summary>
    Sub carregaCodPlano()
        Dim cr As New Configuracoes
        Dim codigo = txtCodPlano.Text
        Dim idCliente = MdiPrincipal.lblIdCliente.Text
        Dim Plano As String
        Dim SubPlano As String

        ' The Boolean result is not checked; the properties are copied into the combos either way.
        Dim aux As Boolean = cr.BuscaCodigoPlanodeContas(codigo, idCliente)

        Plano = cr.BuscaCodigoPlanodeContasPlano
        SubPlano = cr.BuscaCodigoPlanodeContasSubPlano
        ' The plan is set before the sub-plan: a plan change reloads the sub-plan list through
        ' cboplano_SelectedValueChanged, which would overwrite a sub-plan set earlier.
        cboplano.Text = Plano
        CboPlanodeContas.Text = SubPlano

    End Sub

    Private Sub txtCodPlano_TextChanged(sender As Object, e As EventArgs) Handles txtCodPlano.TextChanged

    End Sub

    Private Sub cboplano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Sub-plans are reloaded before the code lookup, so CboPlanodeContas.Text belongs to the newly
    ''' chosen plan when CarregaCodPlano2 reads it.
    ''' </summary>
    Private Sub cboplano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedValueChanged
        carregacomboPlano()
        CarregaCodPlano2()
    End Sub

    ''' <summary>
    ''' Finds the code for the shown plan and sub-plan and writes it into txtCodPlano. The code is
    ''' read from a property that BuscaCodigoPlanodeContasCODIGO filled on the same cr, regardless
    ''' of its Boolean result.
    ''' </summary>
    Sub CarregaCodPlano2()
        Dim cr As New Configuracoes
        Dim codigo As String
        Dim pano = cboplano.Text
        Dim subplano = CboPlanodeContas.Text
        Dim idCliente = MdiPrincipal.lblIdCliente.Text

        Dim aux As Boolean = cr.BuscaCodigoPlanodeContasCODIGO(pano, subplano, idCliente)
        codigo = cr.BuscaCodigoPlanodeContasCodigoSubPlano


        txtCodPlano.Text = codigo

    End Sub

    Private Sub CboPlanodeContas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlanodeContas.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A sub-plan change alone only refreshes the code; the plan list is left as it is.
    ''' </summary>
    Private Sub CboPlanodeContas_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboPlanodeContas.SelectedValueChanged
        CarregaCodPlano2()
    End Sub

End Class
