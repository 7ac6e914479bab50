''' <summary>
''' Neurcene znacky dodavatele (karta UnidentifiedBrands okna frmIOS): znacky polozek ceniku dodavatele
''' (SYSTEM_Kontakty_Cenik.Znacka), ktere zadne pravidlo vyrobcu typu v (znacka) nepriradi vyrobci, s poctem
''' polozek ceniku.
''' </summary>
Public Class ctlUnidentifiedBrands
    Inherits PohybyPanel

    ''' <summary>Nacte neurcene znacky dodavatele IDDodavatel.</summary>
    Public Sub Nacist(ByVal IDDodavatel As Integer)
        Dim cm As New SqlClient.SqlCommand("SELECT C.Znacka, count(*) as Polozek FROM SYSTEM_Kontakty_Cenik C WHERE C.ID_Kontakt=@ID AND isnull(C.Znacka,'')<>'' " &
                                           "AND NOT EXISTS (SELECT P.ID FROM IOS_PravidlaVyrobcu P WHERE P.ID_Kontakt=C.ID_Kontakt AND P.Typ='v' AND P.Znacka=C.Znacka) " &
                                           "GROUP BY C.Znacka ORDER BY C.Znacka", Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDDodavatel)
        Pohyby.Naplnit(IxleZaGrid1, cm)
    End Sub
End Class
