' Test helper: what the stand-ins for the outside hosts received (stubs/Hosts, README).
Imports System.IO

Friend Module Hosts
    Private ReadOnly Pasta As String = Environment.GetEnvironmentVariable("OBNOLIO_HOSTS")

    ' The messages the SMTP stand-in received, oldest first, each as its raw text.
    Public Function Emails() As List(Of String)
        Dim dir = Path.Combine(Pasta, "mail")
        If Not Directory.Exists(dir) Then Return New List(Of String)
        Return Directory.GetFiles(dir, "*.eml").Select(Function(f) New FileInfo(f)).OrderBy(Function(f) f.LastWriteTimeUtc).Select(Function(f) File.ReadAllText(f.FullName)).ToList()
    End Function

    ' The SMS the modem stand-in sent, one "number<TAB>text" line each.
    Public Function Sms() As String()
        Dim log = Path.Combine(Pasta, "sms.log")
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function
End Module
