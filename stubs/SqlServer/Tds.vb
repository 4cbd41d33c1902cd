' Stand-in for Microsoft SQL Server, written for this program: the TDS 7.x protocol (listener,
' PRELOGIN, LOGIN7, SQL batches, RPC sp_executesql, attention, reset connection) and the tokens
' of its answers.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class ColInfo
  Public Name As String
  Public Type As SqlType
  Public Sub New(name As String, type As SqlType)
    Me.Name = name : Me.Type = type
  End Sub
End Class

' Builds the token stream of one answer.
Public Class TokenWriter
  Public ReadOnly Buf As New MemoryStream()
  Public ReadOnly W As BinaryWriter
  Public InProc As Boolean        ' inside an RPC: DONEINPROC instead of DONE
  Public Sub New()
    W = New BinaryWriter(Buf, Encoding.Unicode)
  End Sub

  Public Sub BVarChar(s As String)
    s = If(s, "")
    W.Write(CByte(s.Length)) : W.Write(Encoding.Unicode.GetBytes(s))
  End Sub
  Public Sub USVarChar(s As String)
    s = If(s, "")
    W.Write(CUShort(s.Length)) : W.Write(Encoding.Unicode.GetBytes(s))
  End Sub

  Public Sub EnvChange(type As Byte, newV As String, oldV As String)
    W.Write(CByte(&HE3))
    W.Write(CUShort(1 + 1 + newV.Length * 2 + 1 + oldV.Length * 2))
    W.Write(type) : BVarChar(newV) : BVarChar(oldV)
  End Sub
  Public Sub EnvCollation()
    W.Write(CByte(&HE3)) : W.Write(CUShort(8)) : W.Write(CByte(7))
    W.Write(CByte(5)) : W.Write(SqlType.Collation) : W.Write(CByte(0))
  End Sub
  Public Sub EnvResetAck()
    W.Write(CByte(&HE3)) : W.Write(CUShort(3)) : W.Write(CByte(18)) : W.Write(CByte(0)) : W.Write(CByte(0))
  End Sub

  Public Sub Message(isError As Boolean, number As Integer, severity As Byte, msg As String, Optional state As Byte = 1)
    ' Every message carries this fixed server name, an empty procedure name and line number 1. SQL
    ' Server reports the batch line that raised the message.
    Dim server = "SQLSTANDIN"
    W.Write(CByte(If(isError, &HAA, &HAB)))
    W.Write(CUShort(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4))
    W.Write(number) : W.Write(state) : W.Write(severity)
    USVarChar(msg) : BVarChar(server) : BVarChar("") : W.Write(1)
  End Sub

  Public Sub Done(status As UShort, curCmd As UShort, count As Long, Optional token As Byte = 0)
    If token = 0 Then token = If(InProc, CByte(&HFF), CByte(&HFD))
    W.Write(token) : W.Write(status) : W.Write(curCmd) : W.Write(CULng(count))
  End Sub

  Public Sub ColMetadata(cols As IList(Of ColInfo))
    W.Write(CByte(&H81)) : W.Write(CUShort(cols.Count))
    For Each c In cols
      ' UserType 0 and the same flags go out for every column, so unlike SQL Server's metadata
      ' they do not follow the column's nullability or identity.
      W.Write(0UI) : W.Write(CUShort(&H9))
      c.Type.WriteTypeInfo(W)
      BVarChar(c.Name)
    Next
  End Sub

  Public Sub Row(cols As IList(Of ColInfo), values As Object())
    W.Write(CByte(&HD1))
    For i = 0 To cols.Count - 1
      cols(i).Type.WriteValue(W, values(i))
    Next
  End Sub

  Public Sub LoginAck()
    Dim prog = "Microsoft SQL Server"
    W.Write(CByte(&HAD)) : W.Write(CUShort(1 + 4 + 1 + prog.Length * 2 + 4))
    ' The TDS and server version bytes are fixed, whatever version the client asked for in LOGIN7.
    W.Write(CByte(1)) : W.Write(New Byte() {&H74, 0, 0, 4})
    BVarChar(prog) : W.Write(New Byte() {15, 0, 7, &HD0})
  End Sub

  Public Function TakeBytes() As Byte()
    W.Flush()
    Dim b = Buf.ToArray()
    Buf.SetLength(0)
    Return b
  End Function
End Class

