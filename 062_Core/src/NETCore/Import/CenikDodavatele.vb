Namespace NETCore.Import
''' <summary>Cenik dodavatele (SYSTEM_Kontakty_Cenik) plneny z diferencni databaze importu.</summary>
Public Class CenikDodavatele

    ''' <summary>Vynuluje cely cenik dodavatele (Vynulovat), jinak smaze jen polozky, ktere v importu nejsou.</summary>
    Public Shared Function ClearByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal IDDodavatel As Integer, ByVal Vynulovat As Boolean) As ImportResult
        If Vynulovat Then Return ImportResult.Run("DELETE FROM SYSTEM_Kontakty_Cenik WHERE ID_Kontakt=@D", IDSession, IDDodavatel)
        Return ImportResult.Run("DELETE FROM SYSTEM_Kontakty_Cenik WHERE ID_Kontakt=@D AND Cizi_Kod NOT IN (SELECT Kod FROM IMPORT_DiffDatabase WHERE IDSession=@S)", IDSession, IDDodavatel)
    End Function

    ''' <summary>Doplni polozky importu, ktere v ceniku dodavatele jeste nejsou.</summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal IDDodavatel As Integer) As ImportResult
        Return ImportResult.Run("INSERT INTO SYSTEM_Kontakty_Cenik (ID_Kontakt, Cizi_Kod, Cizi_Nazev, Znacka, Prefix, Cena, MinMnozstvi, Datum, Datum_Akt) " &
                                "SELECT @D, I.Kod, I.Nazev, I.Znacka, I.Prefix, I.Cena, I.MinMnozstvi, getdate(), getdate() FROM IMPORT_DiffDatabase I WHERE I.IDSession=@S " &
                                "AND NOT EXISTS (SELECT 1 FROM SYSTEM_Kontakty_Cenik C WHERE C.ID_Kontakt=@D AND C.Cizi_Kod=I.Kod)", IDSession, IDDodavatel)
    End Function

    ''' <summary>Prepise cenu, nazev a minimalni mnozstvi polozek ceniku podle importu.</summary>
    Public Shared Function UpdateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal IDDodavatel As Integer) As ImportResult
        Return ImportResult.Run("UPDATE SYSTEM_Kontakty_Cenik SET Cena=I.Cena, Cizi_Nazev=I.Nazev, MinMnozstvi=I.MinMnozstvi, Datum_Akt=getdate() " &
                                "FROM IMPORT_DiffDatabase I WHERE I.IDSession=@S AND SYSTEM_Kontakty_Cenik.ID_Kontakt=@D AND SYSTEM_Kontakty_Cenik.Cizi_Kod=I.Kod", IDSession, IDDodavatel)
    End Function
End Class

''' <summary>Cenik dodavatele pro cenove portaly (SYSTEM_Kontakty_CenikEP) plneny z diferencni databaze.</summary>
Public Class CenikDodavateleEP
    ''' <summary>Doplni polozky importu, ktere v ceniku EP dodavatele jeste nejsou.</summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal IDDodavatel As Integer) As ImportResult
        Return ImportResult.Run("INSERT INTO SYSTEM_Kontakty_CenikEP (ID_Kontakt, Cizi_Kod, Cizi_Nazev, Znacka, Prefix, Cena, MinMnozstvi, Datum) " &
                                "SELECT @D, I.Kod, I.Nazev, I.Znacka, I.Prefix, I.Cena, I.MinMnozstvi, getdate() FROM IMPORT_DiffDatabase I WHERE I.IDSession=@S " &
                                "AND NOT EXISTS (SELECT 1 FROM SYSTEM_Kontakty_CenikEP C WHERE C.ID_Kontakt=@D AND C.Cizi_Kod=I.Kod)", IDSession, IDDodavatel)
    End Function
End Class

''' <summary>Produkty zalozene z diferencni databaze importu.</summary>
Public Class Produkty
    ''' <summary>Zalozi produkt dodavatele pro radky importu bez produktu.</summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal IDDodavatel As Integer, ByVal Overene As Boolean) As ImportResult
        Dim r = ImportResult.Run("INSERT INTO SKLAD_Produkty (Kod_Zbozi, ID_Dodavatel) SELECT DISTINCT I.Kod, @D FROM IMPORT_DiffDatabase I WHERE I.IDSession=@S AND isnull(I.IDProdukt,-1)=-1", IDSession, IDDodavatel)
        If r.OK Then DifferencialDatabase.CreateDifferentialDatabase(IDSession)
        Return r
    End Function
End Class

''' <summary>Minicross dodavatele (SYSTEM_Kontakty_Cross) plneny z diferencni databaze importu.</summary>
Public Class Minicross
    ''' <summary>Doplni prevodnik kodu dodavatele na produkt pro radky importu s produktem.</summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal IDDodavatel As Integer, ByVal Overene As Boolean) As ImportResult
        Return ImportResult.Run("INSERT INTO SYSTEM_Kontakty_Cross (ID_Kontakt, ID_Produkt, Cizi_Kod, Cizi_Nazev, Znacka, Prefix, Is_True, BarCode) " &
                                "SELECT @D, I.IDProdukt, I.Kod, I.Nazev, I.Znacka, I.Prefix, " & If(Overene, 1, 0) & ", I.EAN FROM IMPORT_DiffDatabase I WHERE I.IDSession=@S AND I.IDProdukt>0 " &
                                "AND NOT EXISTS (SELECT 1 FROM SYSTEM_Kontakty_Cross C WHERE C.ID_Kontakt=@D AND C.Cizi_Kod=I.Kod)", IDSession, IDDodavatel)
    End Function

    ''' <summary>Prepise produkt, nazev a EAN existujicich polozek prevodniku podle importu.</summary>
    Public Shared Function UpdateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal IDDodavatel As Integer, ByVal Overene As Boolean) As ImportResult
        Return ImportResult.Run("UPDATE SYSTEM_Kontakty_Cross SET ID_Produkt=I.IDProdukt, Cizi_Nazev=I.Nazev, BarCode=I.EAN, Is_True=" & If(Overene, 1, 0) & " " &
                                "FROM IMPORT_DiffDatabase I WHERE I.IDSession=@S AND I.IDProdukt>0 AND SYSTEM_Kontakty_Cross.ID_Kontakt=@D AND SYSTEM_Kontakty_Cross.Cizi_Kod=I.Kod", IDSession, IDDodavatel)
    End Function
End Class
End Namespace
