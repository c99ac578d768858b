''' <summary>
''' Shows a boleto for the fund-promotion record selected in FrmCalculoFundoPromocao and lets the
''' user print it or send it by e-mail, with an optional SMS. On Load, the form reads the bank name,
''' bank code and record ID from that form and fills its fields from Configuracoes lookups. It then
''' points WebBrowser1 at a slip page whose query string carries every field through Codifica.
''' Printing, or a successful e-mail, ends in baixa, which records the status "Impresso" and closes
''' both forms. DisparaNetMail, SMS and baixa read the fields Load sets, so they belong after Load.
''' A separate group of helpers downloads pages into SstrPagina and pulls link or image addresses
''' out of HTML.
''' </summary>
Public Class FrmGeraBoleto3
    Inherits System.Windows.Forms.Form

    Dim leitor As System.IO.StringReader
    Dim hora As String
    Dim strBody As String
    Dim anexo As String
    Dim RODAPE As String
    Dim Assunto As String
    Dim destinatario As String
    Dim IdNumeroDestinatario As String
    Dim cr As New Configuracoes
    Dim idnumero As String
    Dim mailaddress As String
    Dim STRsmtp As String
    Dim credencialnome As String
    Dim credencialsenha As String
    Dim porta As String
    Dim resultado As Boolean
    ''' <summary>
    ''' Set only after SmtpClient.Send returns; Button2_Click reads it to decide whether to
    ''' continue.
    ''' </summary>
    Dim emailEnviado As Boolean
    Dim ds As DsCliente
    Public StrContadorMassa As String
    Dim MalaDireta As String
    Dim contadorTH As System.Threading.Thread
    Dim LoopTempoTH As System.Threading.Thread
    ''' <summary>
    ''' ID text copied from FrmCalculoFundoPromocao.txtID; when it is empty, the pending-slip lookup
    ''' and baixa's status update are skipped.
    ''' </summary>
    Dim CalculoFundoPromocaoidnumero As String
    ''' <summary>
    ''' Day, month and year cut from the due date in Load by fixed positions, reused in the slip
    ''' URL, the e-mail body and the e-mail link.
    ''' </summary>
    Dim dia As String
    Dim mes As String
    Dim ano As String

    Dim descricao As String
    Dim loja As String
    Dim cpfSacado As String
    Dim Sacado As String
    Dim endereco As String
    Dim bairro As String
    Dim cidade As String
    Dim cep As String
    Dim uf As String
    Dim nossonumero As String
    Dim sNumeroDocumento As String
    Dim valor As String
    Dim data As String
    Dim url As String
    Dim Cnpj As String
    Dim RazaoSocial As String
    Dim Agencia As String
    Dim Conta As String
    Dim DIGITOAGENCIA As String
    Dim DIGITOCONTA As String
    Dim StrCarteira As String
    
    Dim banco As String
    Dim email As String
    Dim IdAdmin As String
    Dim CaminhoArquivo As String
    Dim objFileWriter As System.IO.StreamWriter
    Dim objStreamReader As System.IO.StreamReader
    ''' <summary>
    ''' Holds the text of the last page fetched by pegaHTML or carregaHTML.
    ''' </summary>
    Dim SstrPagina As String
    ''' <summary>
    ''' Prints the page currently loaded in WebBrowser1, then calls baixa. With an ID, baixa already
    ''' closes and disposes the form; with an empty ID it does nothing, and the calls here close the
    ''' form instead.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        
        WebBrowser1.Print()
        baixa()
        MyBase.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Marks the fund-promotion entry as printed. BaixaBoletoContaFundoPromocao receives the ID,
    ''' the status and the logged-in client ID from MdiPrincipal, and then both this form and the
    ''' calculation form are closed.
    ''' </summary>
    Sub baixa()
        Dim bol As New Configuracoes
        Dim IdTransacao As String
        Dim resultado As Boolean
        Dim ID As String = MdiPrincipal.lblIdCliente.Text
        ' The ID is read again from the other form rather than taken from the value Load stored,
        ' so it reflects that text box at the time of the call.
        CalculoFundoPromocaoidnumero = FrmCalculoFundoPromocao.txtID.Text
        If CalculoFundoPromocaoidnumero = "" Then
        Else
        IdTransacao = CalculoFundoPromocaoidnumero
        End If
        Dim statos As String
        statos = "Impresso"
        If CalculoFundoPromocaoidnumero = "" Then
        Else
            ' The forms are closed without looking at the returned Boolean.
            resultado = bol.BaixaBoletoContaFundoPromocao(IdTransacao, statos, ID)
            IdTransacao = ""
            
            FrmCalculoFundoPromocao.Dispose()
            FrmCalculoFundoPromocao.Close()
            CalculoFundoPromocaoidnumero = ""
            Me.Close()
            MyBase.Dispose()
        End If
        
    End Sub
    ''' <summary>
    ''' Texts the payer that the slip was e-mailed, quoting the amount and due date that Load read.
    ''' </summary>
    Sub SMS()
        Dim bol As New Configuracoes
        Dim Mensagem As String

        Mensagem = "Enviado o boleto do Sistema Peldavio para seu E-mail, no valor de " & valor & " para o vencimento no dia " & data & " - Atenciosamente: Peldavio Solution"

        Dim CodCliente As String
        CodCliente = Sacado

        ' The contract is looked up by the payer name held in Sacado, and the second phone number
        ' on that contract is used.
        bol.buscaClienteContrato(CodCliente)
        Dim Numero As String

        Numero = bol.Contratoclientetelefone2


        ' Brackets, hyphens and dots are removed and the prefix 55 is added, so "(12)3456-7890"
        ' becomes "551234567890". Spaces and any other characters are kept.
        Numero = Replace(Numero, "(", "")
        Numero = Replace(Numero, ")", "")
        Numero = Replace(Numero, "-", "")
        Numero = Replace(Numero, ".", "")

        Numero = "55" & Numero
        FrmSMS.enviaTerceiro(Mensagem, Numero)
    End Sub

    Private Sub FrmGeraBoleto3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim bol As New Configuracoes
        Dim IdNumero As String
        IdAdmin = MdiPrincipal.lblIdCliente.Text


        If CalculoFundoPromocaoidnumero = "" Then
        Else
            IdNumero = CalculoFundoPromocaoidnumero
        End If

        ' From here on the field holds the ID from the calculation form; the check just above ran
        ' on whatever the field held before.
        CalculoFundoPromocaoidnumero = FrmCalculoFundoPromocao.txtID.Text
        Dim str As String
        Dim strNumeroBanco As String

        str = FrmCalculoFundoPromocao.txtbanco.Text
        strNumeroBanco = FrmCalculoFundoPromocao.txtNumeroBanco.Text

        ' Loads the account data for the chosen bank and admin. The properties below are read
        ' without checking the returned Boolean.
        resultado = bol.BuscaDadosBoletoTBBANCO(str, strNumeroBanco, IdAdmin)

            Cnpj = bol.BuscaAgenciaContaCNPJ
            RazaoSocial = bol.BuscaAgenciaeContaRazaoSocial
            Agencia = bol.BuscaAgenciaeContaAGENCIA
            Conta = bol.BuscaAgenciaeContaCONTA
            DIGITOAGENCIA = bol.BUSCADIGITOAGENCIA
            DIGITOCONTA = bol.BUSCADIGITOCONTA
            StrCarteira = bol.BUSCACARTEIRA

        If CalculoFundoPromocaoidnumero = "" Then
        Else
            ' Only a non-empty ID loads the pending slip into bol. With an empty ID, the BoletoLuz
            ' properties below are read without that lookup.
            resultado = bol.BuscaBoletoFundoPromocaoPendete(CalculoFundoPromocaoidnumero, IdAdmin)
        End If

        descricao = bol.BoletoLuzDescricao
        loja = bol.BoletoLuzLoja
        cpfSacado = bol.BoletoLuzCpfSacado
        Sacado = bol.BoletoLuzSacado
        ' Sacado is passed as the client code for the contract lookup, and only the e-mail is
        ' taken from it; DisparaNetMail sends to this address.
        bol.buscaClienteContrato(Sacado)
        email = bol.Contratoclienteemail
        endereco = bol.BoletoLuzendereco
        bairro = bol.BoletoLuzbairro
        cidade = bol.BoletoLuzcidade
        cep = bol.BoletoLuzCep
        uf = bol.BoletoLuzUF
        nossonumero = bol.BoletoLuzNossoNumero
        sNumeroDocumento = bol.BoletoLuzNumeroDocumento
        valor = bol.BoletoLuzNumeroValor
        data = bol.BoletoLuzDATA
        ' Fixed positions assume a two-digit day and month with one-character separators, as in
        ' dd/mm/yyyy, taking characters 1-2, 4-5 and 7-10. A shorter string gives shorter or empty
        ' parts.
        dia = Mid(data, 1, 2)
        mes = Mid(data, 4, 2)
        ano = Mid(data, 7, 4)

        ' The bank code picks the slip page. A code other than these three leaves url unset,
        ' WebBrowser1 not navigated and banco empty, and the e-mail link then carries that empty
        ' bank name.
        If strNumeroBanco = "237" Then
            banco = "Bradesco"
            url = "http://www.empresa.example/boletos/Bancos/itau.aspx" & "?vncdia=" & Codifica(dia) & "&vncMes=" & Codifica(mes) & "&ano=" & Codifica(ano) & "&CNPJ=" & Codifica(Cnpj) & "&RazaoSocial=" & Codifica(RazaoSocial) & "&Agencia=" & Codifica(Agencia) & "&DigAg=" & Codifica(DIGITOAGENCIA) & "&Conta=" & Codifica(Conta) & "&DigCC=" & Codifica(DIGITOCONTA) & "&sSacadoCpf=" & Codifica(cpfSacado) & "&sSacado=" & Codifica(Sacado) & "&sSacadoEndereco=" & Codifica(endereco) & "&sSacadoBairro=" & Codifica(bairro) & "&sSacadoCidade=" & Codifica(cidade) & "&sSacadoCep=" & Codifica(cep) & "&sSacadoUF=" & Codifica(uf) & "&sNossoNumero=" & Codifica(nossonumero) & "&sNumeroDocumento=" & Codifica(sNumeroDocumento) & "&sValorBoleto=" & Codifica(valor) & "&StrCarteira=" & Codifica(StrCarteira) & "&sdescricao=" & Codifica(descricao)

            WebBrowser1.Width = 700
            WebBrowser1.Navigate(url)
        End If
        If strNumeroBanco = "356" Then
            banco = "Real"
            url = "http://boletoonline.empresa.example/Bancos/Real.aspx" & "?vncdia=" & Codifica(dia) & "&vncMes=" & Codifica(mes) & "&ano=" & Codifica(ano) & "&CNPJ=" & Codifica(Cnpj) & "&RazaoSocial=" & Codifica(RazaoSocial) & "&Agencia=" & Codifica(Agencia) & "&DigAg=" & Codifica(DIGITOAGENCIA) & "&Conta=" & Codifica(Conta) & "&DigCC=" & Codifica(DIGITOCONTA) & "&sSacadoCpf=" & Codifica(cpfSacado) & "&sSacado=" & Codifica(Sacado) & "&sSacadoEndereco=" & Codifica(endereco) & "&sSacadoBairro=" & Codifica(bairro) & "&sSacadoCidade=" & Codifica(cidade) & "&sSacadoCep=" & Codifica(cep) & "&sSacadoUF=" & Codifica(uf) & "&sNossoNumero=" & Codifica(nossonumero) & "&sNumeroDocumento=" & Codifica(sNumeroDocumento) & "&sValorBoleto=" & Codifica(valor) & "&StrCarteira=" & Codifica(StrCarteira) & "&sdescricao=" & Codifica(descricao)

            WebBrowser1.Width = 700
            WebBrowser1.Navigate(url)
        End If
        If strNumeroBanco = "341" Then
            banco = "itau"
            ' The digit is compared as a number, so "0" and "00" both send an empty DigAg. A digit
            ' that is empty or not numeric is sent as it is.
            If IsNumeric(DIGITOAGENCIA) AndAlso CDbl(DIGITOAGENCIA) = 0 Then
                url = "http://www.empresa.example/boletos/Bancos/bc.aspx" & "?vncdia=" & Codifica(dia) & "&vncMes=" & Codifica(mes) & "&ano=" & Codifica(ano) & "&CNPJ=" & Codifica(Cnpj) & "&RazaoSocial=" & Codifica(RazaoSocial) & "&Agencia=" & Codifica(Agencia) & "&DigAg=" & "" & "&Conta=" & Codifica(Conta) & "&DigCC=" & Codifica(DIGITOCONTA) & "&sSacadoCpf=" & Codifica(cpfSacado) & "&sSacado=" & Codifica(Sacado) & "&sSacadoEndereco=" & Codifica(endereco) & "&sSacadoBairro=" & Codifica(bairro) & "&sSacadoCidade=" & Codifica(cidade) & "&sSacadoCep=" & Codifica(cep) & "&sSacadoUF=" & Codifica(uf) & "&sNossoNumero=" & Codifica(nossonumero) & "&sNumeroDocumento=" & Codifica(sNumeroDocumento) & "&sValorBoleto=" & Codifica(valor) & "&StrCarteira=" & Codifica(StrCarteira) & "&sdescricao=" & Codifica(descricao)

            Else
                url = "http://www.empresa.example/boletos/Bancos/bc.aspx" & "?vncdia=" & Codifica(dia) & "&vncMes=" & Codifica(mes) & "&ano=" & Codifica(ano) & "&CNPJ=" & Codifica(Cnpj) & "&RazaoSocial=" & Codifica(RazaoSocial) & "&Agencia=" & Codifica(Agencia) & "&DigAg=" & Codifica(DIGITOAGENCIA) & "&Conta=" & Codifica(Conta) & "&DigCC=" & Codifica(DIGITOCONTA) & "&sSacadoCpf=" & Codifica(cpfSacado) & "&sSacado=" & Codifica(Sacado) & "&sSacadoEndereco=" & Codifica(endereco) & "&sSacadoBairro=" & Codifica(bairro) & "&sSacadoCidade=" & Codifica(cidade) & "&sSacadoCep=" & Codifica(cep) & "&sSacadoUF=" & Codifica(uf) & "&sNossoNumero=" & Codifica(nossonumero) & "&sNumeroDocumento=" & Codifica(sNumeroDocumento) & "&sValorBoleto=" & Codifica(valor) & "&StrCarteira=" & Codifica(StrCarteira) & "&sdescricao=" & Codifica(descricao)

            End If
            WebBrowser1.Navigate(url)
        End If

    End Sub

    ''' <summary>
    ''' Escapes a value for a query string so that spaces, ampersands and accents cannot break the
    ''' URL; "A B&amp;C" becomes "A%20B%26C". Nothing gives an empty string instead of an exception.
    ''' </summary>
    Private Shared Function Codifica(ByVal texto As String) As String
        If texto Is Nothing Then Return ""
        Return System.Uri.EscapeDataString(texto)
    End Function

    ''' <summary>
    ''' Builds and sends the HTML reminder using the SMTP settings read from configuration record
    ''' "1".
    ''' </summary>
    Sub DisparaNetMail()
        Dim Mensagem As New System.Net.Mail.MailMessage
        ' Reset first so that a failure now is not hidden by an earlier success.
        emailEnviado = False
        CarregaConfiguracaoMail()
        'Rodape
        RODAPE = "http://www.empresa.example/mailbag/rodape.png"

        'Topo
        Dim logoAD As String
        Dim logoCliInferiorAD As String

        logoAD = "http://www.empresa.example/mailbag/Topo/topoMala.jpg"
        logoCliInferiorAD = "http://www.empresa.example/mailbag/Topo/topoMalaBaixo.jpg"

        'News
        Dim TopoNews As String

        TopoNews = "http://www.empresa.example/toponews/news.jpg"

        ' ISO-8859-1 covers the accented Portuguese text in the subject and body.
        Mensagem.SubjectEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        Mensagem.BodyEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        ' Unlike the recipient, the sender address is built outside a Try, so an unusable
        ' configured address raises an exception to the caller.
        Mensagem.From = New System.Net.Mail.MailAddress(mailaddress)
        ' An empty or malformed address only shows a message, and the caller does not go on to SMS
        ' or baixa.
        Try
            Mensagem.To.Add(New System.Net.Mail.MailAddress(email))
        Catch ex As Exception
            MsgBox("Erro ao Mandar Email", 48, "Erro ao enviar")
            Exit Sub
        End Try
        ' A fixed copy address is added to every message.
        Mensagem.CC.Add(New System.Net.Mail.MailAddress("financeiro@empresa.example"))
        Mensagem.Subject = "Lembrete Sistema Peldavio"
        Mensagem.IsBodyHtml = True


        Dim imgbanner As String
        Dim imgtopo As String
        imgbanner = "http://2011v3.empresa.example/Imagens/topo2.jpg"
        imgtopo = "http://www.empresa.example/topoboleto/topoboleto.jpg"
        Dim linkboleto As String
        ' The link carries the record ID, admin ID, bank name and due-date parts, each escaped by
        ' Codifica.
        linkboleto = "http://2010.empresa.example/default.aspx?IdBoleto=" & Codifica(CalculoFundoPromocaoidnumero) & "&IdAdmin=" & Codifica(IdAdmin) & "&Banco=" & Codifica(banco) & "&dia=" & Codifica(dia) & "&mes=" & Codifica(mes) & "&ano=" & Codifica(ano)
        ' mes, data and valor are inserted into the HTML as they stand, without escaping.
        Mensagem.Body = "<!DOCTYPE HTML PUBLIC  -//W3C//DTD HTML 4.01 Transitional//EN ><html><head><title>Boleto Online</title></head><body bgcolor= #000000><table align= center  cellspacing= 0  cellpadding= 0  border= 0  bgcolor= #ffffff ><tr><td> <img src=" & imgbanner & " border= 0 width= 690></td></tr><tr><td><img src= " & imgtopo & " border= 0  width= 690 ></td></tr><tr><td><table align= center  width= 75%  cellspacing= 2  cellpadding= 2  border= 0 ><tr><td><br><font Face=verdana size=4><CENTER>F a t u r a</CENTER></font><br><font face= Century Gothic  size=2><br><br>Prezado Cliente, <br><br>" & vbTab & "Estamos enviando os dados para pagamento referente aos serviços prestados<br>" & vbTab & "pela Peldavio Solution:<br>" & vbTab & "<hr>" & vbTab & "<br>" & vbTab & "<b>Descrição:</b>" & vbTab & "<br>" & vbTab & "<br>" & vbTab & "1 - Acesso ao Sistema Peldavio ref ao mes " & mes & "<br><br>" & vbTab & "<b>Vencimento:</b>" & vbTab & "<br>" & vbTab & data & "<br>" & vbTab & "<b>Valor do boleto:</b> " & vbTab & "<br>" & vbTab & valor & "<br>" & vbTab & "<br>" & vbTab & "<hr>" & vbTab & "<br>" & vbTab & "Link para Boleto:<br><br><a href=" & linkboleto & "><img src= http://www.empresa.example/topoboleto/botaoboleto.jpg  border= 0 ></a><br><a href=" & linkboleto & "><fonte size=1>Clique aqui caso não consiga ver a imagem botão<fonte></a><hr><br><br><b>Central de Atendimento:</b><br><br></b>Pabx: (00) 0000-0000<br><a href= mailto:contato@empresa.example?Subject=Boleto Peldavio>contato@empresa.example</a><br><a href= http://www.empresa.example >http://www.empresa.example</a><br><a href= http://blog.empresa.example >http://blog.empresa.example</a><br><a href= http://shop.empresa.example >http://shop.empresa.example</a><br>Skype: Peldavio<br>MSN:usuario@(mensageiro.example < br > Facebook: http://www.facebook.com/empresainformatica<br>Twitter: http://twitter.com/@empresa<br>" & vbTab & "<br></font></td></tr></table></td></tr></table></body></html>"
        ' Port is assigned from the porta string by implicit conversion, so porta must hold an
        ' integer; that conversion happens outside both Try blocks.
        Dim objSMailClientSmpt As New System.Net.Mail.SmtpClient

        'identificação do smtp
        objSMailClientSmpt.Host = STRsmtp


        'porta
        objSMailClientSmpt.Port = porta
        'identificação do usuário e senha (precisa de acadastro do smtp)
        Dim Basicauthenticationinfo As New System.Net.NetworkCredential(credencialnome, credencialsenha)
        objSMailClientSmpt.Credentials = Basicauthenticationinfo
        'envia a mensagem
        Try
            ' A send error only shows a message, and Button2_Click then skips SMS and baixa.
            objSMailClientSmpt.Send(Mensagem)
            emailEnviado = True

            MsgBox("E-mail Enviado com Sucesso", 48, "Lembrete Boleto")
        Catch ex As Exception
            MsgBox("Erro ao Mandar Email", 48, "Erro ao enviar")
        End Try


    End Sub
    ''' <summary>
    ''' Always reads configuration row "1". The values are copied into the fields even when
    ''' BuscaConfiguracaoMail returns False.
    ''' </summary>
    Sub CarregaConfiguracaoMail()
        Dim cr As New Configuracoes
        idnumero = "1"
        resultado = cr.BuscaConfiguracaoMail(idnumero)

        mailaddress = cr.gMailaddress
        STRsmtp = cr.gsmtp
        credencialnome = cr.gcredencialnome
        credencialsenha = cr.gcredencialsenha
        porta = cr.gPortaSmtp

    End Sub
    ''' <summary>
    ''' Closes without calling baixa, so the record's status stays as it was.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        
        Me.Close()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' baixa runs last, and only once the mail was sent, because it closes and disposes the form.
    ''' The SMS is sent only when the box is checked and the mail was sent.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Both branches send the mail first; the check box only adds the SMS step.
        If CKBOX.Checked = True Then
            DisparaNetMail()
            If emailEnviado Then
                SMS()
                baixa()
            End If
        Else
            DisparaNetMail()
            If emailEnviado Then
                baixa()
            End If
        End If
       
    End Sub

    ''' <summary>
    ''' Downloads the raw bytes and decodes them as UTF-8 whatever charset the server declares, then
    ''' stores the text in SstrPagina. Download errors are not caught here.
    ''' </summary>
    Public Function pegaHTML(ByVal URL As String) As String
        Dim Cliente As System.Net.WebClient = New System.Net.WebClient()

        Dim codigo As String = New System.Text.UTF8Encoding().GetString(Cliente.DownloadData(URL))

        Me.SstrPagina = codigo
    End Function

    ''' <summary>
    ''' Returns each captured href value in match order, duplicates included.
    ''' </summary>
    Public Function extraiLinks(ByVal HTML As String) As ArrayList
        Dim Resultado As New ArrayList()
        ' Group 1 is the text between double quotes, or the run of non-space characters when the
        ' value is unquoted. Because .* is greedy and does not cross line breaks, a match runs to
        ' the last href on its line, so a line with two anchors yields only the second URL. The
        ' leading "a" can also match the letter inside any word.
        Dim Padrao As Text.RegularExpressions.Regex = New Text.RegularExpressions.Regex("a.*href\s*=\s*(?:""(?<1>[^""]*)""|(?<1>\S+))", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Compiled)
        Dim Comparacao As Text.RegularExpressions.Match = Padrao.Match(HTML)

        ' NextMatch resumes after the end of the previous match, so matches never overlap.
        While Comparacao.Success
            Dim URL As String = Comparacao.Groups(1).ToString()
            Resultado.Add(URL)
            Comparacao = Comparacao.NextMatch()
        End While

        Return Resultado
    End Function

    ''' <summary>
    ''' Uses the same scan as extraiLinks with img and src, so it also returns at most one address
    ''' per line.
    ''' </summary>
    Public Function extraiImagens(ByVal HTML As String) As ArrayList
        Dim Padrao As Text.RegularExpressions.Regex = New Text.RegularExpressions.Regex("img.*src\s*=\s*(?:""(?<1>[^""]*)""|(?<1>\S+))", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Compiled)
        Dim Comparacao As Text.RegularExpressions.Match = Padrao.Match(HTML)
        Dim Resultado As New ArrayList()

        While Comparacao.Success
            Dim URL As String = Comparacao.Groups(1).ToString()
            Resultado.Add(URL)
            Comparacao = Comparacao.NextMatch()
        End While

        Return Resultado
    End Function

    ''' <summary>
    ''' Fetches a page into SstrPagina and skips the request when the URL equals the last one loaded
    ''' successfully.
    ''' </summary>
    Private Sub carregaHTML(ByVal URL As String)
        ' Static keeps this value across calls on the same form instance.
        Static strURLAnterior As String = ""
        If URL = strURLAnterior Then Exit Sub
        Try
            Dim WebReq As System.Net.HttpWebRequest
            Dim WebResp As System.Net.HttpWebResponse

            WebReq = CType(System.Net.WebRequest.Create(URL), System.Net.HttpWebRequest) 'cria requisição
            WebResp = CType(WebReq.GetResponse(), System.Net.HttpWebResponse) 'recupera resposta
            Dim Strm = WebResp.GetResponseStream

           
            Dim Encode = System.Text.Encoding.GetEncoding("utf-8")
            Using Reader As New System.IO.StreamReader(Strm, Encode)

            Dim strHTML As String
           
            ' Lines are joined again with vbNewLine, so the stored text uses that line ending
            ' whatever the server sent. An empty body leaves strHTML, and so SstrPagina, as
            ' Nothing.
            While Reader.Peek > -1
                strHTML &= Reader.ReadLine() & vbNewLine

            End While
            SstrPagina = strHTML
            End Using
            WebResp.Close()
            ' Recorded only after a successful read, so a URL that failed is fetched again on the
            ' next call. The empty Catch leaves SstrPagina unchanged on error.
            strURLAnterior = URL
        Catch ex As Exception
            
        End Try

    End Sub

End Class
