Namespace NETCore.Import
''' <summary>Nahrady (zameny) skupin (SKLAD_Produkty_Nahrady) plnene z diferencni databaze importu.</summary>
Public Class Zameny
    ''' <summary>
    ''' Prida nahradu ke kazdemu radku relace, jehoz skupina i nahrada (kod a znacka) existuji a jeste
    ''' spojeny nejsou; jen Overene: jen overene radky. Ostatni radky preskoci.
    ''' </summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal Overene As Boolean) As ImportResult
        Return ImportResult.Run("INSERT INTO SKLAD_Produkty_Nahrady (ID_Produkt, ID_Nahrada, Poznamka) " &
                                "SELECT DISTINCT G1.ID, G2.ID, I.Poznamka FROM IMPORT_DiffDatabase I " &
                                "JOIN SKLAD_Produkty G1 ON G1.Kod_Zbozi=I.Skupina AND isnull(G1.TecDoc_BrandName,'')=isnull(I.Vyrobce,'') AND isnull(G1.ID_Parent,0)<1 " &
                                "JOIN SKLAD_Produkty G2 ON G2.Kod_Zbozi=I.Skupina2 AND isnull(G2.TecDoc_BrandName,'')=isnull(I.Vyrobce2,'') AND isnull(G2.ID_Parent,0)<1 " &
                                "WHERE I.IDSession=@S AND G1.ID<>G2.ID AND (@D=0 OR I.Overeno=1) " &
                                "AND NOT EXISTS (SELECT 1 FROM SKLAD_Produkty_Nahrady N WHERE N.ID_Produkt=G1.ID AND N.ID_Nahrada=G2.ID)", IDSession, If(Overene, 1, 0))
    End Function
End Class
End Namespace
