Namespace NETCore.Accounting.VAT
''' <summary>
''' Denik DPH (UCTO_DPH): preuctovani dokladu (zapisy podle jeho polozek, jak je pise
''' sp_UCTO_DPH_Polozka) a denni kurz zapisu v cizi mene za obdobi.
''' </summary>
Public Class VATAccounting

    ''' <summary>
    ''' Zapise denik DPH dokladu znovu: za kazdou sazbu jeho polozek jeden zapis procedurou
    ''' sp_UCTO_DPH_Polozka (zaklad a dan z polozek, datum zdanitelneho plneni, radek priznani podle
    ''' cleneni DPH; uzamceny zapis sazby zustava).
    ''' </summary>
    Public Shared Sub PreuctovatDoklad(ByVal ID As Integer)
        For Each r As DataRow In Database.Tabulka("SELECT min(ID) AS ID FROM DOKLADY_Polozky WHERE ID_Doklad=@ID GROUP BY DPHSazba", "@ID", ID).Rows
            Prikaz("EXEC sp_UCTO_DPH_Polozka @P0", r("ID"))
        Next
    End Sub

    ''' <summary>Neuzamcene zapisy DPH s ID_Doklad=ID dostanou datum dokladu ID a dan zaklad * sazba / 100.</summary>
    Public Shared Sub PreuctovatZalohuDPHDoklad(ByVal ID As Integer)
        Prikaz("UPDATE UCTO_DPH SET Datum=isnull((SELECT Datum FROM DOKLADY WHERE ID=@P0), UCTO_DPH.Datum), " &
               "Dan=round(Zaklad * isnull((SELECT Sazba FROM UCTO_DPH_CIS_Sazby S WHERE S.ID=UCTO_DPH.ID_Sazba), 0) / 100, 2) " &
               "WHERE ID_Doklad=@P0 AND isnull(Uzamceno,0)=0", ID)
    End Sub

    ''' <summary>Zapisy DPH za mesic dostanou kurz sve meny platny k datu zapisu (GLOBAL_KurzyMen).</summary>
    Public Shared Sub AktualizovatDenniKurzProDPH(ByVal Rok As Integer, ByVal Mesic As Integer)
        Prikaz("UPDATE UCTO_DPH SET Kurz=isnull((SELECT TOP 1 K.Kurz FROM GLOBAL_KurzyMen K WHERE K.ID_Mena=UCTO_DPH.ID_Mena AND K.Datum<=UCTO_DPH.Datum ORDER BY K.Datum DESC), Kurz) " &
               "WHERE year(Datum)=@P0 AND month(Datum)=@P1 AND isnull(Uzamceno,0)=0", Rok, Mesic)
    End Sub

    Private Shared Sub Prikaz(ByVal SQL As String, ParamArray Hodnoty As Object())
        Database.Execute(SQL, Database.Poradi("@P", Hodnoty))
    End Sub
End Class
End Namespace
