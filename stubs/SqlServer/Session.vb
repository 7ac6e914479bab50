' Stand-in for one SQL Server connection: pre-login (no encryption), login to a database, SQL
' batches, RPC calls (sp_executesql, sp_prepare/sp_prepexec/sp_execute, procedures) and the
' transaction manager requests of System.Data.SqlClient, over TDS.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Npgsql

''' <summary>
''' Serves one client connection as a SQL Server endpoint over TDS, doing the actual work on a
''' PostgreSQL connection opened at login for that session alone. Run reads one whole message at a
''' time, picks a handler by message type, collects the reply tokens in Out and sends them as
''' response packets before reading the next message. The session passes itself to every Runner as
''' the result sink, so rows, DONE tokens and transaction changes written by the Runner go into the
''' same reply.
''' </summary>
Public Class Session
    Implements IResultSink

    Private ReadOnly Client As TcpClient
    Private ReadOnly Stream As NetworkStream
    Private ReadOnly PgBase As String
    Private Pg As NpgsqlConnection
    Private Names As NameCatalog
    Private ReadOnly State As New SessionState
    Private Out As TdsWriter
    Private PacketSize As Integer = 4096
    Private Wide As Boolean = True
    Private InProc As Boolean
    Private TranId As Long
    Private ReadOnly Prepared As New Dictionary(Of Integer, String())
    Private LastHandle As Integer
    Private Shared NextTran As Long = 0

    Public Sub New(client As TcpClient, pgBase As String)
        Me.Client = client : Stream = client.GetStream() : Me.PgBase = pgBase
    End Sub

    Public Sub Run()
        Try
            Do
                Dim m = ReadMessage()
                If m Is Nothing Then Exit Do
                Out = New TdsWriter
                If (m.Status And &H18) <> 0 Then ResetConnection()
                Select Case m.Type
                    Case 18 : PreLogin()
                    Case 16 : If Not Login(m.Data) Then Send() : Exit Do
                    Case 1 : Batch(m.Data)
                    Case 3 : Rpc(m.Data)
                    Case 14 : Transaction(m.Data)
                    ' Requests here run to completion before the next message is read, so an
                    ' attention only gets its acknowledgement; SQL Server would cancel a request
                    ' that is still running.
                    Case 6 : Out.Done(&HFD, TdsWriter.DONE_ATTN, 0, 0, Wide)
                    ' Bulk load and any other type not listed get this error, whereas SQL Server
                    ' accepts bulk load messages.
                    Case Else : Out.Error(50000, 16, "TDS message type " & m.Type & " is not supported by the stand-in.", Wide) : Out.Done(&HFD, TdsWriter.DONE_ERROR, 0, 0, Wide)
                End Select
                Send()
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        Finally
            Try
                If Pg IsNot Nothing Then Pg.Dispose()
            Catch
            End Try
            Client.Close()
        End Try
    End Sub

#Region "Packets"
    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim r = Stream.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Private Function ReadMessage() As TdsMessage
        Dim m As New TdsMessage
        Dim ms As New MemoryStream
        Dim firstPacket = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            Dim len = (CInt(h(2)) << 8) Or h(3)
            Dim body = ReadExact(len - 8)
            If body Is Nothing Then Return Nothing
            If firstPacket Then m.Type = h(0) : m.Status = h(1) : firstPacket = False
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        m.Data = ms.ToArray()
        Return m
    End Function

    Private Sub Send(Optional type As Byte = 4)
        Dim data = Out.Buf.ToArray()
        Dim max = PacketSize - 8
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(max, data.Length - pos)
            Dim last = pos + n >= data.Length
            ' The SPID bytes stay zero here, unlike SQL Server, which puts the session's process
            ' id in every response header.
            Dim h As Byte() = {type, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 0, CByte(id And &HFF), 0}
            Stream.Write(h, 0, 8)
            Stream.Write(data, pos, n)
            pos += n : id += 1
            If last Then Exit Do
        Loop
        Stream.Flush()
        Out = New TdsWriter
    End Sub
#End Region

