' Loads the sub-products that have one parent group as ID_Parent and shows them in a two-level
' grid. Each row shows supplier, order code, prices, margin and total stock, and under it that
' product's warehouse cards. Nacist builds two SQL queries from the group ID and the Archiv and
' IndivSeting toolbar states, fills a DataSet whose tables are linked by product ID, and binds it;
' InitializeLayout and InitializeRow then style columns and mark rows. Toolbar clicks, the
' order-code cell button and grid events lead to add, edit, delete, warehouse-card, supplier-code
' and reordering actions, and most of them end by calling Nacist again. The individual order is
' kept per sub-product in SKLAD_Produkty.Priorita: the Move methods renumber Priorita_Indiv in the
' grid rows and SaveSortIndex writes those numbers back.
Imports System.Data.SqlClient
Imports System.Reflection
Imports Core.NETCore
Imports Core.NETCore.Produkty
Imports Core.NETCore.UI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls

Partial Public Class ctlSublistProdukty
    Inherits UserControl
    Implements IFormControlInterface

#Region "Promeny"
    ''' <summary>
    ''' ID of the parent group whose sub-products are listed. It stays -1 until the public
    ''' Nacist(Integer) sets it, and every query, the brand lookup, the individual-priority flag,
    ''' Add and Delete all use it.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' False while Nacist runs and set back to True in its Finally block. The IndivSeting branch of
    ''' the ToolClick handler checks it, so it ignores that button while Nacist itself is setting
    ''' the button's Checked state.
    ''' </summary>
    Private Loaded As Boolean = False
#End Region

    ''' <summary>
    ''' Only builds the designer controls. Nothing is loaded until a caller passes a group ID to
    ''' Nacist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Metody"

    ''' <summary>
    ''' Public entry point: stores the group ID first, because the parameterless reload reads only
    ''' the field. Every later refresh from this control reuses that stored ID.
    ''' </summary>
    Public Sub Nacist(IDSkupina As Integer)
        iIDSkupina = IDSkupina
        Nacist()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid from the database. Calling it throws away any unsaved cell values,
    ''' including Priorita_Indiv numbers that were not passed to SaveSortIndex.
    ''' </summary>
    Private Sub Nacist()
        Try
            Loaded = False

            CType(UltraToolbarsManager1.Tools("IndivSeting"), StateButtonTool).Checked = Produkt.IndividualniPriorita(iIDSkupina)

            ' Selects one row per sub-product. The selling price comes from the product's own base
            ' price row (ID_Hladina=0, no area) unless the supplier has Price_GlobalPricing or the
            ' parent has Price_UseGlobalPolicy set; then the parent's price is used, and
            ' GlobalPolicy is 1. Marze is the markup over purchase price in percent: with
            ' NakupniCena 80 and PultovaCena 100 it is (100/80)*(100-80) = 25.0. Rows with a
            ' purchase price of 0 or less get 0. Vyprodej is 'V' when the parent or the product
            ' has its Vyprodej flag set, and Skladem sums MJ_FIFO over all of the product's
            ' warehouse cards.
            Dim qry As String = "" & _
                                "SELECT      SKLAD_Produkty.ID, " & _
                                "            SKLAD_Produkty.ID_Parent AS ID_Produkt, " & _
                                "            SKLAD_Produkty.Je_Hlavni, " & _
                                "            CASE WHEN isnull(Dodavatele.Price_GlobalPricing,0) = 0 AND isnull(Skupiny.Price_UseGlobalPolicy,0) = 0 THEN 0 ELSE 1 END as GlobalPolicy, " & _
                                "            CASE WHEN mCROSS.Cizi_Kod is not null THEN 1 ELSE 0 END as OverenyKod , " & _
                                "            isnull(mCROSS.ID,mCROSS2.ID) as IDMinicross , " & _
                                "            isnull(SKLAD_Produkty.Priorita,0) as Priorita_Indiv , " & _
                                "            " & _
                                "            isnull(SYSTEM_Kontakty.JeDodavatel_Priorita,0) as Priorita , " & _
                                "              " & _
                                "            isnull(SKLAD_Produkty.Archivace,0) as Archivace, " & _
                                "            SKLAD_Produkty.ID_Dodavatel as ID_Kontakt , " & _
                                "            '' as Poradi , " & _
                                "            ISNULL(SKLAD_Produkty.Kod_Zbozi, '')  AS Kod_Produktu, " & _
                                "            ISNULL(v_KONTAKTY_Nazev.Dodavatel_Zkratka, '') as Zkratka, " & _
                                "           v_KONTAKTY_Nazev.Nazev as Dodavatel ," & _
                                "			isnull((CASE WHEN ISNULL(SKLAD_Produkty.Eshop_IndivDod,0) = 1 THEN SKLAD_Produkty.Eshop_IndivDodText ELSE CASE WHEN isnull(SYSTEM_Kontakty.JeDodavatel_ZkratkaEshop,'') != '' THEN SYSTEM_Kontakty.JeDodavatel_ZkratkaEshop ELSE @Znacka END END),'') as DodavatelZnacka, " & _
                                "			'' as OverenoImg, " & _
                                "           isnull(mCROSS.Cizi_Kod,mCROSS2.Cizi_Kod) as Cizi_Kod , " & _
                                "           isnull(mCROSS.Cizi_Nazev,mCROSS2.Cizi_Nazev) as Cizi_Nazev , " & _
                                "           SKLAD_Produkty.Cena_Nakupni as NakupniCena, " & _
                                "			CASE WHEN SKLAD_Produkty.Cena_Nakupni > 0.0 THEN (100.00 / SKLAD_Produkty.Cena_Nakupni) * ((CASE WHEN isnull(Dodavatele.Price_GlobalPricing,0) = 0 AND isnull(Skupiny.Price_UseGlobalPolicy,0) = 0 THEN PultCenik.Cena_Prodejni ELSE PultCenikSkupina.Cena_Prodejni END) - SKLAD_Produkty.Cena_Nakupni) ELSE 0.0 END as Marze, " & _
                                "             CASE WHEN isnull(Dodavatele.Price_GlobalPricing,0) = 0 AND isnull(Skupiny.Price_UseGlobalPolicy,0) = 0 THEN PultCenik.Cena_Prodejni ELSE PultCenikSkupina.Cena_Prodejni END as PultovaCena, " & _
                                "			CASE WHEN isnull(Skupiny.Vyprodej,0)=1 THEN 'V' ELSE CASE WHEN isnull(SKLAD_Produkty.Vyprodej,0)=1 THEN 'V' ELSE '' END END as Vyprodej, " & _
                                "			'' as GPImg, " & _
                                "           SKLAD_Produkty.Katalog_Nazev,		" & _
                                "                   SKLAD_Produkty.Katalog_Strana,		" & _
                                "                   SKLAD_Produkty.DINFO_Vaha,		" & _
                                "                   SKLAD_Produkty.DINFO_VahaObalu,		" & _
                                "                   SKLAD_Produkty.DINFO_VahaCelkem,		" & _
                                "                   a_Ciselnik.Val_1 as MaterialObalu,		" & _
                                "                  CASE WHEN isnull(SKLAD_Produkty.Archivace,0) = 1 THEN 'ANO' ELSE 'NE' END as ArchivaceInfo, " & _
                                "           SkladKarty.Skladem " & _
                                "FROM       SKLAD_Produkty with (nolock) " & _
                                "			LEFT JOIN " & _
                                "				SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID=SKLAD_Produkty.ID_Parent" & _
                                "           LEFT JOIN " & _
                                "           v_KONTAKTY_Nazev with (nolock) ON SKLAD_Produkty.ID_Dodavatel = v_KONTAKTY_Nazev.ID " & _
                                "           LEFT JOIN " & _
                                "           SYSTEM_Kontakty with (nolock) ON SKLAD_Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID " & _
                                "           LEFT OUTER JOIN " & _
                                "           a_Ciselnik with (nolock) ON SKLAD_Produkty.DINFO_ID_MaterialObalu=a_Ciselnik.ID " & _
                                "           LEFT OUTER JOIN " & _
                                "           (SELECT ID_Kontakt,ID_Produkt, max(Cizi_Kod) as Cizi_Kod, max(Cizi_Nazev) as Cizi_Nazev, max(id) as ID FROM SYSTEM_Kontakty_Cross with (nolock) WHERE Is_True=1 GROUP BY ID_Produkt, ID_Kontakt ) mCROSS " & _
                                "           ON SKLAD_Produkty.ID_Parent=mCROSS.ID_Produkt AND SKLAD_Produkty.ID_Dodavatel=mCROSS.ID_Kontakt " & _
                                "           LEFT OUTER JOIN " & _
                                "           (SELECT ID_Kontakt,ID_Produkt, max(Cizi_Kod) as Cizi_Kod, max(Cizi_Nazev) as Cizi_Nazev, max(id) as ID FROM SYSTEM_Kontakty_Cross with (nolock) GROUP BY ID_Produkt, ID_Kontakt ) mCROSS2 " & _
                                "           ON SKLAD_Produkty.ID_Parent=mCROSS2.ID_Produkt AND SKLAD_Produkty.ID_Dodavatel=mCROSS2.ID_Kontakt " & _
                                "           LEFT JOIN " & _
                                "           (SELECT Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=-1 ) PultCenik " & _
                                "           ON SKLAD_Produkty.ID=PultCenik.ID_Produkt " & _
                                "           LEFT JOIN " & _
                                "           (SELECT Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=-1 ) PultCenikSkupina " & _
                                "           ON SKLAD_Produkty.ID_Parent=PultCenikSkupina.ID_Produkt " & _
                                "           LEFT JOIN " & _
                                "           (SELECT sum(SKLAD_Karty.MJ_FIFO) as Skladem , SKLAD_Karty.ID_Produkt FROM SKLAD_Karty with (nolock) GROUP BY SKLAD_Karty.ID_Produkt) SkladKarty " & _
                                "           ON SkladKarty.ID_Produkt=SKLAD_Produkty.ID " & _
                                "           LEFT JOIN " & _
                                "           SYSTEM_Kontakty Dodavatele with (nolock)  ON Dodavatele.ID= SKLAD_Produkty.ID_Dodavatel" & _
                                " WHERE      SKLAD_Produkty.ID_Parent=" & iIDSkupina & "" & _
                                "            "

            ' With Archiv unchecked, the query is wrapped so that only rows with Archivace = 0
            ' remain. The column already turns NULL into 0, so products with no value stay
            ' visible.
            If Not CType(UltraToolbarsManager1.Tools("Archiv"), StateButtonTool).Checked Then qry = "SELECT * FROM (" & qry & ") DTBL WHERE Archivace=0 "

            ' Second query, one row per warehouse card of every sub-product in the same group,
            ' with the warehouse label built as "(Number) - Name". Because it filters on the same
            ' ID_Parent, each card's ID_Produkt matches an ID in the first table.
            Dim qry2 As String = "SELECT         SKLAD_Karty.ID, " & _
                                 "               SKLAD_Karty.ID_Produkt, " & _
                                 "               SKLAD_Karty.ID_Sklad, " & _
                                 "               '(' + PROVOZOVNY_CIS_Sklady.Number + ') - ' + PROVOZOVNY_CIS_Sklady.Name as Sklad, " & _
                                 "               SKLAD_Karty.MJ_FIFO, " & _
                                 "               SKLAD_Karty.Minimum_MJ, " & _
                                 "               SKLAD_Karty.Maximum_MJ" & _
                                 " FROM           SKLAD_Produkty with (nolock)" & _
                                 "               JOIN " & _
                                 "               SKLAD_Karty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID" & _
                                 "               JOIN " & _
                                 "               PROVOZOVNY_CIS_Sklady with (nolock)  ON SKLAD_Karty.ID_Sklad=PROVOZOVNY_CIS_Sklady.ID" & _
                                 " WHERE          SKLAD_Produkty.ID_Parent=" & iIDSkupina

            ' The archive filter is applied to both queries together, so with Archiv unchecked no
            ' card is loaded for a product that the first query dropped.
            If Not CType(UltraToolbarsManager1.Tools("Archiv"), StateButtonTool).Checked Then
                qry = "SELECT * FROM (" & qry & ") DTBL WHERE Archivace=0 "
                qry2 = qry2 & " AND isnull(SKLAD_Produkty.Archivace,0)=0 "
            End If

            ' The outer ORDER BY picks the sort key. Priorita_Indiv is the product's own stored
            ' Priorita, used when individual ordering is on; otherwise Priorita is the supplier's
            ' JeDodavatel_Priorita. Both sort descending, so higher numbers come first, and NULLs
            ' have already been turned into 0.
            Select Case CType(UltraToolbarsManager1.Tools("IndivSeting"), StateButtonTool).Checked
                Case False
                    qry = "SELECT * FROM (" & qry & ") DTBL ORDER BY Priorita Desc "
                Case True
                    qry = "SELECT * FROM (" & qry & ") DTBL ORDER BY Priorita_Indiv Desc "
            End Select

            ' Both adapters use the shared Database.Connection.
            Dim dta As New SqlDataAdapter(qry, Database.Connection)
            ' @Znacka is the only parameter. DodavatelZnacka takes the product's
            ' Eshop_IndivDodText when Eshop_IndivDod is 1, otherwise the supplier's non-empty
            ' JeDodavatel_ZkratkaEshop, and otherwise this group brand. If() turns a Nothing brand
            ' into an empty string, so the parameter always has a value.
            dta.SelectCommand.Parameters.AddWithValue("@Znacka", If(Skupina.Znacka(iIDSkupina), ""))
            Dim dta2 As New SqlDataAdapter(qry2, Database.Connection)
            Dim DSet As New DataSet
            dta.Fill(DSet, "Tbl")
            dta2.Fill(DSet, "Tbl2")
            ' The DataRelation from Tbl.ID to Tbl2.ID_Produkt is what gives the grid its second
            ' band: each product row expands to its warehouse cards. With the default constraint,
            ' a card whose product is missing from Tbl would make this call throw.
            DSet.Relations.Add(DSet.Tables("Tbl").Columns("ID"), DSet.Tables("Tbl2").Columns("ID_Produkt"))
            ' Binding the table raises InitializeLayout and then InitializeRow for each row. This
            ' happens while Loaded is still False.
            Grd.DataSource = DSet.Tables("Tbl")
            Database.Close(dta)
            Database.Close(dta2)
            ' These are the same band-0 key columns (ID_Produkt, Je_Hlavni, Priorita_Indiv,
            ' Priorita, ID_Kontakt) that InitializeLayout hides by position.
            CtlVzhled1.HiddenColumns = "ID_Produkt,Je_Hlavni,ID_Kontakt,Priorita_Indiv,Priorita"
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            ' In Finally, so the toolbar buttons match the current selection and Loaded goes back
            ' to True even when the query or binding failed.
            Set_Tlacitka()
            Loaded = True
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Handles the button in the Cizi_Kod (order code) cell. The row's IDMinicross decides whether
    ''' an existing cross code is edited or a new one is created. The grid is reloaded only when the
    ''' called dialog reports success.
    ''' </summary>
    Private Sub Grd_ClickCellButton(sender As Object, e As CellEventArgs) Handles Grd.ClickCellButton
        Select Case e.Cell.Column.Key
            Case "Cizi_Kod"
                ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so a
                ' product with no cross code goes to the add branch.
                If Val(e.Cell.Row.Cells("IDMinicross").Value & "") > 0 Then
                    If Core.NETCore.Partneri.Partner.GetNew.SupplierEditCode(CInt(Val(e.Cell.Row.Cells("IDMinicross").Value & ""))) Then
                        Nacist()
                    End If
                Else
                    ' In the add branch the product's own ID is passed. AddSuplierCode is taken as
                    ' successful only when it returns a value above 0.
                    Dim Id As Int32 = CType(e.Cell.Row.Cells("ID").Value, Int32)
                    If Produkt.GetNew.AddSuplierCode(Id) > 0 Then Nacist()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Runs when the grid's data source is bound. Band 0 is the product table and band 1 is the
    ''' warehouse-card table, both joined by the relation made in Nacist.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Single-row selection matters: Edit, Delete and the toolbar actions all read
        ' Grd.Selected.Rows(0).
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Override.HeaderClickAction = HeaderClickAction.Select
        e.Layout.Bands(0).Override.HeaderClickAction = HeaderClickAction.Select
        e.Layout.AutoFitStyle = AutoFitStyle.None
        e.Layout.Override.RowSelectors = DefaultableBoolean.[False]
        e.Layout.Override.ExpansionIndicator = ShowExpansionIndicator.CheckOnExpand
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None

        e.Layout.Bands(0).RowLayoutLabelStyle = RowLayoutLabelStyle.Separate
        e.Layout.Bands(1).RowLayoutLabelStyle = RowLayoutLabelStyle.Separate

        e.Layout.Override.AllowColSizing = AllowColSizing.Synchronized
        ' This second AutoFitStyle assignment replaces the None set a few lines above, so columns
        ' are resized to fill the grid.
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' Columns are hidden by position, and positions 0 to 9 match the SELECT order ID,
        ' ID_Produkt, Je_Hlavni, GlobalPolicy, OverenyKod, IDMinicross, Priorita_Indiv, Priorita,
        ' Archivace, ID_Kontakt. Adding or reordering columns in the query changes which ones
        ' disappear.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        e.Layout.Bands(0).Columns(7).Hidden = True
        e.Layout.Bands(0).Columns(8).Hidden = True
        e.Layout.Bands(0).Columns(9).Hidden = True

        e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Name = "Tahoma"

        e.Layout.Bands(0).Columns("Poradi").Hidden = False
        e.Layout.Bands(0).Columns("Kod_Produktu").Hidden = False
        e.Layout.Bands(0).Columns("Zkratka").Hidden = False
        e.Layout.Bands(0).Columns("Dodavatel").Hidden = False
        e.Layout.Bands(0).Columns("Katalog_Nazev").Hidden = True
        e.Layout.Bands(0).Columns("Katalog_Strana").Hidden = True
        e.Layout.Bands(0).Columns("Cizi_Kod").Hidden = False
        e.Layout.Bands(0).Columns("Cizi_Nazev").Hidden = True
        e.Layout.Bands(0).Columns("PultovaCena").Hidden = False
        e.Layout.Bands(0).Columns("DINFO_Vaha").Hidden = True
        e.Layout.Bands(0).Columns("DINFO_VahaObalu").Hidden = True
        e.Layout.Bands(0).Columns("DINFO_VahaCelkem").Hidden = True
        e.Layout.Bands(0).Columns("MaterialObalu").Hidden = True
        e.Layout.Bands(0).Columns("Skladem").Hidden = False
        e.Layout.Bands(0).Columns("Vyprodej").Hidden = False

        ' Poradi is an empty column in SQL; InitializeRow fills it with the row's position, so
        ' filtering on it is turned off.
        e.Layout.Bands(0).Columns("Poradi").Header.Caption = ""
        e.Layout.Bands(0).Columns("Poradi").AllowRowFiltering = DefaultableBoolean.False

        e.Layout.Bands(0).Columns("Kod_Produktu").Header.Caption = "Číslo" & vbCrLf & "produktu"
        e.Layout.Bands(0).Columns("Zkratka").Header.Caption = "Zkratka"
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("DodavatelZnacka").Header.Caption = "Dodavatel" & vbCrLf & "(značka)"
        e.Layout.Bands(0).Columns("Cizi_Kod").Header.Caption = "Objednací" & vbCrLf & "číslo"
        e.Layout.Bands(0).Columns("Cizi_Nazev").Header.Caption = "Objednací" & vbCrLf & "název"
        e.Layout.Bands(0).Columns("NakupniCena").Header.Caption = "NC"
        e.Layout.Bands(0).Columns("Marze").Header.Caption = "Marže" & vbCrLf & "(%)"
        e.Layout.Bands(0).Columns("PultovaCena").Header.Caption = "MOC"
        e.Layout.Bands(0).Columns("Katalog_Nazev").Header.Caption = "Katalog" & vbCrLf & "název"
        e.Layout.Bands(0).Columns("Katalog_Strana").Header.Caption = "Katalog" & vbCrLf & "strana"
        e.Layout.Bands(0).Columns("DINFO_Vaha").Header.Caption = "Váha"
        e.Layout.Bands(0).Columns("DINFO_VahaObalu").Header.Caption = "Váha" & vbCrLf & "obalu"
        e.Layout.Bands(0).Columns("DINFO_VahaCelkem").Header.Caption = "Váha" & vbCrLf & "celkem"
        e.Layout.Bands(0).Columns("MaterialObalu").Header.Caption = "Materiál" & vbCrLf & "obalu"
        e.Layout.Bands(0).Columns("ArchivaceInfo").Header.Caption = "Archivace"
        e.Layout.Bands(0).Columns("Skladem").Header.Caption = "Skladem" & vbCrLf & "(všechny sklady)"
        e.Layout.Bands(0).Columns("Vyprodej").Header.Caption = "V"

        e.Layout.Bands(0).Columns("Poradi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Zkratka").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Cizi_Nazev").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("NakupniCena").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Marze").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("PultovaCena").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Katalog_Nazev").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Katalog_Strana").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("DINFO_Vaha").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("DINFO_VahaObalu").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("DINFO_VahaCelkem").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("MaterialObalu").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("ArchivaceInfo").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Skladem").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Vyprodej").CellAppearance.TextHAlign = HAlign.Center

        e.Layout.Bands(0).Columns("Kod_Produktu").Format = ""
        e.Layout.Bands(0).Columns("Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("Cizi_Kod").Format = ""
        e.Layout.Bands(0).Columns("Cizi_Nazev").Format = ""
        ' In these formats the spaces act as thousands group separators and the zeros fix the
        ' number of decimals: prices show three decimals and margin one, so 25 shows as 25.0.
        e.Layout.Bands(0).Columns("NakupniCena").Format = "# ### ##0.000"
        e.Layout.Bands(0).Columns("Marze").Format = "#0.0"
        e.Layout.Bands(0).Columns("PultovaCena").Format = "# ### ##0.000"
        e.Layout.Bands(0).Columns("Zkratka").Format = ""
        e.Layout.Bands(0).Columns("Katalog_Nazev").Format = ""
        e.Layout.Bands(0).Columns("Katalog_Strana").Format = ""
        e.Layout.Bands(0).Columns("DINFO_Vaha").Format = "#0.000"
        e.Layout.Bands(0).Columns("DINFO_VahaObalu").Format = "#0.000"
        e.Layout.Bands(0).Columns("DINFO_VahaCelkem").Format = "#0.000"
        e.Layout.Bands(0).Columns("MaterialObalu").Format = ""
        e.Layout.Bands(0).Columns("Skladem").Format = "#0"

        e.Layout.Bands(0).Columns("Dodavatel").Width = CInt(Grd.Width / 3)
        e.Layout.Bands(0).Columns("Zkratka").Width = 65
        e.Layout.Bands(0).Columns("Skladem").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Poradi").Width = 45
        e.Layout.Bands(0).Columns("Archivace").Width = 35
        e.Layout.Bands(0).Columns("Vyprodej").Width = 35

        'Podkarty
        e.Layout.Bands(1).Columns(0).Hidden = True
        ' Band 1's first three columns are ID, ID_Produkt and ID_Sklad, which are keys and not
        ' shown.
        e.Layout.Bands(1).Columns(1).Hidden = True
        e.Layout.Bands(1).Columns(2).Hidden = True

        ' Band 1 headers come from the translator by numeric key, unlike the Czech literals used
        ' for band 0.
        e.Layout.Bands(1).Columns("Sklad").Header.Caption = Translator.LocalizedString(906)
        e.Layout.Bands(1).Columns("MJ_FIFO").Header.Caption = Translator.LocalizedString(907)
        e.Layout.Bands(1).Columns("Minimum_MJ").Header.Caption = Translator.LocalizedString(908)
        e.Layout.Bands(1).Columns("Maximum_MJ").Header.Caption = Translator.LocalizedString(909)

        e.Layout.Bands(1).Columns("Sklad").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(1).Columns("MJ_FIFO").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(1).Columns("Minimum_MJ").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(1).Columns("Maximum_MJ").CellAppearance.TextHAlign = HAlign.Right

        e.Layout.Bands(1).Columns("Sklad").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(1).Columns("MJ_FIFO").CellAppearance.FontData.Bold = DefaultableBoolean.True

        e.Layout.Bands(1).Columns("Sklad").Width = CInt(Me.Width / 3)
        e.Layout.Bands(1).Columns("MJ_FIFO").Format = "#0"
        e.Layout.Bands(1).Columns("Minimum_MJ").Format = "#0"
        e.Layout.Bands(1).Columns("Maximum_MJ").Format = "#0"


        ' A fixed 25-pixel column that shows only the image InitializeRow assigns from OverenyKod;
        ' its header carries the same check image.
        With e.Layout.Bands(0).Columns("OverenoImg")
            .Header.Caption = ""
            .Header.Appearance.Image = My.Resources.check_active_16
            .Header.Appearance.ImageHAlign = HAlign.Center
            .Header.Appearance.ImageVAlign = VAlign.Middle
            .AllowRowFiltering = DefaultableBoolean.False
            .CellAppearance.TextHAlign = HAlign.Center
            .CellAppearance.ImageHAlign = HAlign.Center
            .AllowRowFiltering = DefaultableBoolean.False
            .Width = 25
            .MaxWidth = 25
            .LockedWidth = True
            .MinWidth = 25
            .AutoSizeMode = ColumnAutoSizeMode.None
        End With

        ' Gives the order-code cell a button that appears on mouse-over and raises
        ' Grd_ClickCellButton.
        With e.Layout.Bands(0).Columns("Cizi_Kod")
            .Style = CType(8, ColumnStyle)
            .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            .CellButtonAppearance.ImageHAlign = HAlign.Center
            .CellButtonAppearance.ImageVAlign = VAlign.Middle
            ' Text shown when Cizi_Kod is NULL, which is the case with no cross code. Clicking it
            ' goes to the add branch of the handler.
            .NullText = TSaver.TranslateObject("UNIVERSAL", "SETNEWSUPPLIERCODE", "(nastavit)")
            .CellButtonAppearance.TextHAlign = HAlign.Left
            .CellButtonAppearance.FontData.Underline = DefaultableBoolean.False
        End With

        With e.Layout.Bands(0).Columns("GPImg")
            .Header.Caption = "GP"
            .Header.Appearance.ImageHAlign = HAlign.Center
            .Header.Appearance.ImageVAlign = VAlign.Middle
            .AllowRowFiltering = DefaultableBoolean.False
            .CellAppearance.TextHAlign = HAlign.Center
            .CellAppearance.ImageHAlign = HAlign.Center
            .AllowRowFiltering = DefaultableBoolean.False
            .Width = 25
            .MaxWidth = 25
            .LockedWidth = True
            .MinWidth = 25
            .AutoSizeMode = ColumnAutoSizeMode.None
        End With

        ' The 'V' clearance marker from the query is shown bold in crimson.
        With e.Layout.Bands(0).Columns("Vyprodej")
            .CellAppearance.FontData.Bold = DefaultableBoolean.True
            .CellAppearance.ForeColor = Color.Crimson
            .AllowRowFiltering = DefaultableBoolean.False
        End With

        ' Warehouse cards are drawn without indentation and on a light grey background so they
        ' read as part of their product row.
        e.Layout.Bands(1).Indentation = 0
        With e.Layout.Bands(1)
            .Layout.Appearance.BackColor = Color.WhiteSmoke
        End With

        ' Loaded last, so a saved layout stored under this key can override any of the defaults
        ' set above.
        CtlVzhled1.GridLayout.LoadVzhled(Grd, "PROD_PODKARTY_V_HLAVNI_PROD_KARTE_5784459GTUZ_V23")
    End Sub

    ''' <summary>
    ''' Runs for every bound row of both bands, but all work is done only for band 0 product rows.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If e.Row.Band.Index = 0 Then

                ' Named appearances are created once per layout and reused by name. The Exists
                ' checks stop a duplicate key from being added on later rows or reloads.
                If Not Grd.DisplayLayout.Appearances.Exists("APIndivSortEnabled") Then
                    Dim APIndivSortEnabled As New Appearance("APIndivSortEnabled")
                    APIndivSortEnabled.ForeColor = Color.Crimson
                    APIndivSortEnabled.FontData.Bold = DefaultableBoolean.True
                    Grd.DisplayLayout.Appearances.Add(APIndivSortEnabled)
                End If
                If Not Grd.DisplayLayout.Appearances.Exists("APIndivSortDisabled") Then
                    Dim APIndivSortDisabled As New Appearance("APIndivSortDisabled")
                    APIndivSortDisabled.ForeColor = Color.DimGray
                    Grd.DisplayLayout.Appearances.Add(APIndivSortDisabled)
                End If

                If Not Grd.DisplayLayout.Appearances.Exists("APArchived") Then
                    Dim APArchived As New Appearance("APArchived")
                    APArchived.ForeColor = Color.DimGray
                    APArchived.FontData.Strikeout = DefaultableBoolean.True
                    Grd.DisplayLayout.Appearances.Add(APArchived)
                End If

                ' Poradi shows the 1-based display position, so row index 0 shows "1.". It is
                ' crimson bold when individual ordering is on and dim grey otherwise.
                If CType(UltraToolbarsManager1.Tools("IndivSeting"), StateButtonTool).Checked Then
                    e.Row.Cells("Poradi").Value = CStr(e.Row.Index + 1) & "."
                    e.Row.Cells("Poradi").Appearance = Grd.DisplayLayout.Appearances("APIndivSortEnabled")
                Else
                    e.Row.Cells("Poradi").Value = CStr(e.Row.Index + 1) & "."
                    e.Row.Cells("Poradi").Appearance = Grd.DisplayLayout.Appearances("APIndivSortDisabled")
                End If

                ' Archived rows, which are only present when Archiv is checked, are greyed and
                ' struck through, and their order-code cell gets a different style from the button
                ' column.
                If Val(e.Row.Cells("Archivace").Value & "") = 1 Then
                    e.Row.Appearance = Grd.DisplayLayout.Appearances("APArchived")
                    e.Row.Cells("Cizi_Kod").Style = CType(39, ColumnStyle)
                End If

                ' Minicross
                If Not Grd.DisplayLayout.Appearances.Exists("APChecked") Then
                    ' The same check and no-check images are shared by the verified-code column
                    ' and the GP column.
                    Dim APChecked As New Appearance("APChecked")
                    APChecked.Image = My.Resources.check_active_16
                    Grd.DisplayLayout.Appearances.Add(APChecked)
                End If
                If Not Grd.DisplayLayout.Appearances.Exists("APUnChecked") Then
                    Dim APUnChecked As New Appearance("APUnChecked")
                    APUnChecked.Image = My.Resources.check_inactive_16_b
                    Grd.DisplayLayout.Appearances.Add(APUnChecked)
                End If
                ' OverenyKod is 1 only when a cross code with Is_True=1 exists for this product
                ' and supplier.
                If Val(e.Row.Cells("OverenyKod").Value & "") = 1 Then
                    e.Row.Cells("OverenoImg").Appearance = Grd.DisplayLayout.Appearances("APChecked")
                Else
                    e.Row.Cells("OverenoImg").Appearance = Grd.DisplayLayout.Appearances("APUnChecked")
                End If

                ' GP image
                If e.Row.Cells("GlobalPolicy").Value = 1 Then
                    ' GlobalPolicy is 1 when the displayed selling price is the parent's and not
                    ' the product's own.
                    e.Row.Cells("GPImg").Appearance = Grd.DisplayLayout.Appearances("APChecked")
                Else
                    e.Row.Cells("GPImg").Appearance = Grd.DisplayLayout.Appearances("APUnChecked")
                End If

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------
    '-- Events
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Event OnAdd(ByRef Cancel As Boolean)

    ''' <summary>
    ''' Subscribers to OnAdd get Cancel as False and can set it to True to stop the default
    ''' creation. In that case no product is added and no reload happens.
    ''' </summary>
    Public Sub Add()
        Dim res As Boolean = False
        RaiseEvent OnAdd(res)
        If res Then Exit Sub

        ' Creates a new product under the current group, then reloads so it appears in the list.
        Produkt.GetNew.Add(iIDSkupina, True)
        Nacist()
    End Sub

    ''' <summary>
    ''' Opens the product card for the first selected row. Errors from the lookup or from opening go
    ''' to ErrorHandler and are not rethrown.
    ''' </summary>
    Public Sub Edit()
        Try
            Produkt.GetNew.Open(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer))
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub Delete()
        ' The action stops silently when OveritOpravneni returns False for this right, before any
        ' confirmation is shown.
        If Not Users.AccessRightManager.OveritOpravneni(38) Then Exit Sub
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný podprodukt?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        ' The grid row is removed only when Produkt.Delete reports success. Delete(False) removes
        ' it without the grid's own prompt, because confirmation was already asked, and no reload
        ' is done.
        If Produkt.Delete(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer), False, False, True) Then
            Grd.Selected.Rows(0).Delete(False)
        End If
    End Sub

    ''' <summary>
    ''' Enables toolbar buttons from the current selection and the IndivSeting state. Nacist calls
    ''' it after every load, and the selection-change handler calls it too.
    ''' </summary>
    Private Sub Set_Tlacitka()
        ' With nothing selected, every selection-based button is disabled, because the actions
        ' read Grd.Selected.Rows(0).
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("MoveUp").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("MoveDown").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("MoveTop").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("MoveEnd").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Poradi").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("EditSupplierCode").SharedProps.Enabled = False
        Else
            ' A product row is selected. Edit, Delete, supplier card, warehouse card, Poradi and
            ' order-code editing are enabled.
            If Grd.Selected.Rows(0).Band.Index = 0 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
                ' Move buttons are active only in individual ordering, because only then is the
                ' list sorted by the Priorita values they rewrite.
                If Not CType(UltraToolbarsManager1.Tools("IndivSeting"), StateButtonTool).Checked Then
                    UltraToolbarsManager1.Tools("MoveUp").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("MoveDown").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("MoveTop").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("MoveEnd").SharedProps.Enabled = False
                Else
                    ' At the first row, Up and Top are disabled; at the last, Down and End. With a
                    ' single row the first branch wins, so Down and End stay enabled.
                    If Grd.Selected.Rows(0).Index = 0 Then
                        UltraToolbarsManager1.Tools("MoveUp").SharedProps.Enabled = False
                        UltraToolbarsManager1.Tools("MoveDown").SharedProps.Enabled = True
                        UltraToolbarsManager1.Tools("MoveTop").SharedProps.Enabled = False
                        UltraToolbarsManager1.Tools("MoveEnd").SharedProps.Enabled = True
                    ElseIf Grd.Selected.Rows(0).Index = Grd.Rows.Count - 1 Then
                        UltraToolbarsManager1.Tools("MoveUp").SharedProps.Enabled = True
                        UltraToolbarsManager1.Tools("MoveDown").SharedProps.Enabled = False
                        UltraToolbarsManager1.Tools("MoveTop").SharedProps.Enabled = True
                        UltraToolbarsManager1.Tools("MoveEnd").SharedProps.Enabled = False
                    Else
                        UltraToolbarsManager1.Tools("MoveUp").SharedProps.Enabled = True
                        UltraToolbarsManager1.Tools("MoveDown").SharedProps.Enabled = True
                        UltraToolbarsManager1.Tools("MoveTop").SharedProps.Enabled = True
                        UltraToolbarsManager1.Tools("MoveEnd").SharedProps.Enabled = True
                    End If
                End If
                UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Poradi").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("EditSupplierCode").SharedProps.Enabled = True
            Else
                ' A warehouse-card row from band 1 is selected. Only SkladKarta stays enabled; it
                ' then opens that card directly.
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("MoveUp").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("MoveDown").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("MoveTop").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("MoveEnd").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Poradi").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("EditSupplierCode").SharedProps.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Routes toolbar clicks. Apart from Export, Karta, SkladKarta, MoveToOtherCard and Edit, each
    ''' branch ends in Nacist, either directly, through Add, or when the called dialog reports
    ''' success. Delete is the exception and removes the grid row itself.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Add"
                Add()

            Case "Edit"
                Edit()

            Case "Delete"
                Delete()

            Case "Export"
                Exporting.DataExporter.ExportGrid(Grd)

            Case "mn_PopUp"

            ' Archiv is a state button that Nacist reads, so a reload applies or removes the
            ' archive filter.
            Case "Archiv"
                Nacist()

            Case "Aktualizovat"
                Nacist()

            ' Opens the supplier (partner) of the selected product through its ID_Kontakt.
            Case "Karta"
                Core.NETCore.Partneri.Partner.GetNew.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "")))

            ' The move form is shown as a child of the parent form. Its result is handled in
            ' ChildClose, which performs the move.
            Case "MoveToOtherCard"
                Dim frm As New frmMoveProduct(Grd.SelectedID)
                CType(Me.ParentForm, IForm).ChildManager.ShowForm(frm)

            ' For a product row, the warehouse card of the current session's warehouse is looked
            ' up. For a card row, the row's ID already is the card ID.
            Case "SkladKarta"
                If Grd.Selected.Rows(0).Band.Index = 0 Then
                    ' The False argument only looks the card up. A negative result means no card
                    ' exists, and the user is asked before it is created with the True call.
                    Dim SkladKartaID As Integer = Warehouse.SkladoveKarty.Karta.GetID(Grd.SelectedID, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
                    If SkladKartaID < 0 Then
                        If Ixleza.Controls.UI.MsgboxTranslated("Skladová karta pro aktuální sklad neexistuje. Přejete si skladovou kartu vytvořit?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                            SkladKartaID = Warehouse.SkladoveKarty.Karta.GetID(Grd.SelectedID, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                            Warehouse.SkladoveKarty.Karta.GetNew.Open(SkladKartaID)
                        End If
                    Else
                        Warehouse.SkladoveKarty.Karta.GetNew.Open(SkladKartaID)
                    End If

                Else
                    Warehouse.SkladoveKarty.Karta.GetNew.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value & "")))
                End If

            ' Each move first renumbers and saves the priorities, then reloads so that ORDER BY
            ' Priorita_Indiv shows the new order.
            Case "MoveUp"
                MoveUp()
                Nacist()

            Case "MoveDown"
                MoveDown()
                Nacist()

            Case "MoveTop"
                MoveTop()
                Nacist()

            Case "MoveEnd"
                MoveEnd()
                Nacist()

            Case "IndivSeting"
                If Not Loaded Then Exit Sub
                If Not CType(e.Tool, StateButtonTool).Checked Then
                    Produkt.IndividualniPriorita(iIDSkupina) = False
                    Nacist()
                Else
                    Produkt.IndividualniPriorita(iIDSkupina) = True
                    Nacist()
                End If

            ' Same choice as the order-code cell button: edit the existing cross code when
            ' IDMinicross is positive, otherwise add one for the selected product.
            Case "EditSupplierCode"
                If Grd.SelectedID("IDMinicross") > 0 Then
                    If Core.NETCore.Partneri.Partner.GetNew.SupplierEditCode(Grd.SelectedID("IDMinicross")) Then
                        Nacist()
                    End If
                Else
                    Dim Id As Int32 = Grd.SelectedID
                    If Produkt.GetNew.AddSuplierCode(Id) > 0 Then Nacist()
                End If
        End Select
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------
    '-- Poradi
    '-----------------------------------------------------------------------------------------------------------------------------
    Private Sub MoveTop()
        ' Gives the selected row the row count plus one, for example 6 with five rows. That is
        ' above every value MoveUp and MoveDown assign (1 to N), and the other rows keep their
        ' loaded values when everything is saved.
        Grd.Selected.Rows(0).Cells("Priorita_Indiv").Value = Grd.Rows.Count + 1
        SaveSortIndex()
    End Sub

    Private Sub MoveEnd()
        ' -1 is below the 0 that unset priorities load as, so the row sorts after them under
        ' descending order.
        Grd.Selected.Rows(0).Cells("Priorita_Indiv").Value = -1
        SaveSortIndex()
    End Sub

    ''' <summary>
    ''' Gives rows N down to 1 in display order, then swaps the selected row with the one above.
    ''' With N=4 and row 2 selected the values become 4,2,3,1, which reloads as rows 0,2,1,3.
    ''' </summary>
    Private Sub MoveUp()
        Try
            For I As Integer = 0 To Grd.Rows.Count - 1
                Grd.Rows(I).Cells("Priorita_Indiv").Value = Grd.Rows.Count - I
                If Grd.Rows(I).Selected Then
                    ' The row above was already numbered on the previous pass and is overwritten
                    ' here. The loop then continues downward with fresh numbers.
                    Grd.Rows(I).Cells("Priorita_Indiv").Value = Grd.Rows.Count - I + 1
                    Grd.Rows(I - 1).Cells("Priorita_Indiv").Value = Grd.Rows.Count - I
                End If
            Next
            SaveSortIndex()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gives rows N down to 1, then swaps the selected row with the one below. With N=4 and row 1
    ''' selected the values become 4,2,3,1, so the selected row moves one place down.
    ''' </summary>
    Private Sub MoveDown()
        Try
            For I As Integer = 0 To Grd.Rows.Count - 1
                Grd.Rows(I).Cells("Priorita_Indiv").Value = Grd.Rows.Count - I
                If Grd.Rows(I).Selected Then
                    Grd.Rows(I).Cells("Priorita_Indiv").Value = Grd.Rows.Count - I - 1
                    Grd.Rows(I + 1).Cells("Priorita_Indiv").Value = Grd.Rows.Count - I
                    ' Skips the row just renumbered, so the next pass does not replace its swapped
                    ' value.
                    I += 1
                End If
            Next
            SaveSortIndex()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes every row's Priorita_Indiv into SKLAD_Produkty.Priorita, one UPDATE per row, reusing
    ''' a single command whose parameters are cleared before each row.
    ''' </summary>
    Private Sub SaveSortIndex()
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Try
            For I As Integer = 0 To Grd.Rows.Count - 1
                cmd.CommandText = "UPDATE SKLAD_Produkty SET Priorita=@Priorita  where  ID=@ID"
                cmd.Parameters.Clear()
                ' Val makes the cell value numeric, so the text or integer values set by the Move
                ' methods are stored as numbers.
                cmd.Parameters.AddWithValue("@Priorita", Val(Grd.Rows(I).Cells("Priorita_Indiv").Value))
                cmd.Parameters.AddWithValue("@ID", Grd.Rows(I).Cells("ID").Value)
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

#Region "UI"

    ''' <summary>
    ''' Edit on a product row opens the product. On a warehouse-card row it opens that card by the
    ''' row's ID, as the band-1 path of SkladKarta does.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        If Grd.Selected.Rows.Count = 1 Then
            If Grd.Selected.Rows(0).Band.Index = 0 Then
                Edit()
            Else
                Warehouse.SkladoveKarty.Karta.GetNew.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value & "")))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the toolbar buttons in step with the selection.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

#End Region

    ''' <summary>
    ''' Called when a child form opened by this control closes. Only an OK result from
    ''' frmMoveProduct is acted on.
    ''' </summary>
    Public Sub ChildClose(ByRef f As IForm, ByVal r As System.Windows.Forms.DialogResult) Implements IFormControlInterface.ChildClose
        If CType(f, Form).DialogResult <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        If Not TypeOf f Is frmMoveProduct Then Exit Sub
        ' Moves the product to the group chosen in the form and reloads only on success, so the
        ' moved product drops out of this group's list.
        If Produkt.Move(f.ID, CType(f, frmMoveProduct).CtlProductGroup1.IDSkupina) Then
            Nacist()
        End If
    End Sub

End Class
