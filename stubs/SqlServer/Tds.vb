' Stand-in for Microsoft SQL Server for this project (stubs/SqlServer).
' The TDS side ([MS-TDS] 7.4): packets, PRELOGIN without encryption, LOGIN7, SQL batches, RPC sp_executesql and the reply tokens.
Imports System.Net.Sockets
Imports System.Numerics

Friend Class TdsWriter
    Public ReadOnly Buf As New MemoryStream
    ' SQL_Latin1_General_CP1_CI_AS; text is sent as nvarchar, so the code page only matters to the client's varchar handling
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    Sub BStr(s As String)         ' B_VARCHAR
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>A token whose body has a USHORT length.</summary>
    Sub Token(type As Integer, body As Action(Of TdsWriter))
        Dim w As New TdsWriter
        body(w)
        B(type) : U16(CInt(w.Buf.Length)) : w.Buf.WriteTo(Buf)
    End Sub

    Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Token(&HE3, Sub(w)
                        w.B(type) : w.BStr(newValue) : w.BStr(oldValue)
                    End Sub)
    End Sub

    Sub Message(isError As Boolean, number As Integer, severity As Integer, text As String)
        Token(If(isError, &HAA, &HAB), Sub(w)
                                           w.I32(number) : w.B(1) : w.B(severity)
                                           w.U16(text.Length) : w.Bytes(Encoding.Unicode.GetBytes(text))
                                           ' The line number is always 1, whereas SQL Server
                                           ' reports the line of the batch where the error arose.
                                           w.BStr("JALRORIA-SQL") : w.BStr("") : w.I32(1)
                                       End Sub)
    End Sub

    Sub Done(token As Integer, status As Integer, cmd As Integer, count As Long)
        B(token) : U16(status) : U16(cmd) : I64(count)
    End Sub

    Private Sub Plp(data As Byte())
        If data Is Nothing Then I64(-1) : Return
        I64(data.Length)
        If data.Length > 0 Then I32(data.Length) : Bytes(data)
        I32(0)
    End Sub

    ''' <summary>COLMETADATA and the ROW tokens of one result set; text longer than 4000 characters goes as nvarchar(max).</summary>
    Sub ResultSet(cols As List(Of KeyValuePair(Of String, SqlType)), rows As List(Of Object()))
        Dim wide = cols.Select(Function(c, i) c.Value.Cat = "T"c AndAlso (c.Value.Size = -1 OrElse rows.Any(Function(r) r(i) IsNot Nothing AndAlso CStr(r(i)).Length > 4000))).ToArray
        B(&H81) : U16(cols.Count)
        For i = 0 To cols.Count - 1
            Dim t = cols(i).Value
            I32(0) : U16(&H9)                      ' user type; flags: nullable, updatable
            Select Case t.Cat
                Case "I"c : B(&H26) : B(t.Size)
                Case "B"c : B(&H68) : B(1)
                Case "D"c : B(&H6A) : B(17) : B(Math.Min(38, Math.Max(1, t.Size))) : B(t.Scale)
                Case "M"c : B(&H6E) : B(8)
                Case "F"c : B(&H6D) : B(8)
                Case "W"c : B(&H6F) : B(8)
                Case "X"c : B(&HA5) : U16(&HFFFF)
                Case Else : B(&HE7) : U16(If(wide(i), &HFFFF, 8000)) : Bytes(Collation)
            End Select
            BStr(cols(i).Key)
        Next
        For Each r In rows
            B(&HD1)
            For i = 0 To cols.Count - 1
                Dim v = r(i), t = cols(i).Value
                If v Is Nothing AndAlso t.Cat <> "T"c AndAlso t.Cat <> "X"c Then B(0) : Continue For
                Select Case t.Cat
                    Case "I"c : B(t.Size) : Bytes(BitConverter.GetBytes(CLng(v)).Take(t.Size).ToArray)
                    Case "B"c : B(1) : B(If(CBool(v), 1, 0))
                    Case "D"c : Dec(CDec(v), t.Scale)
                    Case "M"c
                        Dim m = CLng(Decimal.Round(CDec(v) * 10000D))
                        B(8) : I32(CInt(m >> 32)) : Bytes(BitConverter.GetBytes(m).Take(4).ToArray)
                    Case "F"c : B(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
                    Case "W"c
                        Dim d = CDate(v)
                        B(8) : I32((d.Date - New DateTime(1900, 1, 1)).Days) : I32(CInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
                    Case "X"c : Plp(CType(v, Byte()))
                    Case Else
                        Dim b = If(v Is Nothing, Nothing, Encoding.Unicode.GetBytes(CStr(v)))
                        If wide(i) Then
                            Plp(b)
                        ElseIf b Is Nothing Then
                            U16(&HFFFF)
                        Else
                            U16(b.Length) : Bytes(b)
                        End If
                End Select
            Next
        Next
    End Sub

    Private Sub Dec(v As Decimal, scale As Integer)
        v = Math.Round(v, scale)
        Dim bits = Decimal.GetBits(v), sc = (bits(3) >> 16) And &HFF
        Dim m = New BigInteger(bits(0) And &HFFFFFFFFL) + (New BigInteger(bits(1) And &HFFFFFFFFL) << 32) + (New BigInteger(bits(2) And &HFFFFFFFFL) << 64)
        m *= BigInteger.Pow(10, scale - sc)
        Dim mb = m.ToByteArray(), out(15) As Byte
        Array.Copy(mb, out, Math.Min(16, mb.Length))
        B(17) : B(If(v < 0, 0, 1)) : Bytes(out)
    End Sub

    ''' <summary>Sends the buffer as packets of the given type, each at most size bytes.</summary>
    Sub Send(net As Stream, type As Integer, size As Integer)
        Dim data = Buf.ToArray, pos = 0, id = 1
        Do
            Dim n = Math.Min(size - 8, data.Length - pos), last = pos + n >= data.Length
            net.Write({CByte(type), CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 0, CByte(id And &HFF), 0}, 0, 8)
            net.Write(data, pos, n)
            pos += n : id += 1
        Loop Until pos >= data.Length
        net.Flush()
    End Sub
