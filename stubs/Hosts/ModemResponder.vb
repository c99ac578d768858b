' Stand-in for the GSM modem that FrmSMS drives on a serial port, for tests and local runs. socat
' (Debian's package) makes a pair of connected pseudo-terminals: the program opens PortName (set as
' the port in tbConfSMS); this responder opens the other end and answers as a modem in text mode:
' AT, ATZ, AT+CMGF=1 and other AT commands get OK, AT+CMGS="<number>" gets the "> " prompt, the text
' up to Ctrl+Z is appended to <folder>/sms.log as "number<TAB>text" (line breaks written as \n) and
' answered with +CMGS: <n> and OK; Esc cancels the text. Anything not starting with AT gets ERROR.
'
' Mono 6.8 cannot open a pseudo-terminal with DtrEnable = True (FrmSMS's designer sets it): its
' native set_signal gets ENOTTY from the TIOCMGET ioctl on Linux 5.13 and later and throws, where
' newer Mono returns success for pseudo-terminals. This responder therefore also writes
' <folder>/mono-pty.config, the installed Mono config plus one line mapping set_signal to libc's
' isatty (1 on a terminal); run the program with MONO_CONFIG set to that file.
Imports System.IO
Imports System.Text
Imports System.Threading

Public Class ModemResponder
    ''' <summary>The serial port name the program opens (tbConfSMS).</summary>
    Public Const PortName As String = "/tmp/obnolio-gsm"
    ''' <summary>The modem's end of the pair, opened by this responder.</summary>
    Public Const ModemEnd As String = "/tmp/obnolio-gsm-modem"
    Private Const CtrlZ As Byte = 26
    Private Const Esc As Byte = 27

    Private ReadOnly smsLog As String
    Private ReadOnly monoConfig As String
    Private ReadOnly sync As New Object()
    Private socat As Process
    Private stopping As Boolean

    Public Sub New(folder As String)
        smsLog = Path.Combine(folder, "sms.log")
        monoConfig = Path.Combine(folder, "mono-pty.config")
    End Sub

    Public Sub Start()
        WriteMonoConfig()
        Dim t As New Thread(AddressOf Supervise) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        SyncLock sync
            stopping = True
            KillSocat()
        End SyncLock
        DeleteLinks()
    End Sub

    ''' <summary>Starts socat, serves the modem end until socat ends, and starts it again.</summary>
    Private Sub Supervise()
        Do
            SyncLock sync
                If stopping Then Return
                DeleteLinks()
                Try
                    socat = Process.Start(New ProcessStartInfo("socat",
                        {"pty,raw,echo=0,link=" & PortName, "pty,raw,echo=0,link=" & ModemEnd}) With {
                        .UseShellExecute = False, .RedirectStandardError = True})
                Catch ex As Exception
                    Log("gsm", "cannot start socat (apt-get install socat): " & ex.Message)
                    Return
                End Try
                Dim p = socat
                AddHandler p.ErrorDataReceived, Sub(s, e) If e.Data IsNot Nothing Then Log("gsm", "socat: " & e.Data)
                p.BeginErrorReadLine()
            End SyncLock

            Dim waited = 0
            While Not (File.Exists(PortName) AndAlso File.Exists(ModemEnd)) AndAlso Not socat.HasExited AndAlso waited < 5000
                Thread.Sleep(50)
                waited += 50
            End While
            If File.Exists(ModemEnd) AndAlso Not socat.HasExited Then
                Log("gsm", "modem on serial port " & PortName & " (socat pid " & socat.Id & "), run the program with MONO_CONFIG=" & monoConfig)
                Try
                    Using modem As New FileStream(ModemEnd, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 0)
                        Serve(modem)
                    End Using
                Catch ex As IOException
                    If Not stopping Then Log("gsm", "modem end closed: " & ex.Message)
                End Try
            End If
            SyncLock sync
                If stopping Then Return
                Log("gsm", "socat ended, starting it again")
                KillSocat()
            End SyncLock
            Thread.Sleep(1000)
        Loop
    End Sub

    ''' <summary>The modem dialogue: command lines end at CR or LF; after AT+CMGS the text runs to
    ''' Ctrl+Z.</summary>
    Private Sub Serve(modem As Stream)
        Dim buffer(4095) As Byte
        Dim line As New StringBuilder()
        Dim text As New StringBuilder()
        Dim number As String = Nothing   ' set while taking a message's text
        Dim skipLf As Boolean = False    ' the LF of the CR LF that ended AT+CMGS
        Do
            Dim n = modem.Read(buffer, 0, buffer.Length)
            If n <= 0 Then Return
            For i = 0 To n - 1
                Dim b = buffer(i)
                If number IsNot Nothing Then
                    If b = 10 AndAlso skipLf AndAlso text.Length = 0 Then
                        skipLf = False
                    ElseIf b = CtrlZ Then
                        Dim reference = LogSms(number, text.ToString())
                        Log("gsm", "SMS to " & number & " logged (+CMGS: " & reference & ")")
                        Send(modem, vbCrLf & "+CMGS: " & reference & vbCrLf & vbCrLf & "OK" & vbCrLf)
                        number = Nothing
                    ElseIf b = Esc Then
                        Log("gsm", "SMS to " & number & " cancelled")
                        Send(modem, vbCrLf & "OK" & vbCrLf)
                        number = Nothing
                    Else
                        skipLf = False
                        text.Append(ChrW(b)) ' Latin-1: each byte is one character
                    End If
                ElseIf b = 13 OrElse b = 10 Then
                    If line.ToString().Trim().Length > 0 Then
                        number = Command(modem, line.ToString().Trim())
                        If number IsNot Nothing Then
                            text.Clear()
                            skipLf = (b = 13)
                        End If
                    End If
                    line.Clear()
                Else
                    line.Append(ChrW(b))
                End If
            Next
        Loop
    End Sub

    ''' <summary>Answers one command line; returns the number when it was AT+CMGS.</summary>
    Private Function Command(modem As Stream, cmd As String) As String
        Dim upper = cmd.ToUpperInvariant()
        Log("gsm", "<- " & cmd)
        If upper.StartsWith("AT+CMGS=") Then
            ' AT+CMGS="551391234567" or AT+CMGS="551391234567",145
            Dim number = cmd.Substring(8).Split(","c)(0).Trim().Trim(""""c)
            Send(modem, vbCrLf & "> ")
            Return number
        ElseIf upper.StartsWith("AT") Then
            Send(modem, vbCrLf & "OK" & vbCrLf)
        Else
            Send(modem, vbCrLf & "ERROR" & vbCrLf)
        End If
        Return Nothing
    End Function

    Private Shared Sub Send(modem As Stream, reply As String)
        Dim bytes = Encoding.Latin1.GetBytes(reply)
        modem.Write(bytes, 0, bytes.Length)
        modem.Flush()
    End Sub

    ''' <summary>Appends "number TAB text" to sms.log; the message reference is the line's number
    ''' in the log (1 to 255, then again from 0).</summary>
    Private Function LogSms(number As String, text As String) As Integer
        Dim count = If(File.Exists(smsLog), File.ReadAllLines(smsLog).Length, 0)
        Dim oneLine = text.Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n")
        File.AppendAllText(smsLog, number & vbTab & oneLine & vbLf)
        Return (count + 1) Mod 256
    End Function

    Private Sub KillSocat()
        If socat Is Nothing Then Return
        Try
            If Not socat.HasExited Then socat.Kill()
            socat.WaitForExit(2000)
        Catch ex As InvalidOperationException
        End Try
        socat.Dispose()
        socat = Nothing
    End Sub

    Private Shared Sub DeleteLinks()
        For Each link In {PortName, ModemEnd}
            ' File.Exists follows the link; a link left by a socat that is gone is dangling.
            If File.Exists(link) OrElse New FileInfo(link).LinkTarget IsNot Nothing Then File.Delete(link)
        Next
    End Sub

    ''' <summary>Writes mono-pty.config: the installed Mono config with set_signal of
    ''' MonoPosixHelper mapped to libc's isatty. The entry must come before the installed
    ''' MonoPosixHelper line: placed after it (tried), Mono looks every other MonoPosixHelper
    ''' function up in libc too.</summary>
    Private Sub WriteMonoConfig()
        Const installed = "/etc/mono/config"
        If Not File.Exists(installed) Then
            Log("gsm", installed & " not found (no Mono?), " & monoConfig & " not written")
            Return
        End If
        Dim entry = "<configuration>" & vbLf &
                    "	<!-- ObnoLio stand-in: open pseudo-terminals with DtrEnable (stubs/Hosts/ModemResponder.vb) -->" & vbLf &
                    "	<dllmap dll=""MonoPosixHelper"" os=""linux"">" & vbLf &
                    "		<dllentry dll=""libc.so.6"" name=""set_signal"" target=""isatty""/>" & vbLf &
                    "	</dllmap>"
        Dim text = File.ReadAllText(installed)
        Dim at = text.IndexOf("<configuration>", StringComparison.Ordinal)
        If at < 0 Then
            Log("gsm", installed & " has no <configuration>, " & monoConfig & " not written")
            Return
        End If
        File.WriteAllText(monoConfig, text.Substring(0, at) & entry & text.Substring(at + "<configuration>".Length))
    End Sub
End Class
