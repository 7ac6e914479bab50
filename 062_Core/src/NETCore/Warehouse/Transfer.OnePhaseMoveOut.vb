Namespace NETCore.Warehouse
Partial Public Class Transfer
    ''' <summary>
    ''' Vyda prevod IDPrevod ze zdrojoveho skladu (prvni faze): mnozstvi polozek ubere ze
    ''' zdrojovych karet, polozkam zapise prijate mnozstvi 0 a prevodu druh vydeje a prijmu; cilovy
    ''' sklad ho prijme sam. Vraci True, kdyz prevod ma polozky.
    ''' </summary>
    Public Shared Function OnePhaseMoveOut(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDPrevod As Integer, ByVal DruhVydeje As Integer, ByVal DruhPrijmu As Integer, ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer) As Boolean
        If CInt(Prikaz("SELECT count(*) FROM DOKLADY_Prevody_Polozky WHERE ID_Prevod=@P0", IDPrevod)) = 0 Then Return False
        Prikaz("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) - (SELECT sum(isnull(Mnozstvi,0)) FROM DOKLADY_Prevody_Polozky P WHERE P.ID_Prevod=@P0 AND P.Z_ID_SkladKarta=SKLAD_Karty.ID) " &
               "WHERE ID IN (SELECT Z_ID_SkladKarta FROM DOKLADY_Prevody_Polozky WHERE ID_Prevod=@P0)", IDPrevod)
        Prikaz("UPDATE DOKLADY_Prevody_Polozky SET Mnozstvi_Prijem=0 WHERE ID_Prevod=@P0", IDPrevod)
        Prikaz("UPDATE DOKLADY_Prevody SET ID_DruhVydeje=@P1, ID_DruhPrijmu=@P2 WHERE ID=@P0", IDPrevod, DruhVydeje, DruhPrijmu)
        Return True
    End Function
End Class
End Namespace
