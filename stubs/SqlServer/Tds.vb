' Stands in for SQL Server: a TDS server handing the SQL to SQLite (this file: the TDS 7.4 protocol, see MS-TDS).
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

' One column of a result set as it goes out in COLMETADATA.
Public Class ColInfo
    Public Name As String
    Public Kind As String          ' int, bigint, smallint, tinyint, bit, datetime, float, money, decimal, guid, nvarchar, varbinary
    Public Size As Integer = -1    ' characters or bytes; -1 = max
    Public Precision As Byte = 18
    Public Scale As Byte = 0
    Public Nullable As Boolean = True
    Public Identity As Boolean
    Public IsKey As Boolean
    Public BaseTable As String
    Public BaseColumn As String
End Class

' One result of a statement: columns and rows (Nothing columns = no result set, only a count).
Public Class StmtResult
    Public Cols As List(Of ColInfo)
    Public Rows As New List(Of Object())
    Public Count As Long = -1      ' -1: no DONE_COUNT
    Public CurCmd As UShort = &HC1
    Public Browse As Boolean       ' send TABNAME and COLINFO (SET NO_BROWSETABLE ON)
End Class

Public Class SqlError
    Inherits Exception
    Public Number As Integer
    Sub New(msg As String, Optional number As Integer = 50000)
        MyBase.New(msg)
        Me.Number = number
    End Sub
End Class

' A typed parameter value received in an RPC.
Public Class TdsParam
    Public Name As String
    Public Value As Object          ' DBNull.Value for NULL
    Public TypeName As String
End Class

