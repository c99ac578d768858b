' Builds a daily accounts-payable statement and emails it to the client's responsible contacts. On
' load, CarregaGV picks the due date, binds that date's payables for the client shown on
' MdiPrincipal to the grid, totals them into TextBox1 and appends a text statement to
' txtdemostrativo. CarregaDATASETEMAILCliente then sends that text as HTML to each recipient whose
' address passes a pattern check, so CarregaGV must have filled the text box first.
Imports System.Net.Mail
Imports System.Math
Imports System.Text
Imports System.Text.RegularExpressions
Public Class frmDemostrativoContasPagar
    ''' <summary>
    ''' Shared query object that supplies the payables for a date, the recipient list and the
    ''' internet-connectivity check used below.
    ''' </summary>
    Dim CR As New Configuracoes
    Dim ds As DsEmailResponsavel
    Dim ws As DsEmailResponsavel
    ''' <summary>
    ''' Both are overwritten for each recipient row in CarregaDATASETEMAILCliente, so after the loop
    ''' they hold the last row's values.
    ''' </summary>
    Public destinatario As String
    Public IdNumeroDestinatario As String

    Private Sub frmDemostrativoContasPagar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaGV()
    End Sub

    Public Sub APARECE()
        For I = 1 To 100
            Opacity = I
            I += 1
        Next

    End Sub

    Public Sub CarregaGV()
        Try
            Dim Data As Date
            ' From 19:50 on, the statement covers the next day's bills, e.g. at 20:10 on the 5th
            ' the query date becomes the 6th; FormatDateTime keeps only the date part.
            If TimeOfDay < "19:50:00" Then
                Data = FormatDateTime(Now, DateFormat.ShortDate)
            Else
                Data = DateAdd(DateInterval.Day, 1, Now)
                Data = FormatDateTime(Data, DateFormat.ShortDate)
            End If

            Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text

            With gv
                .DataSource = CR.BuscaContasaPagarDATA(Data, IdCliente).TbContasPagar
            End With
            ' Order matters: the grid is bound first, SomaProdução then writes the total to
            ' TextBox1, and MontaEmail reads both the grid and that total.
            SomaProdução()
            lbltotal.Text = gv.Rows.Count.ToString
            MontaEmail()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub MontaEmail()

        Dim Vencimento As String
        Dim Descricao As String
        Dim Plano As String
        Dim Valor As String
        Dim Total As String
        Try
            Total = TextBox1.Text
            ' Cells are read by position (0 due date, 1 description, 2 plan, 4 value; 3 is not
            ' used), so the text depends on the column order of TbContasPagar.
            For Each linha As DataGridViewRow In gv.Rows
                Vencimento = linha.Cells(0).Value
                Descricao = linha.Cells(1).Value
                Plano = linha.Cells(2).Value
                Valor = linha.Cells(4).Value
                ' Appends rather than replaces, so each call adds its blocks after whatever the
                ' box already holds.
                txtdemostrativo.Text = txtdemostrativo.Text & "Vencimento: - " & Vencimento & vbCrLf & "Descrição " & Descricao & vbCrLf & "Plano: " & Plano & vbCrLf & "Valor: " & Valor & vbCrLf & "-------------------------------------------------------------------- " & vbCrLf
            Next
            txtdemostrativo.Text = txtdemostrativo.Text & "Total de Contas a Pagar: " & Total & vbCrLf & "-------------------------------------------------------------------- " & vbCrLf

        Catch ex As Exception

        End Try
    End Sub

    Public Sub CarregaDATASETEMAILCliente()

        'Buscar no Servidor os TBEmailResponsave; que vão ser avisados 

        Dim IdCliente As String = MdiPrincipal.lblIdCliente.Text
        ws = CR.BuscaEmailResponsavel(IdCliente)

        ' Each row of the first returned table is one recipient; an address failing the pattern is
        ' skipped and a send error is caught, so the loop goes on to the next row.
        For I = 0 To ws.Tables(0).Rows.Count - 1
            'Percorre os Destinatários daquela Empresa-______________________
            destinatario = ws.Tables(0).Rows(I).Item("Destinatario").ToString
            IdNumeroDestinatario = ws.Tables(0).Rows(I).Item("idnumero").ToString
            ' Requires a letter first, a letter or digit on each side of the @, a dot in the
            ' domain and an ending of at least two letters; rows that fail are skipped without
            ' notice.
            Dim strExp = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
            Dim ok As Match = Regex.Match(destinatario, strExp)
            If ok.Success Then
                Dim email As New MailMessage()

                Dim empresa As String
                Dim UsuarioResponsavel As String

                Dim LinkLogo As String
                Dim LinkRodape As String

                Dim Texto = txtdemostrativo.Text
                ' The body is sent as HTML, so the plain-text line breaks become HTML line-break
                ' tags.
                Texto = Texto.Replace(vbCrLf, "<br>")

                empresa = MdiPrincipal.lblNomeEmpresa.Text
                UsuarioResponsavel = MdiPrincipal.lblUser.Text

                LinkLogo = "http://www.sistema.example/mailbag/rodape.png"
                LinkRodape = "http://www.sistema.example/toponews/news.jpg"

                email.SubjectEncoding = Encoding.GetEncoding("ISO-8859-1")
                email.BodyEncoding = Encoding.GetEncoding("ISO-8859-1")
                'ara garantir que os acentos vão chegar
                destinatario = destinatario.Trim
                email.From = New MailAddress("prideLor@sistema.example")
                email.To.Add(New MailAddress(destinatario))
                email.Subject = "Contas a Pagar Diario"
                email.IsBodyHtml = True
                ' Lays out a fixed-width table: header image, title and company, the statement
                ' text, responsible user and company, then a footer image.
                email.Body = "<html><head>" &
                vbTab & "<title>Untitled</title>" &
                "</head>" &
                "<body bgcolor=Black>" &
                "<table width=790 align= center  cellspacing= 0  cellpadding= 0  border= 0 >" &
                "<tr>" & vbTab & "<td bgcolor=white>" &
                "<img src= http://www.sistema.example/logo/BarraPrideLor.jpg  border= 0 ><br><br></td>" & "</tr>" & "<tr>" & vbTab & "<td align= center bgcolor=white width=90%>" & "<Font face=verdana size=2>" & "<h1>Relatorio de Contas A Vencer " & "<br></FONT>" & "</h1>" & "<Font face=verdana size=1> Empresa: " & empresa & "</FONT>" & "<br><br>" & "</td>" & "</tr>" &
                "<tr>" & vbTab & "<td bgcolor=white width=90%>" &
                "<Font face=verdana size=1>" & Texto & "</td>" & "</tr>" &
                "<tr>" & vbTab & "<td bgcolor=white>" & "<Font face=verdana size=1>" & "Usuario Responsável: " & UsuarioResponsavel & "</td>" & "</tr>" & "<tr>" & vbTab & "<td bgcolor=white width=90%>" & "<Font face=verdana size=1>" & "Empresa: " & empresa & " </td>" & "</tr>" & "<tr>" &
                vbTab & "<td bgcolor=white><img src= http://www.sistema.example/logo/BarratranssysBAIXO.png  border= 0 ><br><br></td>" & "</tr>" &
                "</table>" &
                "</body>" & "</html>"
                Dim SmtpMail As New SmtpClient
                ' Host and password come from application settings; the port is fixed at 25.
                SmtpMail.Host = My.Settings.SmtpDemonstrativo
                SmtpMail.Port = 25
                Dim login As New System.Net.NetworkCredential("pridelor@sistema.example", My.Settings.SmtpDemonstrativoSenha)
                SmtpMail.Credentials = login
                Dim Conectado As Boolean
                ' Connectivity is checked before every send; without it a message box appears once
                ' per remaining valid recipient, and with it a send error is caught with nothing
                ' shown.
                Conectado = CR.ExisteConexaoInternet
                If Conectado = True Then
                    Try
                        SmtpMail.Send(email)

                    Catch ex As Exception

                    End Try
                Else
                    MsgBox("Conexao de Internet foi interrompida", vbExclamation, "Conexao de Internet")
                End If
            End If

        Next

    End Sub

    Public Sub DisparaNetMail()

    End Sub

    Public Sub SomaProdução()
        Try
            ' Adds column 4 of every row as Decimal; e.g. 10.5 and 4.25 give 14.75, shown with two
            ' decimals in the current culture. A DBNull or non-numeric cell throws, and the catch
            ' leaves TextBox1 as it was.
            Dim SOMATOTAL As Decimal
            For Each linha As DataGridViewRow In gv.Rows
                SOMATOTAL = SOMATOTAL + linha.Cells(4).Value
            Next
            TextBox1.Text = FormatNumber(SOMATOTAL, 2)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button2_Click_1(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
