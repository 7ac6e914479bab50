Namespace NETCore.Ciselniky
''' <summary>
''' Polozky ciselniku (a_Ciselnik): GetItem drzi Core.Shared.Ciselniky.Ciselnik (038); tato trida
''' pridava plneni seznamu a hledani polozky.
''' </summary>
Public Class Ciselnik
    Inherits Global.Core.Shared.Ciselniky.Ciselnik

    ''' <summary>
    ''' Naplni Cbo polozkami ciselniku IDCiselnik (text ze sloupce Val_Sloupec) a vybere IDSelected;
    ''' s PrazdnaPolozka je prvni polozka -1 s textem TextPrazdne.
    ''' </summary>
    Public Shared Sub FillList(ByVal IDCiselnik As Integer, ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Sloupec As Integer, Optional ByVal IDSelected As Integer = -1, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal TextPrazdne As String = "", Optional ByVal SortType As CoreOld.enums_CntrSortType = CoreOld.enums_CntrSortType.None, Optional ByVal SortOrder As CoreOld.enums_CntrSortOrder = CoreOld.enums_CntrSortOrder.Ascending)
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        Dim sloupecText As String = "Val_" & Math.Max(1, Math.Min(8, Sloupec))
        Dim razeni As String = If(SortType = CoreOld.enums_CntrSortType.Text, sloupecText, If(SortType = CoreOld.enums_CntrSortType.ByCode, "ID", "isnull(SortIndex,0), " & sloupecText)) & If(SortOrder = CoreOld.enums_CntrSortOrder.Descending, " DESC", "")
        Dim cm As New SqlCommand("SELECT ID, " & sloupecText & " AS Text FROM a_Ciselnik WHERE CiselnikID=@Ciselnik ORDER BY " & razeni, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@Ciselnik", IDCiselnik)
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Text") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDSelected
    End Sub

    ''' <summary>
    ''' ID prvni polozky ciselniku IDCiselnik, jejiz sloupec Val_Sloupec odpovida textu Hodnota
    ''' zvolenou metodou; -1, kdyz zadna.
    ''' </summary>
    Public Shared Function FindItem(ByVal IDCiselnik As Integer, ByVal Hodnota As String, ByVal Metoda As Core.Enums.MetodaHledani, ByVal Sloupec As Integer) As Integer
        Dim vzor As String = Trim(Hodnota & "")
        Select Case Metoda
            Case Core.Enums.MetodaHledani.Zacina : vzor = vzor & "%"
            Case Core.Enums.MetodaHledani.Konci : vzor = "%" & vzor
            Case Core.Enums.MetodaHledani.Presne
            Case Else : vzor = "%" & vzor & "%"
        End Select
        Dim cm As New SqlCommand("SELECT TOP 1 ID FROM a_Ciselnik WHERE CiselnikID=@Ciselnik AND Val_" & Math.Max(1, Math.Min(8, Sloupec)) & " LIKE @Vzor ORDER BY ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Ciselnik", IDCiselnik)
            cm.Parameters.AddWithValue("@Vzor", vzor)
            Dim v As Object = cm.ExecuteScalar
            If v Is Nothing OrElse IsDBNull(v) Then Return -1
            Return CInt(v)
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
