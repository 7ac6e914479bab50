Namespace CrossRefference
''' <summary>
''' Seznamy pro formulare cross referenci.
''' </summary>
Public Class UI

    ''' <summary>Naplni seznam privlastky nazvu (SKLAD_CIS_Nazvy_Privlastky) a vybere SelectedID.</summary>
    Public Shared Sub FillListOfPrivlastky(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal SelectedID As Integer, ByVal AddEmpty As Boolean)
        NETCore.Ciselniky.UI.FillTable("SKLAD_CIS_Nazvy_Privlastky", Cbo, SelectedID, AddEmpty)
    End Sub

End Class
End Namespace
