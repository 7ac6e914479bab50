Imports System.Data.SqlClient

Namespace NETCore.Doklady.Prijate
''' <summary>
''' Prejimka polozek prijateho dokladu (DOKLADY_Prejimka): radek na polozku s mnozstvim
''' fakturovanym, dodanym a rozdilem; kazda uprava dodaneho mnozstvi (carovym kodem nebo rucne)
''' se zapise do DOKLADY_Prejimka_BarCodeDetails.
''' </summary>
Public Class Prejimka

    Public Enum TypUpravyPrejimky As Integer
        Barcode = 1
        Rucne = 2
    End Enum

    ''' <summary>Zalozi radek prejimky polozky IDPolozka dokladu IDDoklad (neni-li jeste) s fakturovanym mnozstvim a cenou.</summary>
    Public Shared Sub CreateItem(ByVal IDDoklad As Integer, ByVal IDPolozka As Integer, ByVal IDProdukt As Integer, ByVal Mnozstvi As Double, ByVal Cena As Double)
        Provest("IF NOT EXISTS (SELECT ID FROM DOKLADY_Prejimka WHERE ID_Doklad=@Doklad AND ID_Polozka=@Polozka) " &
                "INSERT INTO DOKLADY_Prejimka (ID_Doklad, ID_Polozka, ID_Produkt, ID_Uzivatel, MJ_Fakturace, MJ_Objednano, MJ_Dodano, MJ_Rozdil, MJ_RozdilObjednavka, MJ_Poskozeno, Cena_Fakturace) " &
                "VALUES (@Doklad, @Polozka, @Produkt, @Uzivatel, @Mnozstvi, 0, 0, -@Mnozstvi, 0, 0, @Cena)",
                "@Doklad", IDDoklad, "@Polozka", IDPolozka, "@Produkt", IDProdukt, "@Uzivatel", CurrentConnection.mdCurrent.User.ID, "@Mnozstvi", Mnozstvi, "@Cena", Cena)
    End Sub

    ''' <summary>Prepocte rozdily radku prejimky ID (dodano proti fakturaci a proti objednavce).</summary>
    Public Shared Sub RefreshItemResults(ByVal ID As Integer)
        Provest("UPDATE DOKLADY_Prejimka SET MJ_Rozdil=isnull(MJ_Dodano,0)-isnull(MJ_Fakturace,0), MJ_RozdilObjednavka=isnull(MJ_Dodano,0)-isnull(MJ_Objednano,0) WHERE ID=@ID", "@ID", ID)
    End Sub

    ''' <summary>Vynuluje dodane a poskozene mnozstvi vsech radku prejimky dokladu IDDoklad a prepocte rozdily.</summary>
    Public Shared Sub ResetItems(ByVal IDDoklad As Integer)
        Provest("UPDATE DOKLADY_Prejimka SET MJ_Dodano=0, MJ_Poskozeno=0, MJ_Rozdil=-isnull(MJ_Fakturace,0), MJ_RozdilObjednavka=-isnull(MJ_Objednano,0) WHERE ID_Doklad=@Doklad", "@Doklad", IDDoklad)
    End Sub

    ''' <summary>Zapise upravu dodaneho mnozstvi radku prejimky IDPolozka (kdo, jak, o kolik).</summary>
    Public Shared Sub SaveDetails(ByVal IDPolozka As Integer, ByVal Mnozstvi As Double, ByVal Typ As TypUpravyPrejimky)
        Provest("INSERT INTO DOKLADY_Prejimka_BarCodeDetails (ID_Typ, ID_Polozka, ID_Uzivatel, Mnozstvi) VALUES (@Typ, @Polozka, @Uzivatel, @Mnozstvi)",
                "@Typ", CInt(Typ), "@Polozka", IDPolozka, "@Uzivatel", CurrentConnection.mdCurrent.User.ID, "@Mnozstvi", Mnozstvi)
    End Sub

    Private Shared Sub Provest(ByVal SQL As String, ByVal ParamArray Parametry() As Object)
        Database.Execute(SQL, Parametry)
    End Sub
End Class
End Namespace
