' Carries one FM520 command at a time over a byte stream. Open chooses whether that stream is a
' serial port or a TCP socket from the shape of the Port setting. Posli frames the command and its
' fields, writes them, then reads the reply synchronously on the same stream. IsOpen depends only
' on that stream, and PosledniChyba holds the text of the last failure, cleared on each ESC reply.
Imports System.Globalization
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets

Namespace NETCore.Hardware
''' <summary>
''' Spojeni s fiskalni pokladnou podle FM520_SerialPortSettings. Prikaz jde jako STX, text, ETX
''' (UTF-8; prikaz a pole oddelene znakem |, datum yyyy-MM-dd HH:mm:ss, castka s teckou);
''' pokladna jej potvrdi znakem ESC, chybu hlasi NAK, popis, ETX.
''' </summary>
Friend Class FiskalniLinka
    Private Const STX As Byte = 2, ETX As Byte = 3, NAK As Byte = 21, ESC As Byte = 27

    Private ReadOnly Nastaveni As FM520_SerialPortSettings.SerialPortSettings
    Private Port As SerialPort
    Private Tcp As TcpClient
    Private Proud As Stream

    ''' <summary>Popis posledni chyby (port, odpoved pokladny).</summary>
    Public Property PosledniChyba As String = ""

    Public Sub New(ByVal Nastaveni As FM520_SerialPortSettings.SerialPortSettings)
        Me.Nastaveni = Nastaveni
    End Sub

    Public ReadOnly Property IsOpen As Boolean
        Get
            Return Proud IsNot Nothing
        End Get
    End Property

    Public Sub Open()
        ' Example: 'host:4001' has its last colon inside the string and a numeric tail, so it
        ' opens TCP to host on port 4001; 'COM1' has no colon and 'COM1:' ends with one, so both
        ' go to the serial branch.
        Dim i As Integer = Nastaveni.Port.LastIndexOf(":"c)
        If i > 0 AndAlso i < Nastaveni.Port.Length - 1 AndAlso IsNumeric(Nastaveni.Port.Substring(i + 1)) Then
            Tcp = New TcpClient(Nastaveni.Port.Substring(0, i), CInt(Nastaveni.Port.Substring(i + 1)))
            Tcp.ReceiveTimeout = Nastaveni.TimeOutInterval
            Tcp.SendTimeout = Nastaveni.TimeOutInterval
            Proud = Tcp.GetStream
        Else
            Port = New SerialPort(Nastaveni.Port, Nastaveni.Baud, Nastaveni.Parity, Nastaveni.DataBits, Nastaveni.StopBits)
            Port.Handshake = Nastaveni.HandShake
            Port.ReadTimeout = Nastaveni.TimeOutInterval
            Port.WriteTimeout = Nastaveni.TimeOutInterval
            Port.Open()
            Proud = Port.BaseStream
        End If
    End Sub

    Public Sub Close()
        ' Cleared first so IsOpen turns false even if closing the port or client throws.
        Proud = Nothing
        If Port IsNot Nothing Then Port.Close() : Port = Nothing
        If Tcp IsNot Nothing Then Tcp.Close() : Tcp = Nothing
    End Sub

    ''' <summary>Posle prikaz s poli a vrati odpoved pokladny; port otevre, neni-li otevren.</summary>
    Public Function Posli(ByVal Prikaz As String, ByVal ParamArray Pole() As Object) As FM520Control.NavratovyStav
        Try
            ' Opens lazily; any exception here, from a missing serial port or a refused TCP
            ' connection alike, is reported as PortNelzeOtevrit before anything is sent.
            If Not IsOpen Then Open()
        Catch ex As Exception
            Close()
            PosledniChyba = ex.Message
            Return FM520Control.NavratovyStav.PortNelzeOtevrit
        End Try
        Dim Casti As New List(Of String) From {Prikaz}
        For Each p In Pole
            If TypeOf p Is Date Then
                Casti.Add(CDate(p).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture))
            ElseIf TypeOf p Is Double OrElse TypeOf p Is Decimal Then
                ' Amounts are rounded to two decimals with a dot, e.g. 12.5 becomes 12.50;
                ' integers fall to the text branch below.
                Casti.Add(CDbl(p).ToString("0.00", CultureInfo.InvariantCulture))
            Else
                ' Nothing becomes an empty field; a | would split the field and STX or ETX would
                ' break the frame, so they are replaced.
                Casti.Add((p & "").Replace("|", "/").Replace(ChrW(STX), " ").Replace(ChrW(ETX), " "))
            End If
        Next
        Try
            Dim Data As New List(Of Byte) From {STX}
            Data.AddRange(System.Text.Encoding.UTF8.GetBytes(String.Join("|", Casti)))
            Data.Add(ETX)
            Proud.Write(Data.ToArray, 0, Data.Count)
            Proud.Flush()
            ' ReadByte returns -1 at end of stream; a timeout throws instead and is handled by the
            ' catch below.
            Dim Odpoved As Integer = Proud.ReadByte
            If Odpoved = ESC Then PosledniChyba = "" : Return FM520Control.NavratovyStav.OK_WithESC
            Dim Popis As New List(Of Byte)
            ' Only a NAK is followed by a description; any other unexpected byte yields Chyba with
            ' an empty PosledniChyba.
            If Odpoved = NAK Then
                Dim b As Integer = Proud.ReadByte
                While b >= 0 AndAlso b <> ETX
                    Popis.Add(CByte(b)) : b = Proud.ReadByte
                End While
            End If
            PosledniChyba = If(Odpoved < 0, "Pokladna ukončila spojení.", System.Text.Encoding.UTF8.GetString(Popis.ToArray))
            Return FM520Control.NavratovyStav.Chyba
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is TimeoutException
            Close()
            PosledniChyba = ex.Message
            Return FM520Control.NavratovyStav.NeodpovidaTimeOut
        End Try
    End Function

End Class
End Namespace
