' Stand-in for the receitaws CNPJ web service (GET /v1/cnpj/{cnpj}, read by ConsultaCNPJOnline.vb's
' RootObject) and for the internet probe of Configuracoes.ExisteConexaoInternet, for tests and local
' runs. It looks the CNPJ up in its data file, cnpj.json (keyed by the 14 digits), and answers that
' record with "status": "OK", or the service's error answer when the CNPJ is not there. Any other
' GET is the probe and gets 200 with a short body.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.Json
Imports System.Text.Json.Nodes
Imports System.Threading

Public Class CnpjServer
    Public Const Port As Integer = 8089
    Private Const LookupPath As String = "/v1/cnpj/"

    Private ReadOnly dataFile As String
    Private ReadOnly listener As New HttpListener()

    Public Sub New(dataFile As String)
        Me.dataFile = dataFile
        listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
    End Sub

    Public Sub Start()
        Try
            listener.Start()
        Catch ex As Exception
            Log("cnpj", "cannot listen on 127.0.0.1:" & Port & ": " & ex.Message)
            Return
        End Try
        Log("cnpj", "listening on http://127.0.0.1:" & Port & LookupPath & ", data " & dataFile)
        Dim t As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        If listener.IsListening Then listener.Stop()
    End Sub

    Private Sub AcceptLoop()
        Do
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch
                Return
            End Try
            ThreadPool.QueueUserWorkItem(Sub(state) Answer(ctx))
        Loop
    End Sub

    Private Sub Answer(ctx As HttpListenerContext)
        Try
            ' The raw path keeps what the caller typed, "/" included: "12.345.678/0001-95".
            Dim path = Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath)
            Dim body As String
            Dim type As String
            If path.StartsWith(LookupPath, StringComparison.OrdinalIgnoreCase) Then
                Dim requested = path.Substring(LookupPath.Length)
                body = Lookup(requested)
                type = "application/json; charset=utf-8"
                Log("cnpj", ctx.Request.HttpMethod & " " & path & " -> " & If(body.Contains("""status"":""OK"""), "OK", "ERROR"))
            Else
                body = "OK"
                type = "text/plain; charset=utf-8"
                Log("cnpj", ctx.Request.HttpMethod & " " & path & " (probe) -> 200")
            End If
            Dim bytes = Encoding.UTF8.GetBytes(body)
            ctx.Response.StatusCode = 200
            ctx.Response.ContentType = type
            ctx.Response.ContentLength64 = bytes.Length
            If ctx.Request.HttpMethod <> "HEAD" Then ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Catch ex As Exception
            Log("cnpj", "request failed: " & ex.Message)
            Try
                ctx.Response.Abort()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>The record for the requested CNPJ (non-digits removed) with status "OK", or the
    ''' error answer. The data file is read on each request, so it may be edited while running.</summary>
    Private Function Lookup(requested As String) As String
        Dim digits As New StringBuilder()
        For Each ch In requested
            If ch >= "0"c AndAlso ch <= "9"c Then digits.Append(ch)
        Next
        Dim data = JsonNode.Parse(File.ReadAllText(dataFile)).AsObject()
        Dim record As JsonNode = Nothing
        If digits.Length = 14 AndAlso data.TryGetPropertyValue(digits.ToString(), record) AndAlso record IsNot Nothing Then
            Dim answer = record.DeepClone().AsObject()
            answer("status") = "OK"
            Return answer.ToJsonString(JsonOptions)
        End If
        Dim err As New JsonObject()
        err("status") = "ERROR"
        err("message") = "CNPJ inválido"
        Return err.ToJsonString(JsonOptions)
    End Function

    ' Accented letters are written as themselves (UTF-8), not as \u escapes.
    Private Shared ReadOnly JsonOptions As New JsonSerializerOptions With {
        .Encoder = System.Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping}
End Class
