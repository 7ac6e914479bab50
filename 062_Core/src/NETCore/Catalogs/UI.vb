Namespace NETCore.Catalogs
''' <summary>Vybery katalogu (022 cisla TecDoc skupiny a jejich import).</summary>
Public Class UI
    ''' <summary>Naplni vyber druhy katalogu (Enums.CatalogTypes), vybrany Selected.</summary>
    Public Shared Sub FillListOfCatalogTypes(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Enums.CatalogTypes)
        Cbo.Items.Clear()
        For Each t As Enums.CatalogTypes In [Enum].GetValues(GetType(Enums.CatalogTypes))
            Dim it = Cbo.Items.Add(CInt(t), t.ToString)
            If t = Selected Then Cbo.SelectedItem = it
        Next
    End Sub
End Class
End Namespace
