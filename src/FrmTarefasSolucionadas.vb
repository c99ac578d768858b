' Windows Forms screen that lists solved tasks for the company id fixed at "1" in the grid gv,
' where the user can filter by client, person in charge and type, delete a task, change its status
' and send HTML notification emails. CarregaGV and CarregaGVFiltrada rebind the grid, lay out its
' columns by index and call carregaCampos, which copies the current row into the detail fields;
' gv_CellEnter repeats that copy whenever the user moves between cells. Each email method first
' calls CarregaConfiguracaoMail, which fills the shared sender, host and credential fields that
' the send code then reads. The message body is built from the detail fields, so those fields must
' still describe the task when the email is sent. All data access goes through Configuracoes.
Imports System.Text
Imports System.Net.Mail
Imports System.Net
Public Class FrmTarefasSolucionadas
    Dim hora As String
    Dim strBody As String
    Dim anexo As String
    Dim RODAPE As String
    ''' <summary>
    ''' Set to the same fixed subject by each email method before it fills the subject line and the
    ''' "Assunto" cell of the body.
    ''' </summary>
    Dim Assunto As String
    Dim destinatario As String
    Dim IdNumeroDestinatario As String
    Dim cr As Configuracoes = New Configuracoes
    Dim idnumero As String
    ''' <summary>
    ''' This field and the next three are written only by CarregaConfiguracaoMail and read by the
    ''' email methods, so they hold whatever the most recent configuration load produced.
    ''' </summary>
    Dim mailaddress As String
    Dim STRsmtp As String
    Dim credencialnome As String
    Dim credencialsenha As String
    ''' <summary>
    ''' Holds the result of the last BuscaConfiguracaoMail call; atualizaStatus and the email
    ''' methods declare locals with the same name that hide this field.
    ''' </summary>
    Dim resultado As Boolean

    ''' <summary>
    ''' On opening, the form shows the unfiltered list and fills the client combo that the filter
    ''' reads.
    ''' </summary>
    Private Sub Tarefas_Solucionadas_Load(sender As Object, e As EventArgs) Handles Me.Load
        CarregaGV()
        carregaCliente()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the task whose id is in column 0 of the current row
    ''' through DeletaTarefasSolucionada.
    ''' </summary>
    Public Sub deleta()
        Dim opcao = MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir")

        If (opcao = MsgBoxResult.Yes) Then
            Dim c As Configuracoes = New Configuracoes
            ' The id is read only after the user confirms; an empty grid has no row to delete.
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim pid As String = gv.CurrentRow.Cells(0).Value.ToString()

            Dim deletacliente = c.DeletaTarefasSolucionada(pid)
            ' A False result shows no message and leaves the grid as it is.
            If (deletacliente = True) Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                ' Reloads the unfiltered list, so any filter applied through Button1 is dropped
                ' after a delete.
                CarregaGV()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Value and display both use "contato", so cboCliente.Text is the contact text that
    ''' CarregaGVFiltrada sends as the client filter and that the email shows as the client.
    ''' </summary>
    Public Sub carregaCliente()
        Dim buscacliente As Configuracoes = New Configuracoes
        Dim idempresa As String = "1"
        cboCliente.DataSource = buscacliente.BuscaCliente(idempresa).TbCliente
        cboCliente.ValueMember = "contato"
        cboCliente.DisplayMember = "contato"
    End Sub

    ''' <summary>
    ''' Binds the TbChatTarefa table of every solved task. The column layout uses fixed indexes, so
    ''' any exception raised here, for example by a table with fewer than nine columns, ends the
    ''' method without a message.
    ''' </summary>
    Public Sub CarregaGV()
        Try
            Dim c As Configuracoes = New Configuracoes
            Dim idempresa As String = "1"
            gv.DataSource = c.BuscaTarefaPendeteTodasSolucionada(idempresa).TbChatTarefa

            gv.Columns(0).Width = 40
            gv.Columns(0).Width = 40
            gv.Columns(0).HeaderText = "ID"
            gv.Columns(1).Width = 100
            gv.Columns(2).Width = 280
            gv.Columns(3).Width = 250
            ' Columns 4 to 7 are hidden; carregaCampos still reads 4 (description) and 5 (status)
            ' from them to fill the detail fields.
            gv.Columns(4).Visible = False
            gv.Columns(5).Visible = False
            gv.Columns(6).Visible = False
            gv.Columns(7).Visible = False
            gv.Columns(8).Width = 150

            ' Runs after the columns are set, so the detail fields follow the row that is current
            ' after the rebind.
            carregaCampos()
            lblquant.Text = gv.Rows.Count.ToString

            ' With no rows, carregaCampos has nothing to copy and keeps the previous values, so
            ' the fields are cleared here.
            If (lblquant.Text = "0") Then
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
    ''' Copies cells by fixed index: 1 date, 2 client, 3 subject, 4 description, 5 status, 8
    ''' category and 10 requester. With no current row the first read throws and every field keeps
    ''' its old text. An exception part way through leaves the earlier fields updated and the later
    ''' ones stale: a table with only ten columns fills the first six and then stops at cell 10.
    ''' </summary>
    Public Sub carregaCampos()
        Try


            txtdata.Text = gv.CurrentRow.Cells(1).Value.ToString()

            txtcliente.Text = gv.CurrentRow.Cells(2).Value.ToString()
            txtAssunto.Text = gv.CurrentRow.Cells(3).Value.ToString()
            txtDescricao.Text = gv.CurrentRow.Cells(4).Value.ToString()
            cboStatus.Text = gv.CurrentRow.Cells(5).Value.ToString()
            txtcategoria.Text = gv.CurrentRow.Cells(8).Value.ToString()

            txtSolicitante.Text = gv.CurrentRow.Cells(10).Value.ToString()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the text of the client, person-in-charge and type combos to
    ''' BuscaTarefaPendeteSolucionada and then applies the same layout and empty-list clearing as
    ''' CarregaGV.
    ''' </summary>
    Public Sub CarregaGVFiltrada()
        Try
            Dim c As Configuracoes = New Configuracoes
            Dim idempresa As String = "1"
            Dim cliente As String = cboCliente.Text
            Dim Resp As String = cboResp.Text
            Dim tipo As String = cboTipoChamado.Text
            gv.DataSource = c.BuscaTarefaPendeteSolucionada(idempresa, cliente, Resp, tipo).TbChatTarefa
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
            lblquant.Text = gv.Rows.Count.ToString

            If (lblquant.Text = "0") Then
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
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CarregaGVFiltrada()
    End Sub

    Private Sub gv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellContentClick

    End Sub

    ''' <summary>
    ''' Refreshes the details each time a cell gains focus, so text typed into the detail fields is
    ''' replaced as soon as the user moves to another row.
    ''' </summary>
    Private Sub gv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellEnter
        carregaCampos()
    End Sub

    ''' <summary>
    ''' Saves the status in cboStatus for the current row and, on success, emails the person in
    ''' charge and reloads the filtered grid.
    ''' </summary>
    Public Sub atualizaStatus()
        ' This needs a current row whose first cell holds numeric text, or the implicit
        ' String-to-Integer conversion throws. With an empty grid nothing is done.
        If gv.CurrentRow Is Nothing Then Exit Sub
        Dim idchat As Integer = gv.CurrentRow.Cells(0).Value.ToString()
        Dim status As String = cboStatus.Text
        ' Implicit conversion of the text "1" to the Integer 1.
        Dim idempresa As Integer = "1"
        ' The person in charge sent to MudaStatus comes from the filter combo cboResp, not from
        ' txtSolicitante.
        Dim solicitante As String = cboResp.Text
        Dim descricao As String = txtDescricao.Text

        Dim buscacategoria As Configuracoes = New Configuracoes
        Dim resultado As Boolean = buscacategoria.MudaStatus(idchat, status, idempresa, solicitante, descricao)

        ' The e-mail goes out before CarregaGVFiltrada, whose carregaCampos rewrites cboStatus,
        ' txtdata, txtDescricao and txtcategoria from whichever row is current after the reload, so
        ' the status test and the email body use the values just saved.
        If (resultado = True) Then
            MsgBox("Status Atualizado Com Sucesso !")
            ' Exact, case-sensitive text match. Any status other than these two is saved but sends
            ' no email.
            If (cboStatus.Text = "Pendente") Then

                disparaEmaiPendete()
            ElseIf (cboStatus.Text = "Solucionado") Then
                disparaEmaiSolucionado()
            End If
            ' Reloads with the current filter, so a row whose status no longer matches drops out
            ' of the list.
            CarregaGVFiltrada()

        Else
            MsgBox("Status Recusado !")
        End If

    End Sub

    ''' <summary>
    ''' Builds one HTML email for a pending task, with a dark red header row, and sends it through
    ''' SMTP on port 587.
    ''' </summary>
    Public Sub disparaEmaiPendete()
        Assunto = "Tarefas e Projetos"

        Dim c As Configuracoes = New Configuracoes()
        Dim resultado As Boolean

        Dim enviara As String

        ' Each single-person entry of cboResp maps to its own recipient. Any other text, including
        ' the combined default entry, goes to both addresses.
        If (cboResp.Text = "Rafael") Then
            enviara = ("responsavel1@empresa.example")
        ElseIf (cboResp.Text = "Juliana") Then
            enviara = ("responsavel2@empresa.example")
        Else
            enviara = ("responsavel1@empresa.example,responsavel2@empresa.example")
        End If

        Dim envir As String

        envir = enviara

        Dim message As System.Net.Mail.MailMessage = New System.Net.Mail.MailMessage()

        ' Must run before From is set, because mailaddress, STRsmtp and the credentials are filled
        ' by this call.
        CarregaConfiguracaoMail()

        RODAPE = "http://www.empresa.example/mailbag/rodape.png"

        envir = envir.Trim()
        Dim msgFoto1, msgFoto2 As String
        Dim linkfoto1 As String = "http://www.empresa.example/toponews/news.jpg"
        Dim linkfoto2 As String = "http://www.empresa.example/logo/comersysAniversario.jpg"

        ' Subject and body are encoded as ISO-8859-1.
        message.SubjectEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        message.BodyEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        ' MailAddress throws if the configured sender is empty or not a valid address, and To.Add
        ' if a recipient is not.
        message.From = New System.Net.Mail.MailAddress(mailaddress)
        ' A comma-separated string adds each address as its own recipient.
        message.To.Add(envir)

        Dim categoriatip As String = txtcategoria.Text
        Dim tipoalinea As String = ""

        message.Subject = Assunto
        message.IsBodyHtml = True 'Se seu layout da mensagem estiver em HTML, significa que a opção é verdadeira
        ' Writes the converted text back into txtDescricao, so the form shows the markup too: "a"
        ' CRLF "b" becomes "a  <br>b". This changes the text seen by any later step that reads
        ' txtDescricao.
        txtDescricao.Text = txtDescricao.Text.Replace(vbCrLf, "  <br>")

        ' The client, date, subject, category and description are concatenated into the HTML as
        ' they are.
        message.Body = "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td><img src=http://www.empresa.example/logo/logo.jpg><br></td><td><font face=Verdana, Arial, Helvetica, sans-serif size=3><center><strong>Sistema de Ordem Serviços Empresa Exemplo<BR><BR></strong>Cliente: <strong>" & cboCliente.Text & "</strong></center></font><br></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td ></tr> <tr><td width=200 height=30 bgcolor=#990000><font face=Verdana, Arial, Helvetica, sans-serif size=2 color=white><b>Data:</b>" & txtdata.Text & "</font></td><td width=150 height=30 bgcolor=#990000><font face=Verdana size=2 color=white></font></td><td width=150 bgcolor=#990000><font face=Verdana, Arial, Helvetica, sans-serif size=2></font></td><tr> <tr><td width=200><font face=Verdana, Arial, Helvetica, sans-serif size=2><b>Assunto: </b>" & Assunto & "</font></td><td width=200> <font face=Verdana size=2><b> Categoria:</b> " & txtcategoria.Text & "</font></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td bgcolor=#CCCCCC> <font face=Verdana, Arial, Helvetica, sans-serif size=2><br>Descricao:</font><font face=Verdana, Arial, Helvetica, sans-serif size=2><br>" & txtDescricao.Text & "<br></font></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td bgcolor=Black><font face=Verdana, Arial, Helvetica, sans-serif size=1 color=white><center><strong>Sistema de Ordem Serviços Empresa Exemplo</strong></center></font></td></tr></table></body></html>"


        Dim smtp As System.Net.Mail.SmtpClient = New System.Net.Mail.SmtpClient()
        smtp.Host = STRsmtp
        ' Only the host comes from configuration; the port is always 587.
        smtp.Port = 587
        Dim credentials As System.Net.NetworkCredential = New System.Net.NetworkCredential(credencialnome, credencialsenha)

        smtp.Credentials = credentials

        ' Send blocks until the server replies. A failure throws out of this method and out of
        ' atualizaStatus, which then skips the grid reload.
        smtp.Send(message)
    End Sub
    ''' <summary>
    ''' Same flow and recipients as disparaEmaiPendete, but with a green header row and a different
    ''' line-break replacement.
    ''' </summary>
    Public Sub disparaEmaiSolucionado()
        Assunto = "Tarefas e Projetos"

        Dim c As Configuracoes = New Configuracoes()
        Dim resultado As Boolean

        Dim enviara, envir As String

        If (cboResp.Text = "Rafael") Then
            enviara = ("responsavel1@empresa.example")
        ElseIf (cboResp.Text = "Juliana") Then
            enviara = ("responsavel2@empresa.example")
        Else
            enviara = ("responsavel1@empresa.example,responsavel2@empresa.example")
        End If

        envir = enviara

        Dim message As System.Net.Mail.MailMessage = New System.Net.Mail.MailMessage()

        CarregaConfiguracaoMail()

        RODAPE = "http://www.empresa.example/mailbag/rodape.png"

        envir = envir.Trim()
        Dim msgFoto1, msgFoto2 As String
        Dim linkfoto1 As String = "http://www.empresa.example/toponews/news.jpg"
        Dim linkfoto2 As String = "http://www.empresa.example/logo/comersysAniversario.jpg"

        message.SubjectEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        message.BodyEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        message.From = New System.Net.Mail.MailAddress(mailaddress)
        message.To.Add(envir)

        Dim categoriatip As String = txtcategoria.Text
        Dim tipoalinea As String = ""

        message.Subject = Assunto
        message.IsBodyHtml = True 'Se seu layout da mensagem estiver em HTML, significa que a opção é verdadeira
        ' Every line break becomes a "Solução" label: "x" CRLF "y" becomes "x   Solução: <br>
        ' <br>y", so the text after the first break reads as the solution.
        txtDescricao.Text = txtDescricao.Text.Replace(vbCrLf, "   Solução: <br> <br>")
        message.Body = "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td><img src=http://www.empresa.example/logo/logo.jpg><br></td><td><font face=Verdana, Arial, Helvetica, sans-serif size=3><center><strong>Sistema de Ordem Serviços Empresa Exemplo<BR><BR></strong>Cliente: <strong>" & cboCliente.Text & "</strong></center></font><br></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td ></tr> <tr><td width=200 height=30 bgcolor=Green><font face=Verdana, Arial, Helvetica, sans-serif size=2 color=white><b>Data:</b>" & txtdata.Text & "</font></td><td width=150 height=30 bgcolor=Green><font face=Verdana size=2 color=white></font></td><td width=150 bgcolor=Green><font face=Verdana, Arial, Helvetica, sans-serif size=2></font></td><tr> <tr><td width=200><font face=Verdana, Arial, Helvetica, sans-serif size=2><b>Assunto: </b>" & Assunto & "</font></td><td width=200> <font face=Verdana size=2><b> Categoria:</b> " & txtcategoria.Text & "</font></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td bgcolor=#CCCCCC> <font face=Verdana, Arial, Helvetica, sans-serif size=2><br>Descricao:</font><font face=Verdana, Arial, Helvetica, sans-serif size=2><br>" & txtDescricao.Text & "<br></font></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td bgcolor=Black><font face=Verdana, Arial, Helvetica, sans-serif size=1 color=white><center><strong>Sistema de Ordem Serviços Empresa Exemplo</strong></center></font></td></tr></table></body></html>"


        Dim smtp As System.Net.Mail.SmtpClient = New System.Net.Mail.SmtpClient()
        smtp.Host = STRsmtp
        smtp.Port = 587
        Dim credentials As System.Net.NetworkCredential = New System.Net.NetworkCredential(credencialnome, credencialsenha)

        smtp.Credentials = credentials

        smtp.Send(message)
    End Sub
    ''' <summary>
    ''' Sends the same style of email to one fixed recipient instead of the person-in-charge
    ''' mapping. Its date cell is green and the two cells beside it are dark red.
    ''' </summary>
    Public Sub disparaEmail()
        Assunto = "Tarefas e Projetos"

        Dim c As Configuracoes = New Configuracoes()
        Dim resultado As Boolean


        Dim enviara As String = "comercial@empresa.example"


        Dim message As System.Net.Mail.MailMessage = New System.Net.Mail.MailMessage()

        CarregaConfiguracaoMail()

        RODAPE = "http://www.empresa.example/mailbag/rodape.png"

        enviara = enviara.Trim()
        Dim msgFoto1, msgFoto2 As String
        Dim linkfoto1 As String = "http://www.empresa.example/toponews/news.jpg"
        Dim linkfoto2 As String = "http://www.empresa.example/logo/comersysAniversario.jpg"

        message.SubjectEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        message.BodyEncoding = System.Text.Encoding.GetEncoding("ISO-8859-1")
        message.From = New System.Net.Mail.MailAddress(mailaddress)
        ' Wrapping the address in MailAddress accepts exactly one address, unlike the
        ' comma-separated string form used by the other two methods.
        message.To.Add(New System.Net.Mail.MailAddress(enviara))

        Dim categoriatip As String = txtcategoria.Text
        Dim tipoalinea As String = ""

        message.Subject = Assunto
        message.IsBodyHtml = True 'Se seu layout da mensagem estiver em HTML, significa que a opção é verdadeira
        ' Same replacement as the solved email but without the leading spaces: "x" CRLF "y"
        ' becomes "xSolução: <br> <br>y".
        txtDescricao.Text = txtDescricao.Text.Replace(vbCrLf, "Solução: <br> <br>")
        message.Body = "<table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td><img src=http://www.empresa.example/logo/logo.jpg><br></td><td><font face=Verdana, Arial, Helvetica, sans-serif size=3><center><strong>Sistema de Ordem Serviços Empresa Exemplo<BR><BR></strong>Cliente: <strong>" & cboCliente.Text & "</strong></center></font><br></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td ></tr> <tr><td width=200 height=30 bgcolor=Green><font face=Verdana, Arial, Helvetica, sans-serif size=2 color=white><b>Data:</b>" & txtdata.Text & "</font></td><td width=150 height=30 bgcolor=#990000><font face=Verdana size=2 color=white></font></td><td width=150 bgcolor=#990000><font face=Verdana, Arial, Helvetica, sans-serif size=2></font></td><tr> <tr><td width=200><font face=Verdana, Arial, Helvetica, sans-serif size=2><b>Assunto: </b>" & Assunto & "</font></td><td width=200> <font face=Verdana size=2><b> Categoria:</b> " & txtcategoria.Text & "</font></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td bgcolor=#CCCCCC> <font face=Verdana, Arial, Helvetica, sans-serif size=2><br>Descricao:</font><font face=Verdana, Arial, Helvetica, sans-serif size=2><br>" & txtDescricao.Text & "<br></font></td></tr></table><table width=790 border=0 bordercolor=black cellpadding=0 cellspacing=0><tr><td bgcolor=Black><font face=Verdana, Arial, Helvetica, sans-serif size=1 color=white><center><strong>Sistema de Ordem Serviços Empresa Exemplo</strong></center></font></td></tr></table></body></html>"


        Dim smtp As System.Net.Mail.SmtpClient = New System.Net.Mail.SmtpClient()
        smtp.Host = STRsmtp
        smtp.Port = 587
        Dim credentials As System.Net.NetworkCredential = New System.Net.NetworkCredential(credencialnome, credencialsenha)

        smtp.Credentials = credentials

        smtp.Send(message)
    End Sub

    ''' <summary>
    ''' Loads mail configuration record "1" and copies the sender, SMTP host and credential values
    ''' into the shared fields. The four values are copied whatever BuscaConfiguracaoMail returns.
    ''' </summary>
    Public Sub CarregaConfiguracaoMail()
        Dim ci As Configuracoes = New Configuracoes
        idnumero = "1"

        resultado = ci.BuscaConfiguracaoMail(idnumero)

        mailaddress = ci.gMailaddress
        STRsmtp = ci.gsmtp
        credencialnome = ci.gcredencialnome
        credencialsenha = ci.gcredencialsenha

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        deleta()
    End Sub

    ''' <summary>
    ''' Closes the form and then disposes it.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()

    End Sub


End Class
