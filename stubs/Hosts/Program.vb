' Stand-ins for ObnoLio's outside hosts, for tests and local runs on this machine (127.0.0.1 only):
' the SMTP server (SmtpServer.vb), the CNPJ web service and the internet probe (CnpjServer.vb), and
' the GSM modem on a serial port (ModemResponder.vb). One process starts all three:
'
'     dotnet Hosts.dll <folder>
'
' <folder> receives what the hosts were sent: mail/*.eml, sms.log, and mono-pty.config (see
' ModemResponder.vb). Ctrl+C or SIGTERM stops everything, including the socat child.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading

Module Program
    Private ReadOnly StopEvent As New ManualResetEvent(False)

    Function Main(args As String()) As Integer
        Dim folder = Path.GetFullPath(If(args.Length > 0, args(0), "hosts-data"))
        Directory.CreateDirectory(folder)
        Log("hosts", "folder " & folder)

        Dim smtp As New SmtpServer(Path.Combine(folder, "mail"))
        For Each port In SmtpServer.Ports
            smtp.Start(port)
        Next

        Dim cnpj As New CnpjServer(Path.Combine(AppContext.BaseDirectory, "cnpj.json"))
        cnpj.Start()

        Dim modem As New ModemResponder(folder)
        modem.Start()

        AddHandler Console.CancelKeyPress,
            Sub(s, e)
                e.Cancel = True
                StopEvent.Set()
            End Sub
        Using sigterm = PosixSignalRegistration.Create(PosixSignal.SIGTERM,
                                                       Sub(ctx)
                                                           ctx.Cancel = True
                                                           StopEvent.Set()
                                                       End Sub)
            Log("hosts", "ready")
            StopEvent.WaitOne()
        End Using

        Log("hosts", "stopping")
        modem.Stop()
        cnpj.Stop()
        smtp.Stop()
        Return 0
    End Function

    Private ReadOnly LogLock As New Object()

    ''' <summary>One line on standard output per event, prefixed by the host's name.</summary>
    Sub Log(host As String, text As String)
        SyncLock LogLock
            Console.WriteLine(Date.Now.ToString("HH:mm:ss.fff") & " [" & host & "] " & text)
        End SyncLock
    End Sub
End Module
