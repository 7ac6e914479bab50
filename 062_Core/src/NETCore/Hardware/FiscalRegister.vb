Imports System.Data.SqlClient

Namespace NETCore.Hardware
''' <summary>
''' Fiskalni pokladna (fiskalni modul) pripojena k tomuto pocitaci. Jeji nastaveni se drzi pro
''' kazdy pocitac zvlast v SYSTEM_FiskalSetting (jmeno pocitace, nazev, hodnota).
''' </summary>
Public Class FiscalRegister

    ''' <summary>Typ zarizeni; nazvy tehoz zarizeni maji stejnou hodnotu.</summary>
    Public Enum FiskalType
        FiskalniModul = 1
        FM520 = 1
        Varos = 2
        VarosVarsa = 2
        FT4000 = 2
        Bowa = 3
        BowaSpace = 3
        Posnet = 4
        PosnetHd = 4
        Switch2010 = 5
        PNS = 6
        Elcom = 7
        Datecs = 8
        DatecsOLD = 9
        EETSimple = 10
    End Enum

    ''' <summary>
    ''' Druh dokladu poslaneho do pokladny; u pokladniho dokladu se uklada do FiskalPrintType.
    ''' </summary>
    Public Enum TypDatovehoStreamu
        Kopie = 1
        VkladDoPokladny = 2
        VyberZPokladny = 3
        UhradaFaktury = 4
        KopieParagonu = 5
        KopieVkladVyber = 6
        KopieUhrada = 7
        TypNofiskal = 8
        A_TSKopie = 9
    End Enum

    Public Structure FiskalInfo
        Dim PouzivatFiskalniModul As Boolean
        Dim FiskalType As FiskalType
        Dim SavePayment As Boolean
        Dim AllowDeliveryPayment As Boolean
    End Structure

    ''' <summary>Nastaveni fiskalniho modulu, jak ho jmenuje tisk faktury (052): FiskalInfo.</summary>
    Public Structure FiskalSettings
        Dim PouzivatFiskalniModul As Boolean
        Public Shared Widening Operator CType(ByVal Info As FiskalInfo) As FiskalSettings
            Return New FiskalSettings With {.PouzivatFiskalniModul = Info.PouzivatFiskalniModul}
        End Operator
    End Structure

    Public Structure ComputerInfo
        Dim ComputerName As String
    End Structure

    Public Shared Function GetComputerInfo() As ComputerInfo
        Return New ComputerInfo With {.ComputerName = Environment.MachineName}
    End Function

    ''' <summary>Zda a jaky fiskalni modul tento pocitac pouziva (nazvy Fiskal.*).</summary>
    Public Shared Function LoadFiskalSettings() As FiskalInfo
        Return NactiNastaveni(Of FiskalInfo)("Fiskal.")
    End Function

#Region "Nastaveni pocitace"
    ''' <summary>Hodnoty nastaveni pocitace PC (bez nej tohoto), jejichz nazev zacina Prefix (bez nej).</summary>
    Friend Shared Function NactiHodnoty(ByVal Prefix As String, Optional ByVal PC As String = Nothing) As Dictionary(Of String, String)
        Dim Hodnoty As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim cm As New SqlCommand("SELECT Nazev, Hodnota FROM SYSTEM_FiskalSetting WHERE ComputerName=@PC", Database.Connection)
        cm.Parameters.AddWithValue("@PC", If(PC, GetComputerInfo.ComputerName))
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            While rd.Read
                Dim Nazev As String = rd("Nazev") & ""
                If Nazev.StartsWith(Prefix, StringComparison.OrdinalIgnoreCase) Then Hodnoty(Nazev.Substring(Prefix.Length)) = rd("Hodnota") & ""
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return Hodnoty
    End Function

    ''' <summary>Naplni pole struktury T hodnotami nastaveni Prefix + nazev pole; chybejici zustanou prazdne.</summary>
    Friend Shared Function NactiNastaveni(Of T As Structure)(ByVal Prefix As String) As T
        Dim Hodnoty = NactiHodnoty(Prefix)
        ' Jako ValueType: promenna typu Object by se pri kazdem SetValue predala jako kopie.
        Dim Vysledek As ValueType = New T
        For Each f In GetType(T).GetFields
            Dim h As String = Nothing
            If Not Hodnoty.TryGetValue(f.Name, h) Then Continue For
            If f.FieldType Is GetType(String) Then
                f.SetValue(Vysledek, h)
            ElseIf f.FieldType Is GetType(Boolean) Then
                f.SetValue(Vysledek, h = "1" OrElse String.Equals(h, "True", StringComparison.OrdinalIgnoreCase))
            ElseIf f.FieldType.IsEnum Then
                f.SetValue(Vysledek, [Enum].ToObject(f.FieldType, CInt(Val(h))))
            Else
                f.SetValue(Vysledek, Convert.ChangeType(Val(h), f.FieldType))
            End If
        Next
        Return CType(Vysledek, T)
    End Function

    Friend Shared Function Hodnota(ByVal Nazev As String, Optional ByVal PC As String = Nothing) As String
        Dim h As String = Nothing
        NactiHodnoty("", PC).TryGetValue(Nazev, h)
        Return h
    End Function

    Friend Shared Sub UlozHodnotu(ByVal Nazev As String, ByVal Hodnota As String, Optional ByVal PC As String = Nothing)
        Using cn = Database.Connection
            Dim cm As New SqlCommand("UPDATE SYSTEM_FiskalSetting SET Hodnota=@H WHERE ComputerName=@PC AND Nazev=@N", cn)
            cm.Parameters.AddWithValue("@PC", If(PC, GetComputerInfo.ComputerName))
            cm.Parameters.AddWithValue("@N", Nazev)
            cm.Parameters.AddWithValue("@H", Hodnota)
            If cm.ExecuteNonQuery() = 0 Then
                cm.CommandText = "INSERT INTO SYSTEM_FiskalSetting (ComputerName, Nazev, Hodnota) VALUES (@PC, @N, @H)"
                cm.ExecuteNonQuery()
            End If
        End Using
    End Sub
#End Region

    ''' <summary>Forma platby na pokladne FT4000 (FT4000Control.GetFormaPlatby); Nezjistitelna = bez nastaveni.</summary>
    Public Enum FormaPlatby
        Nezjistitelna = 0
        Hotovost = 1
        PlatebniKarta = 2
        Stravenky = 3
        Seky = 4
    End Enum

End Class
End Namespace
