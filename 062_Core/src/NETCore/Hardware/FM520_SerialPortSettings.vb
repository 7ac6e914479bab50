Imports System.IO.Ports

Namespace NETCore.Hardware
''' <summary>
''' Port fiskalni pokladny tohoto pocitace (nazvy FM520.Port, FM520.Baud ... v SYSTEM_FiskalSetting).
''' Port je seriovy port (COM1, /dev/ttyS0), nebo host:port prevodniku serioveho portu na TCP.
''' </summary>
Public Class FM520_SerialPortSettings

    Public Structure SerialPortSettings
        Dim Port As String
        Dim Baud As Integer
        Dim DataBits As Integer
        Dim StopBits As StopBits
        Dim Parity As Parity
        Dim HandShake As Handshake
        ''' <summary>Jak dlouho (ms) se ceka na odpoved pokladny.</summary>
        Dim TimeOutInterval As Integer
    End Structure

    ''' <summary>Bez nastaveni: COM1, 9600 Bd, 8 bitu, 1 stop bit, bez parity, 3 s na odpoved.</summary>
    Public Shared Function LoadSerPortSettings() As SerialPortSettings
        Dim s = FiscalRegister.NactiNastaveni(Of SerialPortSettings)("FM520.")
        If Trim(s.Port & "").Length = 0 Then s.Port = "COM1"
        If s.Baud <= 0 Then s.Baud = 9600
        If s.DataBits <= 0 Then s.DataBits = 8
        If s.StopBits = StopBits.None Then s.StopBits = StopBits.One
        If s.TimeOutInterval <= 0 Then s.TimeOutInterval = 3000
        Return s
    End Function

End Class
End Namespace
