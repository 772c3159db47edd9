' Stand-in for Microsoft SQL Server: the TDS side. Reads the client's packets (PRELOGIN without TLS, LOGIN7,
' SQL batches, RPC sp_executesql, transaction requests, attention) and writes the tokens that SqlClient reads.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

Public Class TdsColumn
    Public Name As String
    Public Kind As String          ' int, bigint, bit, float, decimal, datetime, nvarchar, varbinary
    Public Scale As Integer = 2
    Public Precision As Integer = 18
    Public IsKey As Boolean
    Public IsIdentity As Boolean
    Public TableNum As Integer
End Class

Public Class TdsResult
    Public Columns As New List(Of TdsColumn)
    Public Rows As New List(Of Object())
    Public Table As String
End Class

Public Class TdsWriter
    Public ReadOnly Buf As New MemoryStream
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Public Sub U32(v As Long)
        Buf.Write(BitConverter.GetBytes(CUInt(v And &HFFFFFFFFL)), 0, 4)
    End Sub
    Public Sub U64(v As ULong)
        Buf.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub
    Public Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarChar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub EnvChange(type As Integer, newValue As Byte(), oldValue As Byte())
        ' Each value comes with its own length prefix.
        B(&HE3) : U16(1 + newValue.Length + oldValue.Length)
        B(type) : Bytes(newValue) : Bytes(oldValue)
    End Sub

    Public Sub Done(token As Integer, status As Integer, cmd As Integer, count As Long)
        B(token) : U16(status) : U16(cmd) : U64(CULng(Math.Max(count, 0)))
    End Sub

    ''' <summary>
    ''' Class 16, state 1 and line number 1 are fixed for every error. SQL Server reports the real
    ''' severity, state and line of each error.
    ''' </summary>
    Public Sub [Error](number As Integer, message As String)
        Dim body As New TdsWriter
        body.U32(number) : body.B(1) : body.B(16) : body.UsVarChar(message) : body.BVarChar("RENVAREN") : body.BVarChar("") : body.U32(1)
        B(&HAA) : U16(CInt(body.Buf.Length)) : Bytes(body.Buf.ToArray())
    End Sub

    Public Sub LoginAck()
        Dim name = "Microsoft SQL Server"
        B(&HAD) : U16(1 + 4 + 1 + name.Length * 2 + 4)
        B(1) : Bytes({&H74, 0, 0, 4}) : BVarChar(name) : Bytes({11, 0, 0, 0})
    End Sub

    Public Sub Result(r As TdsResult, browse As Boolean, withRows As Boolean)
        B(&H81) : U16(r.Columns.Count)
        For Each c In r.Columns
            U32(0)
            U16(If(c.IsIdentity, &H19, &H9))
            TypeInfo(c)
            BVarChar(c.Name)
        Next
        If browse AndAlso r.Table IsNot Nothing Then
            Dim t As New TdsWriter
            t.B(1) : t.UsVarChar(r.Table)
            B(&HA4) : U16(CInt(t.Buf.Length)) : Bytes(t.Buf.ToArray())
            B(&HA5) : U16(r.Columns.Count * 3)
            For i = 0 To r.Columns.Count - 1
                B(i + 1) : B(r.Columns(i).TableNum) : B(If(r.Columns(i).TableNum = 0, &H4, If(r.Columns(i).IsKey, &H8, 0)))
            Next
        End If
        If Not withRows Then Return
        For Each row In r.Rows
            B(&HD1)
            For i = 0 To r.Columns.Count - 1
                Value(r.Columns(i), row(i))
            Next
        Next
    End Sub

    Private Sub TypeInfo(c As TdsColumn)
        Select Case c.Kind
            Case "int" : B(&H26) : B(4)
            Case "bigint" : B(&H26) : B(8)
            Case "bit" : B(&H68) : B(1)
            Case "float" : B(&H6D) : B(8)
            Case "decimal" : B(&H6C) : B(17) : B(c.Precision) : B(c.Scale)
            Case "datetime" : B(&H6F) : B(8)
            Case "varbinary" : B(&HA5) : U16(&HFFFF)
            Case Else : B(&HE7) : U16(&HFFFF) : Bytes(Collation)
        End Select
    End Sub

    Private Sub Value(c As TdsColumn, v As Object)
        If v Is Nothing OrElse TypeOf v Is DBNull Then
            Select Case c.Kind
                Case "varbinary", "nvarchar" : U64(ULong.MaxValue)
                Case Else : B(0)
            End Select
            Return
        End If
        Select Case c.Kind
            Case "int" : B(4) : Bytes(BitConverter.GetBytes(CInt(v)))
            Case "bigint" : B(8) : Bytes(BitConverter.GetBytes(CLng(v)))
            Case "bit" : B(1) : B(If(CBool(v), 1, 0))
            Case "float" : B(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
            Case "decimal"
                Dim d As Decimal = Math.Round(CDec(v), c.Scale)
                Dim n = New BigInteger(d * CDec(Math.Pow(10, c.Scale)))
                B(17) : B(If(n.Sign < 0, 0, 1))
                Dim raw = BigInteger.Abs(n).ToByteArray()
                Dim full(15) As Byte
                Array.Copy(raw, full, Math.Min(16, raw.Length))
                Bytes(full)
            Case "datetime"
                Dim d As DateTime = v
                Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                B(8) : U32(days) : U32(ticks)
            Case "varbinary" : Plp(CType(v, Byte()))
            Case Else : Plp(Encoding.Unicode.GetBytes(CStr(v)))
        End Select
    End Sub

    Private Sub Plp(data As Byte())
        U64(CULng(data.Length))
        If data.Length > 0 Then U32(data.Length) : Bytes(data)
        U32(0)
    End Sub
End Class

''' <summary>Reads the typed values of an RPC request.</summary>
Public Class TdsReader
    Public Data As Byte()
    Public Pos As Integer

    Public Sub New(d As Byte())
        Data = d
    End Sub
    Public Function B() As Integer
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
        Return Encoding.Unicode.GetString(Take(chars * 2))
    End Function
    Public Sub SkipAllHeaders()
        Pos += BitConverter.ToInt32(Data, Pos)
    End Sub

    Private Function PlpBytes() As Byte()
        Dim total = BitConverter.ToUInt64(Data, Pos) : Pos += 8
        If total = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n) : Pos += n
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Reads TYPE_INFO and the value of one parameter.</summary>
    Public Function TypedValue() As Object
        Dim t = B()
        Select Case t
            Case &H30 : Return B()
            Case &H32 : Return B() <> 0
            Case &H34 : Return BitConverter.ToInt16(Take(2), 0)
            Case &H38 : Return I32()
            Case &H7F : Return BitConverter.ToInt64(Take(8), 0)
            Case &H3E : Return BitConverter.ToDouble(Take(8), 0)
            Case &H3B : Return CDbl(BitConverter.ToSingle(Take(4), 0))
            Case &H3D : Return DateTime8(Take(8))
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                B()
                Dim n = B()
                If n = 0 Then Return DBNull.Value
                Dim v = Take(n)
                Select Case t
                    Case &H26 : Return If(n = 1, CLng(v(0)), If(n = 2, CLng(BitConverter.ToInt16(v, 0)), If(n = 4, CLng(BitConverter.ToInt32(v, 0)), BitConverter.ToInt64(v, 0))))
                    Case &H68 : Return v(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(v, 0)), BitConverter.ToDouble(v, 0))
                    Case &H6E : Return If(n = 4, BitConverter.ToInt32(v, 0) / 10000D, ((CLng(BitConverter.ToInt32(v, 0)) << 32) Or BitConverter.ToUInt32(v, 4)) / 10000D)
                    Case &H6F : Return If(n = 4, New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(v, 0)).AddMinutes(BitConverter.ToUInt16(v, 2)), DateTime8(v))
                    Case Else : Return New Guid(v).ToString()
                End Select
            Case &H6A, &H6C
                B() : B()
                Dim scale = B()
                Dim n = B()
                If n = 0 Then Return DBNull.Value
                Dim sign = B()
                Dim mag = New BigInteger(Take(n - 1).Concat({CByte(0)}).ToArray())
                Dim d = CDec(mag) / CDec(Math.Pow(10, scale))
                Return If(sign = 0, -d, d)
            Case &H28
                Dim n = B()
                If n = 0 Then Return DBNull.Value
                Dim v = Take(3)
                Return New DateTime(1, 1, 1).AddDays(CInt(v(0)) Or (CInt(v(1)) << 8) Or (CInt(v(2)) << 16))
            Case &H29, &H2A, &H2B
                Dim scale = B()
                Dim n = B()
                If n = 0 Then Return DBNull.Value
                Dim v = Take(n)
                Dim tlen = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim units As Long = 0
                For i = tlen - 1 To 0 Step -1
                    units = (units << 8) Or v(i)
                Next
                Dim time = TimeSpan.FromTicks(CLng(units * Math.Pow(10, 7 - scale)))
                If t = &H29 Then Return time.ToString()
                Return New DateTime(1, 1, 1).AddDays(CInt(v(tlen)) Or (CInt(v(tlen + 1)) << 8) Or (CInt(v(tlen + 2)) << 16)).Add(time)
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD
                Dim max = U16()
                If t <> &HA5 AndAlso t <> &HAD Then Pos += 5
                Dim raw As Byte()
                If max = &HFFFF Then
                    raw = PlpBytes()
                Else
                    Dim n = U16()
                    raw = If(n = &HFFFF, Nothing, Take(n))
                End If
                If raw Is Nothing Then Return DBNull.Value
                Select Case t
                    Case &HA5, &HAD : Return raw
                    Case &HE7, &HEF : Return Encoding.Unicode.GetString(raw)
                    Case Else : Return Encoding.Latin1.GetString(raw)
                End Select
            Case &H22, &H23, &H63
                I32()
                If t <> &H22 Then Pos += 5
                Dim n = I32()
                If n = -1 Then Return DBNull.Value
                Dim raw = Take(n)
                Return If(t = &H22, raw, If(t = &H63, Encoding.Unicode.GetString(raw), Encoding.Latin1.GetString(raw)))
            Case &H1F : Return DBNull.Value
        End Select
        Throw New NotSupportedException("Tipo TDS no soportado: " & t.ToString("X2"))
    End Function

    Private Shared Function DateTime8(v As Byte()) As DateTime
        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(v, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(v, 4) * 10 / 3.0))
    End Function
End Class

''' <summary>One client connection: packets in, tokens out.</summary>
Public Class TdsSession
    Private ReadOnly Client As TcpClient
    Private ReadOnly Net As NetworkStream
    Public ReadOnly Exec As SqlSession

    Public Sub New(c As TcpClient)
        Client = c
        Net = c.GetStream()
        Exec = New SqlSession()
    End Sub

    Private Function ReadFully(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim r = Net.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    ''' <summary>Reads one message; returns its type and status of the first packet.</summary>
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream
        Dim first = True
        Do
            Dim h = ReadFully(8)
            If h Is Nothing Then Return Nothing
            Dim len = (CInt(h(2)) << 8) Or h(3)
            Dim body = ReadFully(len - 8)
            If body Is Nothing Then Return Nothing
            If h(0) = 6 AndAlso Not first Then
                ' An attention in the middle of a request: the partial request is dropped.
                type = 6 : Return Array.Empty(Of Byte)()
            End If
            If first Then type = h(0) : status = h(1) : first = False
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) = 1 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Sub Send(w As TdsWriter)
        Dim data = w.Buf.ToArray()
        Dim pos = 0
        ' Packets are always cut at 4096 bytes, and the SPID bytes stay zero. The packet size the
        ' client asks for in LOGIN7 is ignored, while SQL Server negotiates it, announces it in a
        ' packet-size ENVCHANGE and puts the session id in each header.
        Const Size As Integer = 4096 - 8
        Dim id = 1
        Do
            Dim n = Math.Min(Size, data.Length - pos)
            Dim last = pos + n >= data.Length
            Dim pkt(n + 7) As Byte
            pkt(0) = 4 : pkt(1) = If(last, 1, 0)
            pkt(2) = CByte((n + 8) >> 8) : pkt(3) = CByte((n + 8) And &HFF)
            pkt(6) = CByte(id And &HFF)
            Array.Copy(data, pos, pkt, 8, n)
            Net.Write(pkt, 0, pkt.Length)
            pos += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type, status As Integer
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If (status And 8) <> 0 Then Exec.Reset()
                Dim w As New TdsWriter
                Select Case type
                    Case &H12 : PreLogin(w)
                    Case &H10 : Login(w)
                    Case 1
                        Dim r As New TdsReader(msg)
                        r.SkipAllHeaders()
                        Exec.Run(r.Str((msg.Length - r.Pos) \ 2), New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), w)
                    Case 3 : Rpc(msg, w)
                    Case 14 : TransMgr(msg, w)
                    Case 6 : w.Done(&HFD, &H20, 0, 0)
                    Case Else : w.Error(50000, "Solicitud no soportada") : w.Done(&HFD, 2, 0, 0)
                End Select
                Send(w)
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            Exec.Reset()
            Client.Close()
        End Try
    End Sub

    Private Sub PreLogin(w As TdsWriter)
        ' VERSION, ENCRYPTION = not supported (no TLS), MARS = off.
        w.Bytes({0, 0, 16, 0, 6, 1, 0, 22, 0, 1, 4, 0, 23, 0, 1, &HFF})
        w.Bytes({11, 0, 0, 0, 0, 0, 2, 0})
    End Sub

    ''' <summary>
    ''' The LOGIN7 packet is never read, so any user name, password or requested database is
    ''' accepted and the session always reports RENVAREN as its database. SQL Server, by contrast,
    ''' checks the credentials and switches to the database the client asked for.
    ''' </summary>
    Private Sub Login(w As TdsWriter)
        w.EnvChange(1, Db("RENVAREN"), Db("master"))
        w.EnvChange(7, {5, &H9, &H4, &HD0, &H0, &H34}, {0})
        w.LoginAck()
        w.Done(&HFD, 0, 0, 0)
    End Sub

    Private Shared Function Db(s As String) As Byte()
        ' B_VARCHAR payload of an ENVCHANGE: the length byte is the character count.
        Return Encoding.Unicode.GetBytes(s).Prepend(CByte(s.Length)).ToArray()
    End Function

    Private Sub Rpc(msg As Byte(), w As TdsWriter)
        Dim r As New TdsReader(msg)
        r.SkipAllHeaders()
        Dim nameLen = r.U16()
        ' The procedure name or id is read and then discarded. Every RPC runs as sp_executesql:
        ' the first parameter is the SQL text, the second (the declarations) is skipped, and the
        ' rest are bound by name. SQL Server runs whichever procedure the request names.
        If nameLen = &HFFFF Then r.U16() Else r.Str(nameLen)
        r.U16()
        Dim sql As String = Nothing
        Dim pars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim index = 0
        While r.Pos < msg.Length
            Dim pname = r.Str(r.B())
            r.B()
            Dim v = r.TypedValue()
            If index = 0 Then
                sql = CStr(v)
            ElseIf index > 1 Then
                pars(If(pname.StartsWith("@"), pname, "@" & pname)) = v
            End If
            index += 1
        End While
        Exec.Run(sql, pars, w)
    End Sub

    ''' <summary>
    ''' Only begin (5), commit (7) and rollback (8) requests change anything here. Any other
    ''' request, such as a save, gets a bare DONE, and the isolation level and name that a begin
    ''' carries are ignored, whereas SQL Server applies them.
    ''' </summary>
    Private Sub TransMgr(msg As Byte(), w As TdsWriter)
        Dim r As New TdsReader(msg)
        r.SkipAllHeaders()
        Dim req = r.U16()
        Dim id = BitConverter.GetBytes(CLng(Me.GetHashCode())).Prepend(CByte(8)).ToArray()
        Select Case req
            Case 5 : Exec.Begin() : w.EnvChange(8, id, {0})
            Case 7 : Exec.Commit() : w.EnvChange(9, {0}, id)
            Case 8 : Exec.Rollback() : w.EnvChange(10, {0}, id)
        End Select
        w.Done(&HFD, 0, 0, 0)
    End Sub
End Class
