Namespace NETCore.Ciselniky
''' <summary>
''' Plneni seznamu (UltraComboEditor) polozkami ID - text z tabulek ciselniku.
''' </summary>
Public Class UI

    ''' <summary>Naplni seznam polozkami a vybere tu s hodnotou SelectedID (jinak prvni).</summary>
    Friend Shared Sub FillCombo(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Polozky As List(Of KeyValuePair(Of Integer, String)), ByVal SelectedID As Integer)
        Cbo.Items.Clear()
        Dim Vybrat As Integer = 0
        For Each p In Polozky
            If p.Key = SelectedID Then Vybrat = Cbo.Items.Count
            Cbo.Items.Add(p.Key, p.Value)
        Next
        If Cbo.Items.Count > 0 Then Cbo.SelectedIndex = Vybrat
    End Sub

    ''' <summary>Naplni seznam radky ID, Nazev tabulky Tabulka serazenymi podle nazvu.</summary>
    Friend Shared Sub FillTable(ByVal Tabulka As String, ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal SelectedID As Integer, ByVal AddEmpty As Boolean)
        Dim Polozky As New List(Of KeyValuePair(Of Integer, String))
        If AddEmpty Then Polozky.Add(New KeyValuePair(Of Integer, String)(-1, "<není>"))
        Dim cm As New SqlCommand("SELECT ID, Nazev FROM " & Tabulka & " ORDER BY Nazev", Database.Connection)
        Try
            Using rd As SqlDataReader = cm.ExecuteReader
                While rd.Read
                    Polozky.Add(New KeyValuePair(Of Integer, String)(CInt(rd("ID")), Trim(rd("Nazev") & "")))
                End While
            End Using
        Finally
            Database.Close(cm)
        End Try
        FillCombo(Cbo, Polozky, SelectedID)
    End Sub

End Class
End Namespace
