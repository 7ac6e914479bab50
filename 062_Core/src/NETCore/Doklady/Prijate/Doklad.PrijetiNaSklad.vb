Namespace NETCore.Doklady.Prijate
Partial Public Class Doklad
    ''' <summary>Prijaty doklad lze cely prijmout na sklad (jako DodaciList.LzePrjmoutNaSklad).</summary>
    Public Shared Function LzePrjmoutNaSklad(ByVal ID As Integer) As Boolean
        Return DodaciList.LzePrjmoutNaSklad(ID)
    End Function

    ''' <summary>Uzamkne doklad prijaty cely na sklad (jako FullDocumentLock).</summary>
    Public Shared Sub FullDocumentLockToStock(ByVal ID As Integer)
        FullDocumentLock(ID)
    End Sub

    ''' <summary>
    ''' Nezbozova (textova) polozka prijateho dokladu: kod polozky dodavatele (Cizi_Kod), text a oznaceni,
    ''' mnozstvi a cena bez vazby na produkt.
    ''' </summary>
    Public Shared Function CreateItem(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal BezDPH As Boolean, ByVal Kurz As Double, ByVal Mnozstvi As Double,
                                      ByVal Kod As String, ByVal Text As String, ByVal Oznaceni As String, ByVal CenaMJ As Double, ByVal CenaCelkem As Double) As Integer
        Dim ID As Integer = CreateItem(Session, IDDoklad, Enums.TypZobrazeniPolozek.Vse, BezDPH, Kurz, Mnozstvi, -1, Kod, Text, Oznaceni, CenaMJ, CenaCelkem, 0, 0, 0, Text, True)
        Database.Execute("UPDATE DOKLADY_Polozky SET Cizi_Kod=@Kod, ID_Typ=@Typ WHERE ID=@ID", "@Kod", Kod & "", "@Typ", CInt(Vydane.Enums.TypPolozky.Text), "@ID", ID)
        Return ID
    End Function
End Class
End Namespace
