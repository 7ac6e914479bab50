Namespace NETCore.Ciselniky
''' <summary>
''' Polozky ciselniku (a_Ciselnik podle CiselnikID) pro rozbalovaci seznamy; GetItem drzi
''' Core.Shared.Ciselniky.Ciselnik (038).
''' </summary>
Public Class Ciselnik
    Inherits Global.Core.Shared.Ciselniky.Ciselnik

    ''' <summary>
    ''' Naplni seznam polozkami ciselniku IDCiselnik: hodnota je ID polozky, text sloupec Val_Sloupec.
    ''' S PrazdnaPolozka je prvni polozka -1 s textem TextPrazdne. Vybere polozku Selected.
    ''' Razeni: None podle SortIndex a ID, Text podle textu; Descending obraci poradi.
    ''' </summary>
    Public Shared Sub FillList(ByVal IDCiselnik As Integer, ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Sloupec As Integer, ByVal Selected As Integer, ByVal PrazdnaPolozka As Boolean,
                               Optional ByVal TextPrazdne As String = " ", Optional ByVal SortType As CoreOld.enums_CntrSortType = CoreOld.enums_CntrSortType.None,
                               Optional ByVal SortOrder As CoreOld.enums_CntrSortOrder = CoreOld.enums_CntrSortOrder.Ascending)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        Dim Smer As String = If(SortOrder = CoreOld.enums_CntrSortOrder.Descending, " DESC", "")
        Dim Sloupce As String = If(SortType = CoreOld.enums_CntrSortType.Text, "Val_" & CInt(Sloupec) & Smer, "isnull(SortIndex,0)" & Smer & ", ID" & Smer)
        Dim cm As New SqlCommand("SELECT ID, Val_" & CInt(Sloupec) & " as Hodnota FROM a_Ciselnik WHERE CiselnikID=@IDCiselnik ORDER BY " & Sloupce, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@IDCiselnik", IDCiselnik)
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Hodnota") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = Selected
    End Sub
End Class
End Namespace
