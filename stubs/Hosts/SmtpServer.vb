' Stand-in for the SMTP servers ObnoLio sends mail through (tbConfiguracaoMail's host on port 587,
' and the payables digest's fixed host on port 25), for tests and local runs. It accepts any AUTH
' and writes each message it receives to <folder>/mail/*.eml: the DATA as received (dot-unstuffed),
' after X-Envelope-From, X-Envelope-To (one per recipient) and X-Smtp-Port header lines.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class SmtpServer
    Public Shared ReadOnly Ports As Integer() = {587, 25}
    Private Const HostName As String = "localhost"

    Private ReadOnly mailFolder As String
    Private ReadOnly listeners As New List(Of TcpListener)
    Private counter As Integer

    Public Sub New(mailFolder As String)
        Me.mailFolder = mailFolder
        Directory.CreateDirectory(mailFolder)
    End Sub

    Public Sub Start(port As Integer)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        Try
            listener.Start()
        Catch ex As SocketException
            Log("smtp", "cannot listen on 127.0.0.1:" & port & ": " & ex.Message)
            Return
        End Try
        listeners.Add(listener)
        Log("smtp", "listening on 127.0.0.1:" & port & ", mail to " & mailFolder)
        Dim t As New Thread(Sub() AcceptLoop(listener, port)) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        For Each l In listeners
            l.Stop()
        Next
    End Sub

    Private Sub AcceptLoop(listener As TcpListener, port As Integer)
        Do
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch
                Return
            End Try
            Dim t As New Thread(Sub() Serve(client, port)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient, port As Integer)
        Using client
            Try
                Dim conn As New Connection(client.GetStream())
                Session(conn, port)
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException
                Log("smtp", "connection ended: " & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>One SMTP dialogue, from the greeting to QUIT or the client's hang-up.</summary>
    Private Sub Session(c As Connection, port As Integer)
        Dim from As String = Nothing
        Dim rcpts As New List(Of String)
        c.Reply("220 " & HostName & " ESMTP ObnoLio stand-in")
        Do
            Dim raw = c.ReadLine()
            If raw Is Nothing Then Return
            Dim line = Encoding.Latin1.GetString(raw).TrimEnd(ChrW(13), ChrW(10))
            Dim verb = line.Split(" "c)(0).ToUpperInvariant()
            Dim arg = If(line.Length > verb.Length, line.Substring(verb.Length).Trim(), "")
            Select Case verb
                Case "EHLO"
                    ' Only AUTH is advertised after EHLO, with no STARTTLS, so unlike a real
                    ' submission server on 587 the dialogue never switches to TLS, and a client
                    ' that demands TLS cannot send.
                    c.Reply("250-" & HostName & " Hello " & arg, "250 AUTH LOGIN PLAIN")
                Case "HELO"
                    c.Reply("250 " & HostName & " Hello " & arg)
                Case "AUTH"
                    Authenticate(c, arg)
                Case "MAIL"
                    ' MAIL is taken whether or not AUTH came first, where a real submission server
                    ' would normally refuse it from an unauthenticated client.
                    If Not arg.ToUpperInvariant().StartsWith("FROM:") Then
                        c.Reply("501 Syntax: MAIL FROM:<address>")
                    Else
                        from = Address(arg.Substring(5))
                        rcpts.Clear()
                        c.Reply("250 2.1.0 Ok")
                    End If
                Case "RCPT"
                    If from Is Nothing Then
                        c.Reply("503 5.5.1 MAIL first")
                    ElseIf Not arg.ToUpperInvariant().StartsWith("TO:") Then
                        c.Reply("501 Syntax: RCPT TO:<address>")
                    Else
                        ' Every recipient is accepted without checking that the address exists or
                        ' is well formed, unlike a real server, which can answer 550 or 553.
                        rcpts.Add(Address(arg.Substring(3)))
                        c.Reply("250 2.1.5 Ok")
                    End If
                Case "DATA"
                    If rcpts.Count = 0 Then
                        c.Reply("503 5.5.1 RCPT first")
                    Else
                        c.Reply("354 End data with <CR><LF>.<CR><LF>")
                        Dim body = ReadData(c)
                        If body Is Nothing Then Return
                        ' The message is only written to the mail folder and is never relayed or
                        ' delivered, so the 250 reply does not mean a recipient got it.
                        Dim name = Save(from, rcpts, port, body)
                        Log("smtp", port & ": " & from & " -> " & String.Join(", ", rcpts) & " saved " & name)
                        c.Reply("250 2.0.0 Ok: queued as " & name)
                        from = Nothing
                        rcpts.Clear()
                    End If
                Case "RSET"
                    from = Nothing
                    rcpts.Clear()
                    c.Reply("250 2.0.0 Ok")
                Case "NOOP"
                    c.Reply("250 2.0.0 Ok")
                Case "VRFY"
                    c.Reply("252 2.0.0 Cannot VRFY user")
                Case "QUIT"
                    c.Reply("221 2.0.0 Bye")
                    Return
                Case Else
                    c.Reply("500 5.5.2 Command not recognized")
            End Select
        Loop
    End Sub

    ''' <summary>AUTH LOGIN and AUTH PLAIN, with or without an initial response: any name and
    ''' password are accepted.</summary>
    Private Sub Authenticate(c As Connection, arg As String)
        Dim parts = arg.Split(" "c, StringSplitOptions.RemoveEmptyEntries)
        Dim mech = If(parts.Length > 0, parts(0).ToUpperInvariant(), "")
        Dim user As String
        Select Case mech
            Case "LOGIN"
                If parts.Length > 1 Then
                    user = Decode(parts(1))
                Else
                    c.Reply("334 VXNlcm5hbWU6") ' "Username:"
                    Dim u = c.ReadText()
                    If u Is Nothing OrElse u = "*" Then c.Reply("501 5.7.0 Authentication cancelled") : Return
                    user = Decode(u)
                End If
                c.Reply("334 UGFzc3dvcmQ6") ' "Password:"
                Dim p = c.ReadText()
                If p Is Nothing OrElse p = "*" Then c.Reply("501 5.7.0 Authentication cancelled") : Return
            Case "PLAIN"
                Dim resp As String
                If parts.Length > 1 Then
                    resp = parts(1)
                Else
                    c.Reply("334 ")
                    resp = c.ReadText()
                    If resp Is Nothing OrElse resp = "*" Then c.Reply("501 5.7.0 Authentication cancelled") : Return
                End If
                ' authzid NUL authcid NUL password
                Dim fields = Decode(resp).Split(ChrW(0))
                user = If(fields.Length > 1, fields(1), "")
            Case Else
                c.Reply("504 5.5.4 Unrecognized authentication type")
                Return
        End Select
        Log("smtp", "AUTH " & mech & " as " & user)
        c.Reply("235 2.7.0 Authentication successful")
    End Sub

    Private Shared Function Decode(b64 As String) As String
        Try
            ' Text that is not valid base64 is taken as it stands, where a real server rejects the
            ' exchange with a 501 reply.
            Return Encoding.UTF8.GetString(Convert.FromBase64String(b64.Trim()))
        Catch ex As FormatException
            Return b64
        End Try
    End Function

    ''' <summary>"&lt;a@b&gt; SIZE=1" gives "a@b".</summary>
    Private Shared Function Address(text As String) As String
        text = text.Trim()
        If text.StartsWith("<") Then
            Dim close = text.IndexOf(">"c)
            If close > 0 Then Return text.Substring(1, close - 1)
        End If
        Return text.Split(" "c)(0)
    End Function

    ''' <summary>The message lines up to the line holding only ".", leading dots unstuffed, kept
    ''' as received (bytes and line endings). Nothing if the client hangs up first.</summary>
    Private Shared Function ReadData(c As Connection) As Byte()
        Dim body As New MemoryStream()
        Do
            Dim raw = c.ReadLine()
            If raw Is Nothing Then Return Nothing
            Dim len = raw.Length
            Dim content = len
            If content > 0 AndAlso raw(content - 1) = 10 Then content -= 1
            If content > 0 AndAlso raw(content - 1) = 13 Then content -= 1
            If content = 1 AndAlso raw(0) = AscW("."c) Then Return body.ToArray()
            Dim start = If(len > 0 AndAlso raw(0) = AscW("."c), 1, 0)
            body.Write(raw, start, len - start)
        Loop
    End Function

    Private Function Save(from As String, rcpts As List(Of String), port As Integer, body As Byte()) As String
        Dim n = Interlocked.Increment(counter)
        Dim name = Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Environment.ProcessId & "-" & n.ToString("D4") & ".eml"
        Dim head As New StringBuilder()
        head.Append("X-Envelope-From: <" & from & ">" & vbCrLf)
        For Each r In rcpts
            head.Append("X-Envelope-To: <" & r & ">" & vbCrLf)
        Next
        head.Append("X-Smtp-Port: " & port & vbCrLf)
        ' Written under a temporary name first, so a reader watching the folder never sees half a file.
        Dim tmp = Path.Combine(mailFolder, name & ".tmp")
        Using f = File.Create(tmp)
            Dim h = Encoding.Latin1.GetBytes(head.ToString())
            f.Write(h, 0, h.Length)
            f.Write(body, 0, body.Length)
        End Using
        File.Move(tmp, Path.Combine(mailFolder, name))
        Return name
    End Function

    ''' <summary>Byte lines in, text replies out.</summary>
    Private Class Connection
        Private ReadOnly stream As Stream
        Private ReadOnly input As BufferedStream

        Public Sub New(stream As Stream)
            Me.stream = stream
            input = New BufferedStream(stream, 8192)
        End Sub

        ''' <summary>One line including its LF; the rest of the input if it ends without one;
        ''' Nothing at the end.</summary>
        Public Function ReadLine() As Byte()
            Dim line As New MemoryStream()
            Do
                Dim b = input.ReadByte()
                If b < 0 Then Return If(line.Length > 0, line.ToArray(), Nothing)
                line.WriteByte(CByte(b))
                If b = 10 Then Return line.ToArray()
            Loop
        End Function

        Public Function ReadText() As String
            Dim raw = ReadLine()
            If raw Is Nothing Then Return Nothing
            Return Encoding.Latin1.GetString(raw).TrimEnd(ChrW(13), ChrW(10))
        End Function

        Public Sub Reply(ParamArray lines As String())
            Dim bytes = Encoding.Latin1.GetBytes(String.Join(vbCrLf, lines) & vbCrLf)
            stream.Write(bytes, 0, bytes.Length)
            stream.Flush()
        End Sub
    End Class
End Class