Public Class TdsConnection
    Private ReadOnly client As TcpClient
    Private ReadOnly ns As NetworkStream
    Private packetSize As Integer = 4096
    Private session As Session
    Private ReadOnly dataFolder As String, schemaScript As String
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Sub New(c As TcpClient, dataFolder As String, schemaScript As String)
        client = c : ns = c.GetStream() : Me.dataFolder = dataFolder : Me.schemaScript = schemaScript
    End Sub

    Public Sub Run()
        Try
            Do
                Dim pkt = ReadMessage()
                If pkt Is Nothing Then Exit Do
                Dim type = pkt.Item1, status = pkt.Item2, data = pkt.Item3
                If (status And &H18) <> 0 AndAlso session IsNot Nothing Then session.Reset()
                Select Case type
                    Case 18 : SendPrelogin()
                    Case 16 : Login(data)
                    Case 1 : RunBatch(data)
                    Case 3 : RunRpc(data)
                    Case 14 : RunTransaction(data)
                    Case 6 : Dim w As New TokenWriter() : w.Done(&HFD, &H20, 0, 0) : Send(w)
                    ' A bulk load message (type 7), like any other type not listed, ends the
                    ' connection here, whereas SQL Server accepts bulk load.
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("connection error: " & ex.ToString())
        Finally
            If session IsNot Nothing Then session.Dispose()
            client.Close()
        End Try
    End Sub

    ' Reads one whole message (all packets up to EOM): type, status of the first packet, payload.
    Private Function ReadMessage() As Tuple(Of Byte, Byte, Byte())
        Dim ms As New MemoryStream()
        Dim type As Byte = 0, firstStatus As Byte = 0, first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            Dim len = (CInt(h(2)) << 8) Or h(3)
            Dim body = ReadExact(len - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If first Then type = h(0) : firstStatus = h(1) : first = False
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return Tuple.Create(type, firstStatus, ms.ToArray())
    End Function

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte, off = 0
        While off < n
            Dim r = ns.Read(b, off, n - off)
            If r <= 0 Then Return Nothing
            off += r
        End While
        Return b
    End Function

    Private Sub Send(w As TokenWriter, Optional type As Byte = 4)
        Dim data = w.ToArray()
        If Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") = "2" Then Console.Error.WriteLine("OUT " & BitConverter.ToString(data))
        Dim max = packetSize - 8, off = 0, id As Byte = 1
        Do
            Dim n = Math.Min(max, data.Length - off)
            Dim last = off + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = type : p(1) = If(last, CByte(1), CByte(0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And &HFF)
            ' Bytes 4 and 5 of each packet header are left zero here, whereas SQL Server puts the
            ' session's process id there.
            p(6) = id : id = CByte((id + 1) And &HFF)
            Array.Copy(data, off, p, 8, n)
            ns.Write(p, 0, p.Length)
            off += n
            If last Then Exit Do
        Loop
    End Sub

    ' An ATTENTION packet (type 6) is waiting on the socket, or the client has gone: the running statement stops.
    Private Function AttentionWaiting() As Boolean
        Try
            If client.Available = 0 Then Return client.Client.Poll(0, SelectMode.SelectRead)
            If client.Available < 8 Then Return False
            Dim b(0) As Byte
            Return client.Client.Receive(b, 0, 1, SocketFlags.Peek) = 1 AndAlso b(0) = 6
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' The client's PRELOGIN payload is never read: the same reply goes out whatever options or
    ''' instance name the client sent, unlike SQL Server, which answers according to what the client
    ''' asked for.
    ''' </summary>
    Private Sub SendPrelogin()
        ' options: VERSION(6), ENCRYPTION(1) = ENCRYPT_NOT_SUP, INSTOPT(1), THREADID(0), MARS(1)
        Dim w As New TokenWriter()
        Dim opts As Byte() = {0, 1, 2, 3, 4}
        Dim lens As Integer() = {6, 1, 1, 0, 1}
        Dim off = opts.Length * 5 + 1
        For i = 0 To opts.Length - 1
            w.B(opts(i)) : w.B(CByte(off >> 8)) : w.B(CByte(off And &HFF)) : w.B(0) : w.B(CByte(lens(i)))
            off += lens(i)
        Next
        w.B(&HFF)
        w.Bytes({15, 0, 7, &HD0, 0, 0}) ' version 15.0.2000
        w.B(2) : w.B(0) : w.B(0)
        Send(w)
    End Sub

    Private Shared Function UStr(data As Byte(), offPos As Integer) As String
        Dim off = BitConverter.ToUInt16(data, offPos), len = BitConverter.ToUInt16(data, offPos + 2)
        Return Encoding.Unicode.GetString(data, off, len * 2)
    End Function

    Private Sub Login(data As Byte())
        ' Only the requested packet size and the database name are read from LOGIN7; user name and
        ' password are never checked, whereas SQL Server refuses a login it cannot authenticate.
        Dim requested = BitConverter.ToInt32(data, 8)
        Dim db = UStr(data, 68)
        If db = "" Then db = "master"
        Dim w As New TokenWriter()
        Try
            session = New Session(dataFolder, schemaScript, db)
            session.CancelRequested = AddressOf AttentionWaiting
        Catch ex As Exception
            Console.Error.WriteLine("cannot open database " & db & ": " & ex.ToString())
            WriteError(w, New SqlError("Cannot open database '" & db & "' requested by the login. " & ex.Message, 4060))
            w.Done(&HFD, 2, 0, 0)
            Send(w)
            Return
        End Try
        w.EnvChange(1, db, "master")
        w.B(&HE3) : w.U16(8) : w.B(7) : w.B(5) : w.Bytes(Collation) : w.B(0)
        If requested >= 512 AndAlso requested <= 32767 Then
            w.EnvChange(4, requested.ToString(), packetSize.ToString())
        End If
        ' LOGINACK
        Dim prog = "Microsoft SQL Server"
        w.B(&HAD) : w.U16(CUShort(1 + 4 + 1 + prog.Length * 2 + 4))
        w.B(1) : w.Bytes({&H74, 0, 0, 4}) : w.BStr(prog) : w.Bytes({15, 0, 7, &HD0})
        w.Done(&HFD, 0, 0, 0)
        Send(w)
        If requested >= 512 AndAlso requested <= 32767 Then packetSize = requested
    End Sub

    Private Shared Function SkipHeaders(data As Byte()) As Integer
        Return BitConverter.ToInt32(data, 0)
    End Function

    Private Sub RunBatch(data As Byte())
        Dim off = SkipHeaders(data)
        Dim sql = Encoding.Unicode.GetString(data, off, data.Length - off)
        Dim w As New TokenWriter()
        Dim results As New List(Of StmtResult)()
        Try
            session.Execute(sql, New List(Of TdsParam)(), results)
            WriteResults(w, results, &HFD)
            w.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            WriteResults(w, results, &HFD)
            WriteError(w, ex)
            w.Done(&HFD, 2, 0, 0)
        End Try
        Send(w)
    End Sub

    Private Sub WriteError(w As TokenWriter, ex As Exception)
        Dim num = If(TypeOf ex Is SqlError, DirectCast(ex, SqlError).Number, 50000)
        Dim msg = ex.Message
        If Not TypeOf ex Is SqlError AndAlso Not TypeOf ex Is Microsoft.Data.Sqlite.SqliteException Then
            Console.Error.WriteLine(ex.ToString())
        End If
        Dim body As New TokenWriter()
        body.I32(num) : body.B(1) : body.B(16) : body.UsStr(msg) : body.BStr("gartelix") : body.BStr("") : body.I32(1)
        Dim b = body.ToArray()
        w.B(&HAA) : w.U16(CUShort(b.Length)) : w.Bytes(b)
    End Sub

    Private Sub WriteResults(w As TokenWriter, results As List(Of StmtResult), doneToken As Byte)
        For Each r In results
            If r.Cols IsNot Nothing Then
                w.ColMetadata(r.Cols)
                If r.Browse Then w.BrowseInfo(r.Cols)
                For Each row In r.Rows
                    w.Row(r.Cols, row)
                Next
            End If
            w.Done(doneToken, If(r.Count >= 0, &H11US, &H1US), r.CurCmd, Math.Max(r.Count, 0))
        Next
    End Sub

    Private Sub RunRpc(data As Byte())
        Dim rd As New TokenReader(data)
        rd.Pos = SkipHeaders(data)
        Dim w As New TokenWriter()
        Dim results As New List(Of StmtResult)()
        Try
            Dim nameLen = rd.U16()
            Dim proc As String
            If nameLen = &HFFFF Then
                Dim id = rd.U16()
                proc = If(id = 10, "sp_executesql", "proc" & id)
            Else
                proc = rd.Str(nameLen)
            End If
            rd.U16() ' option flags
            Dim ps As New List(Of TdsParam)()
            While rd.Pos < data.Length
                ' Reading stops at the first batch separator, so only the first request of a
                ' multi-RPC message is run here, whereas SQL Server runs each request in turn.
                If data(rd.Pos) = &HFF OrElse data(rd.Pos) = &H80 Then Exit While
                ps.Add(rd.Param())
            End While
            If proc.ToLowerInvariant().EndsWith("sp_executesql") Then
                Dim sql = CStr(ps(0).Value)
                ' The second sp_executesql argument, the parameter declaration string, is skipped,
                ' and the values keep the types they arrived with; SQL Server instead parses that
                ' declaration and converts each value to the declared type.
                Dim named = ps.Skip(2).ToList()
                session.Execute(sql, named, results)
            ElseIf proc.ToLowerInvariant().EndsWith("sp_reset_connection") Then
                session.Reset()
            Else
                ' Any procedure other than these two, including system ones such as sp_prepare or
                ' sp_prepexec, is reported as not found here, whereas SQL Server runs them.
                Throw New SqlError("Could not find stored procedure '" & proc & "'.", 2812)
            End If
            WriteResults(w, results, &HFF)
            w.B(&H79) : w.I32(0)
            w.Done(&HFE, 0, &HE0, 0)
        Catch ex As Exception
            WriteResults(w, results, &HFF)
            WriteError(w, ex)
            w.Done(&HFE, 2, &HE0, 0)
        End Try
        Send(w)
    End Sub

    Private Sub RunTransaction(data As Byte())
        Dim rd As New TokenReader(data)
        rd.Pos = SkipHeaders(data)
        Dim req = rd.U16()
        Dim w As New TokenWriter()
        Try
            Select Case req
                Case 5 ' begin
                    session.BeginTran()
                    w.B(&HE3) : w.U16(1 + 1 + 8 + 1) : w.B(8) : w.B(8) : w.I64(session.TranId) : w.B(0)
                Case 7, 8 ' commit, rollback
                    Dim oldId = session.TranId
                    If req = 7 Then session.CommitTran() Else session.RollbackTran()
                    w.B(&HE3) : w.U16(1 + 1 + 1 + 8) : w.B(If(req = 7, CByte(9), CByte(10))) : w.B(0) : w.B(8) : w.I64(oldId)
                Case Else
                    ' save point or promote: accepted, nothing to do
            End Select
            w.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            WriteError(w, ex)
            w.Done(&HFD, 2, 0, 0)
        End Try
        Send(w)
    End Sub
End Class

' Reads TDS values from a received message.
Public Class TokenReader
    Public Data As Byte(), Pos As Integer
    Sub New(d As Byte())
        Data = d
    End Sub
    Public Function B() As Byte
        Pos += 1 : Return Data(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Public Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Public Function Take(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(Data, Pos, r, 0, n) : Pos += n
        Return r
    End Function
    Public Function Str(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(Data, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function

    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(Data, Pos) : Pos += 8
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n) : Pos += n
        Loop
        Return ms.ToArray()
    End Function

    Public Function Param() As TdsParam
        Dim p As New TdsParam()
        p.Name = Str(B())
        B() ' status
        Dim t = B()
        Dim v As Object = DBNull.Value
        Select Case t
            Case &H30 : v = CInt(B()) : p.TypeName = "int"
            Case &H32 : v = B() <> 0 : p.TypeName = "bit"
            Case &H34 : v = CInt(BitConverter.ToInt16(Take(2), 0)) : p.TypeName = "int"
            Case &H38 : v = I32() : p.TypeName = "int"
            Case &H7F : v = BitConverter.ToInt64(Take(8), 0) : p.TypeName = "bigint"
            Case &H3E : v = BitConverter.ToDouble(Take(8), 0) : p.TypeName = "float"
            Case &H3B : v = CDbl(BitConverter.ToSingle(Take(4), 0)) : p.TypeName = "float"
            Case &H3D : v = ReadDateTime(Take(8)) : p.TypeName = "datetime"
            Case &H3C : v = ReadMoney(Take(8)) : p.TypeName = "money"
            Case &H7A : v = CDec(I32()) / 10000D : p.TypeName = "money"
            Case &H1F : p.TypeName = "null"
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                B() ' max length
                Dim n = B()
                If n > 0 Then
                    Dim d = Take(n)
                    Select Case t
                        Case &H26
                            v = If(n = 8, CObj(BitConverter.ToInt64(d, 0)), If(n = 4, CObj(BitConverter.ToInt32(d, 0)), If(n = 2, CObj(CInt(BitConverter.ToInt16(d, 0))), CObj(CInt(d(0))))))
                        Case &H68 : v = d(0) <> 0
                        Case &H6D : v = If(n = 8, BitConverter.ToDouble(d, 0), CDbl(BitConverter.ToSingle(d, 0)))
                        Case &H6E : v = If(n = 8, ReadMoney(d), CDec(BitConverter.ToInt32(d, 0)) / 10000D)
                        Case &H6F
                            If n = 8 Then
                                v = ReadDateTime(d)
                            Else
                                v = New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2))
                            End If
                        Case &H24 : v = New Guid(d)
                    End Select
                End If
                p.TypeName = Select1(t)
            Case &H6A, &H6C
                B() : B() : Dim scale = B()
                Dim n = B()
                If n > 0 Then
                    Dim sign = B()
                    Dim mag = New BigInteger(Take(n - 1).Concat({CByte(0)}).ToArray())
                    Dim d = CDec(mag) / CDec(Math.Pow(10, scale))
                    v = If(sign = 0, -d, d)
                End If
                p.TypeName = "decimal"
            Case &H28
                Dim n = B()
                If n > 0 Then v = ReadDate(Take(3))
                p.TypeName = "datetime"
            Case &H29, &H2A, &H2B
                Dim scale = B()
                Dim n = B()
                If n > 0 Then
                    Dim d = Take(n)
                    Dim tl = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                    Dim ticksRaw As Long = 0
                    For i = tl - 1 To 0 Step -1
                        ticksRaw = (ticksRaw << 8) Or d(i)
                    Next
                    Dim ticks = ticksRaw * CLng(Math.Pow(10, 7 - scale))
                    ' For datetimeoffset, the two offset bytes after the date are never read, so
                    ' the value is the UTC date and time it carries, with the offset lost.
                    If t = &H29 Then
                        v = New DateTime(1900, 1, 1).AddTicks(ticks)
                    Else
                        v = ReadDate(d.Skip(tl).Take(3).ToArray()).AddTicks(ticks)
                    End If
                End If
                p.TypeName = "datetime"
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD
                Dim maxLen = U16()
                If t <> &HA5 AndAlso t <> &HAD Then Take(5)
                Dim bytes As Byte()
                If maxLen = &HFFFF Then
                    bytes = Plp()
                Else
                    Dim n = U16()
                    bytes = If(n = &HFFFF, Nothing, Take(n))
                End If
                If bytes IsNot Nothing Then
                    Select Case t
                        Case &HE7, &HEF : v = Encoding.Unicode.GetString(bytes)
                        Case &HA7, &HAF : v = Encoding.Latin1.GetString(bytes)
                        Case Else : v = bytes
                    End Select
                End If
                p.TypeName = If(t = &HA5 OrElse t = &HAD, "varbinary", "nvarchar")
            Case &H23, &H63, &H22
                I32()
                If t <> &H22 Then Take(5)
                Dim n = I32()
                If n >= 0 Then
                    Dim d = Take(n)
                    v = If(t = &H63, CObj(Encoding.Unicode.GetString(d)), If(t = &H23, CObj(Encoding.Latin1.GetString(d)), CObj(d)))
                End If
                p.TypeName = If(t = &H22, "varbinary", "nvarchar")
            Case &HF1
                ' Typed XML parameters fail here, whereas SQL Server accepts them when the named
                ' schema collection exists.
                If B() <> 0 Then Throw New SqlError("typed xml parameters are not supported")
                Dim bytes = Plp()
                If bytes IsNot Nothing Then v = Encoding.Unicode.GetString(bytes)
                p.TypeName = "nvarchar"
            Case Else
                ' Table-valued, sql_variant and CLR type parameters all end here with an error,
                ' whereas SQL Server accepts them.
                Throw New SqlError("parameter type 0x" & t.ToString("X2") & " is not supported")
        End Select
        p.Value = v
        Return p
    End Function

    Private Shared Function Select1(t As Byte) As String
        Select Case t
            Case &H26 : Return "int"
            Case &H68 : Return "bit"
            Case &H6D : Return "float"
            Case &H6E : Return "money"
            Case &H6F : Return "datetime"
            Case Else : Return "uniqueidentifier"
        End Select
    End Function

    Private Shared Function ReadDateTime(d As Byte()) As DateTime
        Dim days = BitConverter.ToInt32(d, 0), ticks = BitConverter.ToUInt32(d, 4)
        Return New DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks * 10.0 / 3.0))
    End Function
    Private Shared Function ReadMoney(d As Byte()) As Decimal
        Dim v = (CLng(BitConverter.ToInt32(d, 0)) << 32) Or BitConverter.ToUInt32(d, 4)
        Return CDec(v) / 10000D
    End Function
    Private Shared Function ReadDate(d As Byte()) As DateTime
        Return New DateTime(1, 1, 1).AddDays(d(0) Or (CInt(d(1)) << 8) Or (CInt(d(2)) << 16))
    End Function
End Class

' Builds the tokens of a response.
Public Class TokenWriter
    Private ReadOnly ms As New MemoryStream()
    Public Function ToArray() As Byte()
        Return ms.ToArray()
    End Function
    Public Sub B(v As Byte)
        ms.WriteByte(v)
    End Sub
    Public Sub Bytes(v As Byte())
        ms.Write(v, 0, v.Length)
    End Sub
    Public Sub U16(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v)))
    End Sub
    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub BStr(s As String)
        B(CByte(s.Length)) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsStr(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub EnvChange(type As Byte, newV As String, oldV As String)
        B(&HE3) : U16(1 + 1 + newV.Length * 2 + 1 + oldV.Length * 2) : B(type) : BStr(newV) : BStr(oldV)
    End Sub
    Public Sub Done(token As Byte, status As UShort, curCmd As UShort, count As Long)
        B(token) : U16(status) : U16(curCmd) : I64(count)
    End Sub

    Private Shared ReadOnly Coll As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub ColMetadata(cols As List(Of ColInfo))
        B(&H81) : U16(cols.Count)
        For Each c In cols
            I32(0)
            Dim flags = If(c.Nullable, 1, 0) Or If(c.Identity, &H10, 0) Or If(c.BaseTable IsNot Nothing AndAlso Not c.Identity, &H8, 0)
            U16(flags)
            Select Case c.Kind
                Case "int" : B(&H26) : B(4)
                Case "bigint" : B(&H26) : B(8)
                Case "smallint" : B(&H26) : B(2)
                Case "tinyint" : B(&H26) : B(1)
                Case "bit" : B(&H68) : B(1)
                Case "datetime" : B(&H6F) : B(8)
                Case "float" : B(&H6D) : B(8)
                Case "money" : B(&H6E) : B(8)
                ' The length byte is always 17, whatever the precision, whereas SQL Server sends
                ' 5, 9, 13 or 17 bytes according to the column's precision; the row values below
                ' use 17 as well.
                Case "decimal" : B(&H6A) : B(17) : B(c.Precision) : B(c.Scale)
                Case "guid" : B(&H24) : B(16)
                Case "nvarchar"
                    B(&HE7) : U16(If(c.Size < 0 OrElse c.Size > 4000, &HFFFF, c.Size * 2)) : Bytes(Coll)
                Case Else ' varbinary
                    B(&HA5) : U16(If(c.Size < 0 OrElse c.Size > 8000, &HFFFF, c.Size))
            End Select
            BStr(c.Name)
        Next
    End Sub

    ' TABNAME and COLINFO: base tables, base columns and keys, for browse mode (FOR BROWSE / NO_BROWSETABLE).
    Public Sub BrowseInfo(cols As List(Of ColInfo))
        Dim tables = cols.Where(Function(c) c.BaseTable IsNot Nothing).Select(Function(c) c.BaseTable).Distinct(StringComparer.OrdinalIgnoreCase).ToList()
        Dim t As New TokenWriter()
        For Each name In tables
            t.B(1) : t.UsStr(name)
        Next
        Dim tb = t.ToArray()
        B(&HA4) : U16(tb.Length) : Bytes(tb)
        Dim ci As New TokenWriter()
        For i = 0 To cols.Count - 1
            Dim c = cols(i)
            ci.B(CByte(i + 1))
            If c.BaseTable Is Nothing Then
                ci.B(0) : ci.B(&H4)
            Else
                Dim tn = tables.FindIndex(Function(x) String.Equals(x, c.BaseTable, StringComparison.OrdinalIgnoreCase)) + 1
                Dim differs = Not String.Equals(c.BaseColumn, c.Name, StringComparison.Ordinal)
                ci.B(CByte(tn)) : ci.B(If(c.IsKey, &H8, 0) Or If(differs, &H20, 0))
                If differs Then ci.BStr(c.BaseColumn)
            End If
        Next
        Dim cb = ci.ToArray()
        B(&HA5) : U16(cb.Length) : Bytes(cb)
    End Sub

    Public Sub Row(cols As List(Of ColInfo), vals As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1
            Dim c = cols(i), v = vals(i)
            Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
            ' a NOT NULL column of a fixed-length type goes without the length byte (the client reads INT4, BIT, DATETIME, FLT8, MONEY)
            Dim fixedLen = Not c.Nullable AndAlso c.Kind <> "decimal" AndAlso c.Kind <> "guid" AndAlso c.Kind <> "nvarchar" AndAlso c.Kind <> "varbinary"
            ' A null in a NOT NULL fixed-length column goes out as 0, or as 1900-01-01 for
            ' datetime, whereas SQL Server never returns a null in such a column.
            If fixedLen AndAlso isNull Then
                v = If(c.Kind = "datetime", CObj(New DateTime(1900, 1, 1)), CObj(0)) : isNull = False
            End If
            Select Case c.Kind
                Case "int", "bigint", "smallint", "tinyint"
                    Dim n = If(c.Kind = "int", 4, If(c.Kind = "bigint", 8, If(c.Kind = "smallint", 2, 1)))
                    If isNull Then
                        B(0)
                    Else
                        If Not fixedLen Then B(CByte(n))
                        Dim bs = BitConverter.GetBytes(CLng(v)) : ms.Write(bs, 0, n)
                    End If
                Case "bit"
                    If isNull Then
                        B(0)
                    Else
                        If Not fixedLen Then B(1)
                        B(If(CBool(v), CByte(1), CByte(0)))
                    End If
                Case "datetime"
                    If isNull Then
                        B(0)
                    Else
                        Dim d = CDate(v)
                        Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                        Dim ticks = CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                        If Not fixedLen Then B(8)
                        I32(days) : Bytes(BitConverter.GetBytes(ticks))
                    End If
                Case "float"
                    If isNull Then
                        B(0)
                    Else
                        If Not fixedLen Then B(8)
                        Bytes(BitConverter.GetBytes(CDbl(v)))
                    End If
                Case "money"
                    If isNull Then
                        B(0)
                    Else
                        Dim m = CLng(Math.Round(CDec(v) * 10000D))
                        If Not fixedLen Then B(8)
                        I32(CInt(m >> 32)) : Bytes(BitConverter.GetBytes(CUInt(m And &HFFFFFFFFL)))
                    End If
                Case "decimal"
                    If isNull Then
                        B(0)
                    Else
                        Dim d = Math.Round(CDec(v), c.Scale)
                        Dim mag = New BigInteger(Math.Abs(d) * CDec(Math.Pow(10, c.Scale)))
                        Dim bs = mag.ToByteArray()
                        Dim buf(15) As Byte
                        Array.Copy(bs, buf, Math.Min(bs.Length, 16))
                        B(17) : B(If(d < 0, CByte(0), CByte(1))) : Bytes(buf)
                    End If
                Case "guid"
                    If isNull Then B(0) Else B(16) : Bytes(DirectCast(v, Guid).ToByteArray())
                Case "nvarchar"
                    Dim bs = If(isNull, Nothing, Encoding.Unicode.GetBytes(CStr(v)))
                    VarBytes(c, bs, 4000 * 2)
                Case Else
                    VarBytes(c, If(isNull, Nothing, DirectCast(v, Byte())), 8000)
            End Select
        Next
    End Sub

    Private Sub VarBytes(c As ColInfo, bs As Byte(), limit As Integer)
        Dim plp = c.Size < 0 OrElse c.Size * If(c.Kind = "nvarchar", 2, 1) > limit
        If plp Then
            If bs Is Nothing Then
                I64(-1)
            Else
                I64(bs.Length)
                If bs.Length > 0 Then I32(bs.Length) : Bytes(bs)
                I32(0)
            End If
        ElseIf bs Is Nothing Then
            U16(&HFFFF)
        Else
            U16(bs.Length) : Bytes(bs)
        End If
    End Sub
End Class
