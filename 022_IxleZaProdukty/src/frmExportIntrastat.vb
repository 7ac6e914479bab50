''' <summary>
''' Shows product groups and their subgroups with each one's customs code in a grid, queried once
''' when the form is built.
''' </summary>
Public Class frmExportIntrastat
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim strSQL As String
        ' The first branch gives one row per level-1 group with an empty subgroup; the second
        ' pairs each level-2 group with its level-1 parent. The empty string sorts first, so each
        ' group's own row comes before its subgroups. The nolock hints let reads see uncommitted
        ' rows.
        strSQL = "" _
& "SELECT              SKLAD_CIS_ProduktoveSkupiny.Nazev as Skupina, " _
& "							'' as Podskupina , " _
& "							SKLAD_CIS_ProduktoveSkupiny.CelniKod " _
& "FROM                  SKLAD_CIS_ProduktoveSkupiny with (nolock)                             LEFT JOIN " _
& "							(SELECT Count(ID)  as Pocet, ID_Skupina as ID_Skupina FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 GROUP BY ID_Level, ID_Skupina ) PocetKaret ON SKLAD_CIS_ProduktoveSkupiny.ID=PocetKaret.ID_Skupina " _
& "							LEFT JOIN " _
& "							(SELECT Count(ID) as Pocet, ID_Parent FROM SKLAD_CIS_ProduktoveSkupiny with (nolock) GROUP BY ID_Parent) Podskupiny  ON SKLAD_CIS_ProduktoveSkupiny.ID=Podskupiny.ID_Parent " _
& "WHERE               ID_Level=1 " _
& " UNION ALL" _
& "			SELECT				Skupiny.Nazev as Skupina, " _
& "							SKLAD_CIS_ProduktoveSkupiny.Nazev as Podskupina, " _
& "							SKLAD_CIS_ProduktoveSkupiny.CelniKod " _
& "FROM					SKLAD_CIS_ProduktoveSkupiny with (nolock)  " _
& "							LEFT JOIN " _
& "							SKLAD_CIS_ProduktoveSkupiny Skupiny with (nolock) ON Skupiny.ID=SKLAD_CIS_ProduktoveSkupiny.ID_Parent " _
& "WHERE				SKLAD_CIS_ProduktoveSkupiny.ID_Level=2 AND  " _
& "							Skupiny.ID_Level=1 AND " _
& "							Skupiny.ID is not null " _
& "ORDER BY			Skupina, Podskupina "


        ' The grid is filled only here, so it shows the data as it was when the form opened.
        IxleZaGrid1.LoadData(strSQL, True)


    End Sub

End Class
