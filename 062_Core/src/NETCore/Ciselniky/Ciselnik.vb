Namespace NETCore.Ciselniky
''' <summary>
''' Polozky ciselniku (a_Ciselnik) v seznamech: plneni combo boxu a hledani polozky.
''' </summary>
Public Class Ciselnik

    ''' <summary>
    ''' Naplni Combo polozkami ciselniku CiselnikID (hodnota ID, text sloupec Val_Sloupec) a vybere
    ''' polozku Selected. S PrazdnaPolozka je na zacatku polozka -1 s textem TextPrazdne. NoSort
    ''' necha poradi ciselniku (SortIndex), jinak se radi podle textu.
    ''' </summary>
    Public Shared Sub FillList(ByVal CiselnikID As Integer, ByVal Combo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Sloupec As Integer, ByVal Selected As Integer, ByVal PrazdnaPolozka As Boolean, ByVal TextPrazdne As String, ByVal SortType As CoreOld.enums_CntrSortType, ByVal SortOrder As CoreOld.enums_CntrSortOrder)
        Dim Pole As String = "Val_" & CInt(Sloupec)
        Dim Razeni As String = If(SortType = CoreOld.enums_CntrSortType.NoSort, "SortIndex, ID", Pole)
        Combo.Items.Clear()
        If PrazdnaPolozka Then Combo.Items.Add(-1, TextPrazdne)
        Dim cm As New SqlCommand("SELECT ID, " & Pole & " AS Text FROM a_Ciselnik WHERE CiselnikID=@CiselnikID ORDER BY " & Razeni, Database.Connection)
        cm.Parameters.AddWithValue("@CiselnikID", CiselnikID)
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            While rd.Read
                Combo.Items.Add(CInt(rd("ID")), Trim(rd("Text") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        For i As Integer = 0 To Combo.Items.Count - 1
            If CInt(Combo.Items(i).DataValue) = Selected Then Combo.SelectedIndex = i
        Next
    End Sub

    ''' <summary>
    ''' ID polozky ciselniku CiselnikID, jejiz sloupec Val_Sloupec odpovida Text podle Metoda
    ''' (presne, zacina, konci, obsahuje); zadna polozka da -1.
    ''' </summary>
    Public Shared Function FindItem(ByVal CiselnikID As Integer, ByVal Text As String, ByVal Metoda As Enums.MetodaHledani, ByVal Sloupec As Integer) As Integer
        Dim Vzor As String = Text & ""
        Select Case Metoda
            Case Enums.MetodaHledani.Zacina : Vzor &= "%"
            Case Enums.MetodaHledani.Konci : Vzor = "%" & Vzor
            Case Enums.MetodaHledani.Presne
            Case Else : Vzor = "%" & Vzor & "%"
        End Select
        Dim cm As New SqlCommand("SELECT ID FROM a_Ciselnik WHERE CiselnikID=@CiselnikID AND Val_" & CInt(Sloupec) & If(Metoda = Enums.MetodaHledani.Presne, " = ", " LIKE ") & "@Vzor ORDER BY SortIndex, ID", Database.Connection)
        cm.Parameters.AddWithValue("@CiselnikID", CiselnikID)
        cm.Parameters.AddWithValue("@Vzor", Vzor)
        Try
            Dim ID As Object = cm.ExecuteScalar
            Return If(ID Is Nothing OrElse IsDBNull(ID), -1, CInt(ID))
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
