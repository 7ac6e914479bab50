Namespace NETCore.Ciselniky
''' <summary>
''' Polozky ciselniku (a_Ciselnik) v combo boxech; text polozky (GetItem) dedi z
''' Core.Shared.Ciselniky.Ciselnik (038).
''' </summary>
Public Class Ciselnik
    Inherits Core.[Shared].Ciselniky.Ciselnik

    ''' <summary>
    ''' Naplni combo polozkami ciselniku IDCiselnik (hodnota ID, text sloupec Val_Sloupec) a
    ''' vybere IDVybrane. S PrazdnaPolozka je na zacatku polozka s hodnotou -1 a textem
    ''' TextPrazdne. Razeni: vlastni poradi ciselniku (SortIndex), pak text.
    ''' </summary>
    Public Shared Sub FillList(ByVal IDCiselnik As Integer, ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Sloupec As Integer, ByVal IDVybrane As Integer, ByVal PrazdnaPolozka As Boolean, Optional ByVal TextPrazdne As String = " ", Optional ByVal SortType As CoreOld.enums_CntrSortType = CoreOld.enums_CntrSortType._NA, Optional ByVal SortOrder As CoreOld.enums_CntrSortOrder = CoreOld.enums_CntrSortOrder.Ascending)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        Dim Pole As String = "Val_" & CInt(Sloupec)
        Dim cm As New SqlCommand("SELECT ID, " & Pole & " FROM a_Ciselnik WHERE CiselnikID=@IDCiselnik ORDER BY isnull(SortIndex,0), " & Pole, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@IDCiselnik", IDCiselnik)
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd(Pole) & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDVybrane
    End Sub

End Class
End Namespace
