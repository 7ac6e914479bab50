Namespace NETCore.Produkty
''' <summary>
''' Seznamy pro formulare produktu.
''' </summary>
Public Class UI

    ''' <summary>Naplni seznam technickymi vlastnostmi (SKLAD_CIS_Vlastnosti) a vybere SelectedID.</summary>
    Public Shared Sub FillListOfTechnicalProperties(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal SelectedID As Integer, ByVal AddEmpty As Boolean)
        Ciselniky.UI.FillTable("SKLAD_CIS_Vlastnosti", Cbo, SelectedID, AddEmpty)
    End Sub

End Class
End Namespace
