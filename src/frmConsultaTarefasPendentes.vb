''' <summary>
''' A Windows Forms screen that lists pending tasks in the grid gv, mirrors the current row into
''' detail controls, and lets the user filter, delete, change status and send HTML notice emails.
''' The three loaders (CarregaGV, CarregaGVFiltrada, CarregaGVFiltradaPOROPERADOR) each bind a fresh
''' table from Configuracoes, apply the same column layout, then call carregaCampos so the detail
''' controls match the current row; gv_CellEnter repeats that copy as the user moves through the
''' grid. The email routines read the detail controls rather than the grid, so they send what the
''' form currently shows. They also need CarregaConfiguracaoMail to fill the shared sender, SMTP and
''' credential fields before they build the message. deleta and atualizaStatus act on the ID in
''' column 0 of gv.CurrentRow and reload the grid afterwards.
''' </summary>
Public Class frmConsultaTarefasPendentes
    ''' <summary>
    ''' Assunto is written by both email routines before use; destinatario is shadowed by a local of
    ''' the same name inside each email routine, so this field is not the address the messages go
    ''' to.
    ''' </summary>
    Dim hora, strBody, anexo, RODAPE, Assunto, destinatario, IdNumeroDestinatario As String
    Dim cr As New Configuracoes
    Dim idnumero As String
    ''' <summary>
    ''' mailaddress, STRsmtp and the two credential fields below are filled only by
    ''' CarregaConfiguracaoMail and read by the email routines, so they stay empty until that call
    ''' has run.
    ''' </summary>
    Dim mailaddress As String
    Dim STRsmtp As String
    Dim credencialnome As String
    Dim credencialsenha As String
    ''' <summary>
    ''' Receives the Boolean from BuscaConfiguracaoMail; the email routines declare their own local
    ''' resultado, which hides this field inside them.
    ''' </summary>
    Dim resultado As Boolean

    ''' <summary>
    ''' The grid is loaded before the client list, and CarregaGV already calls carregaCampos, so the
    ''' detail controls show the first row as soon as the form opens.
    ''' </summary>
    Private Sub frmConsultaTarefasPendentes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaGV()
        carregaCliente()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
        Dispose()
    End Sub
    ''' <summary>
    ''' Asks for confirmation and takes the task ID from column 0. On success it reloads through
    ''' CarregaGV, which returns to the full pending list and drops any filter the user had applied.
    ''' When DeletaTarefas returns False, nothing is shown and the grid is left as it was.
    ''' </summary>
    Public Sub deleta()
        If MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir") = vbYes Then
            Dim p As New Configuracoes
            ' Column 0 is the task ID; with an empty grid there is no current row to delete.
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim pk As String = gv.CurrentRow.Cells(0).Value.ToString
            Dim resp As Boolean = p.DeletaTarefas(pk)

            If resp = True Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")

                CarregaGV()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The "contato" column serves as both value and display member, so cboCliente.Text, which
    ''' CarregaGVFiltrada passes as the client filter, is the contato value itself.
    ''' </summary>
    Public Sub carregaCliente()
        Dim cr As New Configuracoes
        Dim op As String
        op = "1"
        cboCliente.DataSource = cr.BuscaCliente(op).TbCliente
        cboCliente.ValueMember = "contato"
        cboCliente.DisplayMember = "contato"

    End Sub
    ''' <summary>
    ''' Loads every pending task with the fixed argument "1". Columns 4 to 7 are hidden but still
    ''' feed the detail panel: carregaCampos reads column 4 as the description and column 5 as the
    ''' status. Any exception, for example a table with fewer than nine columns, is caught and
    ''' discarded. The steps before the failing line remain applied and the steps after it are
    ''' skipped.
    ''' </summary>
    Public Sub CarregaGV()
        Try
            Dim cr As New Configuracoes
            Dim c As String
            c = "1"
            gv.DataSource = cr.BuscaTarefaPendeteTodas(c).TbChatTarefa
            gv.Columns(0).Width = 40
            gv.Columns(0).Width = 40
            gv.Columns(0).HeaderText = "ID"
            gv.Columns(1).Width = 100

            gv.Columns(2).Width = 280
            gv.Columns(3).Width = 250
            gv.Columns(4).Visible = False
            gv.Columns(5).Visible = False
            gv.Columns(6).Visible = False
            gv.Columns(7).Visible = False
            gv.Columns(8).Width = 150

            ' Runs before the count check, so with rows present the detail controls hold the
            ' current row. With zero rows, carregaCampos fails silently and the block below blanks
            ' the fields.
            carregaCampos()
            ' Rows.Count is an Integer that is stored as label text, so the test below compares
            ' its string form with "0".
            lblquant.Text = gv.Rows.Count()

            If lblquant.Text = "0" Then
                txtdata.Text = ""
                txtcliente.Text = ""
                txtAssunto.Text = ""
                txtDescricao.Text = ""
                cboStatus.Text = ""
                txtcategoria.Text = ""
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies cells 1, 2, 3, 4, 5, 8 and 10 of the current row into the detail controls, in that
    ''' order. If CurrentRow is Nothing, the first assignment throws and nothing changes. If only
    ''' column 10 is missing, the first six controls are already updated when the exception is
    ''' swallowed, and txtSolicitante keeps its previous text.
    ''' </summary>
    Public Sub carregaCampos()
        Try

            txtdata.Text = gv.CurrentRow.Cells(1).Value.ToString
            txtcliente.Text = gv.CurrentRow.Cells(2).Value.ToString
            txtAssunto.Text = gv.CurrentRow.Cells(3).Value.ToString
            txtDescricao.Text = gv.CurrentRow.Cells(4).Value.ToString
            cboStatus.Text = gv.CurrentRow.Cells(5).Value.ToString
            txtcategoria.Text = gv.CurrentRow.Cells(8).Value.ToString
            txtSolicitante.Text = gv.CurrentRow.Cells(10).Value.ToString
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Filters by responsible person (cboResp) and task type (cboTipoChamado) only. The client text
    ''' is read but never passed to the query, which matches Button1 disabling cboCliente when this
    ''' mode is chosen.
    ''' </summary>
    Public Sub CarregaGVFiltradaPOROPERADOR()
        Try
            Dim cr As New Configuracoes
            Dim c As String
            c = "1"
            Dim cliente As String = cboCliente.Text
            Dim resp As String = cboResp.Text
            Dim tipdo As String = cboTipoChamado.Text
            gv.DataSource = cr.BuscaTarefaPendetePOROPERADOR(c, resp, tipdo).TbChatTarefa
            gv.Columns(0).Width = 40

            gv.Columns(0).HeaderText = "ID"
            gv.Columns(1).Width = 100

            gv.Columns(2).Width = 280
            gv.Columns(3).Width = 250
            gv.Columns(4).Visible = False
            gv.Columns(5).Visible = False
            gv.Columns(6).Visible = False
            gv.Columns(7).Visible = False
            gv.Columns(8).Width = 150

            carregaCampos()
            lblquant.Text = gv.Rows.Count()
            If lblquant.Text = "0" Then
                txtdata.Text = ""
                txtcliente.Text = ""
                txtAssunto.Text = ""
                txtDescricao.Text = ""
                cboStatus.Text = ""
                txtcategoria.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Filters by client, responsible person and task type, all taken from the combo texts. The
    ''' column layout and empty-result clearing are the same as in CarregaGV, so a layout change
    ''' must be made in all three loaders.
    ''' </summary>
    Public Sub CarregaGVFiltrada()
        Try
            Dim cr As New Configuracoes
            Dim c As String
            c = "1"
            Dim cliente As String = cboCliente.Text
            Dim resp As String = cboResp.Text
            Dim tipdo As String = cboTipoChamado.Text
            gv.DataSource = cr.BuscaTarefaPendete(c, cliente, resp, tipdo).TbChatTarefa
            gv.Columns(0).Width = 40

            gv.Columns(0).HeaderText = "ID"
            gv.Columns(1).Width = 100

            gv.Columns(2).Width = 280
            gv.Columns(3).Width = 250
            gv.Columns(4).Visible = False
            gv.Columns(5).Visible = False
            gv.Columns(6).Visible = False
            gv.Columns(7).Visible = False
            gv.Columns(8).Width = 150


            carregaCampos()
            lblquant.Text = gv.Rows.Count()
            If lblquant.Text = "0" Then
                txtdata.Text = ""
                txtcliente.Text = ""
                txtAssunto.Text = ""
                txtDescricao.Text = ""
                cboStatus.Text = ""
                txtcategoria.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the history form through its default instance; no task ID or row data is handed over
    ''' here.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        FrmAdicionaHistoricoTarefa.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        deleta()
    End Sub

    ''' <summary>
    ''' The checkbox selects the query: checked uses the operator-only filter and locks the client
    ''' combo, unchecked uses the full filter and unlocks it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ChCOnsulta.Checked = True Then
            CarregaGVFiltradaPOROPERADOR()
            cboCliente.Enabled = False
        Else
            CarregaGVFiltrada()
            cboCliente.Enabled = True
        End If
    End Sub

    Private Sub gv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellContentClick

    End Sub

    ''' <summary>
    ''' CellEnter fires whenever focus moves to another cell, so the detail panel follows the grid's
    ''' current row.
    ''' </summary>
    Private Sub gv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellEnter
        carregaCampos()
    End Sub
    ''' <summary>
    ''' Builds and sends a pending-task notice to a fixed recipient from the detail controls.
    ''' CarregaConfiguracaoMail must run before MailAddress is built from mailaddress, because the
    ''' MailAddress constructor throws on an empty address. Send is not wrapped in a handler, so
    ''' SMTP or network errors propagate to the caller.
    ''' </summary>
    Public Sub disparaEmaiPendete()
        Assunto = txtAssunto.Text
        Dim cr As New Configuracoes
        Dim destinatario As String
        destinatario = "contato@peldavio.com.br"
        Dim resultado As Boolean
        'Cria nova instancia de Mail Message
        Dim mail As New System.Net.Mail.MailMessage

        'Chame a classe com a rotina para carregar as configurações
        'de envio do email no banco de dados
        CarregaConfiguracaoMail()
        RODAPE = "http://www.peldavio.com.br/mailbag/rodape.png"

        'Informe o endereço de destino do email (TO)
        destinatario = destinatario.Trim()


        Dim img111 As String
        Dim img2 As String
        img111 = "http://www.peldavio.com.br/toponews/news.jpg"
        img2 = "http://www.peldavio.com.br/logo/welrorenAniversario.jpg"

        'Informa a Codificação do Email e corpo de email
        mail.SubjectEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        ' ISO-8859-1 is used for both the subject and the body; it covers accented Portuguese
        ' letters such as the "ç" in the body text.
        mail.BodyEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")

        'Informa o Remetente

        mail.From = New System.Net.Mail.MailAddress(mailaddress)

        'Informe o endereço para qual o email sera enviado
        mail.To.Add(New System.Net.Mail.MailAddress(destinatario))

        Dim titulo As String = txtcategoria.Text
        Dim msg As String = ""

        ' The subject repeats the task subject that also appears in the body. In the body below,
        ' line breaks in the description are turned into HTML line breaks so its paragraphs
        ' survive, and the other field texts are inserted exactly as typed.
        mail.Subject = Assunto

        'Informe a mensagem que será enviada. Neste exemplo, estamos enviando
        'a mensagem com formatação HTML
        mail.IsBodyHtml = True

        'Cria toda a mensagem.
        mail.Body = "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td>" &
        "<img src=http://www.peldavio.com.br/logo/logo.jpg>" & "<br>" & "</td>" & "<td>" &
        "<font face=Verdana, Arial, Helvetica, sans-serif size=3>" & "<center>" & "<strong>" & "Sistema de Ordem Serviços Peldavio Solution" & "<BR><BR>" & "</strong>" & "Cliente: " & "<strong>" & txtcliente.Text & "</strong>" & "</center>" & "</font>" & "<br>" & "</td>" &
        "</tr></table>" &
        "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td >" & "</tr>" &
        " <tr><td width=200 height=30 bgcolor=#990000><font face=Verdana, Arial, Helvetica, sans-serif size=2 color=white><b>" & "Data:" & "</b>" & txtdata.Text & "</font>" & "</td>" & "<td width=150 height=30 bgcolor=#990000><font face=Verdana size=2 color=white>" & "</font>" & "</td>" & "<td width=150 bgcolor=#990000><font face=Verdana, Arial, Helvetica, sans-serif size=2>" & "</font>" & "</td><tr>" & " <tr><td width=510>" &
        "<font face=Verdana, Arial, Helvetica, sans-serif size=2>" & "<b>" & "Assunto: " & "</b>" & Assunto & "</font>" & "</td>" & "<td width=200> <font face=Verdana size=2><b> Categoria:</b> " & txtcategoria.Text & "</font></td></tr></table>" & "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr>" & "<td bgcolor=#CCCCCC>" & " <font face=Verdana, Arial, Helvetica, sans-serif size=2>" & "<br>" & "Descricao:" & "</font><font face=Verdana, Arial, Helvetica, sans-serif size=2>" & "<br>" & txtDescricao.Text.Replace(vbNewLine, "<br>") & "<br>" & "</font></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr>" & "<td bgcolor=Black><font face=Verdana, Arial, Helvetica, sans-serif size=1 color=white>" & "<center>" & "<strong>" & "Sistema de Ordem Serviços Peldavio Solution" & "</strong>" & "</center>" & "</font>" & "</td></tr></table></body></html>"

        'Declaração do objeto SmpClient com as propriedades necessárias para 
        'envio do email
        Dim client As New System.Net.Mail.SmtpClient


        'Servidor SMTP
        client.Host = STRsmtp

        'Se for utilizar Gmail, certifique-se de cadastra a porta TCP 587 do Google
        'SMTP
        client.Port = 587


        'Infirma a credecial de Login do servidor de email. 
        'Neste caso a credencial será a mesma que a de envio
        Dim Credencial As New System.Net.NetworkCredential(credencialnome, credencialsenha)

        ' The host comes from configuration, but port 587 is fixed here. The login uses the stored
        ' credential pair rather than the sender address.
        client.Credentials = Credencial

        'Envio do email 
        client.Send(mail)
    End Sub
    ''' <summary>
    ''' Same sequence as disparaEmaiPendete: load configuration, fixed recipient, Latin-1 encoding,
    ''' HTML body from the detail controls, port 587, and an unguarded Send.
    ''' </summary>
    Public Sub disparaEmaiSolucionado()
        Assunto = txtAssunto.Text
        Dim cr As New Configuracoes
        Dim destinatario As String
        destinatario = "contato@peldavio.com.br"
        Dim resultado As Boolean
        'Cria nova instancia de Mail Message
        Dim mail As New System.Net.Mail.MailMessage

        'Chame a classe com a rotina para carregar as configurações
        'de envio do email no banco de dados
        CarregaConfiguracaoMail()
        RODAPE = "http://www.peldavio.com.br/mailbag/rodape.png"

        'Informe o endereço de destino do email (TO)
        destinatario = destinatario.Trim()


        Dim img111 As String
        Dim img2 As String
        img111 = "http://www.peldavio.com.br/toponews/news.jpg"
        img2 = "http://www.peldavio.com.br/logo/welrorenAniversario.jpg"

        'Informa a Codificação do Email e corpo de email
        mail.SubjectEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        mail.BodyEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")

        'Informa o Remetente

        mail.From = New System.Net.Mail.MailAddress(mailaddress)

        'Informe o endereço para qual o email sera enviado
        mail.To.Add(New System.Net.Mail.MailAddress(destinatario))

        Dim titulo As String = txtcategoria.Text
        Dim msg As String = ""

        mail.Subject = Assunto

        'Informe a mensagem que será enviada. Neste exemplo, estamos enviando
        'a mensagem com formatação HTML
        mail.IsBodyHtml = True

        'Cria toda a mensagem.
        ' Same layout as the pending notice except the header cells are Green instead of #990000.
        ' Change both routines together.
        mail.Body = "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td>" &
        "<img src=http://www.peldavio.com.br/logo/logo.jpg>" & "<br>" & "</td>" & "<td>" &
        "<font face=Verdana, Arial, Helvetica, sans-serif size=3>" & "<center>" & "<strong>" & "Sistema de Ordem Serviços Peldavio Solution" & "<BR><BR>" & "</strong>" & "Cliente: " & "<strong>" & txtcliente.Text & "</strong>" & "</center>" & "</font>" & "<br>" & "</td>" &
        "</tr></table>" &
        "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td >" & "</tr>" &
        " <tr><td width=200 height=30 bgcolor=Green><font face=Verdana, Arial, Helvetica, sans-serif size=2 color=white><b>" & "Data:" & "</b>" & txtdata.Text & "</font>" & "</td>" & "<td width=150 height=30 bgcolor=Green><font face=Verdana size=2 color=white>" & "</font>" & "</td>" & "<td width=150 bgcolor=Green><font face=Verdana, Arial, Helvetica, sans-serif size=2>" & "</font>" & "</td><tr>" & " <tr><td width=510>" &
        "<font face=Verdana, Arial, Helvetica, sans-serif size=2>" & "<b>" & "Assunto: " & "</b>" & Assunto & "</font>" & "</td>" & "<td width=200> <font face=Verdana size=2><b> Categoria:</b> " & txtcategoria.Text & "</font></td></tr></table>" & "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr>" & "<td bgcolor=#CCCCCC>" & " <font face=Verdana, Arial, Helvetica, sans-serif size=2>" & "<br>" & "Descricao:" & "</font><font face=Verdana, Arial, Helvetica, sans-serif size=2>" & "<br>" & txtDescricao.Text.Replace(vbNewLine, "<br>") & "<br>" & "</font></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr>" & "<td bgcolor=Black><font face=Verdana, Arial, Helvetica, sans-serif size=1 color=white>" & "<center>" & "<strong>" & "Sistema de Ordem Serviços Peldavio Solution" & "</strong>" & "</center>" & "</font>" & "</td></tr></table></body></html>"

        'Declaração do objeto SmpClient com as propriedades necessárias para 
        'envio do email
        Dim client As New System.Net.Mail.SmtpClient


        'Servidor SMTP
        client.Host = STRsmtp

        'Se for utilizar Gmail, certifique-se de cadastra a porta TCP 587 do Google
        'SMTP
        client.Port = 587


        'Infirma a credecial de Login do servidor de email. 
        'Neste caso a credencial será a mesma que a de envio
        Dim Credencial As New System.Net.NetworkCredential(credencialnome, credencialsenha)

        client.Credentials = Credencial

        'Envio do email 
        client.Send(mail)
    End Sub
    ''' <summary>
    ''' Fetches mail configuration record "1" and copies its four getters into the form fields. The
    ''' fields are assigned whatever BuscaConfiguracaoMail returns in resultado, so a failed lookup
    ''' still overwrites them with the getters' current values.
    ''' </summary>
    Public Sub CarregaConfiguracaoMail()
        Dim c As New Configuracoes
        idnumero = "1"

        resultado = c.BuscaConfiguracaoMail(idnumero)
        mailaddress = c.gMailaddress
        STRsmtp = c.gsmtp
        credencialnome = c.gcredencialnome
        credencialsenha = c.gcredencialsenha


    End Sub

    ''' <summary>
    ''' Sends the current row's ID with the status, responsible person and description text typed in
    ''' the form. Column 0 text is converted to Integer implicitly, and the same applies to "1" for
    ''' op, so a non-numeric ID throws. A missing CurrentRow also throws, because nothing here
    ''' catches it. On success it reloads through CarregaGVFiltrada, so the grid shows the
    ''' client-filtered view even when the operator checkbox is ticked.
    ''' </summary>
    Public Sub atualizaStatus()
        Dim ID As Integer = gv.CurrentRow.Cells(0).Value.ToString
        Dim status As String = cboStatus.Text
        Dim op As Integer = "1"
        Dim responsavel As String = cboResp.Text
        Dim dest As String = txtDescricao.Text
        Dim a As New Configuracoes
        Dim resp As Boolean = a.MudaStatus(ID, status, op, responsavel, dest)
        If resp = True Then
            MsgBox("Status Atualizado Com Sucesso !")
            CarregaGVFiltrada()
        Else
            MsgBox("Status Recusado !")
        End If
    End Sub

    ''' <summary>
    ''' Applies the same enable rule as Button1 as soon as the box is clicked, so the combo state
    ''' matches the filter mode before any search runs.
    ''' </summary>
    Private Sub ChCOnsulta_Click(sender As Object, e As EventArgs) Handles ChCOnsulta.Click
        If ChCOnsulta.Checked = True Then
            cboCliente.Enabled = False
        Else
            cboCliente.Enabled = True
        End If
    End Sub
End Class
