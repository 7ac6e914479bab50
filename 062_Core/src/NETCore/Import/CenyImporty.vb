Imports System.Data.SqlClient

Namespace NETCore.Import
''' <summary>
''' Importy cen casti Ceny (043) z diferencni databaze (IMPORT_DiffDatabase): radek relace nese nalezeny
''' produkt (IDProdukt; u importu skupin skupinu zbozi) a cenu (Cena).
''' </summary>
Public Class MOCProdukty
    ''' <summary>Zapise pultove ceny (hladina 0) nalezenych produktu v oblasti IDArea; zamcene skupiny jen s Prepsat.</summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal Prepsat As Boolean, ByVal IDArea As Integer, ByVal IDDodavatel As Integer) As ImportResult
        Dim Radky As String = "SELECT d.IDProdukt FROM IMPORT_DiffDatabase d JOIN SKLAD_Produkty p ON p.ID=d.IDProdukt LEFT JOIN SKLAD_Produkty s ON s.ID=p.ID_Parent " &
                              "WHERE d.IDSession=@S AND d.Cena>0 AND (" & If(Prepsat, 1, 0) & "=1 OR isnull(s.ZamekMOC,0)=0)"
        Return ImportResult.Run("UPDATE SKLAD_Produkty_Ceny SET Cena_Prodejni=(SELECT MAX(d.Cena) FROM IMPORT_DiffDatabase d WHERE d.IDSession=@S AND d.IDProdukt=SKLAD_Produkty_Ceny.ID_Produkt), " &
                                "Zmena_Datum=getdate() WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=" & IDArea & " AND ID_Produkt IN (" & Radky & "); " &
                                "INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, ID_Area, Cena_Prodejni, Zmena_Datum) SELECT d.IDProdukt, 0, " & IDArea & ", MAX(d.Cena), getdate() " &
                                "FROM IMPORT_DiffDatabase d WHERE d.IDSession=@S AND d.IDProdukt IN (" & Radky & ") " &
                                "AND NOT EXISTS (SELECT 1 FROM SKLAD_Produkty_Ceny c WHERE c.ID_Produkt=d.IDProdukt AND c.ID_Hladina=0 AND isnull(c.ID_Area,-1)=" & IDArea & ") GROUP BY d.IDProdukt",
                                IDSession, IDDodavatel)
    End Function
End Class

''' <summary>Pultove ceny skupin zbozi z importu.</summary>
Public Class MOCSkupiny
    ''' <summary>Z ceho se bere koncova cena skupiny.</summary>
    Public Enum UpdateEndPriceFrom
        MOC = 0
    End Enum

    ''' <summary>Zapise pultove ceny nalezenych skupin zbozi v oblasti IDArea a mene IDMena jako ceny jejich produktu.</summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal Prepsat As Boolean, ByVal IDArea As Integer, ByVal Zdroj As UpdateEndPriceFrom, ByVal IDMena As Integer) As ImportResult
        Dim r As New ImportResult
        Try
            For Each Radek In Radky(IDSession, Prepsat)
                Ceny.Prodejni.Produktove.ProdejniCena(Radek.Key, 0, IDArea, IDMena) = Radek.Value
                r.RowsAffected += 1
            Next
        Catch ex As Exception
            r.OK = False
            r.ErrText = ex.Message
        End Try
        Return r
    End Function

    ''' <summary>Produkty skupin nalezenych v relaci s cenou radku (bez Prepsat jen nezamcene skupiny).</summary>
    Friend Shared Function Radky(ByVal IDSession As Integer, ByVal Prepsat As Boolean) As List(Of KeyValuePair(Of Integer, Double))
        Dim l As New List(Of KeyValuePair(Of Integer, Double))
        Dim cm As New SqlCommand("SELECT p.ID, d.Cena FROM IMPORT_DiffDatabase d JOIN SKLAD_Produkty s ON s.ID=d.IDProdukt JOIN SKLAD_Produkty p ON p.ID_Parent=s.ID " &
                                 "WHERE d.IDSession=@S AND d.Cena>0 AND (@Z=1 OR isnull(s.ZamekMOC,0)=0)", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@S", IDSession)
            cm.Parameters.AddWithValue("@Z", If(Prepsat, 1, 0))
            rd = cm.ExecuteReader
            While rd.Read
                l.Add(New KeyValuePair(Of Integer, Double)(CInt(rd(0)), CDbl(rd(1))))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return l
    End Function
End Class

''' <summary>Nakupni ceny skupin zbozi z importu.</summary>
Public Class NCSkupiny
    ''' <summary>Zapise nakupni cenu (Cena_Nakupni) produktum nalezenych skupin (bez Prepsat jen nezamcenych).</summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal Prepsat As Boolean) As ImportResult
        Return ImportResult.Run("UPDATE SKLAD_Produkty SET Cena_Nakupni=(SELECT MAX(d.Cena) FROM IMPORT_DiffDatabase d WHERE d.IDSession=@S AND d.IDProdukt=SKLAD_Produkty.ID_Parent) " &
                                "WHERE ID_Parent IN (SELECT s.ID FROM IMPORT_DiffDatabase d JOIN SKLAD_Produkty s ON s.ID=d.IDProdukt WHERE d.IDSession=@S AND d.Cena>0 AND (" &
                                If(Prepsat, 1, 0) & "=1 OR isnull(s.ZamekMOC,0)=0))", IDSession, -1)
    End Function
End Class

''' <summary>Zamky cen skupin zbozi z importu.</summary>
Public Class Skupiny
    ''' <summary>Zamkne (Zamknout) ceny skupin nalezenych v relaci, zapise datum a uzivatele.</summary>
    Public Shared Function SetPriceLockByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal Zamknout As Boolean, ByVal Prepsat As Boolean) As ImportResult
        Return ImportResult.Run("UPDATE SKLAD_Produkty SET ZamekMOC=" & If(Zamknout, 1, 0) & ", ZamekCeny_Datum=getdate(), ZamekCeny_IDUzivatel=" & CurrentConnection.mdCurrent.User.ID &
                                " WHERE ID IN (SELECT IDProdukt FROM IMPORT_DiffDatabase WHERE IDSession=@S)", IDSession, -1)
    End Function
End Class

Partial Public Class Produkty
    ''' <summary>Zamkne (Zamknout) ceny skupin zbozi produktu nalezenych v relaci.</summary>
    Public Shared Function SetPriceLockByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal IDDodavatel As Integer, ByVal Zamknout As Boolean, ByVal Prepsat As Boolean) As ImportResult
        Return ImportResult.Run("UPDATE SKLAD_Produkty SET ZamekMOC=" & If(Zamknout, 1, 0) & ", ZamekCeny_Datum=getdate(), ZamekCeny_IDUzivatel=" & CurrentConnection.mdCurrent.User.ID &
                                " WHERE ID IN (SELECT p.ID_Parent FROM IMPORT_DiffDatabase d JOIN SKLAD_Produkty p ON p.ID=d.IDProdukt WHERE d.IDSession=@S)", IDSession, IDDodavatel)
    End Function
End Class

Partial Public Class DifferencialDatabase
    ''' <summary>
    ''' Dohleda produkty radku relace podle cisla skupiny (Skupina, kod skupiny zbozi): produkt dodavatele
    ''' v teto skupine, jinak -1.
    ''' </summary>
    Public Shared Sub CreateDifferentialDatabase(ByVal IDSession As Integer, ByVal IDDodavatel As Integer)
        ImportResult.Run("UPDATE IMPORT_DiffDatabase SET IDProdukt=isnull((SELECT MIN(P.ID) FROM SKLAD_Produkty S JOIN SKLAD_Produkty P ON P.ID_Parent=S.ID " &
                         "WHERE S.ID_Level=1 AND S.Kod_Zbozi=IMPORT_DiffDatabase.Skupina AND P.ID_Dodavatel=@D),-1) WHERE IDSession=@S", IDSession, IDDodavatel)
    End Sub
End Class
End Namespace
