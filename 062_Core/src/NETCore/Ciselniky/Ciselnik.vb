Namespace NETCore.Ciselniky
''' <summary>
''' Polozky ciselniku (a_Ciselnik podle CiselnikID) v combo boxech. GetItem drzi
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
    ''' Naplni combo polozkami ciselniku IDCiselnik (hodnota ID, text Val_Sloupec) a vybere
    ''' IDVybrana (jinak prvni polozku). S PrazdnaPolozka je na zacatku polozka -1 s textem TextPrazdne.
    ''' </summary>
    Public Shared Sub FillList(ByVal IDCiselnik As Integer, ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional ByVal Sloupec As Integer = 1, Optional ByVal IDVybrana As Integer = -1, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal TextPrazdne As String = "", Optional ByVal Razeni As CoreOld.enums_CntrSortType = CoreOld.enums_CntrSortType.None, Optional ByVal Smer As CoreOld.enums_CntrSortOrder = CoreOld.enums_CntrSortOrder.Ascending)
        Dim Poradi As String
        Select Case Razeni
            Case CoreOld.enums_CntrSortType.Default : Poradi = "Val_" & Sloupec
            Case CoreOld.enums_CntrSortType.ByCode : Poradi = "Val_2"
            Case Else : Poradi = "isnull(SortIndex,0)"
        End Select
        If Smer = CoreOld.enums_CntrSortOrder.Descending Then Poradi &= " DESC"
        Cbo.Items.Clear()
        If PrazdnaPolozka Then Cbo.Items.Add(-1, TextPrazdne)
        Dim cm As New SqlCommand("SELECT ID, Val_" & CInt(Sloupec) & " AS Text FROM a_Ciselnik with (nolock) WHERE CiselnikID=@ID ORDER BY " & Poradi & ", ID", Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDCiselnik)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Text") & ""))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDVybrana
        ' Neni-li IDVybrana v seznamu, zustane vybrana prvni polozka: volajici ctou SelectedItem bez kontroly.
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' ID prvni polozky ciselniku IDCiselnik, jejiz Val_Sloupec odpovida Text podle Metoda; -1,
    ''' kdyz zadna neni.
    ''' </summary>
    Public Shared Function FindItem(ByVal IDCiselnik As Integer, ByVal Text As String, ByVal Metoda As Core.Enums.MetodaHledani, Optional ByVal Sloupec As Integer = 1) As Integer
        Dim Vzor As String
        Select Case Metoda
            Case Core.Enums.MetodaHledani.Presne : Vzor = Text
            Case Core.Enums.MetodaHledani.Zacina : Vzor = Text & "%"
            Case Core.Enums.MetodaHledani.Konci : Vzor = "%" & Text
            Case Else : Vzor = "%" & Text & "%"
        End Select
        Return Database.ScalarID("SELECT min(ID) FROM a_Ciselnik with (nolock) WHERE CiselnikID=@ID AND Val_" & CInt(Sloupec) & " LIKE @Vzor", "@ID", IDCiselnik, "@Vzor", Vzor)
    End Function

    ''' <summary>Ciselniky, jak je plni editor pohledavky mimo system (052): meny.</summary>
    Public Enum CiselnikTabulka
        Meny = Enums.CiselnicekList.TypyMeny
    End Enum


    ''' <summary>Ciselniky podle typu (a_Ciselnik_Seznam_Ciselniku.ID): merne jednotky 20.</summary>
    Public Enum enumTypCiselníku
        MJednotka = 20
    End Enum
End Class
End Namespace
