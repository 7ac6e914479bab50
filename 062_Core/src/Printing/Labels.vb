' Builds the warehouse position text for a product label from the dynamic positions of the
' product's group.
Imports System.Data.SqlClient

Namespace Printing
''' <summary>Udaje skladovych stitku.</summary>
Public Class Labels

    ''' <summary>Pozice skupiny produktu na skladech (SKLAD_Karty_Umisteni_Dynamicke: sektor-ulice-regal-police), oddelene carkou.</summary>
    Public Shared Function GetUmisteni(ByVal IDProdukt As Integer) As String
        ' A row whose IsDeleted is null counts as not deleted.
        Dim cm As New SqlCommand("SELECT p.Sektor, p.Ulice, p.Regal, p.Police FROM SKLAD_Karty_Umisteni_Dynamicke u INNER JOIN SKLAD_CIS_Pozice p ON p.ID=u.ID_Pozice WHERE u.ID_Skupina=@ID AND isnull(u.IsDeleted,0)=0", Global.Core.NETCore.Database.Connection)
        Dim l As New List(Of String)
        Try
            ' The lookup uses the product's group ID, not the product ID, so every product in a
            ' group gets the same positions.
            cm.Parameters.AddWithValue("@ID", Global.Core.NETCore.Produkty.Produkt.IDSkupina(IDProdukt))
            Using r = cm.ExecuteReader
                While r.Read
                    ' Each part is trimmed and empty parts are dropped. For example, sector "A",
                    ' empty street, rack "3" and shelf " 2 " give "A-3-2".
                    l.Add(String.Join("-", {r(0), r(1), r(2), r(3)}.Select(Function(x) Trim(x & "")).Where(Function(x) x <> "")))
                End While
            End Using
            ' With no matching rows the result is an empty string.
            Return String.Join(", ", l)
        Finally
            Global.Core.NETCore.Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
