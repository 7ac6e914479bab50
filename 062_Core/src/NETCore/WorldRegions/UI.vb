Namespace NETCore.WorldRegions
''' <summary>
''' Seznamy zemi (GLOBAL_CIS_Countries) pro rozbalovaci seznamy.
''' </summary>
Public Class UI
    ''' <summary>
    ''' Naplni seznam zememi (kod SHALPHA2 a nazev); s PrazdnaPolozka je prvni polozka -1 s textem
    ''' TextPrazdne. Vybere Selected, jinak prvni polozku.
    ''' </summary>
    Public Shared Sub FillListOfSupportedCountries(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal TextPrazdne As String = "")
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        Dim cm As New SqlCommand("SELECT ID, SHALPHA2, Nazev FROM GLOBAL_CIS_Countries ORDER BY Nazev", NETCore.Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("SHALPHA2") & "") & " - " & Trim(rd("Nazev") & ""))
            End While
        Finally
            NETCore.Database.Close(rd, cm)
        End Try
        Cbo.Value = Selected
        If Cbo.SelectedIndex < 0 AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Naplni seznam jazyky aplikace (TSaver.Languages, hodnota cislo jazyka); s PrazdnaPolozka je
    ''' prvni polozka -1 s textem TextPrazdne. Vybere Selected.
    ''' </summary>
    Public Shared Sub FillListOfSupportedLanguages(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal TextPrazdne As String = "")
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        For Each l As Ixleza.Controls.TSaver.Languages In [Enum].GetValues(GetType(Ixleza.Controls.TSaver.Languages))
            If l <> Ixleza.Controls.TSaver.Languages._NA Then Cbo.Items.Add(CInt(l), l.ToString)
        Next
        Cbo.Value = Selected
    End Sub
End Class
End Namespace
