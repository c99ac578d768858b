' Registers a task from the form's fields and, when the checkbox is ticked, emails an HTML summary
' of it. On load, the client and category combo boxes are bound to lists that Configuracoes
' returns for company "1". Saving checks the requester, passes the field values to
' Configuracoes.CadastraTarefa, and only on a True result may call disparaEmail. disparaEmail
' first calls CarregaConfiguracaoMail, which copies the sender address, SMTP host and credentials
' into form fields that the send then reads.
Imports System.Net.Mail

Public Class FrmCadastraTarefa

    Dim hora As String
    Dim strBody As String
    Dim anexo As String
    Dim RODAPE As String
    Dim Assunto As String
    Dim destinatario As String
    Dim IdNumeroDestinatario As String
    Dim cr As New Configuracoes
    Dim idnumero As String
    ''' <summary>
    ''' These four fields stay empty until CarregaConfiguracaoMail fills them from the stored mail
    ''' configuration.
    ''' </summary>
    Dim mailaddress As String
    Dim STRsmtp As String
    Dim credencialnome As String
    Dim credencialsenha As String
    Dim resultado As Boolean

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        cadastraTarega()
    End Sub
    Sub CarregaCliente()
        Dim cr As New Configuracoes
        Dim IdEmpresa As String = "1"
        Dim DS = cr.BuscaCliente(IdEmpresa)
        ' ValueMember and DisplayMember are both "contato", so the combo's Text is the contact
        ' name, and cadastraTarega saves that as the client.
        cboCliente.DataSource = DS.TbCliente
        cboCliente.ValueMember = "contato"
        cboCliente.DisplayMember = "contato"

        Dim DC = cr.BuscaCategoriatarefa(IdEmpresa)
        cboCategoria.DataSource = DC.TbChatCategoriaTarefa
        cboCategoria.ValueMember = "Categoria"
        cboCategoria.DisplayMember = "Categoria"

    End Sub

    Sub cadastraTarega()

        ' Only the requester is checked; every other field may be sent empty.
        If txtSolicitante.Text = "" Then
            MsgBox("Digite campo solicitante", MsgBoxStyle.Information, "Validação")
            Exit Sub
        End If
        Dim data As Date
        Dim asunto, cliente, descricao, resp, statusChamado, idUrgencia, idCategoria, solicitante As String
        Dim tipoChamado As String
        'Variável para receber o resultado do procedimento cadastra
        Dim gResult As Boolean

        ' CDate parses with the current culture and throws if the box does not hold a date, and
        ' nothing here catches it.
        data = CDate(txtData.Text)
        cliente = Me.cboCliente.Text
        asunto = Me.txtAssunto.Text
        descricao = Me.txtDescricao.Text

        statusChamado = Me.cboStatus.Text
        resp = Me.cboResp.Text
        ' Urgency is always saved as "1" whatever the form shows.
        idUrgencia = "1"
        ' Category and type are passed as their displayed text, not as keys.
        idCategoria = cboCategoria.Text
        tipoChamado = cboTipoChamado.Text
        solicitante = txtSolicitante.Text

        Dim cr As New Configuracoes
        gResult = cr.CadastraTarefa(data, cliente, asunto, descricao, statusChamado, resp, idUrgencia, idCategoria, tipoChamado, solicitante)

        If gResult = True Then
            MsgBox("Cadastro Realizado Com Sucesso !")
            'vou Verificar Se deve enviar Email
            If CheckBox1.Checked = True Then
                disparaEmail()
            End If

        Else
            MsgBox("Cadastro Recusado !")
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        ' Dispose after Close releases the form's controls at once.
        Me.Dispose()
    End Sub

    Sub disparaEmail()
        Dim destinatario As String
        'atribuição de email 
        If cboResp.Text = "Carlos" Then
            destinatario = "carlos@empresa.example"
        ElseIf cboResp.Text = "Renata" Then
            destinatario = "renata@empresa.example"
        Else
            destinatario = "carlos@empresa.example,renata@empresa.example"
        End If

        Assunto = "Tarefas e Projetos"
        Dim cr As New Configuracoes
        Dim IdNumeroDestinatario As String = destinatario
        'Configurações da Mensagem 
        Dim msg As New MailMessage

        ' This must run before msg.From is set, because it is what fills mailaddress.
        CarregaConfiguracaoMail()

        'Local onde se encontra o RODAPE 
        RODAPE = "http://www.empresa.example/mailbag/rodape.png"

        'verifica se existe espaço em branco no texto do IDNUMEROdestinatario 
        IdNumeroDestinatario = IdNumeroDestinatario.Trim()

        'Configuração para ISO-8859-1 
        msg.SubjectEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        msg.BodyEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")

        'Informar endereço de destino 
        msg.From = New MailAddress(mailaddress)
        ' MailAddressCollection.Add splits a comma-separated string, so the fallback branch yields
        ' two recipients.
        msg.To.Add(IdNumeroDestinatario)

        'Assunto 
        msg.Subject = Assunto

        'Indicar que o Corpo da Mensagem é em HTML 
        msg.IsBodyHtml = True
        ' The HTML line breaks go into a local copy, so the description box keeps its plain text.
        Dim descricaoHtml As String = txtDescricao.Text.Replace(vbNewLine, "<br>")
        'Configuração do Corpo da Mensagem

        msg.Body = "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0>" & "<tr><td>" & _
                "<img src=http://www.empresa.example/logo/logo.jpg>" & _
               "<br></td><td><font face=Verdana, Arial, Helvetica, sans-serif size=3><center>" & _
                      "<strong>Sistema de Ordem Serviços Peldavio Solution" & _
                      "<BR><BR></strong>" & _
                        "Cliente: " & "<strong>" & cboCliente.Text & "</strong></center></font><br></td></tr></table>" & _
                    "<table width=790 border=0 bordercolor=black " & _
                    "cellpadding=0 cellspacing=0>" & _
                    "<tr><td ></tr> " & _
                   "<tr><td width=200 height=30 bgcolor=#990000><font face=Verdana, Arial, Helvetica, sans-serif size=2 color=white>" & _
                    "<b>Data:</b>" & txtData.Text & "</font></td>" & _
                "<td width=150 height=30 bgcolor=#990000><font face=Verdana size=2 color=white>" & _
                "</font></td><td width=150 bgcolor=#990000>" & _
                "<font face=Verdana, Arial, Helvetica, sans-serif size=2></font></td>" & _
                "<tr> <tr><td width=200><font face=Verdana, Arial, " & _
                "Helvetica, sans-serif size=2><b>Assunto: </b>" & Assunto & "</font></td>"
        ' The category cell closes the row that the subject cell opened, then closes the second
        ' table.
        msg.Body += "<td width=200> <font face=Verdana size=2><b> Categoria:</b> " & cboCategoria.Text & "</font></td></tr></table>"

        msg.Body += "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td bgcolor=#CCCCCC> " & "<font face=Verdana, Arial, Helvetica, sans-serif size=2><br>Descricao:</font><font face=Verdana, Arial, Helvetica, sans-serif size=2><br>" & _
        descricaoHtml & "<br>" & _
        "</font></td></tr></table>"

        msg.Body += "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0>" & _
        "<tr><td bgcolor=Black><font face=Verdana, Arial, Helvetica, sans-serif size=1 color=white><center><strong>Sistema de Ordem Serviços Peldavio Solution</strong></center></font></td></tr>" & _
        "</table>" & _
        "</body>" & _
        "</html>"

        'Configuração do SMTP 
        'Faz cliente smtp 
        Dim smtp As New SmtpClient

        'Host do smtp 
        smtp.Host = STRsmtp

        'Porta normal
        smtp.Port = 587

        'configuração de credenciais 
        Dim credenciais As New System.Net.NetworkCredential(credencialnome, credencialsenha)
        smtp.Credentials = credenciais

        ' Only SmtpException is shown to the user; other exceptions propagate, and Finally still
        ' disposes the message and the client.
        Try
            smtp.Send(msg)

            'Pronto e-mail enviado com sucesso 
        Catch ex As SmtpException
            MsgBox("Falha ao enviar e-mail: " & ex.Message, MsgBoxStyle.Exclamation, "E-mail")
        Finally
            msg.Dispose()
            smtp.Dispose()
        End Try
    End Sub
    Sub CarregaConfiguracaoMail()
        Dim cr As New Configuracoes
        idnumero = "1"
        ' Record "1" is looked up, and the g* properties are read afterwards whatever the lookup
        ' returned.
        resultado = cr.BuscaConfiguracaoMail(idnumero)

        mailaddress = cr.gMailaddress
        STRsmtp = cr.gsmtp
        credencialnome = cr.gcredencialnome
        credencialsenha = cr.gcredencialsenha

    End Sub
    Private Sub FrmCadastraTarefa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Binding on load fills the combos before any save can read their Text.
        CarregaCliente()
    End Sub
End Class
