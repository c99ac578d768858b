' The SQL Server stand-in: a TDS front end over PostgreSQL, for tests and local runs.
' This file: one client connection speaking TDS 7.4 (MS-TDS): PRELOGIN, LOGIN7, SQL_BATCH,
' RPC sp_executesql, ATTENTION; replies with COLMETADATA/ROW/DONE or ERROR.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports Npgsql

Public Class Param
    Public Name As String
    Public Value As Object
    Public IsDefault As Boolean
End Class

Public Class Session
    Private ReadOnly net As NetworkStream
    Private packetSize As Integer = 4096
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34} ' Latin1_General CI_AS, sort 52

    Private Sub New(s As NetworkStream)
        net = s
    End Sub

    Shared Sub Run(client As TcpClient)
        Try
            Using client
                Dim s As New Session(client.GetStream())
                s.Loop()
            End Using
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("SqlServer stand-in: " & ex.ToString())
        End Try
    End Sub

    ' ---- packets ----
    Private Sub ReadExact(buf As Byte(), n As Integer)
        Dim got = 0
        While got < n
            Dim k = net.Read(buf, got, n - got)
            If k = 0 Then Throw New IOException("closed")
            got += k
        End While
    End Sub

    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim h(7) As Byte
        Do
            ReadExact(h, 8)
            type = h(0)
            Dim len = (CInt(h(2)) << 8) Or h(3)
            Dim body(len - 9) As Byte
            ReadExact(body, len - 8)
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Sub Send(data As Byte())
        Dim max = packetSize - 8, pos = 0, id As Byte = 1
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = 4 : p(1) = If(last, CByte(1), CByte(0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And &HFF)
            p(6) = id : id = CByte((id + 1) And &HFF)
            Buffer.BlockCopy(data, pos, p, 8, n)
            ' The SPID bytes of every packet stay zero, whereas SQL Server puts the session id
            ' there.
            net.Write(p, 0, p.Length)
            pos += n
            If last Then Exit Do
        Loop
    End Sub

    Private Sub [Loop]()
        Do
            Dim type As Byte
            Dim msg = ReadMessage(type)
            Dim o As New MemoryStream
            Dim w As New BinaryWriter(o, Encoding.Unicode)
            Select Case type
                Case &H12 : PreLogin(w)
                Case &H10 : Login(msg, w)
                Case &H1 ' SQL batch: ALL_HEADERS, then the text
                    Dim skip = BitConverter.ToInt32(msg, 0)
                    Exec(Encoding.Unicode.GetString(msg, skip, msg.Length - skip), New List(Of Param), w)
                Case &H3 : Rpc(msg, w)
                Case &H6 : Done(w, &H20, 0)
                Case Else : Done(w, 0, 0)
            End Select
            w.Flush()
            Send(o.ToArray())
        Loop
    End Sub

    ' ---- PRELOGIN / LOGIN7 ----
    Private Sub PreLogin(w As BinaryWriter)
        ' options: VERSION, ENCRYPTION (NOT_SUP), INSTOPT, THREADID, MARS; then their data
        Dim opts = {New Byte() {0, 16, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        ' The ENCRYPTION option is answered as not supported, so no TLS handshake follows; SQL
        ' Server offers encryption, and a client that requires it cannot connect to this stub.
        Dim offset = opts.Length * 5 + 1
        For i = 0 To opts.Length - 1
            w.Write(CByte(i)) : WriteBE16(w, offset) : WriteBE16(w, opts(i).Length)
            offset += opts(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each d In opts : w.Write(d) : Next
    End Sub

    Private Shared Sub WriteBE16(w As BinaryWriter, v As Integer)
        w.Write(CByte((v >> 8) And &HFF)) : w.Write(CByte(v And &HFF))
    End Sub

    ''' <summary>
    ''' Any login is accepted: the user name and password in the LOGIN7 record are never read, and
    ''' any database name is echoed back as the current one, whereas SQL Server checks the
    ''' credentials and rejects an unknown database.
    ''' </summary>
    Private Sub Login(msg As Byte(), w As BinaryWriter)
        Dim requested = BitConverter.ToInt32(msg, 8)
        Dim dbOff = BitConverter.ToUInt16(msg, 68), dbLen = BitConverter.ToUInt16(msg, 70)
        Dim db = If(dbLen > 0, Encoding.Unicode.GetString(msg, dbOff, dbLen * 2), "master")
        If requested >= 512 AndAlso requested <= 32767 Then packetSize = requested
        EnvChange(w, 1, db, "master")
        ' SQL collation (type 7): SqlClient writes it into every string parameter
        w.Write(CByte(&HE3)) : w.Write(CUShort(8)) : w.Write(CByte(7)) : w.Write(CByte(5)) : w.Write(Collation) : w.Write(CByte(0))
        EnvChange(w, 4, packetSize.ToString(), "4096")
        ' LOGINACK
        Dim prog = "Microsoft SQL Server"
        ' The login acknowledgement carries a fixed program name and fixed version bytes, not
        ' anything taken from the PostgreSQL server behind the stub.
        w.Write(CByte(&HAD)) : w.Write(CUShort(1 + 4 + 1 + prog.Length * 2 + 4))
        w.Write(CByte(1)) : w.Write(New Byte() {&H74, 0, 0, &H4})
        w.Write(CByte(prog.Length)) : w.Write(Encoding.Unicode.GetBytes(prog))
        w.Write(New Byte() {16, 0, 4, 0})
        Done(w, 0, 0)
    End Sub

    Private Shared Sub EnvChange(w As BinaryWriter, type As Byte, nv As String, ov As String)
        w.Write(CByte(&HE3)) : w.Write(CUShort(3 + nv.Length * 2 + ov.Length * 2)) : w.Write(type)
        w.Write(CByte(nv.Length)) : w.Write(Encoding.Unicode.GetBytes(nv))
        w.Write(CByte(ov.Length)) : w.Write(Encoding.Unicode.GetBytes(ov))
    End Sub

    Private Shared Sub Done(w As BinaryWriter, status As Integer, count As Long, Optional curCmd As Integer = 0)
        w.Write(CByte(&HFD)) : w.Write(CUShort(status)) : w.Write(CUShort(curCmd)) : w.Write(count)
    End Sub

    Private Shared Sub [Error](w As BinaryWriter, number As Integer, message As String)
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        Dim server = "OBNOLIO"
        w.Write(CByte(&HAA)) : w.Write(CUShort(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4))
        ' Every error is sent with state 1, class 16 and a line number of 1, where SQL Server
        ' reports the real state, severity and line.
        w.Write(number) : w.Write(CByte(1)) : w.Write(CByte(16))
        w.Write(CUShort(message.Length)) : w.Write(Encoding.Unicode.GetBytes(message))
        w.Write(CByte(server.Length)) : w.Write(Encoding.Unicode.GetBytes(server))
        w.Write(CByte(0)) : w.Write(1)
        Done(w, 2, 0)
    End Sub

    ' ---- RPC: sp_executesql(@stmt, @params, named parameters...) ----
    Private Sub Rpc(msg As Byte(), w As BinaryWriter)
        Dim r As New BinaryReader(New MemoryStream(msg), Encoding.Unicode)
        r.BaseStream.Position = BitConverter.ToInt32(msg, 0)
        Dim nameLen = r.ReadUInt16()
        Dim proc As String
        If nameLen = &HFFFF Then
            proc = If(r.ReadUInt16() = 10, "sp_executesql", "?")
        Else
            proc = Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2)).ToLowerInvariant()
        End If
        r.ReadUInt16() ' option flags
        Dim ps As New List(Of Param)
        While r.BaseStream.Position < msg.Length
            Dim b = r.ReadByte()
            If b = &H80 OrElse b = &HFF Then Exit While ' a further RPC in the batch: not used by the program
            Dim p As New Param With {.Name = Encoding.Unicode.GetString(r.ReadBytes(b * 2))}
            p.IsDefault = (r.ReadByte() And 2) <> 0
            p.Value = ReadValue(r)
            ps.Add(p)
        End While
        ' Only sp_executesql runs here; any other procedure, including the system procedures SQL
        ' Server provides, gets error 2812.
        If Not proc.EndsWith("sp_executesql") OrElse ps.Count = 0 Then
            [Error](w, 2812, "Could not find stored procedure '" & proc & "'.") : Return
        End If
        Dim sql = If(TypeOf ps(0).Value Is String, CStr(ps(0).Value), "")
        Dim decl = If(ps.Count > 1 AndAlso TypeOf ps(1).Value Is String, CStr(ps(1).Value), "")
        Dim named = ps.Skip(2).ToList()
        For Each p In named
            If p.IsDefault Then
                [Error](w, 8178, "The parameterized query '(" & decl & ")" & sql & "' expects the parameter '" & p.Name & "', which was not supplied.") : Return
            End If
        Next
        Exec(sql, named, w)
    End Sub

    Private Shared Function ReadValue(r As BinaryReader) As Object
        Dim t = r.ReadByte()
        Select Case t
            Case &HE7, &HEF, &HA7, &HAF ' NVARCHAR, NCHAR, VARCHAR, CHAR
                Dim max = r.ReadUInt16() : r.ReadBytes(5)
                Dim bytes As Byte()
                If max = &HFFFF Then ' PLP
                    Dim total = r.ReadUInt64()
                    If total = &HFFFFFFFFFFFFFFFFUL Then Return DBNull.Value
                    Dim ms As New MemoryStream
                    Do
                        Dim n = r.ReadInt32()
                        If n = 0 Then Exit Do
                        ms.Write(r.ReadBytes(n), 0, n)
                    Loop
                    bytes = ms.ToArray()
                Else
                    Dim n = r.ReadUInt16()
                    If n = &HFFFF Then Return DBNull.Value
                    bytes = r.ReadBytes(n)
                End If
                Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(bytes), Encoding.Latin1.GetString(bytes))
            Case &H26, &H68, &H6D, &H6F, &H6E ' INTN, BITN, FLTN, DATETIMN, MONEYN
                r.ReadByte()
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim b = r.ReadBytes(n)
                Select Case t
                    Case &H26 : Return If(n = 1, CInt(b(0)), If(n = 2, CInt(BitConverter.ToInt16(b, 0)), If(n = 4, BitConverter.ToInt32(b, 0), CObj(BitConverter.ToInt64(b, 0)))))
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6F
                        If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) * 10 / 3.0))
                    Case Else
                        If n = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                        Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                r.ReadByte() : r.ReadByte()
                Dim scale = r.ReadByte()
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim sign = r.ReadByte()
                Dim mag = r.ReadBytes(n - 1).Concat({CByte(0)}).ToArray()
                Dim d = CDec(New BigInteger(mag)) / CDec(Math.Pow(10, scale))
                Return If(sign = 0, -d, d)
            Case &H2A, &H28 ' DATETIME2N, DATEN
                Dim scale = If(t = &H2A, r.ReadByte(), CByte(0))
                Dim n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim b = r.ReadBytes(n).Concat(New Byte(7) {}).ToArray()
                Dim tl = If(t = &H2A, n - 3, 0)
                Dim time As Long = 0
                For i = tl - 1 To 0 Step -1 : time = (time << 8) Or b(i) : Next
                Dim days = b(tl) Or (CInt(b(tl + 1)) << 8) Or (CInt(b(tl + 2)) << 16)
                Return New DateTime(1, 1, 1).AddDays(days).AddTicks(CLng(time * Math.Pow(10, 7 - scale)))
            Case Else
                ' Parameter types outside this list, such as binary or GUID, are not read; the
                ' IOException ends the whole connection in Run without a message, where SQL Server
                ' would accept them.
                Throw New IOException("unsupported parameter type 0x" & t.ToString("X2"))
        End Select
    End Function

    ' ---- one statement: translate, bind, run on PostgreSQL, answer ----
    Private Sub Exec(sql As String, ps As List(Of Param), w As BinaryWriter)
        Dim t = sql.Trim()
        ' SET statements are answered as done and have no effect, whereas SQL Server changes the
        ' session option.
        If t = "" OrElse t.StartsWith("SET ", StringComparison.OrdinalIgnoreCase) Then Done(w, 0, 0) : Return
        Try
            Dim refs As New List(Of String)
            Dim pgSql = Translator.Translate(sql, refs)
            Dim values As New List(Of Object)
            For Each name In refs
                Dim p = ps.FirstOrDefault(Function(x) x.Name.TrimStart("@"c).Equals(name.TrimStart("@"c), StringComparison.OrdinalIgnoreCase))
                If p Is Nothing Then Throw New SqlError(137, "Must declare the scalar variable """ & name & """.")
                values.Add(p.Value)
            Next
            ' Each statement gets its own pooled PostgreSQL connection, so state such as an open
            ' transaction or a temporary table does not carry over to the next statement of the
            ' same client, unlike a SQL Server session.
            Using c = Program.Pg.OpenConnection()
                Dim types As New List(Of String)
                If refs.Count > 0 Then
                    Using q As New NpgsqlCommand("PREPARE obnolio_s AS " & pgSql, c) : q.ExecuteNonQuery() : End Using
                    Try
                        Using q As New NpgsqlCommand("SELECT parameter_types::text[] FROM pg_prepared_statements WHERE name = 'obnolio_s'", c)
                            types.AddRange(CType(q.ExecuteScalar(), String()))
                        End Using
                    Finally
                        Using q As New NpgsqlCommand("DEALLOCATE obnolio_s", c) : q.ExecuteNonQuery() : End Using
                    End Try
                End If
                Using cmd As New NpgsqlCommand(pgSql, c)
                    For i = 0 To refs.Count - 1
                        cmd.Parameters.Add(New NpgsqlParameter With {.NpgsqlDbType = Translator.DbType(types(i)), .Value = Translator.Convert(values(i), types(i))})
                    Next
                    Using rd = cmd.ExecuteReader()
                        If rd.FieldCount = 0 Then
                            rd.Close()
                            Done(w, &H10, Math.Max(rd.RecordsAffected, 0)) : Return
                        End If
                        Dim rows As New List(Of Object())
                        While rd.Read()
                            Dim row(rd.FieldCount - 1) As Object
                            rd.GetValues(row)
                            rows.Add(row)
                        End While
                        ' Only the first result set is sent, because NextResult is never called; a
                        ' batch that returns several result sets yields just one, where SQL Server
                        ' sends each of them.
                        WriteResult(w, sql, rd, rows)
                    End Using
                End Using
            End Using
        Catch ex As SqlError
            [Error](w, ex.Number, ex.Message)
        Catch ex As PostgresException
            Dim n = 50000, msg = ex.MessageText
            Select Case ex.SqlState
                Case "42P01" : n = 208 : msg = "Invalid object name '" & Quoted(ex.MessageText, sql) & "'."
                Case "42703" : n = 207 : msg = "Invalid column name '" & Quoted(ex.MessageText, sql) & "'."
                Case "22P02", "22007", "22008" : n = 245
                Case "23505" : n = 2627
                Case "22001" : n = 8152
            End Select
            [Error](w, n, msg)
        Catch ex As Exception
            [Error](w, 50000, ex.Message)
        End Try
    End Sub

    ' The name between the first pair of double quotes of a PostgreSQL message, spelled as the statement writes it.
    Private Shared Function Quoted(s As String, sql As String) As String
        Dim m = Text.RegularExpressions.Regex.Match(s, """([^""]*)""")
        If Not m.Success Then Return s
        Dim k = sql.IndexOf(m.Groups(1).Value, StringComparison.OrdinalIgnoreCase)
        Return If(k >= 0, sql.Substring(k, m.Groups(1).Value.Length), m.Groups(1).Value)
    End Function

    ' COLMETADATA, ROWs, DONE. Types: int→INTN, numeric→DECIMALN, float→FLTN, bool→BITN,
    ' date/timestamp→DATETIMN, everything else→NVARCHAR(MAX) (PLP).
    Private Shared Sub WriteResult(w As BinaryWriter, sql As String, rd As NpgsqlDataReader, rows As List(Of Object()))
        Dim n = rd.FieldCount
        Dim colNames = Names.ForResult(sql, Enumerable.Range(0, n).Select(Function(i) rd.GetName(i)).ToList())
        Dim schema = rd.GetColumnSchema()
        Dim kinds(n - 1) As Type, prec(n - 1) As Byte, scale(n - 1) As Byte
        w.Write(CByte(&H81)) : w.Write(CUShort(n))
        For i = 0 To n - 1
            Dim ft = rd.GetFieldType(i)
            If ft Is GetType(DateOnly) Then ft = GetType(DateTime)
            If ft Is GetType(Single) Then ft = GetType(Double)
            ' Column types are reported from the .NET value type rather than the declared column
            ' type, so a varchar(50) arrives as NVARCHAR(MAX) and a date as DATETIME, unlike SQL
            ' Server's metadata.
            If Not {GetType(Short), GetType(Integer), GetType(Long), GetType(Decimal), GetType(Double), GetType(Boolean), GetType(DateTime)}.Contains(ft) Then ft = GetType(String)
            kinds(i) = ft
            w.Write(0UI) : w.Write(CUShort(1)) ' user type, flags: nullable
            Select Case True
                Case ft Is GetType(Short) : w.Write(CByte(&H26)) : w.Write(CByte(2))
                Case ft Is GetType(Integer) : w.Write(CByte(&H26)) : w.Write(CByte(4))
                Case ft Is GetType(Long) : w.Write(CByte(&H26)) : w.Write(CByte(8))
                Case ft Is GetType(Double) : w.Write(CByte(&H6D)) : w.Write(CByte(8))
                Case ft Is GetType(Boolean) : w.Write(CByte(&H68)) : w.Write(CByte(1))
                Case ft Is GetType(DateTime) : w.Write(CByte(&H6F)) : w.Write(CByte(8))
                Case ft Is GetType(Decimal)
                    Dim p = schema(i).NumericPrecision, s = schema(i).NumericScale
                    If p.HasValue AndAlso p.Value > 0 AndAlso p.Value <= 38 Then
                        prec(i) = CByte(p.Value) : scale(i) = CByte(If(s, 0))
                    Else ' unconstrained numeric (e.g. sum): precision 38, the values' scale
                        prec(i) = 38 : scale(i) = 2
                        Dim col = i
                        Dim vs = rows.Where(Function(x) TypeOf x(col) Is Decimal).Select(Function(x) CInt((Decimal.GetBits(CDec(x(col)))(3) >> 16) And &HFF)).ToList()
                        If vs.Count > 0 Then scale(i) = CByte(Math.Min(vs.Max(), 38))
                    End If
                    w.Write(CByte(&H6A)) : w.Write(CByte(17)) : w.Write(prec(i)) : w.Write(scale(i))
                Case Else : w.Write(CByte(&HE7)) : w.Write(CUShort(&HFFFF)) : w.Write(Collation)
            End Select
            w.Write(CByte(colNames(i).Length)) : w.Write(Encoding.Unicode.GetBytes(colNames(i)))
        Next
        For Each row In rows
            w.Write(CByte(&HD1))
            For i = 0 To n - 1
                Dim v = row(i)
                Dim ft = kinds(i)
                If TypeOf v Is DBNull Then
                    If ft Is GetType(String) Then w.Write(&HFFFFFFFFFFFFFFFFUL) Else w.Write(CByte(0))
                    Continue For
                End If
                Select Case True
                    Case ft Is GetType(Short) : w.Write(CByte(2)) : w.Write(CShort(v))
                    Case ft Is GetType(Integer) : w.Write(CByte(4)) : w.Write(CInt(v))
                    Case ft Is GetType(Long) : w.Write(CByte(8)) : w.Write(CLng(v))
                    Case ft Is GetType(Double) : w.Write(CByte(8)) : w.Write(CDbl(v))
                    Case ft Is GetType(Boolean) : w.Write(CByte(1)) : w.Write(If(CBool(v), CByte(1), CByte(0)))
                    Case ft Is GetType(DateTime)
                        Dim d = If(TypeOf v Is DateOnly, CType(v, DateOnly).ToDateTime(TimeOnly.MinValue), CDate(v))
                        Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                        Dim days = (d.Date - New DateTime(1900, 1, 1)).Days
                        If ticks >= 25920000 Then ticks = 0 : days += 1
                        w.Write(CByte(8)) : w.Write(days) : w.Write(CUInt(ticks))
                    Case ft Is GetType(Decimal)
                        Dim d = Math.Round(CDec(v), scale(i))
                        Dim mag = BigInteger.Abs(New BigInteger(d * CDec(Math.Pow(10, scale(i))))).ToByteArray()
                        Dim b(15) As Byte
                        Array.Copy(mag, b, Math.Min(16, mag.Length))
                        w.Write(CByte(17)) : w.Write(If(d < 0, CByte(0), CByte(1))) : w.Write(b)
                    Case Else
                        Dim s = If(TypeOf v Is String, CStr(v), System.Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                        Dim b = Encoding.Unicode.GetBytes(s)
                        w.Write(CULng(b.Length))
                        If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
                        w.Write(0)
                End Select
            Next
        Next
        Done(w, &H10, rows.Count, &HC1)
    End Sub
End Class
