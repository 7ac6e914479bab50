' Shows products with their e-shop category path in a grid and lets the user export that grid. The
' constructor builds the controls, the Load handler fills IxleZaGrid1 from one SQL query, and the
' toolbar handler passes the same grid to the exporter, so an export contains whatever rows the
' grid holds at that moment.
Imports Ixleza.Controls.InterfaceTools
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Core.NETCore.Exporting

Partial Public Class frmUniPartsView

    Public Sub New()
        ' InitializeComponent must run here, because Load uses IxleZaGrid1, which it creates.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Only the "Export" key is handled; a click on any other tool falls through and does
        ' nothing.
        Select Case e.Tool.Key
            Case "Export"
                ' The grid object itself is passed to ExportGrid, so the exported rows come from
                ' the grid's current contents.
                Call DataExporter.ExportGrid(Me.IxleZaGrid1)
        End Select
    End Sub


    ''' <summary>
    ''' Fills the grid as soon as the form loads, using the grid that the constructor has already
    ''' created.
    ''' </summary>
    Private Sub frmUniPartsView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Slozky1 to Slozky5 walk the folder tree one level at a time. Level 1 must be a root
        ' folder (ID_Parent = -1), and each deeper level must be a child of the previous one that
        ' is linked to the same product. Missing levels become '' with SortIndex 0. The WHERE
        ' clause keeps only ID_Level 1 products that have a root folder not named '<není>'. A
        ' product linked to two root folders gives one row per chain. NazevPolozky joins the name
        ' and Nazev_2 with a space, so 'Filtr' with no Nazev_2 becomes 'Filtr '.
        Me.IxleZaGrid1.LoadDataAsync("SELECT	SKLAD_Produkty.Kod_Zbozi as CisloSkupiny , 				SKLAD_Produkty.TecDoc_BrandName as Vyrobce,				isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(SKLAD_Produkty.Nazev_2,'') as NazevPolozky , 				SKLAD_Produkty.Eshop_Popis as Popis,				isnull(Slozky1.Nazev,'') as Skupina1, 				isnull(Slozky2.Nazev,'') as Skupina2, 				isnull(Slozky3.Nazev,'') as Skupina3 , 				isnull(Slozky4.Nazev,'') as Skupina4 , 				isnull(Slozky5.Nazev,'') as Skupina5, 				isnull(Slozky1.SortIndex,0) as SortIndex1, 				isnull(Slozky2.SortIndex,0) as SortIndex2, 				isnull(Slozky3.SortIndex,0) as SortIndex3, 				isnull(Slozky4.SortIndex,0) as SortIndex4, 				isnull(Slozky5.SortIndex,0) as SortIndex5 FROM		SKLAD_Produkty 				Left Join 				(SELECT SKLAD_Produkty_EshopStructure.Nazev ,SKLAD_Produkty_EshopStructure.ID, SKLAD_Produkty_EshopStructure.ID_Parent, SKLAD_Produkty_EshopStructure.SortIndex, SKLAD_Produkty_EshopStructure_Connection.ID_Skupina  FROM SKLAD_Produkty_EshopStructure JOIN SKLAD_Produkty_EshopStructure_Connection ON SKLAD_Produkty_EshopStructure_Connection.ID_Slozka = SKLAD_Produkty_EshopStructure.ID ) Slozky1 ON  Slozky1.ID_Parent =-1  AND Slozky1.ID_Skupina =SKLAD_Produkty.ID  				Left Join 				(SELECT SKLAD_Produkty_EshopStructure.Nazev ,SKLAD_Produkty_EshopStructure.ID, SKLAD_Produkty_EshopStructure.ID_Parent, SKLAD_Produkty_EshopStructure.SortIndex, SKLAD_Produkty_EshopStructure_Connection.ID_Skupina  FROM SKLAD_Produkty_EshopStructure JOIN SKLAD_Produkty_EshopStructure_Connection ON SKLAD_Produkty_EshopStructure_Connection.ID_Slozka = SKLAD_Produkty_EshopStructure.ID ) Slozky2 ON  Slozky2.ID_Parent = Slozky1.ID   AND Slozky2.ID_Skupina =SKLAD_Produkty.ID  				Left Join 				(SELECT SKLAD_Produkty_EshopStructure.Nazev ,SKLAD_Produkty_EshopStructure.ID, SKLAD_Produkty_EshopStructure.ID_Parent, SKLAD_Produkty_EshopStructure.SortIndex, SKLAD_Produkty_EshopStructure_Connection.ID_Skupina  FROM SKLAD_Produkty_EshopStructure JOIN SKLAD_Produkty_EshopStructure_Connection ON SKLAD_Produkty_EshopStructure_Connection.ID_Slozka = SKLAD_Produkty_EshopStructure.ID ) Slozky3 ON  Slozky3.ID_Parent = Slozky2.ID   AND Slozky3.ID_Skupina =SKLAD_Produkty.ID  				Left Join 				(SELECT SKLAD_Produkty_EshopStructure.Nazev ,SKLAD_Produkty_EshopStructure.ID, SKLAD_Produkty_EshopStructure.ID_Parent, SKLAD_Produkty_EshopStructure.SortIndex, SKLAD_Produkty_EshopStructure_Connection.ID_Skupina  FROM SKLAD_Produkty_EshopStructure JOIN SKLAD_Produkty_EshopStructure_Connection ON SKLAD_Produkty_EshopStructure_Connection.ID_Slozka = SKLAD_Produkty_EshopStructure.ID ) Slozky4 ON  Slozky4.ID_Parent = Slozky3.ID   AND Slozky4.ID_Skupina =SKLAD_Produkty.ID  				Left Join 				(SELECT SKLAD_Produkty_EshopStructure.Nazev ,SKLAD_Produkty_EshopStructure.ID, SKLAD_Produkty_EshopStructure.ID_Parent, SKLAD_Produkty_EshopStructure.SortIndex, SKLAD_Produkty_EshopStructure_Connection.ID_Skupina  FROM SKLAD_Produkty_EshopStructure JOIN SKLAD_Produkty_EshopStructure_Connection ON SKLAD_Produkty_EshopStructure_Connection.ID_Slozka = SKLAD_Produkty_EshopStructure.ID ) Slozky5 ON  Slozky5.ID_Parent = Slozky4.ID   AND Slozky5.ID_Skupina =SKLAD_Produkty.ID  				LEFT JOIN 				SKLAD_CIS_Nazvy with (nolock) ON SKLAD_CIS_Nazvy.ID=SKLAD_Produkty.ID_Nazev where		Slozky1.ID  is not null and Slozky1.Nazev != '<není>' AND SKLAD_Produkty.ID_Level = 1 ", True, Me.ParentForm)
    End Sub
End Class
