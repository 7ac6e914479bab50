' Fills a country combo by passing every argument unchanged to FillListOfSupportedCountries, so
' both give the same items, blank entry and selection.
Namespace NETCore.WorldRegions
Partial Public Class UI
    ''' <summary>Naplni seznam vsemi zememi (GLOBAL_CIS_Countries), jako FillListOfSupportedCountries.</summary>
    Public Shared Sub FillListOfCountries(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal TextPrazdne As String = "")
        FillListOfSupportedCountries(Cbo, Selected, PrazdnaPolozka, TextPrazdne)
    End Sub
End Class
End Namespace
