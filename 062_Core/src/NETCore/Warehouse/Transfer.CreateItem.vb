Namespace NETCore.Warehouse
''' <summary>Prevody mezi sklady, jak je zaklada prevod chyb v dodavce (009 FrmPrevodChyb) a navrh prevodu ze skladovych karet (008).</summary>
Partial Public Class Transfer

    ''' <summary>
    ''' Polozka prevodu IDPrevod: Mnozstvi z karty IDKartaZdroj (sklad IDSkladZdroj) na kartu
    ''' produktu na skladu IDSkladCil (zalozi ji, neni-li); stav obou karet se hned zmeni. Vraci ID
    ''' polozky, -1 bez mnozstvi.
    ''' </summary>
    Public Shared Function CreateItem(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDPrevod As Integer, ByVal IDKartaZdroj As Integer, ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer, ByVal Mnozstvi As Double, ByVal Poznamka As String) As Integer
        If Mnozstvi <= 0 Then Return -1
        Dim IDKartaCil As Integer = SkladoveKarty.Karta.GetID(SkladoveKarty.Karta.IDProdukt(IDKartaZdroj), IDSkladCil, True)
        Dim ID As Integer = CreateItemWithNoMove(IDPrevod, IDKartaZdroj, IDKartaCil, Mnozstvi, Poznamka, -1)
        Prikaz("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) - @P1 WHERE ID=@P0", IDKartaZdroj, Mnozstvi)
        Prikaz("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) + @P1 WHERE ID=@P0", IDKartaCil, Mnozstvi)
        Prikaz("UPDATE DOKLADY_Prevody_Polozky SET Mnozstvi_Prijem=Mnozstvi WHERE ID=@P0", ID)
        Return ID
    End Function

    ''' <summary>
    ''' Polozka prevodu IDPrevod z karty IDKartaZdroj na kartu produktu na skladu IDSkladCil (zalozi ji,
    ''' neni-li) v mnozstvi Mnozstvi, jak ji navrhuje seznam skladovych karet (008 frmList_Karty); stav
    ''' karet se nemeni. Vraci ID polozky.
    ''' </summary>
    Public Shared Function CreateItemWithNoMove(ByVal IDPrevod As Integer, ByVal IDKartaZdroj As Integer, ByVal IDSkladZdroj As Integer, ByVal IDSkladCil As Integer, ByVal Mnozstvi As Double, ByVal Poznamka As String) As Integer
        Return CreateItemWithNoMove(IDPrevod, IDKartaZdroj, SkladoveKarty.Karta.GetID(SkladoveKarty.Karta.IDProdukt(IDKartaZdroj), IDSkladCil, True), Mnozstvi, Poznamka, -1)
    End Function
End Class
End Namespace
