Namespace NETCore.Ciselniky
''' <summary>
''' Polozky ciselniku (a_Ciselnik) pro seznamy ve formularich. GetItem drzi
''' Core.Shared.Ciselniky.Ciselnik (038); tato trida ji dedi.
''' </summary>
Public Class Ciselnik
    Inherits Core.[Shared].Ciselniky.Ciselnik

    ''' <summary>Sloupce polozky ciselniku (Val_1 nazev, Val_2 zkratka).</summary>
    Public Enum Upper
        Nazev = 1
        Zkratka = 2
    End Enum

    ''' <summary>
    ''' Naplni seznam polozkami ciselniku CiselnikID (text ze sloupce Val_Sloupec, hodnota ID) a
    ''' vybere SelectedID. S AddEmpty je prvni polozka EmptyText s hodnotou -1.
    ''' </summary>
    Public Shared Sub FillList(ByVal CiselnikID As Integer, ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Sloupec As Integer, ByVal SelectedID As Integer, ByVal AddEmpty As Boolean, ByVal EmptyText As String, ByVal SortType As CoreOld.enums_CntrSortType, ByVal SortOrder As CoreOld.enums_CntrSortOrder)
        Dim Poradi As String = "SortIndex, ID"
        If SortType <> CoreOld.enums_CntrSortType.stNone Then Poradi = "Val_" & Sloupec & If(SortOrder = CoreOld.enums_CntrSortOrder.soDescending, " DESC", "")
        Dim cm As New SqlCommand("SELECT ID, Val_" & Sloupec & " AS Text FROM a_Ciselnik WHERE CiselnikID=@ID ORDER BY " & Poradi, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", CiselnikID)
            Dim Polozky As New List(Of KeyValuePair(Of Integer, String))
            If AddEmpty Then Polozky.Add(New KeyValuePair(Of Integer, String)(-1, EmptyText))
            Using rd As SqlDataReader = cm.ExecuteReader
                While rd.Read
                    Polozky.Add(New KeyValuePair(Of Integer, String)(CInt(rd("ID")), Trim(rd("Text") & "")))
                End While
            End Using
            UI.FillCombo(Cbo, Polozky, SelectedID)
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