#Region "Login"
    Private Sub PreLogin()
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off)
        Dim opts As Byte()() = {New Byte() {13, 0, 16, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim headerLen = opts.Length * 5 + 1
        Dim offset = headerLen
        For k = 0 To opts.Length - 1
            Out.U8(k) : Out.U8(offset >> 8) : Out.U8(offset And &HFF) : Out.U8(opts(k).Length >> 8) : Out.U8(opts(k).Length And &HFF)
            offset += opts(k).Length
        Next
        Out.U8(&HFF)
        For Each o In opts : Out.Raw(o) : Next
    End Sub

    Private Function Login(d As Byte()) As Boolean
        Dim r As New TdsReader(d)
        r.Pos = 4
        Dim tdsVersion = r.U32()
        PacketSize = Math.Max(512, Math.Min(32767, r.I32()))
        Wide = (tdsVersion And &HFF) >= &H72 OrElse (tdsVersion >> 24) >= &H72
        Dim field = Function(pos As Integer) As String
                        Dim off = BitConverter.ToUInt16(d, pos), len = BitConverter.ToUInt16(d, pos + 2)
                        Return Encoding.Unicode.GetString(d, off, len * 2)
                    End Function
        Dim database = field(68)
        If database = "" Then database = "master"
        ' The password is never read or checked, so any user name logs in once the PostgreSQL
        ' database opens; SQL Server authenticates the login.
        Dim user = field(40)
        Try
            ' A PostgreSQL connection of its own for each session, closed with it: none passes from one
            ' session to another.
            Pg = New NpgsqlConnection(PgBase & ";Database=" & database.ToLowerInvariant() & ";Application Name=sqlserver-stand-in:" & user & ";Enlist=false;Pooling=false")
            Pg.Open()
            ' A UNION's duplicates go by sorting, as SQL Server typically removes them, so that its rows
            ' come in order (060's month calendar: one SELECT a day); PostgreSQL would hash them.
            Using c As New NpgsqlCommand("set enable_hashagg = off", Pg) : c.ExecuteNonQuery() : End Using
            Names = NameCatalog.ForDatabase(database.ToLowerInvariant(), Pg)
        Catch ex As Exception
            Out.Error(4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed. (" & ex.Message & ")", Wide)
            Out.Done(&HFD, TdsWriter.DONE_ERROR, 0, 0, Wide)
            Return False
        End Try
        Out.EnvChange(1, database, "master")
        Out.EnvChangeBytes(7, TdsWriter.Collation, New Byte() {})
        Out.EnvChange(2, "us_english", "")
        Out.LoginAck(&H74000004UI)
        Out.EnvChange(4, PacketSize.ToString(), "4096")
        Out.Done(&HFD, TdsWriter.DONE_FINAL, 0, 0, Wide)
        Return True
    End Function

    ''' <summary>A pooled connection handed to a new user: open transaction and #temp tables go.</summary>
    Private Sub ResetConnection()
        If Pg Is Nothing Then Return
        Try
            If State.TranCount > 0 Then
                State.TranCount = 0
                Using c As New NpgsqlCommand("rollback", Pg) : c.ExecuteNonQuery() : End Using
            End If
            Using c As New NpgsqlCommand("discard temp", Pg) : c.ExecuteNonQuery() : End Using
        Catch ex As Exception
            Console.Error.WriteLine("reset: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Requests"
    Private Function NewRunner() As Runner
        Return New Runner(Pg, Me, Names, State)
    End Function

    Private Sub Batch(d As Byte())
        Dim r As New TdsReader(d)
        If Wide Then r.SkipAllHeaders()
        Dim sql = r.UStr(r.Remaining \ 2)
        InProc = False
        RunGuarded(Sub() NewRunner().RunBatch(sql), &HFD)
    End Sub

    Private Sub RunGuarded(work As Action, doneToken As Integer)
        Try
            work()
            If doneToken = &HFE Then
                Out.U8(&H79) : Out.I32(0)
            End If
            Out.Done(doneToken, TdsWriter.DONE_FINAL, 0, 0, Wide)
        Catch ex As SqlError
            Out.Error(ex.Number, ex.Severity, ex.Message, Wide)
            If doneToken = &HFE Then Out.U8(&H79) : Out.I32(-6)
            Out.Done(doneToken, TdsWriter.DONE_ERROR, 0, 0, Wide)
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            Out.Error(50000, 16, ex.Message, Wide)
            Out.Done(doneToken, TdsWriter.DONE_ERROR, 0, 0, Wide)
        End Try
    End Sub

    Private Sub Rpc(d As Byte())
        Dim r As New TdsReader(d)
        If Wide Then r.SkipAllHeaders()
        Dim nameLen = r.U16()
        Dim procId As Integer = 0
        Dim procName As String = ""
        If nameLen = &HFFFF Then procId = r.U16() Else procName = r.UStr(nameLen)
        r.U16() ' option flags
        Dim pars As New List(Of Variable)
        Dim outputs As New List(Of Integer)
        While r.Remaining > 0
            Dim pn = r.BVarChar()
            Dim status = r.U8()
            Dim t As String = Nothing
            Dim v = r.ReadParam(t)
            If (status And 1) <> 0 Then outputs.Add(pars.Count)
            pars.Add(New Variable With {.Name = pn, .SqlType = t, .Value = v})
        End While
        Select Case If(procId <> 0, procId.ToString(), procName.ToLowerInvariant())
            Case "10", "sp_executesql"
                RunSql(CStr(pars(0).Value), pars.Skip(2))
            Case "13", "sp_prepexec"
                LastHandle += 1 : Dim h = LastHandle
                Prepared(h) = {CStr(pars(2).Value)}
                ReturnInt(0, pars(0).Name, h)
                RunSql(CStr(pars(2).Value), pars.Skip(3))
            Case "11", "sp_prepare"
                LastHandle += 1 : Dim h = LastHandle
                Prepared(h) = {CStr(pars(2).Value)}
                ReturnInt(0, pars(0).Name, h)
                Out.U8(&H79) : Out.I32(0) : Out.Done(&HFE, 0, 0, 0, Wide)
            Case "12", "sp_execute"
                RunSql(Prepared(CInt(pars(0).Value))(0), pars.Skip(1))
            Case "15", "sp_unprepare"
                Prepared.Remove(CInt(pars(0).Value))
                Out.U8(&H79) : Out.I32(0) : Out.Done(&HFE, 0, 0, 0, Wide)
            Case Else
                ' a stored procedure: EXEC name @a = ..., run as a function of that name
                Dim sql = "EXEC [" & procName & "] " & String.Join(", ", pars.Select(Function(p) p.Name & " = " & p.Name))
                RunSql(sql, pars.Where(Function(p) p.Name <> ""))
        End Select
    End Sub

    Private Sub RunSql(sql As String, pars As IEnumerable(Of Variable))
        InProc = True
        Dim run = NewRunner()
        For Each p In pars
            run.Vars(p.Name) = p
        Next
        RunGuarded(Sub() run.RunBatch(sql), &HFE)
        InProc = False
    End Sub

    Private Sub ReturnInt(ordinal As Integer, name As String, value As Integer)
        Out.U8(&HAC) : Out.U16(ordinal) : Out.BVarChar(name) : Out.U8(1) : Out.I32(0) : Out.U16(0)
        Out.U8(&H26) : Out.U8(4) : Out.U8(4) : Out.I32(value)
    End Sub

    Private Sub Transaction(d As Byte())
        Dim r As New TdsReader(d)
        If Wide Then r.SkipAllHeaders()
        Dim req = r.U16()
        Dim run = NewRunner()
        RunGuarded(Sub()
                       Select Case req
                           Case 5
                               Dim iso = r.U8()
                               Dim name = If(r.Remaining > 0, r.BVarChar(), "")
                               run.BeginTran(Choose(Math.Max(1, Math.Min(5, CInt(iso))), "read uncommitted", "read committed", "repeatable read", "serializable", "repeatable read").ToString())
                           Case 7
                               Dim name = If(r.Remaining > 0, r.BVarChar(), "")
                               State.TranCount = Math.Min(State.TranCount, 1)
                               run.CommitTran()
                           Case 8
                               Dim name = If(r.Remaining > 0, r.BVarChar(), "")
                               If name <> "" AndAlso State.Savepoints.Contains(name.ToLowerInvariant()) Then
                                   run.RunBatch("ROLLBACK TRAN [" & name & "]")
                               Else
                                   run.RollbackTran()
                               End If
                           Case 9
                               Dim name = If(r.Remaining > 0, r.BVarChar(), "")
                               run.RunBatch("SAVE TRAN [" & name & "]")
                           Case Else
                               Throw New SqlError(50000, "Distributed transactions are not supported by the stand-in.")
                       End Select
                   End Sub, &HFD)
    End Sub
#End Region

#Region "IResultSink"
    Public Sub Result(cols As List(Of TdsColumn), rows As List(Of Object())) Implements IResultSink.Result
        Out.U8(&H81) : Out.U16(cols.Count)
        For Each c In cols : c.WriteMeta(Out) : Next
        For Each row In rows
            Out.U8(&HD1)
            For k = 0 To cols.Count - 1 : cols(k).WriteValue(Out, row(k)) : Next
        Next
    End Sub

    Public Sub Done(kind As String, count As Long) Implements IResultSink.Done
        Dim cmd As Integer
        Select Case kind
            Case "SELECT" : cmd = &HC1
            Case "INSERT" : cmd = &HC3
            Case "DELETE" : cmd = &HC4
            Case "UPDATE" : cmd = &HC5
            Case Else : cmd = 0
        End Select
        Dim status = TdsWriter.DONE_MORE Or If(cmd <> 0, TdsWriter.DONE_COUNT, 0)
        Out.Done(If(InProc, &HFF, &HFD), status, cmd, count, Wide)
    End Sub

    Public Sub TranChanged(began As Boolean, committed As Boolean) Implements IResultSink.TranChanged
        If began Then
            TranId = Threading.Interlocked.Increment(NextTran)
            Out.EnvChangeBytes(8, BitConverter.GetBytes(TranId), New Byte() {})
        Else
            Out.EnvChangeBytes(If(committed, 9, 10), New Byte() {}, BitConverter.GetBytes(TranId))
        End If
    End Sub
#End Region

End Class
