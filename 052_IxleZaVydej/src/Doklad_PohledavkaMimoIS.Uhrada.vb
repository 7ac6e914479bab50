' Handles small form events: Uhrada copies the nm_sDPH amounts, in both currencies, into the
' nm_Celkem fields; toggling chkDokladCizi re-runs Set_Tlacitka; and note changes refresh the
' Comments tab indicator.
Partial Public Class Doklad_PohledavkaMimoIS
    Inherits Ixleza.Controls.IForm

    Private Sub Uhrada()
        ' Each call overwrites both totals, so any value typed into nm_Celkem is lost.
        Me.nm_Celkem.Value = Me.nm_sDPH.Value
        Me.nm_Celkem_Cizi.Value = Me.nm_sDPH_Cizi.Value
    End Sub

    Private Sub chkDokladCizi_CheckedChanged(sender As Object, e As EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub Doklady_Poznamky1_OnEdit() Handles Doklady_Poznamky1.OnEdit

    End Sub

    Private Sub Doklady_Poznamky1_OnChange() Handles Doklady_Poznamky1.OnChange
        ' The indicator shows the current note count, recomputed on every change.
        Me.ITab1.TabIndicator("Comments") = Doklady_Poznamky1.ItemsCount
    End Sub

    Private Sub chkDokladCizi_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDokladCizi.CheckedChanged
        Me.Set_Tlacitka()
    End Sub
End Class
