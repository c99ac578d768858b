' Sends SMS text messages through a GSM modem on a serial port using AT commands, and records each
' send through Configuracoes. On load the form fills a grid of ready-made messages and a grid of
' clients. Clicking a message row copies its text into the message box, and clicking a client row
' splits that client's phone into area code and number. Button1 assembles the full number, drives
' the modem, logs the send and clears the inputs. The field montanumero carries the dialled number
' from the send routines to CADASTRA, so logging must come after a send has set it.
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Mail

Public Class FrmSMS
    ''' <summary>
    ''' Read once when the form instance is created, so later changes to the main window's label do
    ''' not reach this form; it selects the SMS configuration and the client list.
    ''' </summary>
    Dim IdAdmin As String = MdiPrincipal.lblIdCliente.Text
    Dim Mensagem, montanumero As String
    Private Sub FrmSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters: carregaid reads the current row of the grid filled here, so with an empty
        ' message table CurrentRow is Nothing and the load throws.
        CarregaMensagemPronta()
        carregaid()
        CarregaGVCLIENTE()

        Dim ConfPortaModem As String
        Dim c As New Configuracoes
        Call c.BuscaConfSMS(IdAdmin)
        ConfPortaModem = c.gConfPortSMS
        ' The configured port only seeds the text box; envia uses whatever the user leaves there.
        TextBoxPortName.Text = ConfPortaModem

    End Sub
    Public Sub CarregaMensagemPronta()
        Dim c As New Configuracoes
        gv.DataSource = c.BuscaMensagemPronta.TbMensagemPronta
        gv.Columns(0).Width = 30
        ' Column 1 is labelled ID, but its value is what envia passes to CADASTRA as the message
        ' name; column 2 holds the text that carregaid reads.
        gv.Columns(1).HeaderText = "ID"
        gv.Columns(1).Width = 200
    End Sub
    Sub CarregaGVCLIENTE()
        Dim c As New Configuracoes
        gv2.DataSource = c.BuscaCliente(IdAdmin).TbCliente
        ' Columns 0 to 2 are hidden; column 3 stays visible and is the value
        ' CarregatELEFONEcLIENTE uses as the client id.
        gv2.Columns(0).Visible = False
        gv2.Columns(1).Visible = False
        gv2.Columns(2).Visible = False
        gv2.Columns(3).Width = 200
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        envia()
        ' limpa runs after envia returns in every case, including when validation stops it or
        ' sending fails, so the inputs are cleared either way.
        limpa()

    End Sub
    Sub limpa()
        txtddd.Text = ""
        txtddipais.Text = ""
        txtnumero.Text = ""
        TextBoxMensagem.Text = ""
    End Sub
    Sub envia()
        Try
            Dim PortaSerial As String
            ' Country code, area code and number are joined before validation, e.g. "55", "13" and
            ' "91234567" give "551391234567"; Trim removes only outer spaces.
            montanumero = Trim(txtddipais.Text & txtddd.Text & txtnumero.Text)


            Dim c As New Configuracoes
            c.BuscaConfSMS(IdAdmin)

            PortaSerial = TextBoxPortName.Text
            ' Exit Sub here still runs the Finally block; the port has not been opened yet.
            If txtddd.Text = "" Or txtddipais.Text = "" Or txtnumero.Text = "" Then
                MsgBox("Preencha os numeros ", MsgBoxStyle.Exclamation, "")
                Exit Sub
            End If
            Dim SarqDir As Boolean = False
            SerialPort1.PortName = PortaSerial
            SerialPort1.Open()
            LabelStatus.Text = "."
            Me.Refresh()
            ' AT checks the modem, ATZ resets it, AT+CMGF=1 selects text mode and AT+CMGS opens a
            ' message to the number. Replies are never read, so each Sleep gives the modem time
            ' before the next command, and the label gains one dot per step.
            SerialPort1.Write("AT" & vbCrLf)
            LabelStatus.Text = ".."
            Me.Refresh()
            System.Threading.Thread.Sleep(500)
            SerialPort1.Write("ATZ" & vbCrLf)
            LabelStatus.Text = "..."
            Me.Refresh()
            System.Threading.Thread.Sleep(500)
            SerialPort1.Write("AT+CMGF=1" & vbCrLf)
            LabelStatus.Text = "...."
            Me.Refresh()
            System.Threading.Thread.Sleep(500)
            SerialPort1.Write("AT+CMGS=""" & montanumero & """" & vbCrLf)
            LabelStatus.Text = "....."
            Me.Refresh()
            System.Threading.Thread.Sleep(1000)
            ' Chr(26) is Ctrl+Z, which ends the message body and tells the modem to send it.
            SerialPort1.Write(TextBoxMensagem.Text & Chr(26))
            LabelStatus.Text = "OK !"
            SerialPort1.Close()
            ' Logging only happens when every write succeeded; an exception jumps past it to
            ' Catch.
            CADASTRA(gv.CurrentRow.Cells(1).Value.ToString)

        Catch ex As Exception
            MsgBox("Erro ao enviar: " & ex.Message, MsgBoxStyle.Critical, "SMS")
        Finally
            ' Closes the port when an exception left it open, so the next send can open it again.
            If SerialPort1.IsOpen Then SerialPort1.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Runs the same modem sequence as envia, but for a caller-supplied number and text. The port
    ''' comes from the stored configuration rather than the text box, and the log records the
    ''' message text itself.
    ''' </summary>
    Sub enviaTerceiro(ByVal mensagem As String, telefone As String)


        Try

            Dim PortaSerial As String

            montanumero = telefone


            Dim c As New Configuracoes
            c.BuscaConfSMS(IdAdmin)

            PortaSerial = c.gConfPortSMS

            Dim SarqDir As Boolean = False
            SerialPort1.PortName = PortaSerial
            SerialPort1.Open()
            LabelStatus.Text = "."
            Me.Refresh()
            SerialPort1.Write("AT" & vbCrLf)
            LabelStatus.Text = ".."
            Me.Refresh()
            System.Threading.Thread.Sleep(500)
            SerialPort1.Write("ATZ" & vbCrLf)
            LabelStatus.Text = "..."
            Me.Refresh()
            System.Threading.Thread.Sleep(500)
            SerialPort1.Write("AT+CMGF=1" & vbCrLf)
            LabelStatus.Text = "...."
            Me.Refresh()
            System.Threading.Thread.Sleep(500)

            SerialPort1.Write("AT+CMGS=""" & telefone & """" & vbCrLf)
            LabelStatus.Text = "....."
            Me.Refresh()
            System.Threading.Thread.Sleep(1000)
            SerialPort1.Write(mensagem & Chr(26))
            MsgBox("Enviado com Sucesso !", MsgBoxStyle.Exclamation, "Enviado com Sucesso!")
            SerialPort1.Close()
            CADASTRA(mensagem)

        Catch ex As Exception
            MsgBox("Erro ao enviar: " & ex.Message, MsgBoxStyle.Critical, "SMS")
        Finally
            If SerialPort1.IsOpen Then SerialPort1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Sends a fixed subject and body as email to a mail-to-SMS gateway, whose recipient address is
    ''' a prefixed phone number followed by the gateway domain; any failure is shown in a message
    ''' box.
    ''' </summary>
    Sub SmsIpipi()
        Try

            Dim ToPhoneNumber As String
            Dim Text As String
            Dim subject As String
            Dim body As String

            Dim user As String
            Dim pass As String

            ToPhoneNumber = CInt(90000000)
            Text = "+5513" & ToPhoneNumber

            user = "peldavio"
            pass = "<senha>"

            subject = "Pagamento Boleto"
            body = "Segue o Numero do Codigo de Barras para agilizar o pagamento do boleto - www.peldavio.com.br"


            ' New Mailmessage
            Dim Message As New MailMessage
            Message.To.Add(New MailAddress(Text & "@sms.ipipi.com"))
            Message.From = New MailAddress(user & "@ipipi.com")

            ' Message
            Message.Subject = subject

            Message.Body = body


            ' New SmtpClient 
            Dim Smtpx As New SmtpClient


            'Set credentials
            Smtpx.UseDefaultCredentials = True
            Dim SMTPUserInfo As New System.Net.NetworkCredential("peldavio", "<senha>")


            'Objects for Network and Mailmessage
            Smtpx.Credentials = SMTPUserInfo

            Smtpx.Host = "ipipi.com"

            ' Send the mailmessage
            Smtpx.Send(Message)
            MsgBox("Mensagem Enviada com sucesso", MsgBoxStyle.Exclamation, "SMS")
        Catch ex As Exception
            MsgBox("Erro ao enviar: " & ex.Message, MsgBoxStyle.Critical, "SMS")
        End Try

    End Sub

    Sub carregaid()
        ' Column 2 of the selected ready-made message row becomes both the Mensagem field and the
        ' editable message text.
        Mensagem = gv.CurrentRow.Cells(2).Value.ToString
        TextBoxMensagem.Text = Mensagem
    End Sub


    Sub CarregatELEFONEcLIENTE()
        Dim idcliente, telefone As String
        Dim c As New Configuracoes

        idcliente = gv2.CurrentRow.Cells(3).Value.ToString

        c.buscaClienteContrato(idcliente)
        telefone = c.Contratoclientetelefone2

        ' Brackets, dashes and dots are stripped; spaces and other characters remain.
        telefone = Replace(telefone, "(", "")
        telefone = Replace(telefone, ")", "")
        telefone = Replace(telefone, "-", "")
        telefone = Replace(telefone, ".", "")

        ' e.g. "(13)9123-4567" becomes "1391234567", giving area code "13" and number "91234567".
        ' Every digit after the area code goes into the number.
        Dim telefone1 As String = Mid(telefone, 1, 2)
        ' If the cleaned phone has two characters or fewer, Mid returns an empty string and the
        ' number box is cleared; the country code box keeps its previous value.
        Dim telefone2 As String = Mid(telefone, 3)

        txtddd.Text = telefone1
        txtnumero.Text = telefone2

    End Sub

    Sub CADASTRA(ByVal NomeMensagem As String)

        Dim c As New Configuracoes
        Dim telefone, data, hora As String
        Dim cadastrasms As Boolean
        telefone = montanumero
        ' Date and time are stored as text in the machine's short date and short time formats.
        data = FormatDateTime(Now(), DateFormat.ShortDate)
        hora = FormatDateTime(Now(), DateFormat.ShortTime)
        ' The number logged is whatever the last send stored in montanumero.
        cadastrasms = c.CadastroSMS(NomeMensagem, telefone, hora, data)

    End Sub
    Private Sub gv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellClick

        ' Each click on a message row overwrites any text typed into the message box.
        carregaid()

    End Sub

    Private Sub gv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellContentClick

    End Sub

    Private Sub gv2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv2.CellClick
        CarregatELEFONEcLIENTE()

    End Sub

    Private Sub gv2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv2.CellContentClick

    End Sub
End Class