End Class

Friend Class TdsReader
    Public Data As Byte(), Pos As Integer
    Sub New(d As Byte(), p As Integer)
        Data = d : Pos = p
    End Sub
    Function B() As Integer
        Pos += 1 : Return Data(Pos - 1)
    End Function
    Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Function Take(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(Data, Pos, r, 0, n) : Pos += n
        Return r
    End Function
    Function Str(chars As Integer) As String
        Return Encoding.Unicode.GetString(Take(chars * 2))
    End Function
    Function Plp() As Byte()
        Pos += 8
        If BitConverter.ToInt64(Data, Pos - 8) = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n) : Pos += n
        Loop
        Return ms.ToArray
    End Function

    ''' <summary>One RPC parameter value (TYPE_INFO then the value), as a value SQLite can bind.</summary>
    Function Value() As Object
        Dim t = B()
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H6A, &H6C, &H24, &H30, &H34, &H38, &H7F, &H32, &H3E, &H3B, &H3C, &H3D, &H7A
                Dim fixedLen = New Dictionary(Of Integer, Integer) From {{&H30, 1}, {&H34, 2}, {&H38, 4}, {&H7F, 8}, {&H32, 1}, {&H3E, 8}, {&H3B, 4}, {&H3C, 8}, {&H3D, 8}, {&H7A, 4}}
                Dim n As Integer, scale = 0
                If fixedLen.ContainsKey(t) Then
                    n = fixedLen(t) : t = If(t = &H32, &H68, If(t = &H3E OrElse t = &H3B, &H6D, If(t = &H3C OrElse t = &H7A, &H6E, If(t = &H3D, &H6F, &H26))))
                Else
                    B()
                    If t = &H6A OrElse t = &H6C Then B() : scale = B()
                    n = B()
                End If
                If n = 0 Then Return Nothing
                Dim d = Take(n)
                Select Case t
                    Case &H26 : Return If(n = 1, CLng(d(0)), If(n = 2, CLng(BitConverter.ToInt16(d, 0)), If(n = 4, CLng(BitConverter.ToInt32(d, 0)), BitConverter.ToInt64(d, 0))))
                    Case &H68 : Return If(d(0) <> 0, 1L, 0L)
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(d, 0)), BitConverter.ToDouble(d, 0))
                    ' Money arrives as a Double after dividing by 10000, so very large amounts can
                    ' lose their last digits, unlike SQL Server, which keeps money exact.
                    Case &H6E : Return If(n = 4, BitConverter.ToInt32(d, 0), (CLng(BitConverter.ToInt32(d, 0)) << 32) Or BitConverter.ToUInt32(d, 4)) / 10000.0
                    Case &H6F
                        Dim day0 = New DateTime(1900, 1, 1)
                        Dim dt = If(n = 4, day0.AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2)),
                                           day0.AddDays(BitConverter.ToInt32(d, 0)).AddMilliseconds(BitConverter.ToUInt32(d, 4) / 0.3))
                        Return dt.ToString("yyyy-MM-dd HH:mm:ss.fff")
                    Case &H24 : Return New Guid(d).ToString.ToUpperInvariant
                    Case Else
                        Dim m = New BigInteger(d.Skip(1).Concat({CByte(0)}).ToArray)
                        ' Decimal and numeric parameters become Double, so digits beyond about 15
                        ' to 17 significant figures are lost, whereas SQL Server keeps the exact
                        ' value.
                        Return CDbl(m) / Math.Pow(10, scale) * If(d(0) = 0, -1, 1)
                End Select
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim max = U16(), isText = t <> &HA5 AndAlso t <> &HAD
                If isText Then Take(5)
                Dim d As Byte()
                If max = &HFFFF Then
                    d = Plp()
                Else
                    Dim n = U16()
                    d = If(n = &HFFFF, Nothing, Take(n))
                End If
                If d Is Nothing Then Return Nothing
                ' Varchar text is decoded as Latin-1 whatever collation the client sent. SQL
                ' Server uses the collation's code page (1252 for the default one), which differs
                ' for bytes 0x80 to 0x9F.
                Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(d), If(isText, CObj(Encoding.Latin1.GetString(d)), d))
            Case &H63, &H23, &H22
                I32()
                If t <> &H22 Then Take(5)
                Dim n = I32()
                If n = -1 Then Return Nothing
                Dim d = Take(n)
                Return If(t = &H63, Encoding.Unicode.GetString(d), If(t = &H23, CObj(Encoding.Latin1.GetString(d)), d))
        End Select
        Throw New TsqlError(8016, $"The incoming RPC request has a parameter of type 0x{t:X2} that this server does not support.")
    End Function
End Class

''' <summary>One client connection.</summary>
Friend Class TdsConnection
    Private ReadOnly Client As TcpClient, Net As NetworkStream
    Private PacketSize As Integer = 4096
    Private Session As Session

    Sub New(c As TcpClient)
        Client = c : Net = c.GetStream()
    End Sub

    Sub Run()
        Try
            Do
                Dim type, status As Integer
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : If Not Login(msg) Then Exit Do
                    Case &H1, &H3
                        If Session Is Nothing Then Exit Do
                        ' Only the database is reset here. SQL Server's connection reset also
                        ' drops temp tables and restores SET options. In this stub, when the login
                        ' database is already current, Use returns early and the SQLite
                        ' connection, temp tables included, is kept.
                        If (status And &H18) <> 0 Then                ' RESETCONNECTION: back to the login database
                            SyncLock Gate
                                Session.Use(Session.LoginDb)
                            End SyncLock
                        End If
                        If type = 1 Then
                            Respond(Encoding.Unicode.GetString(msg, AllHeaders(msg), msg.Length - AllHeaders(msg)), Nothing, False)
                        Else
                            Rpc(msg)
                        End If
                    Case &H6
                        Dim w As New TdsWriter
                        w.Done(&HFD, &H20, 0, 0) : w.Send(Net, 4, PacketSize)
                    Case Else
                        Dim w As New TdsWriter
                        w.Message(True, 50000, 16, $"TDS message type {type} is not supported by this server.")
                        w.Done(&HFD, 2, 0, 0) : w.Send(Net, 4, PacketSize)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("connection: " & ex.ToString)
        Finally
            SyncLock Gate
                Session?.Close()
            End SyncLock
            Client.Close()
        End Try
    End Sub

    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream, head(7) As Byte, first = True
        Do
            If Not Fill(head) Then Return Nothing
            Dim body((head(2) * 256 + head(3)) - 9) As Byte
            If Not Fill(body) Then Return Nothing
            If first Then type = head(0) : status = head(1) : first = False
            ms.Write(body, 0, body.Length)
            If (head(1) And 1) <> 0 Then Return ms.ToArray
        Loop
    End Function

    Private Function Fill(buf As Byte()) As Boolean
        Dim got = 0
        While got < buf.Length
            Dim n = Net.Read(buf, got, buf.Length - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Private Shared Function AllHeaders(msg As Byte()) As Integer
        Dim n = If(msg.Length >= 4, BitConverter.ToInt32(msg, 0), 0)
        Return If(n >= 4 AndAlso n <= msg.Length, n, 0)
    End Function

    Private Sub PreLogin()
        ' VERSION, ENCRYPTION = NOT_SUP (2), INSTOPT, MARS off, terminator
        Dim w As New TdsWriter
        ' ENCRYPTION is answered NOT_SUP, so clients that require encryption cannot connect,
        ' unlike SQL Server, which can negotiate TLS.
        Dim opts = {(0, New Byte() {15, 0, 7, &HD0, 0, 0}), (1, New Byte() {2}), (2, New Byte() {0}), (4, New Byte() {0})}
        Dim offset = opts.Length * 5 + 1
        For Each o In opts
            w.B(o.Item1) : w.B(offset >> 8) : w.B(offset) : w.B(0) : w.B(o.Item2.Length)
            offset += o.Item2.Length
        Next
        w.B(&HFF)
        For Each o In opts : w.Bytes(o.Item2) : Next
        w.Send(Net, 4, PacketSize)
    End Sub

    Private Function Login(msg As Byte()) As Boolean
        Dim field = Function(at As Integer) Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, at), BitConverter.ToUInt16(msg, at + 2) * 2)
        Dim size = BitConverter.ToInt32(msg, 8), user = field(40), db = field(68)
        If size >= 512 AndAlso size <= 32767 Then PacketSize = size
        ' The LOGIN7 password is never read and any user name is accepted, where SQL Server checks
        ' the credentials and answers 18456 on failure.
        Session = New Session
        Dim w As New TdsWriter
        Try
            SyncLock Gate
                Session.Use(If(db = "", "master", db))
            End SyncLock
            Session.LoginDb = Session.Db
        Catch ex As TsqlError
            w.Message(True, 4060, 11, $"Cannot open database ""{db}"" requested by the login. The login failed.")
            w.Message(True, 18456, 14, $"Login failed for user '{user}'.")
            w.Done(&HFD, 2, 0, 0) : w.Send(Net, 4, PacketSize)
            Return False
        End Try
        w.EnvChange(1, Session.Db, "master")
        w.Message(False, 5701, 0, $"Changed database context to '{Session.Db}'.")
        w.Token(&HE3, Sub(x)
                          x.B(7) : x.B(5) : x.Bytes(TdsWriter.Collation) : x.B(0)
                      End Sub)
        w.EnvChange(2, "us_english", "")
        w.Token(&HAD, Sub(x)
                          x.B(1) : x.Bytes({&H74, 0, 0, 4}) : x.BStr("JALRORIA SQL stand-in") : x.Bytes({15, 0, 7, &HD0})
                      End Sub)
        w.EnvChange(4, PacketSize.ToString, PacketSize.ToString)
        w.Done(&HFD, 0, 0, 0)
        w.Send(Net, 4, PacketSize)
        Return True
    End Function

    Private Sub Rpc(msg As Byte())
        Dim r As New TdsReader(msg, AllHeaders(msg))
        Dim nameLen = r.U16(), proc = If(nameLen = &HFFFF, If(r.U16() = 10, "sp_executesql", "?"), r.Str(nameLen))
        r.U16()
        Dim vals As New List(Of KeyValuePair(Of String, Object))
        Try
            While r.Pos < msg.Length AndAlso msg(r.Pos) <> &H80 AndAlso msg(r.Pos) <> &HFF
                Dim name = r.Str(r.B())
                r.B()
                vals.Add(New KeyValuePair(Of String, Object)(name, r.Value()))
            End While
            ' Only sp_executesql, by name or by procedure id 10, is run. Any other procedure gives
            ' 2812, even system procedures that SQL Server provides.
            If Not proc.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse vals.Count = 0 Then
                Throw New TsqlError(2812, $"Could not find stored procedure '{proc}'.")
            End If
        Catch ex As TsqlError
            Dim w As New TdsWriter
            w.Message(True, ex.Number, ex.Severity, ex.Message) : w.Done(&HFE, 2, 0, 0) : w.Send(Net, 4, PacketSize)
            Return
        End Try
        Dim prms = vals.Skip(2).ToDictionary(Function(p) p.Key, Function(p) p.Value)
        Respond(CStr(vals(0).Value), prms, True)
    End Sub

    ''' <summary>Runs the batch and sends its results: per statement a result set and DONE (DONEINPROC inside an RPC).</summary>
    Private Sub Respond(sql As String, prms As Dictionary(Of String, Object), rpc As Boolean)
        Dim results As New List(Of StmtResult), err As TsqlError = Nothing, oldDb = Session.Db
        Try
            Session.Execute(sql, prms, results)
        Catch ex As TsqlError
            err = ex
        Catch ex As Exception
            err = New TsqlError(50000, ex.Message)
        End Try
        Dim w As New TdsWriter, doneTok = If(rpc, &HFF, &HFD)
        For i = 0 To results.Count - 1
            Dim r = results(i)
            If r.NewDb IsNot Nothing Then
                w.EnvChange(1, r.NewDb, oldDb) : oldDb = r.NewDb
                w.Message(False, 5701, 0, $"Changed database context to '{r.NewDb}'.")
            End If
            If r.Columns IsNot Nothing Then w.ResultSet(r.Columns, r.Rows)
            Dim more = i < results.Count - 1 OrElse err IsNot Nothing OrElse rpc
            w.Done(doneTok, If(more, 1, 0) Or If(r.Count >= 0, &H10, 0), r.Cmd, Math.Max(r.Count, 0))
        Next
        If err IsNot Nothing Then
            w.Message(True, err.Number, err.Severity, err.Message)
            w.Done(If(rpc, &HFE, &HFD), 2, 0, 0)
        ElseIf rpc Then
            ' The return status is always 0, and no RETURNVALUE tokens are sent. Parameters
            ' declared OUTPUT never come back to the client, unlike in SQL Server.
            w.B(&H79) : w.I32(0)
            w.Done(&HFE, 0, 0, 0)
        ElseIf results.Count = 0 Then
            w.Done(&HFD, 0, 0, 0)
        End If
        w.Send(Net, 4, PacketSize)
    End Sub
End Class
