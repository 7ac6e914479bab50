Imports System.Data.SqlClient

Namespace NETCore.Pokladna
Partial Public Class PokladniDoklad

    ''' <summary>Rada, do niz se zapise pokladni doklad vytvoreny k vydanemu dokladu (Create).</summary>
    Public Enum TypRadyPD
        Ciselna_rada_prijmu = 1
        Prijmovy = 1
        PD = 1
        Rozvoz = 2
        KnihaJizd = 3
        Dobirka_Predana_Poistovne = 4
        Standardni = 1
    End Enum

    ''' <summary>
    ''' Vytvori pokladni doklad (DOKLADY_PrijmoveDoklady) k vydanemu dokladu IDDoklad na jeho
    ''' odberatele, na Castka (0 = zbyva uhradit, u zaporneho dokladu zaporne) v mene dokladu: kladna
    ''' castka je prijem (ID_Druh 1, rada prijmovych), zaporna vydej (ID_Druh 2, rada vydajovych
    ''' pokladnich dokladu).
    ''' S Uhradit zapise i uhradu dokladu timto pokladnim dokladem. Vraci ID pokladniho dokladu; -1,
    ''' kdyz neni co uhradit.
    ''' </summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal Rada As TypRadyPD, ByVal Uhradit As Boolean, Optional ByVal Castka As Double = 0, Optional ByVal IDPokladna As Integer = -1) As Integer
        Dim c = Doklady.UniversalController.Castka(IDDoklad)
        If Castka = 0 Then Castka = Math.Sign(c.Castka) * c.Castka_ZbyvaUhradit_Cizi
        If Math.Abs(Castka) < 0.005 Then Return -1
        Dim Druh As Enums.TypPohybu = If(Castka > 0, Enums.TypPohybu.Prijem, Enums.TypPohybu.Vydej)
        Dim CastkaUhrady As Double = Castka
        Castka = Math.Abs(Castka)
        Dim IDMena As Integer = If(c.IDMenaCizi > 0, c.IDMenaCizi, c.IDMena)
        Dim Cmd As New SqlCommand("INSERT INTO DOKLADY_PrijmoveDoklady (ID_Kontakt, Cislo, Castka, Castka_Cela, Castka_Hal, Castka_Zakladni, Kurz, ID_Druh, ID_Mena, ID_MenaZakladni, ID_Doklad, ID_Uzivatel, ID_TypOdberatele, ID_Zamestnanec, Datum, Je_Storno, Ucel, Poznamka) " &
                                  "SELECT ID_Kontakt, @Cislo, @Castka, @Castka, 0, @Castka * @Kurz, @Kurz, @Druh, @Mena, ID_Mena, ID, @Uzivatel, 0, -1, getdate(), 0, Cislo_Dokladu, '' FROM DOKLADY WHERE ID=@ID; SELECT SCOPE_IDENTITY()", Database.Connection)
        Dim ID As Integer
        Try
            Cmd.Parameters.AddWithValue("@Cislo", DocumentSeries.Series.GetFinalSeries(Session, If(Druh = Enums.TypPohybu.Prijem, DocumentSeries.Enums.DocumentType.IncomeSaleDoc, DocumentSeries.Enums.DocumentType.D11_9)).Number)
            Cmd.Parameters.AddWithValue("@Druh", CInt(Druh))
            Cmd.Parameters.AddWithValue("@Castka", Castka)
            Cmd.Parameters.AddWithValue("@Kurz", c.Kurz)
            Cmd.Parameters.AddWithValue("@Mena", IDMena)
            Cmd.Parameters.AddWithValue("@Uzivatel", CurrentConnection.mdCurrent.User.ID)
            Cmd.Parameters.AddWithValue("@ID", IDDoklad)
            ID = CInt(Val(Cmd.ExecuteScalar & ""))
        Finally
            Database.Close(Cmd)
        End Try
        If ID < 1 Then Return -1
        If Uhradit Then Core.Uhrady.Uhrada.Create(IDDoklad, ID, If(Druh = Enums.TypPohybu.Prijem, Payments.Enums.PaymentDocTypes.Receipt, Payments.Enums.PaymentDocTypes.Vydajovy), Payments.Enums.PaymentMethods.Cash, IDMena, CastkaUhrady, Now, "", True, c.Kurz, True)
        Return ID
    End Function

End Class
End Namespace
