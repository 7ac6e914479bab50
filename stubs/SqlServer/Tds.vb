' Stand-in for SQL Server's network layer: reads and writes the TDS 7.x messages (packets, the
' tokens of login, results, errors and transactions, and RPC parameters) that System.Data.SqlClient
' exchanges with a SQL Server.
Imports System.IO
Imports System.Numerics
Imports System.Text

Public Class TdsMessage
    Public Type As Byte
    Public Status As Byte
    Public Data As Byte()
End Class

''' <summary>Reads from a request payload (little-endian, UCS-2 strings).</summary>
Public Class TdsReader
    Private ReadOnly b As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte(), Optional start As Integer = 0)
        b = data : Pos = start
    End Sub

    Public ReadOnly Property Remaining As Integer
        Get
            Return b.Length - Pos
        End Get
    End Property

    Public Function U8() As Byte
        Pos += 1 : Return b(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(b, Pos - 2)
    End Function
    Public Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(b, Pos - 4)
    End Function
    Public Function U32() As UInteger
        Pos += 4 : Return BitConverter.ToUInt32(b, Pos - 4)
    End Function
    Public Function I64() As Long
        Pos += 8 : Return BitConverter.ToInt64(b, Pos - 8)
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(b, Pos, r, 0, n) : Pos += n
        Return r
    End Function
    Public Function UStr(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(b, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function
    Public Function BVarChar() As String
        Return UStr(U8())
    End Function
    Public Function UsVarChar() As String
        Return UStr(U16())
    End Function

    ''' <summary>Skips ALL_HEADERS (TDS 7.2 and later) at the start of a batch, RPC or transaction request.</summary>
    Public Sub SkipAllHeaders()
        Dim total = I32()
        Pos += total - 4
    End Sub

    ''' <summary>Reads TYPE_INFO and the value of one RPC parameter; returns the .NET value and the declared T-SQL type.</summary>
    Public Function ReadParam(ByRef sqlType As String) As Object
        Dim t As Byte = U8()
        Select Case t
            Case &H1F : sqlType = "nvarchar" : Return DBNull.Value
            Case &H30 : sqlType = "tinyint" : Return CShort(U8())
            Case &H32 : sqlType = "bit" : Return U8() <> 0
            Case &H34 : sqlType = "smallint" : Pos += 2 : Return BitConverter.ToInt16(b, Pos - 2)
            Case &H38 : sqlType = "int" : Return I32()
            Case &H7F : sqlType = "bigint" : Return I64()
            Case &H3B : sqlType = "real" : Pos += 4 : Return BitConverter.ToSingle(b, Pos - 4)
            Case &H3E : sqlType = "float" : Pos += 8 : Return BitConverter.ToDouble(b, Pos - 8)
            Case &H3D : sqlType = "datetime" : Return ReadDateTime8()
            Case &H3A : sqlType = "datetime" : Return ReadDateTime4()
            Case &H3C : sqlType = "money" : Return ReadMoney8()
            Case &H7A : sqlType = "money" : Return CDec(I32()) / 10000D
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                Dim maxLen = U8()
                Dim len = U8()
                sqlType = Select_(t, maxLen)
                If len = 0 Then Return DBNull.Value
                Select Case t
                    Case &H26
                        Select Case len
                            Case 1 : Return CShort(U8())
                            Case 2 : Pos += 2 : Return BitConverter.ToInt16(b, Pos - 2)
                            Case 4 : Return I32()
                            Case Else : Return I64()
                        End Select
                    Case &H68 : Return U8() <> 0
                    Case &H6D
                        If len = 4 Then Pos += 4 : Return BitConverter.ToSingle(b, Pos - 4)
                        Pos += 8 : Return BitConverter.ToDouble(b, Pos - 8)
                    Case &H6E : If len = 4 Then Return CDec(I32()) / 10000D Else Return ReadMoney8()
                    Case &H6F : If len = 4 Then Return ReadDateTime4() Else Return ReadDateTime8()
                    Case Else : Return New Guid(Bytes(16))
                End Select
            Case &H6A, &H6C
                U8() : Dim prec = U8() : Dim scale = U8()
                sqlType = "decimal(" & prec & "," & scale & ")"
                Dim len = U8()
                If len = 0 Then Return DBNull.Value
                Dim sign = U8()
                Dim mag = New BigInteger(Bytes(len - 1).Concat({CByte(0)}).ToArray())
                Dim d As Decimal = CDec(BigInteger.Divide(mag, BigInteger.Pow(10, scale))) + CDec(BigInteger.Remainder(mag, BigInteger.Pow(10, scale))) / CDec(BigInteger.Pow(10, scale))
                Return If(sign = 0, -d, d)
            Case &H28
                sqlType = "date"
                Dim len = U8()
                If len = 0 Then Return DBNull.Value
                Dim bb = Bytes(3)
                Return New DateTime(1, 1, 1).AddDays(bb(0) Or (CInt(bb(1)) << 8) Or (CInt(bb(2)) << 16))
            Case &H29, &H2A, &H2B
                Dim scale = U8()
                Dim len = U8()
                sqlType = If(t = &H29, "time", "datetime2")
                If len = 0 Then Return DBNull.Value
                Dim tl = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim tb = Bytes(tl).Concat(New Byte(7 - tl) {}).ToArray()
                Dim ticks = BitConverter.ToInt64(tb, 0) * CLng(Math.Pow(10, 7 - scale))
                If t = &H29 Then Return New TimeSpan(ticks)
                Dim bb = Bytes(3)
                Dim d = New DateTime(1, 1, 1).AddDays(bb(0) Or (CInt(bb(1)) << 8) Or (CInt(bb(2)) << 16)).AddTicks(ticks)
                ' A datetimeoffset parameter (0x2B) is labelled datetime2 and its two offset bytes
                ' are skipped, so the value comes back as a DateTime without its offset, unlike
                ' SQL Server, which keeps it.
                If t = &H2B Then Pos += 2
                Return d
            Case &HA5, &HA7, &HAD, &HAF, &HE7, &HEF
                Dim maxLen = U16()
                ' Non-Unicode parameters skip their 5-byte collation and are always decoded as
                ' code page 1250, or Latin-1 where 1250 is unavailable, whereas SQL Server decodes
                ' them by the collation sent.
                Dim codePage As Integer = 1250
                If t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF Then Bytes(5)
                sqlType = If(t = &HA5 OrElse t = &HAD, "varbinary", If(t = &HE7 OrElse t = &HEF, "nvarchar", "varchar"))
                Dim raw As Byte()
                If maxLen = &HFFFF Then
                    raw = ReadPlp()
                Else
                    Dim len = U16()
                    raw = If(len = &HFFFF, Nothing, Bytes(len))
                End If
                If raw Is Nothing Then Return DBNull.Value
                If t = &HA5 OrElse t = &HAD Then Return raw
                If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(raw)
                Return CodePage1250.GetString(raw)
            Case &H22, &H23, &H63
                I32()
                If t <> &H22 Then Bytes(5)
                sqlType = If(t = &H22, "varbinary", "nvarchar")
                Dim len = I32()
                If len = -1 Then Return DBNull.Value
                Dim raw = Bytes(len)
                If t = &H22 Then Return raw
                If t = &H63 Then Return Encoding.Unicode.GetString(raw)
                Return CodePage1250.GetString(raw)
            Case &HF1
                U8() ' no schema
                sqlType = "nvarchar"
                Dim raw = ReadPlp()
                If raw Is Nothing Then Return DBNull.Value
                Return Encoding.Unicode.GetString(raw)
            Case Else
                ' Parameter types not listed here, such as sql_variant or table-valued parameters,
                ' fail with this exception, whereas SQL Server accepts them.
                Throw New NotSupportedException("TDS parameter type 0x" & t.ToString("X2") & " is not supported by the stand-in.")
        End Select
    End Function

    Private Shared Function Select_(t As Byte, len As Integer) As String
        Select Case t
            Case &H26 : Return If(len = 1, "tinyint", If(len = 2, "smallint", If(len = 4, "int", "bigint")))
            Case &H68 : Return "bit"
            Case &H6D : Return If(len = 4, "real", "float")
            Case &H6E : Return "money"
            Case &H6F : Return "datetime"
            Case Else : Return "uniqueidentifier"
        End Select
    End Function

    Public Shared ReadOnly Property CodePage1250 As Encoding
        Get
            Try
                Return Encoding.GetEncoding(1250)
            Catch
                Return Encoding.GetEncoding(28591)
            End Try
        End Get
    End Property

    Private Function ReadPlp() As Byte()
        Dim total = I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim chunk = I32()
            If chunk = 0 Then Exit Do
            ms.Write(b, Pos, chunk) : Pos += chunk
        Loop
        Return ms.ToArray()
    End Function

    Private Function ReadDateTime8() As DateTime
        Dim days = I32()
        Dim ticks300 = U32()
        ' to whole milliseconds, as SQL Server shows a datetime: what the stand-in stores reads back equal
        Return New DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks300 * 10.0R / 3))
    End Function

    Private Function ReadDateTime4() As DateTime
        Dim days = U16()
        Dim mins = U16()
        Return New DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins)
    End Function

    Private Function ReadMoney8() As Decimal
        Dim hi = I32()
        Dim lo = U32()
        Return CDec((CLng(hi) << 32) Or lo) / 10000D
    End Function
End Class

''' <summary>Builds the token stream of one response.</summary>
Public Class TdsWriter
    Public ReadOnly Buf As New MemoryStream
    ' Czech_CI_AS: LCID 0x405, ignore case, kana and width.
    Public Shared ReadOnly Collation As Byte() = {&H5, &H4, &HD0, &H0, &H0}

    Public Sub U8(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        Buf.Write(BitConverter.GetBytes(CUShort(v And &HFFFF)), 0, 2)
    End Sub
    Public Sub I32(v As Integer)
        Buf.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub
    Public Sub I64(v As Long)
        Buf.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub
    Public Sub Raw(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarChar(s As String)
        s = If(s, "")
        If s.Length > 255 Then s = s.Substring(0, 255)
        U8(s.Length) : Raw(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarChar(s As String)
        s = If(s, "")
        U16(s.Length) : Raw(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Dim body As New TdsWriter
        body.U8(type) : body.BVarChar(newValue) : body.BVarChar(oldValue)
        U8(&HE3) : U16(CInt(body.Buf.Length)) : Raw(body.Buf.ToArray())
    End Sub

    Public Sub EnvChangeBytes(type As Integer, newValue As Byte(), oldValue As Byte())
        U8(&HE3) : U16(1 + 1 + newValue.Length + 1 + oldValue.Length)
        U8(type) : U8(newValue.Length) : Raw(newValue) : U8(oldValue.Length) : Raw(oldValue)
    End Sub

    Public Sub LoginAck(tdsVersion As UInteger)
        Dim body As New TdsWriter
        body.U8(1)
        body.Raw({CByte(tdsVersion >> 24), CByte((tdsVersion >> 16) And &HFF), CByte((tdsVersion >> 8) And &HFF), CByte(tdsVersion And &HFF)})
        body.BVarChar("Microsoft SQL Server")
        ' The program name and version bytes are fixed and the interface byte is always 1, unlike
        ' SQL Server, which sends its own name and build.
        body.Raw({13, 0, 16, 0})
        U8(&HAD) : U16(CInt(body.Buf.Length)) : Raw(body.Buf.ToArray())
    End Sub

    Public Const DONE_FINAL As Integer = 0, DONE_MORE As Integer = 1, DONE_ERROR As Integer = 2, DONE_COUNT As Integer = &H10, DONE_ATTN As Integer = &H20

    Public Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long, wide As Boolean)
        U8(token) : U16(status) : U16(curCmd)
        If wide Then I64(count) Else I32(CInt(count))
    End Sub

    Public Sub [Error](number As Integer, cls As Integer, message As String, wide As Boolean)
        Dim body As New TdsWriter
        body.I32(number) : body.U8(1) : body.U8(cls) : body.UsVarChar(message)
        ' The server name, empty procedure name, state 1 and line number 1 are fixed here, while
        ' SQL Server reports the actual values for each message.
        body.BVarChar("IXLEZA") : body.BVarChar("")
        If wide Then body.I32(1) Else body.U16(1)
        U8(If(cls > 10, &HAA, &HAB)) : U16(CInt(body.Buf.Length)) : Raw(body.Buf.ToArray())
    End Sub
End Class

''' <summary>How one result column goes on the wire, chosen from its .NET type and values.</summary>
Public Class TdsColumn
    Public Name As String
    Public Kind As String   ' int1 int2 int4 int8 bit dec flt4 flt8 dt dt2 str plp bin guid time
    Public Scale As Integer

    Public Shared Function Choose(name As String, t As Type, values As IEnumerable(Of Object), narrowInt8 As Boolean) As TdsColumn
        Dim c As New TdsColumn With {.Name = name}
        If t Is GetType(Integer) Then
            c.Kind = "int4"
        ElseIf t Is GetType(Short) Then
            c.Kind = "int2"
        ElseIf t Is GetType(Byte) Then
            c.Kind = "int1"
        ElseIf t Is GetType(Long) Then
            ' count(*), sum(int) ... are int on SQL Server; bigint table columns stay Int64.
            c.Kind = If(narrowInt8 AndAlso values.All(Function(v) v Is DBNull.Value OrElse (CLng(v) <= Integer.MaxValue AndAlso CLng(v) >= Integer.MinValue)), "int4", "int8")
        ElseIf t Is GetType(Boolean) Then
            c.Kind = "bit"
        ElseIf t Is GetType(Decimal) Then
            c.Kind = "dec"
            For Each v In values
                If v IsNot DBNull.Value Then c.Scale = Math.Max(c.Scale, (Decimal.GetBits(CDec(v))(3) >> 16) And &HFF)
            Next
        ElseIf t Is GetType(Double) Then
            c.Kind = "flt8"
        ElseIf t Is GetType(Single) Then
            c.Kind = "flt4"
        ElseIf t Is GetType(DateTime) Then
            c.Kind = If(values.All(Function(v) v Is DBNull.Value OrElse (CDate(v).Year >= 1753)), "dt", "dt2")
        ElseIf t Is GetType(Byte()) Then
            c.Kind = "bin"
        ElseIf t Is GetType(Guid) Then
            c.Kind = "guid"
        ElseIf t Is GetType(TimeSpan) Then
            c.Kind = "time"
        Else
            c.Kind = If(values.All(Function(v) v Is DBNull.Value OrElse ToText(v).Length <= 4000), "str", "plp")
        End If
        Return c
    End Function

    Public Shared Function ToText(v As Object) As String
        If TypeOf v Is String Then Return CStr(v)
        If TypeOf v Is DateTimeOffset Then Return CType(v, DateTimeOffset).ToString("yyyy-MM-dd HH:mm:ss.fffffff zzz")
        If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function

    Public Sub WriteMeta(w As TdsWriter)
        w.I32(0)                 ' user type
        w.U16(&H9)               ' nullable, updatable
        ' Every decimal column is declared as precision 38 with the largest scale found in its
        ' values, and text is declared as nvarchar(4000) or nvarchar(max) by length. SQL Server
        ' instead reports the column's declared type, precision and length.
        Select Case Kind
            Case "int1" : w.U8(&H26) : w.U8(1)
            Case "int2" : w.U8(&H26) : w.U8(2)
            Case "int4" : w.U8(&H26) : w.U8(4)
            Case "int8" : w.U8(&H26) : w.U8(8)
            Case "bit" : w.U8(&H68) : w.U8(1)
            Case "dec" : w.U8(&H6A) : w.U8(17) : w.U8(38) : w.U8(Scale)
            Case "flt4" : w.U8(&H6D) : w.U8(4)
            Case "flt8" : w.U8(&H6D) : w.U8(8)
            Case "dt" : w.U8(&H6F) : w.U8(8)
            Case "dt2" : w.U8(&H2A) : w.U8(7)
            Case "time" : w.U8(&H29) : w.U8(7)
            Case "guid" : w.U8(&H24) : w.U8(16)
            Case "bin" : w.U8(&HA5) : w.U16(&HFFFF)
            Case "str" : w.U8(&HE7) : w.U16(8000) : w.Raw(TdsWriter.Collation)
            Case Else : w.U8(&HE7) : w.U16(&HFFFF) : w.Raw(TdsWriter.Collation)
        End Select
        w.BVarChar(Name)
    End Sub

    Public Sub WriteValue(w As TdsWriter, v As Object)
        Dim isNull = v Is Nothing OrElse v Is DBNull.Value
        Select Case Kind
            Case "int1", "int2", "int4", "int8"
                If isNull Then w.U8(0) : Return
                Dim l As Long = Convert.ToInt64(v)
                Select Case Kind
                    Case "int1" : w.U8(1) : w.U8(CInt(l))
                    Case "int2" : w.U8(2) : w.U16(CInt(l))
                    Case "int4" : w.U8(4) : w.I32(CInt(l))
                    Case Else : w.U8(8) : w.I64(l)
                End Select
            Case "bit"
                If isNull Then w.U8(0) Else w.U8(1) : w.U8(If(CBool(v), 1, 0))
            Case "dec"
                If isNull Then w.U8(0) : Return
                Dim d As Decimal = CDec(v)
                Dim bits = Decimal.GetBits(d)
                Dim sc = (bits(3) >> 16) And &HFF
                Dim mag As New BigInteger(New Byte() {}.Concat(BitConverter.GetBytes(bits(0))).Concat(BitConverter.GetBytes(bits(1))).Concat(BitConverter.GetBytes(bits(2))).Concat({CByte(0)}).ToArray())
                mag *= BigInteger.Pow(10, Scale - sc)
                Dim mb = mag.ToByteArray()
                Dim m16(15) As Byte
                Array.Copy(mb, m16, Math.Min(16, mb.Length))
                w.U8(17) : w.U8(If(d < 0, 0, 1)) : w.Raw(m16)
            Case "flt4"
                If isNull Then w.U8(0) Else w.U8(4) : w.Raw(BitConverter.GetBytes(CSng(v)))
            Case "flt8"
                If isNull Then w.U8(0) Else w.U8(8) : w.Raw(BitConverter.GetBytes(CDbl(v)))
            Case "dt"
                If isNull Then w.U8(0) : Return
                Dim d As DateTime = CDate(v)
                Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim t300 = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0R / 10000000.0R))
                If t300 >= 300L * 86400 Then t300 -= 300L * 86400 : days += 1
                w.U8(8) : w.I32(days) : w.I32(CInt(t300))
            Case "dt2"
                If isNull Then w.U8(0) : Return
                Dim d As DateTime = CDate(v)
                w.U8(8) : w.Raw(BitConverter.GetBytes(d.TimeOfDay.Ticks).Take(5).ToArray())
                w.Raw(BitConverter.GetBytes(CInt((d.Date - New DateTime(1, 1, 1)).TotalDays)).Take(3).ToArray())
            Case "time"
                If isNull Then w.U8(0) : Return
                w.U8(5) : w.Raw(BitConverter.GetBytes(CType(v, TimeSpan).Ticks).Take(5).ToArray())
            Case "guid"
                If isNull Then w.U8(0) Else w.U8(16) : w.Raw(CType(v, Guid).ToByteArray())
            Case "str"
                If isNull Then w.U16(&HFFFF) : Return
                Dim b = Encoding.Unicode.GetBytes(ToText(v))
                w.U16(b.Length) : w.Raw(b)
            Case Else
                If isNull Then w.I64(-1) : Return
                Dim b = If(Kind = "bin", CType(v, Byte()), Encoding.Unicode.GetBytes(ToText(v)))
                w.I64(b.Length)
                If b.Length > 0 Then w.I32(b.Length) : w.Raw(b)
                w.I32(0)
        End Select
    End Sub
End Class
