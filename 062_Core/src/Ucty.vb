' Loads bank statements that end before the day after kDatu, newest first. For each configured
' bank account, the constructor keeps the first statement whose number matches, so the latest
' statement wins. Numbers are compared as digits only, with leading zeros removed.
Imports System.Data.SqlClient

''' <summary>
''' Stavy bankovnich uctu firmy (GLOBAL_BankovniUcty, platne, hlavni prvni) k datu: konecny
''' zustatek a datum posledniho vypisu (BANKA_Vypisy) s koncem nejpozdeji k tomu datu. Ucet bez
''' vypisu ma stav 0 a datum 1.1.1900. Ucty se ctou indexem 1 az Pocet.
''' </summary>
Public Class Ucty
    Public Class StavUctu
        Public NazevBanky As String
        Public CisloUctu As String
        Public KonecStav As Double
        Public KonecDatum As Date
        Public Mena As Core.[Shared].WorldRegions.Currency.CurrencyInfo
    End Class

    Private ReadOnly iUcty As New List(Of StavUctu)

    Public Sub New(ByVal kDatu As Date)
        Dim Vypisy As New DataTable
        Using cn As SqlConnection = NETCore.Database.Connection
            ' The descending order makes the first match in the loop below the most recent
            ' statement; ID DESC breaks ties between statements on the same date.
            Dim cm As New SqlCommand("SELECT CisloUctu, IBAN, Datum_Konec, Zustatek_Konec FROM BANKA_Vypisy WHERE Datum_Konec < @Do ORDER BY Datum_Konec DESC, ID DESC", cn)
            ' Using the next midnight with a strict < includes statements ending at any time on
            ' kDatu itself.
            cm.Parameters.AddWithValue("@Do", kDatu.Date.AddDays(1))
            Vypisy.Load(cm.ExecuteReader)
        End Using
        For Each u As Setting.Structures.BankUcet In Setting.SettingForBankaPokladnaUhrady.BankovniUcty
            Dim s As New StavUctu With {.NazevBanky = u.NazevBanky, .CisloUctu = u.Ucet_Kompletni, .KonecDatum = New Date(1900, 1, 1),
                                        .Mena = Core.[Shared].WorldRegions.Currency.Currency(u.IDMena)}
            Dim Cislo As String = Cisla(u.Ucet_Predcisli & u.Ucet_Cislo)
            Dim IBAN As String = Cisla(u.num_IBAN)
            For Each v As DataRow In Vypisy.Rows
                Dim c As String = Cisla(v("CisloUctu") & "")
                ' The empty checks stop an account without a number or IBAN from matching
                ' statements with blank fields. For example, prefix "000" and number "0123456789"
                ' give "123456789", which matches "1234567890800" when the bank code is "0800".
                If (Cislo.Length > 0 AndAlso (c = Cislo OrElse c = Cislo & Utils.UtilsString.ExtractNumbers(u.KodBanky))) OrElse (IBAN.Length > 0 AndAlso (c = IBAN OrElse Cisla(v("IBAN") & "") = IBAN)) Then
                    s.KonecStav = NETCore.Database.cSysnum(v("Zustatek_Konec") & "")
                    s.KonecDatum = CDate(v("Datum_Konec"))
                    Exit For
                End If
            Next
            iUcty.Add(s)
        Next
    End Sub

    Private Shared Function Cisla(ByVal Text As String) As String
        ' Stripping leading zeros lets "0123" and "123" match.
        Return Utils.UtilsString.ExtractNumbers(Text).TrimStart("0"c)
    End Function

    Public ReadOnly Property Pocet As Integer
        Get
            Return iUcty.Count
        End Get
    End Property

    ''' <summary>Ucet Index (1 az Pocet).</summary>
    Public ReadOnly Property Ucet(ByVal Index As Integer) As StavUctu
        Get
            ' Indexes are 1-based, so an Index of 0 or above Pocet throws
            ' ArgumentOutOfRangeException.
            Return iUcty(Index - 1)
        End Get
    End Property
End Class