Public Class TdsServer
  Public Shared User As String = "sa"
  Public Shared Password As String = ""
  Private ReadOnly _port As Integer

  Public Sub New(port As Integer)
    _port = port
  End Sub

  Public Sub Run()
    Dim listener As New TcpListener(IPAddress.Loopback, _port)
    listener.Start()
    Log($"listening on 127.0.0.1:{_port}, data in {Storage.DataDir}")
    Dim id = 50
    Do
      Dim client = listener.AcceptTcpClient()
      id += 1
      Dim s As New TdsSession(client, id)
      Dim t As New Thread(AddressOf s.Run) With {.IsBackground = True}
      t.Start()
    Loop
  End Sub

  ' SQL Server Browser (UDP 1434, SSRP): answers every instance name with this server's TCP port, so
  ' that a connection string may name an instance ("127.0.0.1\AGSTECH").
  Public Shared Sub RunBrowser(port As Integer)
    Dim udp As New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
    Log($"SQL Browser answering on 127.0.0.1:1434 (UDP) with TCP port {port}")
    Do
      Dim from As New IPEndPoint(IPAddress.Any, 0)
      Dim req = udp.Receive(from)
      If req.Length = 0 Then Continue Do
      Dim inst = If(req.Length > 1, Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0)), "MSSQLSERVER")
      If req(0) = 2 OrElse req(0) = 3 Then inst = "MSSQLSERVER"
      Dim text = $"ServerName;{Environment.MachineName};InstanceName;{inst};IsClustered;No;Version;15.0.2000.5;tcp;{port};;"
      Dim body = Encoding.ASCII.GetBytes(text)
      Dim resp(body.Length + 2) As Byte
      resp(0) = 5 : resp(1) = CByte(body.Length And &HFF) : resp(2) = CByte(body.Length >> 8)
      Buffer.BlockCopy(body, 0, resp, 3, body.Length)
      udp.Send(resp, resp.Length, from)
      Log($"browser: instance '{inst}' -> tcp {port}")
    Loop
  End Sub

  Private Shared ReadOnly LogLock As New Object()
  Public Shared Sub Log(msg As String)
    SyncLock LogLock
      Console.WriteLine($"{Date.Now:HH:mm:ss.fff} {msg}")
    End SyncLock
  End Sub
End Class

