Namespace NETCore.Import
''' <summary>
''' Karty skupin zbozi zakladane a aktualizovane z diferencni databaze importu skupin (Import_Skupiny):
''' radek relace nese cislo skupiny (Skupina) se znackou (Vyrobce), cislo TecDoc (Skupina2), nazev,
''' sortiment, podskupinu a skupinu (Info1 az Info4), dodatecny nazev (Info5), poznamku (Info6) a
''' ID vyrobce TecDoc (IDImport).
''' </summary>
Partial Public Class Skupiny

    ''' <summary>Radky relace, jeden na cislo skupiny se znackou (prvni radek), a ID te skupiny (-1 neni).</summary>
    Friend Shared Function Radky(ByVal IDSession As Integer) As DataTable
        Dim Tbl As New DataTable
        Using da As New SqlDataAdapter("SELECT I.* FROM IMPORT_DiffDatabase I WHERE I.IDSession=@S AND I.ID=(SELECT MIN(J.ID) FROM IMPORT_DiffDatabase J WHERE J.IDSession=@S AND J.Skupina=I.Skupina AND isnull(J.Vyrobce,'')=isnull(I.Vyrobce,'')) ORDER BY I.ID", Database.Connection)
            da.SelectCommand.Parameters.AddWithValue("@S", IDSession)
            da.Fill(Tbl)
        End Using
        Tbl.Columns.Add("IDSkupina", GetType(Integer))
        For Each r As DataRow In Tbl.Rows
            r("IDSkupina") = Global.Core.NETCore.Produkty.Skupina.GetID(r("Skupina") & "", r("Vyrobce") & "")
        Next
        Return Tbl
    End Function

    ''' <summary>ID nazvu (SKLAD_CIS_Nazvy) s textem Nazev; -1 kdyz neni.</summary>
    Friend Shared Function IDNazvu(ByVal Nazev As String) As Integer
        If Trim(Nazev & "") = "" Then Return -1
        Return Database.ScalarID("SELECT MIN(ID) FROM SKLAD_CIS_Nazvy WHERE Nazev=@Nazev", "@Nazev", Trim(Nazev))
    End Function

    ''' <summary>Zalozi karty skupin radku relace, ktere jeste neexistuji; JakoNove je oznaci jako novinky.</summary>
    Public Shared Function CreateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal JakoNove As Boolean) As ImportResult
        Dim r As New ImportResult
        Try
            For Each Radek As DataRow In Radky(IDSession).Rows
                If CInt(Radek("IDSkupina")) > 0 OrElse Trim(Radek("Skupina") & "") = "" Then Continue For
                Global.Core.NETCore.Produkty.Skupina.Create(Radek("Skupina") & "", IDNazvu(Radek("Info1") & ""), Radek("Info5") & "", Radek("Skupina2") & "", Radek("Vyrobce") & "",
                                        CInt(Val(Radek("IDImport") & "")), "", Radek("Info6") & "", IDSession, JakoNove OrElse Val(Radek("Nova") & "") = 1)
                r.RowsAffected += 1
            Next
        Catch ex As Exception
            r.OK = False
            r.ErrText = ex.Message
        End Try
        Return r
    End Function

    ''' <summary>
    ''' Aktualizuje existujici karty skupin radku relace: nazev (UpdateNazev; schvaleny jen s
    ''' PrepsatSchvalene), cislo TecDoc, ID vyrobce TecDoc, poznamku a dodatecny nazev (UpdateNazev2).
    ''' </summary>
    Public Shared Function UpdateByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal UpdateNazev As Boolean, ByVal UpdateCisloTecDoc As Boolean, ByVal UpdateIDVyrobce As Boolean,
                                                              ByVal UpdatePoznamka As Boolean, ByVal PrepsatSchvalene As Boolean, ByVal UpdateNazev2 As Boolean) As ImportResult
        Dim r As New ImportResult
        Try
            For Each Radek As DataRow In Radky(IDSession).Rows
                If CInt(Radek("IDSkupina")) < 1 Then Continue For
                Global.Core.NETCore.Produkty.Skupina.Update(CInt(Radek("IDSkupina")), IDNazvu(Radek("Info1") & ""), UpdateNazev, PrepsatSchvalene, Radek("Info5") & "", UpdateNazev2, False,
                                        Radek("Skupina2") & "", UpdateCisloTecDoc, "", False, Radek("Info6") & "", UpdatePoznamka, CInt(Val(Radek("IDImport") & "")), UpdateIDVyrobce)
                r.RowsAffected += 1
            Next
        Catch ex As Exception
            r.OK = False
            r.ErrText = ex.Message
        End Try
        Return r
    End Function
End Class

''' <summary>Struktura skladu zakladana z diferencni databaze importu skupin.</summary>
Public Class Struktura
    ''' <summary>
    ''' Zaradi nazvy radku relace do struktury skladu (skupina, podskupina, sortiment a nazev z Info4 az
    ''' Info1; chybejici urovne prida); JenNove jen u radku, jejichz karta skupiny jeste neexistuje.
    ''' </summary>
    Public Shared Function CreateStructureByImportDifferentialDatabase(ByVal IDSession As Integer, ByVal JenNove As Boolean) As ImportResult
        Dim r As New ImportResult
        Try
            For Each Radek As DataRow In Skupiny.Radky(IDSession).Rows
                If JenNove AndAlso CInt(Radek("IDSkupina")) > 0 Then Continue For
                If Global.Core.NETCore.Produkty.Struktura.Add(Radek("Info4") & "", Radek("Info3") & "", Radek("Info2") & "", Radek("Info1") & "", IDSession) <> 0 Then r.RowsAffected += 1
            Next
        Catch ex As Exception
            r.OK = False
            r.ErrText = ex.Message
        End Try
        Return r
    End Function
End Class
End Namespace
