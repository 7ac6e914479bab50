' Stand-in for the fiscal register (the fiscal printer / cash register: FM520, FT4000, BOWA,
' PosNet) that 026 and Core.NETCore.Hardware drive over its serial line, reached here over TCP
' on 127.0.0.1 (the line's port setting FM520.Port = 127.0.0.1:PORT). It takes each command as
' STX, text, ETX (UTF-8, command and fields split by |), records what it printed (receipts,
' closures, reports: every command but TEST) and answers ESC; a command it does not know gets
' NAK, a description, ETX.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class Device
    Implements IDisposable

    Private Const STX As Byte = 2, ETX As Byte = 3, NAK As Byte = 21, ESC As Byte = 27

    Public Shared ReadOnly Commands As String() = {"TEST", "INIT", "SMENA", "UZAVERKA_DENNI", "UZAVERKA_MESICNI", "GRAND_TOTAL",
        "KONTROLA_DENNI", "KONTROLA_MESICNI", "KOPIE_DENNI", "KOPIE_MESICNI", "VKLAD", "VYBER", "UHRADA", "KOPIE"}

    Private ReadOnly Listener As TcpListener
    Private ReadOnly Journal As String
    Private ReadOnly Printed As New List(Of String())

    ''' <summary>Listens on 127.0.0.1:Port (0: any free port); Journal, when given, gets each printed document as a line.</summary>
    Public Sub New(Optional Port As Integer = 0, Optional Journal As String = Nothing)
        Me.Journal = Journal
        Listener = New TcpListener(IPAddress.Loopback, Port)
        Listener.Start()
        Dim t As New Thread(AddressOf Accept) With {.IsBackground = True}
        t.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>What it printed, in order: each the command and its fields.</summary>
    Public ReadOnly Property Record As String()()
        Get
            SyncLock Printed
                Return Printed.ToArray
            End SyncLock
        End Get
    End Property

    Private Sub Accept()
        Try
            Do
                Dim c = Listener.AcceptTcpClient()
                Dim t As New Thread(Sub() Serve(c)) With {.IsBackground = True}
                t.Start()
            Loop
        Catch ex As SocketException
            ' Stopped.
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
            ' Stopped before the first accept.
        End Try
    End Sub

    Private Sub Serve(c As TcpClient)
        Using c
            Dim s = c.GetStream
            Try
                Do
                    Dim b = s.ReadByte
                    While b >= 0 AndAlso b <> STX
                        b = s.ReadByte
                    End While
                    If b < 0 Then Return
                    Dim Text As New List(Of Byte)
                    b = s.ReadByte
                    While b >= 0 AndAlso b <> ETX
                        Text.Add(CByte(b)) : b = s.ReadByte
                    End While
                    If b < 0 Then Return
                    Dim Fields = Encoding.UTF8.GetString(Text.ToArray).Split("|"c)
                    Dim Answer As Byte()
                    If Commands.Contains(Fields(0)) Then
                        If Fields(0) <> "TEST" Then Print(Fields)
                        Answer = {ESC}
                    Else
                        Answer = {NAK}.Concat(Encoding.UTF8.GetBytes("Neznámý příkaz " & Fields(0))).Concat({ETX}).ToArray
                    End If
                    s.Write(Answer, 0, Answer.Length)
                Loop
            Catch ex As IOException
                ' The line was closed.
            End Try
        End Using
    End Sub

    Private Sub Print(Fields As String())
        SyncLock Printed
            Printed.Add(Fields)
            If Journal IsNot Nothing Then File.AppendAllText(Journal, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & String.Join(" | ", Fields) & Environment.NewLine)
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub
End Class
