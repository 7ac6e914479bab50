' Lists sortiments for a combo box, optionally only those of one subgroup, and finds the sortiment
' a name belongs to.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Struktura

    ''' <summary>Seznam sortimentu podskupiny IDPodskupina (-1 vsech).</summary>
    Public Shared Sub GetList_Sortimenty(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer, ByVal IDPodskupina As Integer)
        ' An IDPodskupina below 1 makes @ID<1 true, so every sortiment is listed; no empty item is
        ' added.
        Naplnit(Cbo, "SELECT ID, Nazev FROM SKLAD_CIS_Sortimenty WHERE (@ID<1 OR ID_Skupina=@ID) ORDER BY Nazev", IDPodskupina, IDSelected, "")
    End Sub

    ''' <summary>Sortiment, do ktereho patri nazev IDNazev (SKLAD_CIS_Nazvy.ID_Sortiment); bez nej -1.</summary>
    Public Shared Function IDSortiment(ByVal IDNazev As Integer) As Integer
        Return Database.ScalarID("SELECT isnull(ID_Sortiment,-1) FROM SKLAD_CIS_Nazvy WHERE ID=@ID", "@ID", IDNazev)
    End Function

End Class
End Namespace
