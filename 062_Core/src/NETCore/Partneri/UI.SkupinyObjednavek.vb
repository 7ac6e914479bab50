' Returns order group names, sorted and trimmed, in a 1-based VB Collection, unlike the combo
' overload in UI, which also loads the IDs.
Namespace NETCore.Partneri
Partial Public Class UI
    ''' <summary>Nazvy skupin objednavek (SYSTEM_Kontakty_SkupinyObjednavek) podle nazvu.</summary>
    Public Shared Function GetList_SkupinyObjednavek() As Collection
        Dim r As New Collection
        Dim cm As New SqlCommand("SELECT Nazev FROM SYSTEM_Kontakty_SkupinyObjednavek ORDER BY Nazev", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                r.Add(Trim(rd("Nazev") & ""))
            End While
        Finally
            ' Runs even when ExecuteReader or Read throws, and rd is still Nothing if
            ' ExecuteReader failed.
            Database.Close(rd, cm)
        End Try
        Return r
    End Function
End Class
End Namespace
