Imports System.Data.SqlClient
Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>Skladova karta: cleny, ktere vola seznam skladovych karet (008 frmList_Karty).</summary>
Partial Public Class Karta

    ''' <summary>Kartu lze odstranit: nema zadny pohyb (DOKLADY_Polozky) a nic skladem.</summary>
    Public Shared Function IsDeletable(ByVal ID As Integer) As Boolean
        Return Val(Database.Scalar("SELECT CASE WHEN EXISTS (SELECT 1 FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID) OR isnull((SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID),0) <> 0 THEN 0 ELSE 1 END", "@ID", ID) & "") = 1
    End Function

    ''' <summary>Odstrani kartu ID; vrati, zda nejakou kartu odstranil.</summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Return Database.Execute("DELETE FROM SKLAD_Karty WHERE ID=@ID", "@ID", ID) > 0
    End Function

    Private Shared Function Soucet(ByVal SQL As String, ByVal ID As Integer, Optional ByVal Typ As Integer = 0) As Double
        Return Database.cSysnum(Database.Scalar(SQL, "@ID", ID, "@Typ", Typ) & "")
    End Function

    ''' <summary>Skladem v ostatnich skladech: MJ_FIFO karet tehoz produktu mimo sklad karty ID.</summary>
    Public Shared Function MJSklademOstatniSklady(ByVal ID As Integer) As Double
        Return Soucet("SELECT sum(isnull(O.MJ_FIFO,0)) FROM SKLAD_Karty K JOIN SKLAD_Karty O ON O.ID_Produkt = K.ID_Produkt AND O.ID_Sklad <> K.ID_Sklad WHERE K.ID=@ID", ID)
    End Function

    ''' <summary>
    ''' Objednane a dosud nedodane mnozstvi produktu karty ID na objednavkach typu Typ (objednano -
    ''' dodano - zruseno).
    ''' </summary>
    Public Shared Function MJObjednano(ByVal ID As Integer, ByVal Typ As Objednavky.Enums.TypObjednavky) As Double
        Return Soucet("SELECT sum(CASE WHEN isnull(P.Mnozstvi,0) - isnull(P.Mnozstvi_Dodano,0) - isnull(P.Mnozstvi_Zruseno,0) > 0 THEN isnull(P.Mnozstvi,0) - isnull(P.Mnozstvi_Dodano,0) - isnull(P.Mnozstvi_Zruseno,0) ELSE 0 END) " &
                      "FROM OBJEDNAVKY_Polozky P JOIN OBJEDNAVKY O ON O.ID = P.ID_Objednavka WHERE O.ID_Typ=@Typ AND P.ID_Produkt=(SELECT ID_Produkt FROM SKLAD_Karty WHERE ID=@ID)", ID, CInt(Typ))
    End Function

    ''' <summary>Minimum a maximum karty jsou zamcene (zamek HoldMin karty).</summary>
    Public Shared Function MinMaxLocked(ByVal ID As Integer) As Boolean
        Return Soucet("SELECT isnull(HoldMin,0) FROM SKLAD_Karty WHERE ID=@ID", ID) = 1
    End Function
End Class
End Namespace
