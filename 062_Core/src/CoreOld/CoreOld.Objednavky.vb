''' <summary>
''' Stare sdilene funkce jadra, jak je volaji objednavky (053): plneni vyberu z ciselniku a cisla
''' opravneni.
''' </summary>
Partial Public Class CoreOld

    ''' <summary>Cisla opravneni (UZIVATELE_Opravneni_Seznam), jak je jmenuje cast Objednavky.</summary>
    Public Enum ARlong
        ''' <summary>Objednavky u dodavatelu: vybrat objednavku do dodaciho listu.</summary>
        Obj_DS_Vybrat_objednavku_do_dl = 392
    End Enum

    ''' <summary>Naplni vyber polozkami ciselniku IDCiselnik (jako NETCore.Ciselniky.Ciselnik.FillList).</summary>
    Public Shared Sub FillList(ByVal IDCiselnik As Integer, ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional ByVal Sloupec As Integer = 1, Optional ByVal IDVybrana As Integer = -1, Optional ByVal PrazdnaPolozka As Boolean = False, Optional ByVal TextPrazdne As String = "", Optional ByVal Razeni As enums_CntrSortType = enums_CntrSortType.None, Optional ByVal Smer As enums_CntrSortOrder = enums_CntrSortOrder.Ascending)
        NETCore.Ciselniky.Ciselnik.FillList(IDCiselnik, Cbo, Sloupec, IDVybrana, PrazdnaPolozka, TextPrazdne, Razeni, Smer)
    End Sub
End Class
