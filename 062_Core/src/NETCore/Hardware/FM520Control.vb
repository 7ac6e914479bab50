' Drives the FM520 fiscal module through a FiskalniLinka built from the constructor's port
' settings. Each command method sends one keyword, plus dates where needed, and returns the
' module's NavratovyStav, which GetErrorString turns into a Czech message. Callers may call Open
' first or let the first command open the port itself. The shared properties keep per-computer
' shift and closing timestamps in the fiscal settings store, independent of any open connection.
Imports System.Globalization
Imports System.IO.Ports

Namespace NETCore.Hardware
''' <summary>
''' Fiskalni modul FM520 na portu FiskalniLinka: smeny, uzaverky, vypisy a kontroly. Datum otevrene
''' smeny a poslednich uzaverek se drzi pro kazdy pocitac (rok 1900 = zadne).
''' </summary>
Public Class FM520Control

    ''' <summary>
    ''' Posli maps its outcomes here: an exception while opening gives PortNelzeOtevrit, an I/O
    ''' error or timeout after sending gives NeodpovidaTimeOut, and any reply other than ESC gives
    ''' Chyba.
    ''' </summary>
    Public Enum NavratovyStav
        ''' <summary>Pokladna prikaz potvrdila (ESC).</summary>
        OK_WithESC = 0
        ''' <summary>Pokladna prikaz odmitla.</summary>
        Chyba = 1
        NeodpovidaTimeOut = 2
        PortNelzeOtevrit = 3
    End Enum

    Private ReadOnly Linka As FiskalniLinka

    ''' <summary>
    ''' No defaults are applied here, unlike FM520_SerialPortSettings.LoadSerPortSettings, so an
    ''' empty Port or a zero timeout reaches the link as given.
    ''' </summary>
    Public Sub New(ByVal Port As String, ByVal Baud As Integer, ByVal DataBits As Integer, ByVal StopBits As StopBits, ByVal Parity As Parity, ByVal HandShake As Handshake, ByVal TimeOutInterval As Integer)
        Linka = New FiskalniLinka(New FM520_SerialPortSettings.SerialPortSettings With {.Port = Port, .Baud = Baud, .DataBits = DataBits, .StopBits = StopBits, .Parity = Parity, .HandShake = HandShake, .TimeOutInterval = TimeOutInterval})
    End Sub

    Public ReadOnly Property IsOpen As Boolean
        Get
            Return Linka.IsOpen
        End Get
    End Property

    Public Sub Open()
        Try
            Linka.Open()
        Catch ex As Exception
            ' Prikaz pak vrati PortNelzeOtevrit.
            Linka.Close()
            ' Closing drops any half-built port or TCP client, so IsOpen stays false and the next
            ' command retries the open, reporting PortNelzeOtevrit if it fails again; the message
            ' is kept for display.
            Linka.PosledniChyba = ex.Message
        End Try
    End Sub

    Public Sub Close()
        Linka.Close()
    End Sub

    ''' <summary>Zda pokladna odpovida; port, ktery nebyl otevren, zase zavre.</summary>
    Public Function TestKomunikace() As NavratovyStav
        ' Remembered before sending because Posli opens the port on demand, so a test on a closed
        ' port leaves it closed again afterwards.
        Dim Otevren As Boolean = IsOpen
        TestKomunikace = Linka.Posli("TEST")
        If Not Otevren Then Linka.Close()
    End Function

    Public Function Init() As NavratovyStav
        Return Linka.Posli("INIT")
    End Function

    Public Function OtevritSmenu(ByVal Datum As Date) As NavratovyStav
        Return Linka.Posli("SMENA", Datum)
    End Function

    Public Function DenniUzaverka(ByVal Datum As Date) As NavratovyStav
        Return Linka.Posli("UZAVERKA_DENNI", Datum)
    End Function

    Public Function MesicniUzaverka(ByVal Datum As Date) As NavratovyStav
        Return Linka.Posli("UZAVERKA_MESICNI", Datum)
    End Function

    Public Function VypisCelkovychSouctuOdDo(ByVal DatumOd As Date, ByVal DatumDo As Date) As NavratovyStav
        Return Linka.Posli("GRAND_TOTAL", DatumOd, DatumDo)
    End Function

    Public Function KontrolaDennichSum() As NavratovyStav
        Return Linka.Posli("KONTROLA_DENNI")
    End Function

    Public Function KontrolaMesicnichSum() As NavratovyStav
        Return Linka.Posli("KONTROLA_MESICNI")
    End Function

    Public Function KopiePosledniDenniUzaverky() As NavratovyStav
        Return Linka.Posli("KOPIE_DENNI")
    End Function

    Public Function KopiePosledniMesicniUzaverky() As NavratovyStav
        Return Linka.Posli("KOPIE_MESICNI")
    End Function

    Public Shared Function GetErrorString(ByVal Stav As NavratovyStav) As String
        Select Case Stav
            Case NavratovyStav.OK_WithESC : Return "V pořádku."
            Case NavratovyStav.Chyba : Return "Fiskální modul příkaz odmítl."
            Case NavratovyStav.NeodpovidaTimeOut : Return "Fiskální modul neodpovídá."
            ' Case Else covers PortNelzeOtevrit and any value cast from outside the enum.
            Case Else : Return "Port fiskálního modulu nelze otevřít."
        End Select
    End Function

#Region "Data pocitace"
    Private Shared Function NactiDatum(ByVal Nazev As String, ByVal ComputerName As String) As Date
        Dim d As Date
        ' The exact invariant format matches what UlozDatum writes; a missing, empty or malformed
        ' value yields 1 January 1900, the marker for none.
        If Date.TryParseExact(FiscalRegister.Hodnota(Nazev, ComputerName) & "", "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return New Date(1900, 1, 1)
    End Function

    Private Shared Sub UlozDatum(ByVal Nazev As String, ByVal ComputerName As String, ByVal Datum As Date)
        ' Date.MinValue, which is what assigning Nothing to a Date gives, is stored as an empty
        ' string, and NactiDatum reads that back as 1900.
        FiscalRegister.UlozHodnotu(Nazev, If(Datum = Date.MinValue, "", Datum.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)), ComputerName)
    End Sub

    ''' <summary>Zacatek otevrene smeny; Nothing smenu ukonci.</summary>
    Public Shared Property AktualniSmena(ByVal ComputerName As String) As Date
        Get
            ' Example: after AktualniSmena(pc) = Nothing the getter returns 1900-01-01, so a
            ' closed shift reads as year 1900, not as Date.MinValue.
            Return NactiDatum("FM520.AktualniSmena", ComputerName)
        End Get
        Set(ByVal value As Date)
            UlozDatum("FM520.AktualniSmena", ComputerName, value)
        End Set
    End Property

    Public Shared Property PosledniDenniUzaverka(ByVal ComputerName As String) As Date
        Get
            Return NactiDatum("FM520.PosledniDenniUzaverka", ComputerName)
        End Get
        Set(ByVal value As Date)
            UlozDatum("FM520.PosledniDenniUzaverka", ComputerName, value)
        End Set
    End Property

    Public Shared Property PosledniMesicniUzaverka(ByVal ComputerName As String) As Date
        Get
            Return NactiDatum("FM520.PosledniMesicniUzaverka", ComputerName)
        End Get
        Set(ByVal value As Date)
            UlozDatum("FM520.PosledniMesicniUzaverka", ComputerName, value)
        End Set
    End Property
#End Region

End Class
End Namespace
