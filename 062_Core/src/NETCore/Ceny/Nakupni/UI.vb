' Fills an Infragistics combo with three purchase-price sources (0 purchase price, 1 and 2
' reference prices) and selects the item whose value equals Selected.
Namespace NETCore.Ceny.Nakupni
''' <summary>Vyber nakupnich (referencnich) cenovych hladin.</summary>
Public Class UI
    ''' <summary>Naplni seznam: 0 nakupni cena, 1 a 2 referencni ceny (RefferencePrice1/2); vybere Selected.</summary>
    Public Shared Sub FillListOfRefferencePriceLevel(ByVal Combo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal SelectFirst As Boolean)
        Combo.Items.Clear()
        Combo.Items.Add(0, "Nákupní cena")
        Combo.Items.Add(1, "Referenční cena 1")
        Combo.Items.Add(2, "Referenční cena 2")
        For Each it As Infragistics.Win.ValueListItem In Combo.Items
            ' The first match selects its item and returns, so SelectFirst applies only when
            ' Selected is not 0, 1 or 2.
            If CInt(it.DataValue) = Selected Then Combo.SelectedItem = it : Exit Sub
        Next
        If SelectFirst Then Combo.SelectedIndex = 0
    End Sub
End Class
End Namespace
