Imports System.Data.SqlClient

Namespace NETCore.BankovniUcty
''' <summary>
''' Vlastni (interni) bankovni ucty firmy (GLOBAL_BankovniUcty), jak je hledaji vypisy podle cisla
''' uctu.
''' </summary>
Public Class InterniUcty
    ''' <summary>
    ''' Mena uctu firmy, jehoz cislo (predcisli, cislo a kod banky, jen cislice) nebo IBAN odpovida
    ''' cislu uctu z vypisu (uvodni nuly nehraji roli); -1, kdyz takovy ucet firma nema.
    ''' </summary>
    Public Shared Function IDMena(ByVal CisloUctu As String) As Integer
        Dim Cisla As String = Utils.UtilsString.ExtractNumbers(CisloUctu).TrimStart("0"c)
        If Cisla.Length = 0 Then Return -1
        Dim dt As New DataTable
        Using cn As SqlConnection = Database.Connection
            dt.Load(New SqlCommand("SELECT ID_Mena, CisloUctu_Predcisli, CisloUctu_Text, CisloUctu_KodBanky, IBAN FROM GLOBAL_BankovniUcty ORDER BY isnull(Je_Hlavni,0) DESC, ID", cn).ExecuteReader)
        End Using
        For Each r As DataRow In dt.Rows
            Dim Cislo As String = Utils.UtilsString.ExtractNumbers(r("CisloUctu_Predcisli") & "" & r("CisloUctu_Text")).TrimStart("0"c)
            Dim SKodem As String = Cislo & Utils.UtilsString.ExtractNumbers(r("CisloUctu_KodBanky") & "")
            Dim IBAN As String = Utils.UtilsString.ExtractNumbers(r("IBAN") & "").TrimStart("0"c)
            If (Cislo.Length > 0 AndAlso (Cisla = Cislo OrElse Cisla = SKodem)) OrElse (IBAN.Length > 0 AndAlso Cisla = IBAN) Then
                Return CInt(Val(r("ID_Mena") & ""))
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Naplni combo ucty firmy (hlavni prvni): hodnota i text je cislo uctu (predcisli-cislo/kod
    ''' banky), jak ho platba uklada.
    ''' </summary>
    Public Shared Sub GetList_InterniUcty(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Cbo.Items.Clear()
        For Each u As Setting.Structures.BankUcet In Setting.SettingForBankaPokladnaUhrady.BankovniUcty
            Cbo.Items.Add(u.Ucet_Kompletni, u.Ucet_Kompletni)
        Next
    End Sub
End Class
End Namespace
