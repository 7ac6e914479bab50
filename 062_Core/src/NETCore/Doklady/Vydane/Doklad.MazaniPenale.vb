Imports System.Data.SqlClient
Namespace NETCore.Doklady.Vydane
''' <summary>
''' Vydane doklady: mazani, penalizacni faktura a vydejky dokladu, jak je vola seznam vydanych
''' dokladu (052 ctlDoklady).
''' </summary>
Partial Public Class Doklad

    ''' <summary>
    ''' Po potvrzeni smaze doklad ID s polozkami. Doklad uhrazeny (i castecne) nebo s polozkami
    ''' na vydejce se nemaze (zprava); vraci True, byl-li doklad smazan.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        If UniversalController.Castka(ID).Castka_Uhrazeno <> 0 Then
            MsgBox("Doklad " & CisloDokladu(ID) & " má úhrady, nelze jej smazat.", MsgBoxStyle.Information)
            Return False
        End If
        If DeliveryNotesIDs(ID).Count > 0 Then
            MsgBox("Položky dokladu " & CisloDokladu(ID) & " jsou na výdejce, doklad nelze smazat.", MsgBoxStyle.Information)
            Return False
        End If
        If MsgBox("Smazat doklad " & CisloDokladu(ID) & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return False
        DeleteConcept(ID)
        Return True
    End Function

    ''' <summary>Vydejky, na nichz jsou polozky dokladu ID (DOKLADY_Polozky.ID_Prijemka).</summary>
    Public Shared Function DeliveryNotesIDs(ByVal ID As Integer) As List(Of Integer)
        Dim Result As New List(Of Integer)
        Dim cm As New SqlCommand("SELECT DISTINCT ID_Prijemka FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND isnull(ID_Prijemka,0)>0", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            While rd.Read
                Result.Add(CInt(rd(0)))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return Result
    End Function

    ''' <summary>Sazba penale za den prodleni (0,05 % dluzne castky).</summary>
    Public Const SazbaPenale As Double = 0.0005

    ''' <summary>
    ''' Penalizacni faktura k dokladu ID: nova faktura odberatele s textovou polozkou ve vysi
    ''' neuhrazene castky krat dny po splatnosti krat SazbaPenale. S JenPoSplatnosti se doklad
    ''' uhrazeny nebo ve splatnosti nefakturuje (-1). Vraci ID nove faktury.
    ''' </summary>
    Public Shared Function CreatePenaltyInvoice(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal ID As Integer, ByVal JenPoSplatnosti As Boolean) As Integer
        Dim Dluh As Double = UniversalController.Castka(ID).Castka_ZbyvaUhradit
        Dim Dni As Integer = (Today - CDate(Sloupec(ID, "Datum_Splatnost", Today)).Date).Days
        If JenPoSplatnosti AndAlso (Dluh <= 0 OrElse Dni <= 0) Then Return -1
        Dim Castka As Double = Math.Round(Dluh * Math.Max(Dni, 0) * SazbaPenale, 2, MidpointRounding.AwayFromZero)
        Dim IDPartner As Integer = CInt(Val(Sloupec(ID, "ID_Kontakt", -1) & ""))
        Dim NoveID As Integer = Create(New CreateOptions With {.DruhDokladu = Enums.Druhy.Faktura, .IDPartner = IDPartner, .IDPrijemce = CInt(Val(Sloupec(ID, "ID_Prijemce", IDPartner) & "")), .IDOriginDocument = ID})
        Database.Execute("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_DruhPohybu, Nazev_2, Mnozstvi_Vydej, Cena_MJ, Cena_MJ_PoSleve, Cena_Celkem_PoSleve) VALUES (@ID, @Typ, 2, @Nazev, 1, @Castka, @Castka, @Castka)", "@ID", NoveID, "@Typ", CInt(Enums.TypPolozky.Text), "@Nazev", "Penále k dokladu " & CisloDokladu(ID) & " (" & Dni & " dní po splatnosti)", "@Castka", Castka)
        PrepocetDokladu(NoveID)
        Return NoveID
    End Function

End Class
End Namespace
