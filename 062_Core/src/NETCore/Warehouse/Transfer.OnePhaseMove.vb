Imports System.Data.SqlClient

Namespace NETCore.Warehouse
''' <summary>
''' Prevody mezi sklady, jak je zaklada rucni fakturace vydejek (052 FrmFakturace): prevod, jeho
''' polozky bez pohybu a zapis celeho prevodu na sklad v jednom kroku.
''' </summary>
Partial Public Class Transfer

    Private Shared Function Prikaz(ByVal SQL As String, ParamArray Hodnoty() As Object) As Object
        Return Database.Scalar(SQL, Database.Poradi("@P", Hodnoty))
    End Function

    ''' <summary>Zalozi prevod ze skladu IDSkladZdroj na IDSkladCil; vraci jeho ID.</summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer, ByVal Popis As String) As Integer
        Return CInt(Prikaz("INSERT INTO DOKLADY_Prevody (Datum, ID_Uzivatel, ID_SkladZdroj, ID_SkladCil, Uzavreno, Popis) VALUES (getdate(), @P0, @P1, @P2, 0, @P3); SELECT SCOPE_IDENTITY()",
                           CurrentConnection.mdCurrent.User.ID, IDSkladZdroj, IDSkladCil, Popis & ""))
    End Function

    ''' <summary>
    ''' Polozka prevodu IDPrevod z karty IDKartaZdroj na kartu IDKartaCil v mnozstvi Mnozstvi; stav
    ''' karet se nemeni (zapise ho OnePhaseMove). Vraci ID polozky.
    ''' </summary>
    Public Shared Function CreateItemWithNoMove(ByVal IDPrevod As Integer, ByVal IDKartaZdroj As Integer, ByVal IDKartaCil As Integer, ByVal Mnozstvi As Double, ByVal Poznamka As String, ByVal IDPolozkaVazana As Integer) As Integer
        Return CInt(Prikaz("INSERT INTO DOKLADY_Prevody_Polozky (ID_Prevod, ID_Polozka_Vazana, Z_ID_Podprodukt, C_ID_Podprodukt, Z_ID_Sklad, C_ID_Sklad, Z_ID_SkladKarta, C_ID_SkladKarta, Mnozstvi, Poznamka, Valid) " &
                           "SELECT @P0, @P5, Z.ID_Produkt, C.ID_Produkt, Z.ID_Sklad, C.ID_Sklad, Z.ID, C.ID, @P3, @P4, 1 FROM SKLAD_Karty Z, SKLAD_Karty C WHERE Z.ID=@P1 AND C.ID=@P2; SELECT SCOPE_IDENTITY()",
                           IDPrevod, IDKartaZdroj, IDKartaCil, Mnozstvi, Poznamka & "", IDPolozkaVazana))
    End Function

    ''' <summary>
    ''' Zapise prevod IDPrevod na sklad v jednom kroku: mnozstvi polozek ubere ze zdrojovych karet,
    ''' prida na cilove a prevod uzavre (druh vydeje DruhVydeje, druh prijmu DruhPrijmu).
    ''' </summary>
    Public Shared Sub OnePhaseMove(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDPrevod As Integer, ByVal DruhVydeje As Integer, ByVal DruhPrijmu As Integer, ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer)
        Prikaz("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) - (SELECT sum(isnull(Mnozstvi,0)) FROM DOKLADY_Prevody_Polozky P WHERE P.ID_Prevod=@P0 AND P.Z_ID_SkladKarta=SKLAD_Karty.ID) " &
               "WHERE ID IN (SELECT Z_ID_SkladKarta FROM DOKLADY_Prevody_Polozky WHERE ID_Prevod=@P0)", IDPrevod)
        Prikaz("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) + (SELECT sum(isnull(Mnozstvi,0)) FROM DOKLADY_Prevody_Polozky P WHERE P.ID_Prevod=@P0 AND P.C_ID_SkladKarta=SKLAD_Karty.ID) " &
               "WHERE ID IN (SELECT C_ID_SkladKarta FROM DOKLADY_Prevody_Polozky WHERE ID_Prevod=@P0)", IDPrevod)
        Prikaz("UPDATE DOKLADY_Prevody_Polozky SET Mnozstvi_Prijem=Mnozstvi WHERE ID_Prevod=@P0", IDPrevod)
        Prikaz("UPDATE DOKLADY_Prevody SET Uzavreno=1, ID_DruhVydeje=@P1, ID_DruhPrijmu=@P2, ID_SkladZdroj=@P3, ID_SkladCil=@P4 WHERE ID=@P0", IDPrevod, DruhVydeje, DruhPrijmu, IDSkladZdroj, IDSkladCil)
    End Sub
End Class
End Namespace
