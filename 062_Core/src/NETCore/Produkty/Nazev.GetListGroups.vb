' Fills a combo with the IDs and trimmed names from SKLAD_CIS_Nazvy that contain Text, stopping at
' Pocet items.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Nazev

    ''' <summary>Naplni vyber nazvy zbozi (SKLAD_CIS_Nazvy), ktere obsahuji Text, nejvyse Pocet.</summary>
    Public Shared Sub GetListGroups(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Text As String, ByVal Pocet As Integer)
        Dim cm As New SqlCommand("SELECT ID, Nazev FROM SKLAD_CIS_Nazvy WHERE Nazev LIKE @Text ORDER BY Nazev", Database.Connection)
        cm.Parameters.AddWithValue("@Text", "%" & Text & "%")
        Cbo.Items.Clear()
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            ' The count is checked before Read, so no extra row is consumed; a Pocet of zero or
            ' less leaves the combo empty.
            While Cbo.Items.Count < Pocet AndAlso rd.Read
                Cbo.Items.Add(CInt(rd(0)), Trim(rd(1) & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
    End Sub

End Class
End Namespace