Public Class TdsSession
  Private ReadOnly _client As TcpClient
  Private ReadOnly _stream As NetworkStream
  Private ReadOnly _spid As Integer
  Private _packetSize As Integer = 4096
  Private _session As Session

  Public Sub New(client As TcpClient, spid As Integer)
    _client = client : _stream = client.GetStream() : _spid = spid
    _client.NoDelay = True
  End Sub

  Public Sub Run()
    Try
      Do
        Dim msg = ReadMessage()
        If msg.Data Is Nothing Then Exit Do
        Handle(msg.Type, msg.Status, msg.Data)
      Loop
    Catch ex As IOException
    Catch ex As Exception
      TdsServer.Log($"[{_spid}] connection error: {ex}")
    Finally
      _client.Close()
    End Try
  End Sub

  Private Function ReadExact(n As Integer) As Byte()
    Dim b(n - 1) As Byte
    Dim got = 0
    While got < n
      Dim r = _stream.Read(b, got, n - got)
      If r <= 0 Then Return Nothing
      got += r
    End While
    Return b
  End Function

  Private Function ReadMessage() As (Type As Byte, Status As Byte, Data As Byte())
    Dim ms As New MemoryStream()
    Dim type As Byte = 0, firstStatus As Byte = 0, first = True
    Do
      Dim h = ReadExact(8)
      If h Is Nothing Then Return (0, 0, Nothing)
      Dim len = (CInt(h(2)) << 8) Or h(3)
      If first Then type = h(0) : firstStatus = h(1) : first = False
      If len > 8 Then
        Dim body = ReadExact(len - 8)
        If body Is Nothing Then Return (0, 0, Nothing)
        ms.Write(body, 0, body.Length)
      End If
      If (h(1) And 1) <> 0 Then Exit Do
    Loop
    Return (type, firstStatus, ms.ToArray())
  End Function

  Private Sub Send(type As Byte, data As Byte())
    Dim max = _packetSize - 8
    Dim pos = 0, pid As Byte = 1
    Do
      Dim n = Math.Min(max, data.Length - pos)
      Dim last = pos + n >= data.Length
      Dim p(n + 7) As Byte
      p(0) = type : p(1) = If(last, CByte(1), CByte(0))
      p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And &HFF)
      p(4) = CByte(_spid >> 8) : p(5) = CByte(_spid And &HFF) : p(6) = pid : p(7) = 0
      Buffer.BlockCopy(data, pos, p, 8, n)
      _stream.Write(p, 0, p.Length)
      pos += n : pid = CByte((pid + 1) And &HFF)
      If last Then Exit Do
    Loop
  End Sub

  Private Sub Handle(type As Byte, status As Byte, data As Byte())
    Select Case type
      Case &H12 : PreLogin()
      Case &H10 : Login(data)
      Case 1, 3
        Dim tw As New TokenWriter()
        If (status And &H8) <> 0 OrElse (status And &H10) <> 0 Then
          _session.Reset()
          tw.EnvResetAck()
        End If
        ' an attention packet that arrives while the statement runs interrupts SQLite
        Dim running = True
        Dim watcher As New Thread(Sub()
                                    Dim peek(7) As Byte
                                    While Volatile.Read(running)
                                      Thread.Sleep(100)
                                      Try
                                        Dim gone = _client.Client.Poll(0, SelectMode.SelectRead) AndAlso _client.Available = 0
                                        ' read after the poll: a watcher left over from the last statement must not take the next batch for a gone client
                                        If (gone OrElse (_client.Available >= 8 AndAlso _client.Client.Receive(peek, 8, SocketFlags.Peek) = 8 AndAlso peek(0) = 6)) AndAlso Volatile.Read(running) Then
                                          Dim db = _session.Db
                                          If db IsNot Nothing AndAlso Not db.Closed Then SQLitePCL.raw.sqlite3_interrupt(db.Conn.Handle)
                                          TdsServer.Log($"[{_spid}] {If(gone, "client gone", "attention")}: statement interrupted")
                                          Exit While
                                        End If
                                      Catch ex As Exception
                                        Exit While
                                      End Try
                                    End While
                                  End Sub) With {.IsBackground = True}
        watcher.Start()
        Try
          If type = 1 Then
            Dim text = Encoding.Unicode.GetString(data, SkipHeaders(data), data.Length - SkipHeaders(data))
            _session.ExecuteBatch(text, tw, Nothing)
          Else
            Rpc(data, tw)
          End If
        Finally
          Volatile.Write(running, False)
        End Try
        Send(4, tw.TakeBytes())
      Case 6
        Dim tw As New TokenWriter()
        tw.Done(&H20, 0, 0)
        Send(4, tw.TakeBytes())
      ' A transaction manager request gets a bare DONE and its payload is ignored. No transaction
      ' is begun, committed or rolled back, and no transaction ENVCHANGE is sent, as SQL Server
      ' would send.
      Case 14
        Dim tw As New TokenWriter()
        tw.Done(0, 0, 0)
        Send(4, tw.TakeBytes())
      Case Else
        TdsServer.Log($"[{_spid}] unsupported packet type {type}")
        Dim tw As New TokenWriter()
        tw.Message(True, 50000, 16, $"Unsupported TDS packet type {type}.")
        tw.Done(2, 0, 0)
        Send(4, tw.TakeBytes())
    End Select
  End Sub

  Private Shared Function SkipHeaders(d As Byte()) As Integer
    If d.Length < 4 Then Return 0
    Dim total = BitConverter.ToInt32(d, 0)
    If total >= 4 AndAlso total <= d.Length AndAlso total < 1000 Then Return total
    Return 0
  End Function

  Private Sub PreLogin()
    ' options: VERSION(0), ENCRYPTION(1) = NOT_SUP, INSTOPT(2), THREADID(3), MARS(4); then terminator
    Dim opts As New List(Of (Byte, Byte()))
    opts.Add((0, New Byte() {15, 0, 7, &HD0, 0, 0}))
    ' Encryption is always answered as not supported, whatever the client asks, so a client that
    ' requires encryption gets no TLS handshake here, unlike with SQL Server. MARS is always off.
    opts.Add((1, New Byte() {2}))
    opts.Add((2, New Byte() {0}))
    opts.Add((3, BitConverter.GetBytes(_spid)))
    opts.Add((4, New Byte() {0}))
    Dim ms As New MemoryStream()
    Dim off = opts.Count * 5 + 1
    For Each o In opts
      ms.WriteByte(o.Item1) : ms.WriteByte(CByte(off >> 8)) : ms.WriteByte(CByte(off And &HFF))
      ms.WriteByte(CByte(o.Item2.Length >> 8)) : ms.WriteByte(CByte(o.Item2.Length And &HFF))
      off += o.Item2.Length
    Next
    ms.WriteByte(&HFF)
    For Each o In opts
      ms.Write(o.Item2, 0, o.Item2.Length)
    Next
    Send(4, ms.ToArray())
  End Sub

  Private Shared Function LoginString(d As Byte(), pos As Integer) As String
    Dim off = BitConverter.ToUInt16(d, pos), len = BitConverter.ToUInt16(d, pos + 2)
    If len = 0 OrElse off + len * 2 > d.Length Then Return ""
    Return Encoding.Unicode.GetString(d, off, len * 2)
  End Function

  Private Sub Login(d As Byte())
    Dim pkt = BitConverter.ToInt32(d, 8)
    Dim user = LoginString(d, 40)
    Dim pwOff = BitConverter.ToUInt16(d, 44), pwLen = BitConverter.ToUInt16(d, 46)
    Dim pwBytes(pwLen * 2 - 1) As Byte
    For i = 0 To pwLen * 2 - 1
      Dim b = d(pwOff + i) Xor &HA5
      pwBytes(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
    Next
    Dim pw = Encoding.Unicode.GetString(pwBytes)
    Dim app = LoginString(d, 48)
    Dim dbName = LoginString(d, 68)
    Dim tw As New TokenWriter()
    If Not String.Equals(user, TdsServer.User, StringComparison.OrdinalIgnoreCase) OrElse pw <> TdsServer.Password Then
      TdsServer.Log($"[{_spid}] login failed for user '{user}'")
      tw.Message(True, 18456, 14, $"Login failed for user '{user}'.")
      tw.Done(2, 0, 0)
      Send(4, tw.TakeBytes())
      Return
    End If
    ' An empty database name opens master, where SQL Server falls back to the login's default
    ' database.
    If dbName = "" Then dbName = "master"
    Dim db = Storage.Open(dbName)
    If db Is Nothing Then
      TdsServer.Log($"[{_spid}] login: database '{dbName}' does not exist")
      tw.Message(True, 4060, 11, $"Cannot open database ""{dbName}"" requested by the login. The login failed.")
      tw.Message(True, 18456, 14, $"Login failed for user '{user}'.")
      tw.Done(2, 0, 0)
      Send(4, tw.TakeBytes())
      Return
    End If
    If pkt >= 512 AndAlso pkt <= 32767 Then _packetSize = pkt
    _session = New Session(db, _spid)
    tw.EnvChange(1, db.Name, "master")
    tw.Message(False, 5701, 0, $"Changed database context to '{db.Name}'.", 2)
    tw.EnvCollation()
    tw.EnvChange(2, "us_english", "")
    tw.Message(False, 5703, 0, "Changed language setting to us_english.", 1)
    tw.LoginAck()
    tw.EnvChange(4, _packetSize.ToString(), _packetSize.ToString())
    tw.Done(0, 0, 0)
    TdsServer.Log($"[{_spid}] login '{user}' app '{app}' database '{db.Name}'")
    Send(4, tw.TakeBytes())
  End Sub

  ' ------------------------------------------------------------ RPC
  Private Class Reader
    Public D As Byte(), P As Integer
    Public Function U8() As Byte
      P += 1 : Return D(P - 1)
    End Function
    Public Function U16() As Integer
      P += 2 : Return BitConverter.ToUInt16(D, P - 2)
    End Function
    Public Function I32() As Integer
      P += 4 : Return BitConverter.ToInt32(D, P - 4)
    End Function
    Public Function Bytes(n As Integer) As Byte()
      Dim b(n - 1) As Byte
      Buffer.BlockCopy(D, P, b, 0, n) : P += n : Return b
    End Function
    Public Function BStr() As String
      Dim n = U8() : Return Encoding.Unicode.GetString(Bytes(n * 2))
    End Function
    Public Function Plp() As Byte()
      Dim total = BitConverter.ToUInt64(D, P) : P += 8
      If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
      Dim ms As New MemoryStream()
      Do
        Dim n = I32()
        If n = 0 Then Exit Do
        ms.Write(D, P, n) : P += n
      Loop
      Return ms.ToArray()
    End Function
  End Class

  Private Sub Rpc(data As Byte(), tw As TokenWriter)
    Dim r As New Reader With {.D = data, .P = SkipHeaders(data)}
    Dim procName As String
    Dim nameLen = r.U16()
    If nameLen = &HFFFF Then
      Dim pid = r.U16()
      ' Only ids 10 and 12 get their names. Other ids, which SQL Server maps to procedures such as
      ' sp_prepare and the cursor procedures, come through as proc#n.
      procName = If(pid = 10, "sp_executesql", If(pid = 12, "sp_execute", "proc#" & pid))
    Else
      procName = Encoding.Unicode.GetString(r.Bytes(nameLen * 2))
    End If
    r.U16() ' option flags
    Dim pars As New List(Of (Name As String, Type As SqlType, Value As Object))
    Try
      While r.P < data.Length
        Dim pname = r.BStr()
        ' The status byte, which in TDS marks output parameters, is dropped, so the session gets
        ' no output flag for any parameter.
        r.U8() ' status
        pars.Add(ReadParam(r, pname))
      End While
    Catch ex As Exception
      TdsServer.Log($"[{_spid}] RPC parameter error: {ex.Message}")
      tw.Message(True, 8000, 16, "The stand-in could not read an RPC parameter: " & ex.Message)
      tw.Done(2, 0, 0, &HFE)
      Return
    End Try
    tw.InProc = True
    If procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) AndAlso pars.Count > 0 Then
      Dim sql = CStr(pars(0).Value)
      Dim vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
      ' The second parameter, the declaration string, is skipped without being checked, so types
      ' come only from each value's TYPE_INFO. SQL Server takes the parameter types from that
      ' declaration.
      For i = 2 To pars.Count - 1
        vars(pars(i).Name) = New Variable With {.Type = pars(i).Type, .Value = pars(i).Value}
      Next
      _session.ExecuteBatch(sql, tw, vars)
    Else
      Dim vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
      Dim i = 0
      For Each p In pars
        vars(If(p.Name = "", "@__p" & i, p.Name)) = New Variable With {.Type = p.Type, .Value = p.Value}
        i += 1
      Next
      _session.ExecuteProcedure(procName, vars, tw)
    End If
  End Sub

  Private Shared Function ReadParam(r As Reader, name As String) As (String, SqlType, Object)
    Dim t = r.U8()
    Select Case t
      Case &H26, &H68, &H6D, &H6E, &H6F, &H24, &H6A, &H6C
        Dim size = r.U8()
        Dim prec = 0, scale = 0
        If t = &H6A OrElse t = &H6C Then prec = r.U8() : scale = r.U8()
        Dim len = r.U8()
        If len = 0 Then Return (name, ParamType(t, size, prec, scale), Nothing)
        Dim b = r.Bytes(len)
        Select Case t
          Case &H26
            Select Case len
              Case 1 : Return (name, New SqlType("tinyint"), CLng(b(0)))
              Case 2 : Return (name, New SqlType("smallint"), CLng(BitConverter.ToInt16(b, 0)))
              Case 4 : Return (name, SqlType.Int, CLng(BitConverter.ToInt32(b, 0)))
              Case Else : Return (name, SqlType.BigInt, BitConverter.ToInt64(b, 0))
            End Select
          Case &H68 : Return (name, SqlType.Bit, CLng(If(b(0) <> 0, 1, 0)))
          Case &H6D : Return (name, SqlType.Float, If(len = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0)))
          Case &H6E
            ' Money becomes a Double, so amounts can lose exactness that SQL Server's fixed-point
            ' money keeps.
            Dim v As Long = If(len = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4))
            Return (name, SqlType.Dec(19, 4), v / 10000.0)
          Case &H6F
            Dim d As Date
            If len = 4 Then
              d = BaseDate.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
            Else
              d = BaseDate.AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
            End If
            Return (name, SqlType.DateTime, DateText(d))
          Case &H24 : Return (name, New SqlType("uniqueidentifier"), New Guid(b).ToString())
          Case Else
            Dim mag(b.Length - 1) As Byte
            Buffer.BlockCopy(b, 1, mag, 0, b.Length - 1)
            ' Decimals also pass through Double, so values with more than about 15 significant
            ' digits lose precision.
            Dim bi As New Numerics.BigInteger(mag)
            Dim v = CDbl(bi) / Math.Pow(10, scale)
            If b(0) = 0 Then v = -v
            Return (name, SqlType.Dec(prec, scale), v)
        End Select
      Case &H28, &H29, &H2A, &H2B
        Dim scale = If(t = &H28, 0, r.U8())
        Dim len = r.U8()
        If len = 0 Then Return (name, New SqlType("datetime2"), Nothing)
        Dim b = r.Bytes(len)
        Dim d As Date = BaseDate
        ' For datetimeoffset the two trailing offset bytes are never read, so the value keeps its
        ' UTC date and time without the offset. datetime2 and datetimeoffset are both typed as
        ' datetime.
        Dim tlen = len - If(t = &H28, 0, 3) - If(t = &H2B, 2, 0)
        Dim units As Long = 0
        For i = 0 To If(t = &H28, 0, tlen) - 1
          units = units Or (CLng(b(i)) << (8 * i))
        Next
        Dim timeTicks = units * CLng(Math.Pow(10, 7 - scale))
        If t = &H29 Then Return (name, New SqlType("time"), DateText(BaseDate.AddTicks(timeTicks)))
        Dim dp = If(t = &H28, 0, tlen)
        Dim days = b(dp) Or (CInt(b(dp + 1)) << 8) Or (CInt(b(dp + 2)) << 16)
        d = Date.MinValue.AddDays(days).AddTicks(If(t = &H28, 0, timeTicks))
        Return (name, New SqlType(If(t = &H28, "date", "datetime")), DateText(d))
      Case &HE7, &HA7, &HEF, &HAF
        Dim max = r.U16()
        r.Bytes(5)
        Dim isUni = (t = &HE7 OrElse t = &HEF)
        Dim b As Byte()
        If max = &HFFFF Then
          b = r.Plp()
        Else
          Dim len = r.U16()
          b = If(len = &HFFFF, Nothing, r.Bytes(len))
        End If
        Dim st = New SqlType(If(isUni, "nvarchar", "varchar"), If(max = &HFFFF, -1, If(isUni, max \ 2, max)))
        If b Is Nothing Then Return (name, st, Nothing)
        ' Varchar bytes are read as Latin-1 whatever the five skipped collation bytes say. SQL
        ' Server decodes them by the collation's code page.
        Return (name, st, If(isUni, Encoding.Unicode.GetString(b), Encoding.Latin1.GetString(b)))
      Case &HA5, &HAD
        Dim max = r.U16()
        Dim b As Byte()
        If max = &HFFFF Then
          b = r.Plp()
        Else
          Dim len = r.U16()
          b = If(len = &HFFFF, Nothing, r.Bytes(len))
        End If
        Return (name, New SqlType("varbinary", If(max = &HFFFF, -1, max)), b)
      Case &H63, &H23, &H22
        r.I32()
        If t <> &H22 Then r.Bytes(5)
        Dim plen = r.U8()
        If plen = 0 Then Return (name, New SqlType(If(t = &H63, "ntext", If(t = &H23, "text", "image"))), Nothing)
        r.Bytes(plen + 8)
        Dim len = r.I32()
        Dim b = r.Bytes(len)
        If t = &H22 Then Return (name, New SqlType("image"), b)
        Return (name, New SqlType(If(t = &H63, "ntext", "text")), If(t = &H63, Encoding.Unicode.GetString(b), Encoding.Latin1.GetString(b)))
      Case &H38 : Return (name, SqlType.Int, CLng(r.I32()))
      Case &H7F : Dim b = r.Bytes(8) : Return (name, SqlType.BigInt, BitConverter.ToInt64(b, 0))
      Case &H34 : Return (name, New SqlType("smallint"), CLng(BitConverter.ToInt16(r.Bytes(2), 0)))
      Case &H30 : Return (name, New SqlType("tinyint"), CLng(r.U8()))
      Case &H32 : Return (name, SqlType.Bit, CLng(r.U8()))
      Case &H3E : Return (name, SqlType.Float, BitConverter.ToDouble(r.Bytes(8), 0))
      Case &H3D
        Dim b = r.Bytes(8)
        Return (name, SqlType.DateTime, DateText(BaseDate.AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))))
    End Select
    Throw New Exception($"unsupported parameter type 0x{t:X2}")
  End Function

  Private Shared Function ParamType(t As Byte, size As Integer, prec As Integer, scale As Integer) As SqlType
    Select Case t
      Case &H26 : Return New SqlType(If(size = 8, "bigint", If(size = 2, "smallint", If(size = 1, "tinyint", "int"))))
      Case &H68 : Return SqlType.Bit
      Case &H6D : Return SqlType.Float
      Case &H6F : Return SqlType.DateTime
      Case &H6A, &H6C : Return SqlType.Dec(prec, scale)
      Case Else : Return SqlType.NVarChar(4000)
    End Select
  End Function
End Class
