' One client connection (thread per connection, its own SQLite connection; SQLite's file locks serialise writers).
Public Class TdsSession
    Private ReadOnly io As Stream
    Private db As SqliteConnection
    Private packetId As Byte = 1
    Private fmtOnly, browse, inTran As Boolean
    Private tranId As Long

    Sub New(stream As Stream)
        io = stream
    End Sub

    Sub Run()
        Try
            Do
                Dim type, status As Byte
                Dim m = ReadMessage(type, status)
                If m Is Nothing Then Exit Do
                If (status And 8) <> 0 Then Reset()
                Select Case type
                    ' The prelogin reply is the same fixed bytes whatever options the client sent,
                    ' whereas SQL Server builds its reply from the client's request.
                    Case &H12 : Send(New Byte() {0, 0, &H1A, 0, 6, 1, 0, &H20, 0, 1, 2, 0, &H21, 0, 1, 3, 0, &H22, 0, 0, 4, 0, &H22, 0, 1, &HFF,
                                                 &HF, 0, 7, &HD0, 0, 0, 2, 0, 0})
                    Case &H10 : Login(m)
                    Case 1
                        Dim h = BitConverter.ToInt32(m, 0)
                        Send(Execute(Encoding.Unicode.GetString(m, h, m.Length - h), New Dictionary(Of String, Object), False))
                    Case 3 : Rpc(m)
                    Case &HE : Tm(m)
                    Case 6
                        Dim w As New TdsWriter
                        w.Done(&HFD, &H20, 0, 0)
                        Send(w.ToArray())
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        Finally
            io.Dispose()
            If db IsNot Nothing Then db.Dispose()
        End Try
    End Sub

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim k = io.Read(b, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream
        Dim first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            Dim data = ReadExact(h(2) * 256 + h(3) - 8)
            If data Is Nothing Then Return Nothing
            body.Write(data, 0, data.Length)
            If (h(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Sub Send(data As Byte())
        Dim pos = 0
        Do
            Dim n = Math.Min(4088, data.Length - pos)
            Dim h As Byte() = {4, CByte(If(pos + n >= data.Length, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, packetId, 0}
            packetId = CByte((packetId + 1) And 255)
            io.Write(h, 0, 8) : io.Write(data, pos, n)
            pos += n
        Loop While pos < data.Length
        io.Flush()
    End Sub

    Private Sub Reset()
        If inTran Then
            Try
                Database.Exec(db, "ROLLBACK")
            Catch ex As SqliteException
            End Try
            inTran = False
        End If
        fmtOnly = False : browse = False
    End Sub

    ' LOGIN7: the parent login (fUserInstance) is sent to the Unix socket; the socket login attaches the database.
    Private Sub Login(p As Byte())
        Dim w As New TdsWriter
        If (p(27) And 4) <> 0 Then
            w.EnvChange(19, TdsWriter.BVar("\\.\pipe\" & SocketPath.Replace("/", "\")), {0})
        Else
            Dim attach = Encoding.Unicode.GetString(p, BitConverter.ToUInt16(p, 82), 2 * BitConverter.ToUInt16(p, 84))
            Try
                db = Database.Open(attach)
            Catch ex As Exception
                w.Error(5120, ex.Message)
                w.Done(&HFD, 2, 0, 0)
                Send(w.ToArray())
                Return
            End Try
            w.EnvChange(1, TdsWriter.BVar(If(attach = "", "master", Path.GetFileNameWithoutExtension(attach.Replace("\"c, "/"c)))), TdsWriter.BVar("master"))
            w.EnvChange(7, New Byte() {5}.Concat(TdsWriter.Collation).ToArray(), {0})
        End If
        Dim ack As New TdsWriter
        ack.Write(New Byte() {1, &H74, 0, 0, 4})
        ack.Write(TdsWriter.BVar("Microsoft SQL Server"))
        ack.Write(New Byte() {&HF, 0, 7, &HD0})
        w.Token(&HAD, ack.ToArray())
        ' The packet size is always reported as 4096 whatever LOGIN7 asked for, whereas SQL Server
        ' normally grants the size the client requested.
        w.EnvChange(4, TdsWriter.BVar("4096"), TdsWriter.BVar("4096"))
        w.Done(&HFD, 0, 0, 0)
        Send(w.ToArray())
    End Sub

    ' sp_executesql: statement, declarations, then the named parameters.
    Private Sub Rpc(m As Byte())
        Dim r As New TdsReader(m, BitConverter.ToInt32(m, 0))
        Dim nameLen = r.U16()
        If nameLen = &HFFFF Then r.U16() Else r.Pos += 2 * nameLen
        r.U16()
        Dim names As New List(Of String), values As New List(Of Object)
        While r.Pos < m.Length AndAlso m(r.Pos) <> &H80 AndAlso m(r.Pos) <> &HFF
            names.Add(r.BVarchar())
            r.U8()
            values.Add(r.Value())
        End While
        Dim prms As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For i = 2 To names.Count - 1
            prms(names(i)) = values(i)
        Next
        Send(Execute(CStr(values(0)), prms, True))
    End Sub

    ' Transaction manager: 5 BEGIN, 7 COMMIT, 8 ROLLBACK.
    Private Sub Tm(m As Byte())
        Dim req = BitConverter.ToUInt16(m, BitConverter.ToInt32(m, 0))
        Dim w As New TdsWriter
        Dim desc = New Byte() {8}.Concat(BitConverter.GetBytes(tranId)).ToArray()
        Try
            If req = 5 Then
                ' Only the request type is read, so the isolation level in the TM_BEGIN_XACT
                ' request is ignored, whereas SQL Server applies it.
                Database.Exec(db, "BEGIN IMMEDIATE")
                inTran = True : tranId += 1
                w.EnvChange(8, New Byte() {8}.Concat(BitConverter.GetBytes(tranId)).ToArray(), {0})
            ElseIf req = 7 OrElse req = 8 Then
                inTran = False
                Try
                    Database.Exec(db, If(req = 7, "COMMIT", "ROLLBACK"))
                Catch ex As SqliteException When req = 8
                End Try
                w.EnvChange(CByte(If(req = 7, 9, 10)), {0}, desc)
            End If
            w.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            w.Error(3902, ex.Message)
            w.Done(&HFD, 2, 0, 0)
        End Try
        Send(w.ToArray())
    End Sub

    Private Function Execute(sql As String, prms As Dictionary(Of String, Object), rpc As Boolean) As Byte()
        Dim w As New TdsWriter
        Dim doneTok As Byte = If(rpc, &HFF, &HFD)
        Dim stmts = TSql.Split(sql)
        Dim failed = False
        For i = 0 To stmts.Count - 1
            Dim more = If(rpc OrElse i < stmts.Count - 1, 1, 0)
            Try
                Run(w, stmts(i), prms, doneTok, more)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message & " in: " & sql)
                Dim msg = ex.Message.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last()
                w.Error(If(msg.Contains("no such table"), 208, If(msg.Contains("no such column"), 207, If(msg.Contains("syntax error"), 102, If(msg.Contains("constraint"), 2627, 8114)))), msg)
                w.Done(doneTok, 2 Or If(rpc, 1, 0), 0, 0)
                failed = True
                Exit For
            End Try
        Next
        If stmts.Count = 0 Then w.Done(doneTok, If(rpc, 1, 0), 0, 0)
        If rpc Then
            w.Write(CByte(&H79)) : w.Write(0)
            w.Done(&HFE, If(failed, 2, 0), 0, 0)
        End If
        Return w.ToArray()
    End Function

    Private Sub Run(w As TdsWriter, s As Statement, prms As Dictionary(Of String, Object), doneTok As Byte, more As Integer)
        If s.Verb = "SET" Then
            ' Only FMTONLY and NO_BROWSETABLE change state here, and every other SET is
            ' acknowledged and ignored, whereas SQL Server applies them.
            If s.Toks.Count > 2 AndAlso s.Toks(1).Upper() = "FMTONLY" Then fmtOnly = s.Toks(2).Upper() = "ON"
            If s.Toks.Count > 2 AndAlso s.Toks(1).Upper() = "NO_BROWSETABLE" Then browse = s.Toks(2).Upper() = "ON"
            w.Done(doneTok, more, 0, 0)
            Return
        End If
        If s.Verb = "USE" Then
            ' USE only echoes the name as both new and old database without switching the
            ' connection, whereas SQL Server changes database and reports the previous one.
            w.EnvChange(1, TdsWriter.BVar(s.Toks(1).Text), TdsWriter.BVar(s.Toks(1).Text))
            w.Done(doneTok, more, 0, 0)
            Return
        End If
        Using cmd = db.CreateCommand()
            cmd.CommandText = s.Sql()
            For Each n In s.Params()
                If prms.ContainsKey(n) Then cmd.Parameters.AddWithValue(n, prms(n))
            Next
            Using r = cmd.ExecuteReader()
                If r.FieldCount = 0 Then
                    Dim cmdCode = If(s.Verb = "INSERT", &HC3, If(s.Verb = "DELETE", &HC4, If(s.Verb = "UPDATE", &HC5, 0)))
                    w.Done(doneTok, more Or If(cmdCode = 0, 0, &H10), cmdCode, Math.Max(0, r.RecordsAffected))
                    Return
                End If
                Dim n = r.FieldCount
                Dim decl = Enumerable.Range(0, n).Select(Function(i) r.GetDataTypeName(i)).ToArray()
                Dim names = Enumerable.Range(0, n).Select(Function(i) r.GetName(i)).ToArray()
                Dim info As DataTable = If(browse, r.GetSchemaTable(), Nothing)
                Dim rows As New List(Of Object())
                While Not fmtOnly AndAlso r.Read()
                    Dim v(n - 1) As Object
                    For i = 0 To n - 1
                        v(i) = r.GetValue(i)
                    Next
                    rows.Add(v)
                End While
                Dim types = Enumerable.Range(0, n).Select(Function(i) If(ColType.FromDecl(decl(i)), ColType.Infer(rows.Select(Function(x) x(i))))).ToArray()
                w.Write(CByte(&H81)) : w.Write(CUShort(n))
                For i = 0 To n - 1
                    types(i).WriteMeta(w, names(i))
                    w.Write(TdsWriter.BVar(names(i)))
                Next
                If info IsNot Nothing Then WriteBrowseInfo(w, info)
                For Each v In rows
                    w.Write(CByte(&HD1))
                    For i = 0 To n - 1
                        types(i).WriteValue(w, v(i))
                    Next
                Next
                w.Done(doneTok, more Or If(fmtOnly, 0, &H10), &HC1, rows.Count)
            End Using
        End Using
    End Sub

    ' TABNAME + COLINFO (SET NO_BROWSETABLE ON): the base table of each column and its key columns, for SqlCommandBuilder.
    Private Sub WriteBrowseInfo(w As TdsWriter, info As DataTable)
        Dim tables As New List(Of String)
        Dim col As New TdsWriter
        For i = 0 To info.Rows.Count - 1
            Dim t = Convert.ToString(info.Rows(i)("BaseTableName"))
            If t <> "" AndAlso Not tables.Contains(t) Then tables.Add(t)
            Dim isKey = TypeOf info.Rows(i)("IsKey") Is Boolean AndAlso CBool(info.Rows(i)("IsKey"))
            col.Write(CByte(i + 1)) : col.Write(CByte(tables.IndexOf(t) + 1)) : col.Write(CByte(If(t = "", 4, If(isKey, 8, 0))))
        Next
        Dim tab As New TdsWriter
        For Each t In tables
            tab.Write(CByte(2)) : tab.UsVarchar("dbo") : tab.UsVarchar(t)
        Next
        w.Token(&HA4, tab.ToArray())
        w.Token(&HA5, col.ToArray())
    End Sub
End Class
