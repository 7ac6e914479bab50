''' <summary>
''' Odstranene polozky skladove karty (zalozka okna frmSkladovaKarta): radky DOKLADY_Polozky_Storno
''' s ID_SkladKarta karty, s dokladem, mnozstvim, uzivatelem a datem odstraneni, nejnovejsi nahore.
''' </summary>
Public Class ctlDeletedItems
    Inherits PohybyPanel

    ''' <summary>Nastavi se prvnim nactenim; okno podle nej nacita az pri otevreni zalozky.</summary>
    Public Property IsInitialized As Boolean = False

    ''' <summary>Nacte odstranene polozky karty IDKarta.</summary>
    Public Sub Nacist(ByVal IDKarta As Integer)
        IsInitialized = True
        Dim cm As New SqlClient.SqlCommand("SELECT S.ID, D.Cislo, S.Mnozstvi_Vydej, S.Cena_MJ_PoSleve, S.Deleted_IDAction, S.Deleted_IDUzivatel, S.Deleted_Date " &
                                           "FROM DOKLADY_Polozky_Storno S LEFT JOIN DOKLADY_Prijemky D ON D.ID = S.ID_Prijemka " &
                                           "WHERE S.ID_SkladKarta = @ID ORDER BY S.Deleted_Date DESC, S.ID DESC", Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDKarta)
        Pohyby.Naplnit(IxleZaGrid1, cm)
    End Sub
End Class
