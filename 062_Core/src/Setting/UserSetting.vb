' Keeps the logged-in user's choice of which replacement prices to show as one eight-character
' string of 0s and 1s under a single user SET_ID. The getter decodes each position into one flag
' and the setter encodes the flags in the same order, so the two must keep matching positions.
Imports System.Data.SqlClient

Namespace Setting.UserInterface
''' <summary>
''' Osobni nastaveni zobrazeni prihlaseneho uzivatele (GLOBAL_Setting_User): ktere ceny ukazuje
''' seznam nahrad (022 ctlReplacing), ulozene jako osm znaku 0/1.
''' </summary>
Public Class UserSetting
    ''' <summary>
    ''' SET_ID of the GLOBAL_Setting_User row that holds the eight flags.
    ''' </summary>
    Private Const SETID_ZobrazeniCenNahrad As Integer = 30000151

    Public Structure NastaveniZobrazeniCenNahrad
        ''' <summary>Nastaveni je ulozene (jinak zustava zobrazeni ovladace).</summary>
        Public Valid As Boolean
        Public ViewBuyPrices As Boolean
        Public ViewSelPrices As Boolean
        Public ViewPrices_BezDPH As Boolean
        Public ViewPrices_BezDPH_PoSleve As Boolean
        Public ViewPrices_Priplatky As Boolean
        Public ViewPrices_Sleva As Boolean
        Public ViewPrices_VcetneDPH As Boolean
        Public ViewPrices_VcetneDPH_PoSleve As Boolean
    End Structure

    Public Shared Property ZobrazeniCenNahrad As NastaveniZobrazeniCenNahrad
        Get
            Dim r As New NastaveniZobrazeniCenNahrad
            ' Appending "" turns a missing row or a null value into an empty string, which the
            ' length check then rejects.
            Dim v As String = NETCore.Database.Scalar("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", "@ID", SETID_ZobrazeniCenNahrad, "@User", CurrentConnection.mdCurrent.User.ID) & ""
            ' Any value that is not exactly eight characters leaves Valid False and every flag
            ' False. For example, "1101" is ignored as a whole.
            If v.Length = 8 Then
                r.Valid = True
                ' Only the character '1' counts as True. Positions 0 to 7 follow the field order
                ' of the structure.
                r.ViewBuyPrices = v(0) = "1"c : r.ViewSelPrices = v(1) = "1"c
                r.ViewPrices_BezDPH = v(2) = "1"c : r.ViewPrices_BezDPH_PoSleve = v(3) = "1"c
                r.ViewPrices_Priplatky = v(4) = "1"c : r.ViewPrices_Sleva = v(5) = "1"c
                r.ViewPrices_VcetneDPH = v(6) = "1"c : r.ViewPrices_VcetneDPH_PoSleve = v(7) = "1"c
            End If
            Return r
        End Get
        Set(ByVal value As NastaveniZobrazeniCenNahrad)
            ' The flags are concatenated in field order. For example, only buy and sell prices on
            ' gives "11000000".
            Dim v As String = String.Concat(From b In {value.ViewBuyPrices, value.ViewSelPrices, value.ViewPrices_BezDPH, value.ViewPrices_BezDPH_PoSleve,
                                                       value.ViewPrices_Priplatky, value.ViewPrices_Sleva, value.ViewPrices_VcetneDPH, value.ViewPrices_VcetneDPH_PoSleve}
                                            Select If(b, "1", "0"))
            ' The UPDATE below changes only a row that already exists for this SET_ID and user, so
            ' VerifySetID runs first with the encoded value.
            Core.[Shared].Service.VerifySetID(SETID_ZobrazeniCenNahrad, CurrentConnection.mdCurrent.User.ID, v)
            NETCore.Database.Execute("UPDATE GLOBAL_Setting_User SET SET_VALUE=@Hodnota WHERE SET_ID=@ID AND SET_IDUser=@User", "@Hodnota", v, "@ID", SETID_ZobrazeniCenNahrad, "@User", CurrentConnection.mdCurrent.User.ID)
        End Set
    End Property
End Class
End Namespace
