' Loads the items of one document into the grid and sets the currency toolbar to match the
' currency chosen for display. Nacist first works out the base and foreign currency captions. It
' then builds two SQL queries: one for top-level items and one for items whose source item lies on
' the same document. Both queries read prices from either the base or the foreign columns
' according to ZobrazenaMena, and both embed the displayed currency caption as a literal column.
' Grd receives both queries together; the items are then validated and the controls refreshed, and
' any error goes to the shared error handler.
Imports System.Windows.Forms
Imports Core.DatabaseLayer.Connectivity.StoredProcedures

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc

Imports Core.DatabaseLayer.Entities
Imports Core.ComponentModel
Imports Core.NETCore.General.DataTypes
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinListView
Imports CrystalDecisions.CrystalReports.Engine
Imports Core.DatabaseLayer.Objects
Imports Core.DatabaseLayer.Connectivity
Imports Core.Ntier.Business

Partial Public Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads iIDMena, iIDMenaCizi, ZobrazenaMena, IDDoklad and the warehouse of the current
    ''' session, so these must hold their final values before the call. Each call rebuilds both
    ''' queries from scratch and reloads the grid.
    ''' </summary>
    Public Sub Nacist()

        ' Holds the caption of the currency being displayed; it ends up as the text of the Mena
        ' column in both queries.
        Dim sCurrency As String = ""

        ' The base caption is always set, because the displayed-currency caption copies it
        ' whenever the foreign currency is not in view.
        Me.UltraToolbarsManager1.Tools("MenaZakladni").SharedProps.Caption = Core.NETCore.WorldRegions.Currency.Currency(iIDMena).Zkratka
        ' A foreign currency counts as present only when its ID is positive; with 0 or a negative
        ' ID the switch tool is disabled and the base currency is shown.
        If iIDMenaCizi > 0 Then

            Me.UltraToolbarsManager1.Tools("MenaCizi").SharedProps.Caption = Core.NETCore.WorldRegions.Currency.Currency(iIDMenaCizi).Zkratka
            ' _Custom selects the foreign caption; any other value of ZobrazenaMena shows the base
            ' caption.
            If ZobrazenaMena = ItemCurrencyView._Custom Then
                Me.UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Caption = Me.UltraToolbarsManager1.Tools("MenaCizi").SharedProps.Caption
            Else
                Me.UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Caption = Me.UltraToolbarsManager1.Tools("MenaZakladni").SharedProps.Caption
            End If
            Me.UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Enabled = True
        Else
            ' Without a foreign currency the tool shows the base caption and is disabled, so the
            ' user cannot choose a foreign view.
            Me.UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Caption = Me.UltraToolbarsManager1.Tools("MenaZakladni").SharedProps.Caption
            Me.UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Enabled = False
        End If

        ' Read back from the tool instead of recomputed, so the grid's Mena text matches the
        ' toolbar caption. Apostrophes are doubled where it is embedded as a SQL literal below.
        sCurrency = Me.UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Caption

        ' RowIndicatorID is 23 when an item must be taken into stock, has not been yet, has a
        ' positive quantity, and the session warehouse card holds less in MJ_FIFO. Otherwise
        ' BezPomoci items get 1 below a 5 percent margin and 2 at 5 or more; all other rows get 0.
        ' Margin percent is 100 / (purchase unit price * quantity) * (total after discount - that
        ' cost). Example: price 10, quantity 2, total 21 gives 100 / 20 * 1 = 5, so 2; a total of
        ' 20.5 gives 2.5, so 1. A zero quantity makes NULLIF return NULL, isnull turns it into 0,
        ' and the indicator is 1.
        Dim sSQL As String = "SELECT  " & _
                     "      DOKLADY_Polozky.ID,  " & _
                     "  		DOKLADY_Polozky.ID_Doklad ,  " & _
                     "  		DOKLADY_Polozky.ID_Typ, " & _
                    "  		DOKLADY_Polozky.ID_Prijemka, " & _
                    "  		DOKLADY_Polozky.ID_Produkt, " & _
                     "         DOKLADY_Polozky.ID_SkladKarta, " & _
                     "         DOKLADY_Polozky.ID_DruhPohybu,  " & _
                     "  		SKLAD_Produkty.ID_Dodavatel, " & _
                     "  		DOKLADY_Polozky.ID_MJednotka, " & _
                    "  		isnull(ParentItem.ID,-1) as ID_PolozkaZdroj , 			" & _
                     "  		DokladPuvodni.ID as ID_DokladPuvodni , " & _
                     "         DOKLADY_Polozky.PrijmoutNaSklad ,  " & _
                     "  		DOKLADY_Polozky.PrijmutoNaSklad ,  " & _
                     "  		OBJEDNAVKY.ID as ID_Objednavka , " & _
                   "	CASE WHEN isnull(PrijmoutNaSklad,0)=1 AND isnull(PrijmutoNaSklad,0)=0 AND Mnozstvi_Vydej > 0.0 AND isnull(SKLAD_Karty.MJ_FIFO,0.0) < Mnozstvi_Vydej " & _
                "	     THEN 23 " & _
                     "  		  ELSE " & _
                     "  		      CASE WHEN isnull((CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END),0) < 5.0 AND DOKLADY_Polozky.ID_Typ=" & Core.NETCore.Obchod.PolozkaDokladu.enumTypPolozky.BezPomoci & " THEN 1 " & _
                    "  		      WHEN isnull((CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END),0) >= 5.0 AND DOKLADY_Polozky.ID_Typ=" & Core.NETCore.Obchod.PolozkaDokladu.enumTypPolozky.BezPomoci & " THEN 2 " & _
                     "  		  ELSE " & _
                     "  		      0 " & _
                     "  		  END " & _
                   "	 END as RowIndicatorID, " &
                     "           a_Ciselnik.Val_4 AS MJ_Format,  " & _
                     "           DOKLADY_Polozky.Je_Zaokrouhleni,  " & _
                     "           DOKLADY_Polozky_Typy.Nazev as TypPolozky , " & _
                     "           LTRIM(ISNULL(std_Produkty.Kod_Zbozi, '') + ' ' + ISNULL(std_Kontakty.JeDodavatel_Zkratka, N'') + N' ' + ISNULL(std_Produkty_1.Kod_Zbozi, '')) AS Kod_AST,  " & _
                     "           CASE WHEN isnull(Je_Zaokrouhleni,0)=0 THEN " & _
                     "           	CASE WHEN DOKLADY_Polozky.ID_Typ IN (1, 500, 600) THEN Skupiny.Kod_Zbozi ELSE std_Produkty_1.Kod_Zbozi END  " & _
                     "           ELSE " & _
                     "           	'Zaokrouhleni' " & _
                     "           END  AS Kod_Zbozi,  " & _
                     "           Skupiny.TecDoc_BrandName as Znacka , " & _
                     "           SKLAD_Produkty.Kod_Zbozi as Kod_Produktu, " & _
                     "           ISNULL(std_Kontakty.JeDodavatel_Zkratka, N'') as Dodavatel, " & _
                     "           " & _
                     "           CASE WHEN isnull(Je_Zaokrouhleni,0)=0 THEN " & _
                     "           	CASE WHEN DOKLADY_Polozky.ID_Typ IN (1, 500, 600) THEN isnull(std_Produkty.Nazev_Polozky,'') + ' ' + isnull(DOKLADY_Polozky.Nazev_2, '') ELSE std_Produkty.Nazev2 END  " & _
                     "           ELSE " & _
                     "           	' ' " & _
                     "           END  AS Nazev,  " & _
                     "           CASE WHEN isnull(Je_Zaokrouhleni,0)=0 THEN " & _
                     "           	CASE WHEN DOKLADY_Polozky.ID_Typ IN (1, 500, 600) THEN " & _
                     "               isnull(std_Produkty.Kod_Zbozi, '') + ' (' + isnull(Skupiny.TecDoc_BrandName,'') + ') - ' + isnull(std_Kontakty.JeDodavatel_Zkratka, '') + ' - ' + isnull(std_Produkty.Nazev_Polozky,'') + ' ' + isnull(DOKLADY_Polozky.Nazev_2, '') " & _
                     "           		ELSE " & _
                     "           			ltrim(isnull(std_Produkty_1.Kod_Zbozi, '') + ' ' + isnull(std_Produkty_1.Nazev2, '') + ' ' + isnull(DOKLADY_Polozky.Nazev_2, '')) " & _
                     "           		END  " & _
                     "           ELSE " & _
                     "           	'Zaokrouhleni' " & _
                     "           END  AS Kod_Zbozi_Nazev,  " & _
                     "           DOKLADY_Polozky.Mnozstvi_Vydej ,  " & _
                     "           DOKLADY_Polozky.Cena_MJ_Nakupni as Cena_Sklad_MJ ,  " & _
                     "           DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej as Cena_Sklad ,  " & _
                     "           Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)  as Obchodni_Marze ,  " & _
                    "           CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END  as Obchodni_Marze_Procenta ,  " & _
                     "           ''," & _
                     "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Cena_MJ", "DOKLADY_Polozky.Cena_MJ_Cizi as Cena_MJ") & ", " & _
                     "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Cena_Celkem", "DOKLADY_Polozky.Cena_Celkem_Cizi as Cena_Celkem") & ", " & _
                     "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Cena_MJ_PoSleve", "DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi as Cena_MJ_PoSleve") & ", " & _
                     "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Cena_Celkem_PoSleve", "DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi as Cena_Celkem_PoSleve") & ", " & _
                     "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Sleva_Castka", "DOKLADY_Polozky.Sleva_Castka_Cizi as Sleva_Castka") & ", " & _
                     "           DOKLADY_Polozky.Sleva_Procenta,  " & _
                     "			'" & Replace(sCurrency, "'", "''") & "' as Mena , " & _
                     "			''," & _
                     "           DOKLADY_Polozky.DPHSazba, " & _
                     "           a_Ciselnik.Val_3 AS MJ_Zkratka,  " & _
                     "           isnull(OBJEDNAVKY.Cislo_Objednavky,'') as Objednavka , " & _
                     "           DOKLADY_Prijemky.Cislo as CisloVydejky , " & _
                     "           DOKLADY_Polozky.Poznamka, " & _
                     "           '' as Stav, " & _
                     "			DokladPuvodni.Cislo_Dokladu as DokladZdroj, " & _
                     "			(CONVERT(VARCHAR, isnull(MinMax.MJ_Min,0)) + ' / ' + CONVERT(VARCHAR, isnull(MinMax.MJ_Max,0))) as MinMax,   " & _
                     "           SYSTEM_Kontakty_BonusPointsUsing.Points " & _
                     "FROM       DOKLADY_Polozky with (nolock) " & _
                     "					LEFT OUTER JOIN " & _
                     "					SKLAD_PRODUKTY  with (nolock) ON SKLAD_Produkty.ID = DOKLADY_Polozky.ID_Produkt " & _
                     "					LEFT OUTER JOIN " & _
                     "					(SELECT ID, Kod_Zbozi, TecDoc_BrandName FROM SKLAD_PRODUKTY  with (nolock) WHERE ID_Level=1) Skupiny ON SKLAD_Produkty.ID_Parent = Skupiny.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					std_Produkty std_Produkty_1  with (nolock) ON std_Produkty_1.ID = SKLAD_Produkty.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					std_Kontakty  with (nolock) ON SKLAD_Produkty.ID_Dodavatel = std_Kontakty.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					DOKLADY_Prijemky  with (nolock) ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					a_Ciselnik  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					std_Produkty  with (nolock) ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
                     "					LEFT OUTER JOIN " & _
                     "					DOKLADY_Polozky_Typy with (nolock) ON DOKLADY_Polozky.ID_Typ = DOKLADY_Polozky_Typy.ID " & _
                     "					LEFT JOIN OBJEDNAVKY ON OBJEDNAVKY.ID= DOKLADY_Polozky.ID_Objednavka " & _
                    "                   LEFT JOIN SYSTEM_Kontakty_BonusPointsUsing ON DOKLADY_Polozky.ID = SYSTEM_Kontakty_BonusPointsUsing.ID_DocumentItem AND DOKLADY_Polozky.ID_Doklad = SYSTEM_Kontakty_BonusPointsUsing.ID_Document " & _
                    "				LEFT JOIN (SELECT ID FROM DOKLADY_Polozky with (nolock) WHERE ID_Doklad=" & IDDoklad & ") ParentItem	" & _
                     "				ON ParentItem.ID = DOKLADY_Polozky.ID_PolozkaZdroj " & _
                    "				LEFT JOIN " & _
                     "				SKLAD_Karty with (nolock) " & _
                     "				ON SKLAD_Karty.ID_Produkt = DOKLADY_Polozky.ID_Produkt AND SKLAD_Karty.ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " " & _
                     "	" & _
                     "           LEFT JOIN " & _
                     "           DOKLADY DokladPuvodni with (nolock) ON DokladPuvodni.ID = DOKLADY_Polozky.ID_Doklad_2 " & _
                    "           LEFT JOIN " & _
                    "           SKLAD_Produkty_MinMax MinMax with (nolock) ON MinMax.ID_Skupina = Skupiny.ID AND MinMax.ID_Sklad= " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & "  " & _
                     ""

        ' Each wrap turns the computed column names into real columns that the next level can
        ' filter on. The first filter keeps only rows of this document. The margin expressions
        ' above name Cena_Celkem_PoSleve in the same SELECT that defines the alias of that name. A
        ' SELECT list cannot see its own aliases, so the margin uses the stored column even when
        ' prices are shown in the foreign currency.
        sSQL = "SELECT * FROM (" & sSQL & ") DTBL WHERE ID_Doklad=" & IDDoklad
        ' ParentItem only joins items of the same document. An item with no source item, or with a
        ' source on another document, therefore gets -1 and counts as top-level here.
        sSQL = "SELECT * FROM (" & sSQL & ") DTBL WHERE isnull(ID_PolozkaZdroj,-1)=-1 "
        ' Sorts by item type and puts rows without a type last through the 999 substitute. The
        ' ORDER BY sits at the outermost level because SQL Server rejects ORDER BY inside a
        ' derived table without TOP.
        sSQL = "SELECT * FROM (" & sSQL & ") DTBLORDER ORDER BY   isnull(ID_Typ,999) Asc "

        ' Builds the child-item query like the top-level one, with the same currency-switched
        ' price aliases and the same 1/2/0 margin indicator. It has no 23 stock check and no
        ' supplier ID, MinMax or bonus Points columns. The product group's code and name are used
        ' only for type 1, not for types 1, 500 and 600. ID_PolozkaZdroj looks up to two levels
        ' within the document and prefers the grandparent. If C comes from B and B comes from A,
        ' both B and C report A and hang under the same top-level row.
        Dim sSQLParent As String = "SELECT     DOKLADY_Polozky.ID,             DOKLADY_Polozky.ID_Doklad ,             DOKLADY_Polozky.ID_Typ,             DOKLADY_Polozky.ID_Prijemka,             DOKLADY_Polozky.ID_Produkt,            DOKLADY_Polozky.ID_SkladKarta,            DOKLADY_Polozky.ID_DruhPohybu,             DOKLADY_Polozky.ID_MJednotka,             isnull(isnull(ParentItem2.ID ,ParentItem.ID),-1) as ID_PolozkaZdroj , 			 DokladPuvodni.ID as ID_DokladPuvodni ,            DOKLADY_Polozky.PrijmoutNaSklad ,             DOKLADY_Polozky.PrijmutoNaSklad ,             OBJEDNAVKY.ID as ID_Objednavka , 			 CASE WHEN isnull((CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END),0) < 5.0 AND DOKLADY_Polozky.ID_Typ=" & Core.NETCore.Obchod.PolozkaDokladu.enumTypPolozky.BezPomoci & " THEN 1  WHEN isnull((CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END),0) >= 5.0 AND DOKLADY_Polozky.ID_Typ=" & Core.NETCore.Obchod.PolozkaDokladu.enumTypPolozky.BezPomoci & " THEN 2  ELSE  0 END as RowIndicatorID, " & _
         "           a_Ciselnik.Val_4 AS MJ_Format,  " & _
         "           DOKLADY_Polozky.Je_Zaokrouhleni,  " & _
         "           DOKLADY_Polozky_Typy.Nazev as TypPolozky , " & _
         "           LTRIM(ISNULL(std_Produkty.Kod_Zbozi, '') + ' ' + ISNULL(std_Kontakty.JeDodavatel_Zkratka, N'') + N' ' + ISNULL(std_Produkty_1.Kod_Zbozi, '')) AS Kod_AST,  " & _
         "           CASE WHEN isnull(Je_Zaokrouhleni,0)=0 THEN " & _
         "           	CASE WHEN DOKLADY_Polozky.ID_Typ=1 THEN Skupiny.Kod_Zbozi ELSE std_Produkty_1.Kod_Zbozi END  " & _
         "           ELSE " & _
         "           	'Zaokrouhleni' " & _
         "           END  AS Kod_Zbozi,  " & _
         "           Skupiny.TecDoc_BrandName as Znacka , " & _
         "           SKLAD_Produkty.Kod_Zbozi as Kod_Produktu, " & _
         "           ISNULL(std_Kontakty.JeDodavatel_Zkratka, N'') as Dodavatel, " & _
         "           " & _
         "           CASE WHEN isnull(Je_Zaokrouhleni,0)=0 THEN " & _
         "           	CASE WHEN DOKLADY_Polozky.ID_Typ=1 THEN isnull(std_Produkty.Nazev_Polozky,'') + ' ' + isnull(DOKLADY_Polozky.Nazev_2, '') ELSE std_Produkty.Nazev2 END  " & _
         "           ELSE " & _
         "           	' ' " & _
         "           END  AS Nazev,  " & _
         "           CASE WHEN isnull(Je_Zaokrouhleni,0)=0 THEN " & _
         "           	CASE WHEN DOKLADY_Polozky.ID_Typ=1 THEN " & _
         "               isnull(std_Produkty.Kod_Zbozi, '') + ' (' + isnull(Skupiny.TecDoc_BrandName,'') + ') - ' + isnull(std_Kontakty.JeDodavatel_Zkratka, '') + ' - ' + isnull(std_Produkty.Nazev_Polozky,'') + ' ' + isnull(DOKLADY_Polozky.Nazev_2, '') " & _
         "           		ELSE " & _
         "           			ltrim(isnull(std_Produkty_1.Kod_Zbozi, '') + ' ' + isnull(std_Produkty_1.Nazev2, '') + ' ' + isnull(DOKLADY_Polozky.Nazev_2, '')) " & _
         "           		END  " & _
         "           ELSE " & _
         "           	'Zaokrouhleni' " & _
         "           END  AS Kod_Zbozi_Nazev,  " & _
         "           DOKLADY_Polozky.Mnozstvi_Vydej ,  " & _
         "           DOKLADY_Polozky.Cena_MJ_Nakupni as Cena_Sklad_MJ ,  " & _
         "           DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej as Cena_Sklad ,  " & _
         "           Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)  as Obchodni_Marze ,  " & _
        "           CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END  as Obchodni_Marze_Procenta ,  " & _
         "           ''," & _
         "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Cena_MJ", "DOKLADY_Polozky.Cena_MJ_Cizi as Cena_MJ") & ", " & _
         "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Cena_Celkem", "DOKLADY_Polozky.Cena_Celkem_Cizi as Cena_Celkem") & ", " & _
         "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Cena_MJ_PoSleve", "DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi as Cena_MJ_PoSleve") & ", " & _
         "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Cena_Celkem_PoSleve", "DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi as Cena_Celkem_PoSleve") & ", " & _
         "           " & IIf(Me.ZobrazenaMena = ItemCurrencyView._Default, "DOKLADY_Polozky.Sleva_Castka", "DOKLADY_Polozky.Sleva_Castka_Cizi as Sleva_Castka") & ", " & _
         "           DOKLADY_Polozky.Sleva_Procenta,  " & _
         "			'" & Replace(sCurrency, "'", "''") & "' as Mena , " & _
         "			''," & _
         "           DOKLADY_Polozky.DPHSazba, " & _
         "           a_Ciselnik.Val_3 AS MJ_Zkratka,  " & _
         "           isnull(OBJEDNAVKY.Cislo_Objednavky,'') as Objednavka , " & _
         "           DOKLADY_Prijemky.Cislo as CisloVydejky , " & _
         "           DOKLADY_Polozky.Poznamka, " & _
         "           '' as Stav, " & _
         "			DokladPuvodni.Cislo_Dokladu as DokladZdroj " & _
         "FROM       DOKLADY_Polozky with (nolock) " & _
         "           LEFT OUTER JOIN " & _
         "           SKLAD_PRODUKTY  with (nolock) ON SKLAD_Produkty.ID = DOKLADY_Polozky.ID_Produkt " & _
         "           LEFT OUTER JOIN " & _
         "           (SELECT ID, Kod_Zbozi, TecDoc_BrandName FROM SKLAD_PRODUKTY  with (nolock) WHERE ID_Level=1) Skupiny ON SKLAD_Produkty.ID_Parent = Skupiny.ID " & _
         "           LEFT OUTER JOIN " & _
         "           std_Produkty std_Produkty_1  with (nolock) ON std_Produkty_1.ID = SKLAD_Produkty.ID " & _
         "           LEFT OUTER JOIN " & _
         "           std_Kontakty  with (nolock) ON SKLAD_Produkty.ID_Dodavatel = std_Kontakty.ID " & _
         "           LEFT OUTER JOIN " & _
         "           DOKLADY_Prijemky  with (nolock) ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID " & _
         "           LEFT OUTER JOIN " & _
         "           a_Ciselnik  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID " & _
         "           LEFT OUTER JOIN " & _
         "           std_Produkty  with (nolock) ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
         "           LEFT OUTER JOIN " & _
         "           DOKLADY_Polozky_Typy with (nolock) ON DOKLADY_Polozky.ID_Typ = DOKLADY_Polozky_Typy.ID " & _
         "           LEFT JOIN OBJEDNAVKY ON OBJEDNAVKY.ID= DOKLADY_Polozky.ID_Objednavka " & _
            "	LEFT JOIN (SELECT ID, ID_PolozkaZdroj FROM DOKLADY_Polozky with (nolock) WHERE ID_Doklad=" & IDDoklad & ") ParentItem	" & _
         "	ON ParentItem.ID = DOKLADY_Polozky.ID_PolozkaZdroj " & _
         "" & _
            "	LEFT JOIN (SELECT ID FROM DOKLADY_Polozky with (nolock) WHERE ID_Doklad=" & IDDoklad & ") ParentItem2	" & _
         "	ON ParentItem2.ID = ParentItem.ID_PolozkaZdroj " & _
         "" & _
         "           LEFT JOIN " & _
         "           DOKLADY DokladPuvodni with (nolock) ON DokladPuvodni.ID = DOKLADY_Polozky.ID_Doklad_2 " & _
         ""

        ' Applies the same document filter as the top-level query before the parent test below.
        sSQLParent = "SELECT * FROM (" & sSQLParent & ") DTBL WHERE ID_Doklad=" & IDDoklad
        ' Keeps only rows that found a source item on this document. This is the exact complement
        ' of the top-level filter, because ParentItem2 can only match when ParentItem did. Each
        ' item of the document therefore appears in exactly one of the two results.
        sSQLParent = "SELECT * FROM (" & sSQLParent & ") DTBL WHERE isnull(ID_PolozkaZdroj,-1) != -1 "

        Try
            ' Grd gets the top-level query and the child query together. In the child rows,
            ' ID_PolozkaZdroj holds the ID of the top-level row each one belongs to.
            Grd.LoadData(sSQL, sSQLParent)
            ' Validation and control refresh run only after LoadData returns without an exception,
            ' so they work on the rows just loaded.
            ValidateItems()
            SetControls()
        Catch ex As Exception
            ' The exception is reported with the current method and not rethrown. Nacist then
            ' returns normally, and the toolbar captions set above stay changed.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
