' Loads the open order lines that this warehouse and its cost centres can ship into a grid, by
' building one T-SQL batch and handing it to the grid's asynchronous loader. Nacist first copies
' the session's warehouse and cost centre IDs onto ATF, then splices those IDs and several order
' settings into the SQL text. The batch fills three table variables (the selected lines, the stock
' for the ordered product groups, and each contact's latest non-waiting order date) and a final
' SELECT joins them into one row per line. Any exception is passed to the shared error handler
' rather than raised.
Option Explicit On
Imports System.Data.SqlClient
Imports Core.WinForms
Imports System.Reflection
Imports Core.NETCore.UI
Imports Core.Shared.Templates
Imports IxleZa.Objednavky.ClassObjednavka_Polozky
Imports Core.NETCore.Warehouse
Imports Core
Imports Core.NETCore


Partial Public Class FrmVydejObjednavek
    Inherits Ixleza.Controls.IForm

#Region "Methods"
    ''' <summary>
    ''' Rebuilds the order-line list. It can be called again at any time, because it rereads the
    ''' session IDs and the settings on every call.
    ''' </summary>
    Public Sub Nacist()
        ' The Try covers the session lookup, the building of the SQL text and the start of the
        ' grid load, so a failure in any of them ends up in the same handler.
        Try
            ' Both ATF IDs must be set before the SQL text is built, because the string reads them
            ' at several points: in the cost-centre filter, in the stock card joins and in the
            ' release subqueries for this warehouse.
            ATF.IDSklad = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
            ' The session's cost centre is the first member of the set of cost centres whose
            ' orders are listed. Warehouse-linked and connected centres are added to this set
            ' inside the query.
            ATF.IDStredisko = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko

            ' @ItemsTable keeps only the lines that still have something to ship. For example, an
            ' order of 10 with 3 delivered, 1 cancelled and 2 being dispatched leaves 10-3-1-2=4,
            ' which is greater than 0, so the line is kept. A due date is accepted up to 23:59
            ' today: at 14:20:37 the limit is 23:59:37, and a null Termin counts as now. Both
            ' Datum lower bounds apply, so the later one wins. @warehouseItemsTable sums this
            ' warehouse's stock for the ordered products and for their sibling products under the
            ' same parent. When the setting is off, the pricing flag is 1 for every row.
            Dim strSQL As String =
                                " " & vbNewLine &
                                "DECLARE			@ItemsTable table (ID int) " & vbNewLine &
                                "INSERT INTO		@ItemsTable (ID) " & vbNewLine &
                                "SELECT 			Polozky.ID as IDPolozka " & vbNewLine &
                                "FROM				OBJEDNAVKY with (nolock)  " & vbNewLine &
                                "					Join " & vbNewLine &
                                "					(SELECT ID, ID_Objednavka, isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) - isnull(Mnozstvi_expedovat,0.0) ZbyvaDodat FROM  OBJEDNAVKY_Polozky with (nolock)) Polozky ON Polozky.id_Objednavka=OBJEDNAVKY.ID " & vbNewLine &
                                "WHERE				OBJEDNAVKY.Datum>='16.07.2011 12:42:33' AND " & vbNewLine &
                                "					OBJEDNAVKY.ID_Typ=1 AND " & vbNewLine &
                                "					OBJEDNAVKY.ID_Stredisko in " & _
                                "							(" & _
                                "							SELECT " & ATF.IDStredisko & " " & _
                                "							UNION " & _
                                "							SELECT  " & NETCore.Warehouse.Sklady.IDStredisko(ATF.IDSklad) & " " & _
                                "							UNION " & _
                                "							SELECT  ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & ATF.IDStredisko & _
                                "							UNION " & _
                                "							SELECT  IDStredisko FROM PROVOZOVNY_CIS_Sklady_Strediska WHERE IDSklad=" & ATF.IDSklad & _
                                "							) AND " & vbNewLine &
                                "					isnull(OBJEDNAVKY.Termin,GetDate())<= dateadd(minute , (datepart(minute,getdate()) * -1) + 59 , DateAdd(hour,  (datepart(hour,getdate()) * -1) +23,GetDate())) AND " & vbNewLine &
                                "					Polozky.id is not null AND " & vbNewLine &
                                "					Polozky.ZbyvaDodat > 0 AND " & vbNewLine &
                                "					Datum>=" & NETCore.Database.cSQLDat(Now.AddDays(Core.Setting.SettingForObjednavky.DobaPlatnostiObjednavky * -1)) & " AND " & vbNewLine &
                                "					isnull(ID_OdeslaniZpusob,-1) != " & 500 & " " & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                "DECLARE			@warehouseItemsTable table (ID_Produkt int primary key nonclustered, ID_Skupina int, MJ_FIFO decimal(18,4), Price_GlobalPricing int) " & vbNewLine &
                                "INSERT INTO       @warehouseItemsTable (ID_Produkt, ID_Skupina, MJ_FIFO, Price_GlobalPricing)  " & vbNewLine &
                                "SELECT            ID_Produkt, ID_Skupina, SUM(isnull(MJ_FIFO,0.0)) as MJ_FIFO, Price_GlobalPricing " & vbNewLine &
                                "FROM              (	SELECT      ID_Produkt, SKLAD_Produkty.ID_Parent ID_Skupina, " & vbNewLine &
                                "                                  SKLAD_Karty.MJ_FIFO, " & If(Core.Setting.SettingForObjednavky.PriRealizaciZohlednovatZamenitelnostDleGPCDodavatelu, "isnull(SYSTEM_Kontakty.Price_GlobalPricing, 0)", "1") & " Price_GlobalPricing " & vbNewLine &
                                "					    FROM        SKLAD_Karty with (nolock) " & vbNewLine &
                                "					    JOIN        SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & vbNewLine &
                                "					    JOIN        (	select case when prod.ID_Parent = -1 then prod.ID else prodAll.ID end ID " & vbNewLine &
                                "										from @ItemsTable items " & vbNewLine &
                                "										join OBJEDNAVKY_Polozky on OBJEDNAVKY_Polozky.ID = items.ID " & vbNewLine &
                                "										left join SKLAD_Produkty prod on prod.ID = OBJEDNAVKY_Polozky.ID_Produkt " & vbNewLine &
                                "										left join (select * from SKLAD_Produkty where ID_Parent > 0) prodAll on prodAll.ID_Parent = prod.ID_Parent " & vbNewLine &
                                "										group by case when prod.ID_Parent = -1 then prod.ID else prodAll.ID end ) Produkty on Produkty.ID = SKLAD_Produkty.ID  " & vbNewLine &
                                "					    LEFT JOIN   SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID = SKLAD_Produkty.ID_Dodavatel  " & vbNewLine &
                                "					    WHERE SKLAD_Karty.ID_Sklad = " & ATF.IDSklad & " " & vbNewLine &
                                "					)	SKLAD_Karty_Skupiny  " & vbNewLine &
                                "GROUP BY          ID_Produkt, ID_Skupina, Price_GlobalPricing " & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                " DECLARE		    @WaitingTable table (ID_Kontakt INT PRIMARY KEY NONCLUSTERED, Termin DATETIME)				" & vbNewLine &
                                " INSERT INTO      @WaitingTable				" & vbNewLine &
                                " SELECT		    ID_Kontakt, 				" & vbNewLine &
                                "				    isnull(max(isnull(Termin, Datum)), '1999-01-01 00:00:00.000') as Termin 				" & vbNewLine &
                                " FROM		        OBJEDNAVKY				" & vbNewLine &
                                " WHERE		    ISNULL(WaitForNextOrder, 0) = 0 and ID_Kontakt is not null				" & vbNewLine &
                                " GROUP BY	        ID_Kontakt							" & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                "					" & vbNewLine &
                                "SELECT			OBJEDNAVKY.ID,  " & vbNewLine &
                                "					OBJEDNAVKY.ID_Typ,  " & vbNewLine &
                                "					OBJEDNAVKY.ID_Sklad,  " & vbNewLine &
                                "					OBJEDNAVKY.ID_Kontakt,  " & vbNewLine &
                                "					OBJEDNAVKY.ID_Stredisko, " & vbNewLine &
                                "					OBJEDNAVKY.ID_SkladZdroj, " & vbNewLine &
                                "					OBJEDNAVKY.ID_StrediskoZdroj,  " & vbNewLine &
                                "					Isnull(OBJEDNAVKY_Polozky.SortOrder,0) as  SortOrder,  " & vbNewLine &
                                "					Isnull(OBJEDNAVKY_Polozky.ForceRelease,0) as  ForceRelease,  " & vbNewLine &
                                "					isnull(Cena_MJ,0.000) as MOCCenaMJ , " & vbNewLine &
                                "					isnull(Cena_MJ_PoSleve,0.000) as CenaMJ, " & vbNewLine &
                                "					isnull(OBJEDNAVKY.ID_OdeslaniZpusob,0) as ID_OdeslaniZpusob, " & vbNewLine &
                                "					CASE WHEN isnull(ObjDod.cid,0)=0 THEN 0 ELSE 1 END as ObjDodav , " & vbNewLine &
                                "                   CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1) THEN " & Core.Enums.FromSharedEnum.TypPolozky.Zbozi & " ELSE Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) END as IDTypPolozky,  " & vbNewLine &
                                "					OBJEDNAVKY.Meziskladova, " & vbNewLine &
                                "					CASE WHEN isnull(ObjInfo.ID_Prijemce,-1) = -2 THEN ObjInfo.ID_Kontakt ELSE ObjInfo.ID_Prijemce END as ID_Prijemce,  " & vbNewLine &
                                "					OBJEDNAVKY_Polozky.ID AS ID_Polozka,  " & vbNewLine &
                                "					case when SklademNonGPC.ID_Produkt is not null then SKLAD_Produkty.ID else SKLAD_Produkty.ID_Parent end as ID_Skupina,  " & vbNewLine &
                                "					OBJEDNAVKY_Polozky.ID_Produkt,  " & vbNewLine &
                                "					OBJEDNAVKY.ID_Doprava, " & vbNewLine &
                                "					SKLAD_Produkty.ID_Dodavatel,  " & vbNewLine &
                                "					convert(decimal(18,2), Null) as AvailQty, " & vbNewLine &
                                "					convert(decimal(18,2), Null) as AvailQtyTotal, " & vbNewLine &
                                "					convert(int, -1 ) as AvailState, " & vbNewLine &
                                "					convert(nvarchar(50) ,  Null) as AvailStateText, " & vbNewLine &
                                "					DATEDIFF(DAY,OBJEDNAVKY.Datum,GETDATE()) as StariDny, " & vbNewLine &
                                "					DATEPART(hour, OBJEDNAVKY.Datum) as HourInDay, " & vbNewLine &
                                "					'(' + PROVOZOVNY_CIS_Strediska.Number + ')-' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko ,  " & vbNewLine &
                                "					ObjInfo.Cislo_Objednavky,  " & vbNewLine &
                                "					CASE WHEN isnull(ObjInfo.Odeslani,1)=1 THEN 'Ihned' ELSE 'Kompletní' END as Expedice, " & vbNewLine &
                                "					CASE WHEN isnull(OBJEDNAVKY_Polozky.Vychystano,0)=1 THEN 'Ano' ELSE 'Ne' END as Vychystano, " & vbNewLine &
                                "					isnull(OBJEDNAVKY_Polozky.Vychystano,0) as IDVychystano , " & vbNewLine &
                                "					ObjInfo.Datum,  " & vbNewLine &
                                "					" & vbNewLine &
                                "					CASE " & vbNewLine &
                                "					WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_Nazev + CASE WHEN isnull(OBJEDNAVKY.ID_Prijemce,-1) > 0 THEN  ' (' + isnull(Prijemce.Mesto,'') + CASE WHEN isnull(Prijemce.Ulice,'') = '' THEN '' ELSE ', ' + isnull(Prijemce.Ulice,'') END + ')' ELSE '' END " & vbNewLine &
                                "							+ CASE WHEN isnull(OBJEDNAVKY.FinalDocumentSeparate,0) = 1 THEN ' >>> [samostatný doklad pro ' + OBJEDNAVKY.Cislo_Objednavky + ']' ELSE '' END " & vbNewLine &
                                "							+ CASE WHEN isnull(OBJEDNAVKY.FinalDocumentType,0) > 0 THEN " & vbNewLine &
                                "									' >>> [' + " & Core.Translator.TSQLOrderFinalDocumentType("isnull(OBJEDNAVKY.FinalDocumentType,0)", "") & " + ']' " & vbNewLine &
                                "							ELSE '' END " & vbNewLine &
                                "					ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')' " & vbNewLine &
                                "					END as Odberatel,  " & vbNewLine &
                                "					CASE WHEN len(isnull(Prijemce.ZaraditJako,'')) > 0 THEN Prijemce.ZaraditJako ELSE SYSTEM_Kontakty.ZaraditJako END as OdberatelZkratka, " & vbNewLine &
                                "					CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1)  THEN ISNULL(std_Produkty.Kod_Zbozi,'') + ' ' + ISNULL(std_Kontakty_1.JeDodavatel_Zkratka, '') ELSE SKLAD_Produkty.Kod_Zbozi END AS Kod_Zbozi,  " & vbNewLine &
                                "					CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1)  THEN std_Produkty.Nazev_Polozky ELSE SKLAD_Produkty.Nazev_2 END as Nazev_Polozky ,  " & vbNewLine &
                                "					ISNULL(OBJEDNAVKY_Polozky.Mnozstvi, 0)              AS Mnozstvi_Objednano,  " & vbNewLine &
                                "					CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1)  THEN ISNULL(SKLAD_Karty.MJ_FIFO,0.0) ELSE ISNULL(OBJEDNAVKY_Polozky.Mnozstvi, 0.0) END AS Mnozstvi_Skladem,  " & vbNewLine &
                                "					CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1)  THEN (isnull(isnull(SklademNonGPC.MJ_FIFO, SklademGPC.MJ_FIFO),0.0) - ISNULL(SKLAD_Karty.MJ_FIFO,0.0)) ELSE ISNULL(OBJEDNAVKY_Polozky.Mnozstvi, 0) END as  Mnozstvi_Skladem_Skupina , " & vbNewLine &
                                "					ISNULL(OBJEDNAVKY_Polozky.Mnozstvi_Dodano, 0.0)       AS Mnozstvi_Dodano,  " & vbNewLine &
                                "					ISNULL(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno, 0.0)      AS Mnozstvi_Zruseno, " & vbNewLine &
                                "					isnull(MnozstviZbyvaDodat,0.00) - isnull(UvolnovaniOstatni.Mnozstvi,0.00) as MnozstviZbyvaDodat , " & vbNewLine &
                                "					isnull(MnozstviZbyvaDodat,0.0) * isnull(Cena_MJ_PoSleve,0.0) as Cena, " & vbNewLine &
                                "					(isnull(MnozstviZbyvaDodat,0.0) * isnull(Cena_MJ_PoSleve,0.0)) * (1 + (SazbyDPH.Hodnota / 100)) as CenasDPH, " & vbNewLine &
                                "					isnull(MnozstviZbyvaDodat,0.0) * isnull(Cena_MJ_PoSleve_Cizi,0.0) as CenaCizi, " & vbNewLine &
                                "					(isnull(MnozstviZbyvaDodat,0.0) * isnull(Cena_MJ_PoSleve_Cizi,0.0)) * (1 + (SazbyDPH.Hodnota / 100)) as CenasDPHCizi, " & vbNewLine &
                                "                   isnull(Cena_MJ_PoSleve_Cizi,0.0) as CenaCizi_MJ, " & vbNewLine &
                                "					isnull(Cena_MJ_PoSleve_Cizi,0.0) * (1 + (SazbyDPH.Hodnota / 100)) as CenasDPHCizi_MJ, " & vbNewLine &
                                "                   ISNULL(SazbyDPH.Hodnota, 0) AS SazbaDPH, " & vbNewLine &
                                "					ObjInfo.Poznamka, " & vbNewLine &
                                "					OBJEDNAVKY_Polozky.Poznamka as PoznamkaPolozka, " & vbNewLine &
                                "					DOPRAVA_CIS_SkupinyDoprav.NazevDopravy as Doprava, " & vbNewLine &
                                "					CASE WHEN SYSTEM_Kontakty.ID_TypFakturace=0 THEN CASE WHEN SYSTEM_Kontakty.ID_TypFakturace_DruhDokladu=" & Core.Enums.FromSharedEnum.TypDokladu.Faktura & " THEN 'Faktura' WHEN SYSTEM_Kontakty.ID_TypFakturace_DruhDokladu=" & Core.Enums.FromSharedEnum.TypDokladu.Paragon & " THEN 'Paragon' ELSE '<nenastaveno>' END WHEN SYSTEM_Kontakty.ID_TypFakturace=1 THEN 'Výdejka'	ELSE 'Nenastaveno' END as TypFakturace, " & vbNewLine &
                                "                   CASE WHEN isnull(OBJEDNAVKY.ID_OdeslaniZpusob,0)=" & Core.Enums.FromSharedEnum.TypObjednavky.Bezna & " THEN 'Běžná' WHEN isnull(OBJEDNAVKY.ID_OdeslaniZpusob,0)=" & Core.Enums.FromSharedEnum.TypObjednavky.Skladova & " THEN 'Skladová' WHEN isnull(OBJEDNAVKY.ID_OdeslaniZpusob,0)=" & Core.Enums.FromSharedEnum.TypObjednavky.SkladovaVyrobce & " THEN 'Skladová (Výrobce)'  WHEN isnull(OBJEDNAVKY.ID_OdeslaniZpusob,0)=" & Core.Enums.FromSharedEnum.TypObjednavky.Intradenni & " THEN 'Intradenní' WHEN isnull(OBJEDNAVKY.ID_OdeslaniZpusob,0)=" & Core.Enums.FromSharedEnum.TypObjednavky.Osobni & " THEN 'Osobní'  ELSE 'Běžná' END as TypObjednavky, " & vbNewLine &
                                "					'' as ImgUvolneno , " & vbNewLine &
                                "					CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1)  THEN  (isnull(Uvolnovani.Mnozstvi,0.00) + isnull(UvolnovaniOstatni.Mnozstvi,0.00)) ELSE isnull(MnozstviZbyvaDodat,0.0) END as ReleasedQty, " & vbNewLine &
                                "					CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1)  THEN isnull(Uvolnovani.Mnozstvi,0.00) ELSE 0.0 END as ReleasedQtyCurrent, " & vbNewLine &
                                "					CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1)  THEN isnull(UvolnovaniCommited.Mnozstvi,0.00) ELSE 0.0 END as ReleasedQtyCurrentCommited, " & vbNewLine &
                                "					Case WHEN isnull(OBJEDNAVKY_Polozky.ProformaDL,0) = 1 THEN 'ANO' ELSE 'NE' END as Proforma, " & vbNewLine &
                                "                   SHOP_EnhancedInfo_SPZ.SPZ as SPZ ,   " & vbNewLine &
                                "					PSkupiny.Nazev as ProdSkupina, " & vbNewLine &
                                "					ISNULL(std_Kontakty_1.Nazev_Firmy, '') AS Dodavatel, " & vbNewLine &
                                "					CASE WHEN isnull(Release.ORIGQTY,0.00) - ISNULL(OBJEDNAVKY_Polozky.Mnozstvi_Dodano, 0.00) >= 0.00 THEN isnull(Release.ORIGQTY,0.00) - ISNULL(OBJEDNAVKY_Polozky.Mnozstvi_Dodano, 0.00) ELSE 0.00 END as ORIGQTY, " & vbNewLine &
                                "					Release.DATECOMMITED, " & vbNewLine &
                                "					" & Core.Translator.TSQLYesNo("OBJEDNAVKY.WaitForNextOrder", "WaitForNextOrder") & " , " & vbNewLine &
                                "                  " & NETCore.Warehouse.Locations.DB.ColumnForSelect(Core.Setting.SettingForObjednavky.VRealizaciZobrazovatPozice, "Pozice", "SKLAD_Produkty.ID_Parent", "SKLAD_Karty") & ", " & vbNewLine &
                                "                   Case WHEN (Release.MNOZSTVI is not null and Release.ORIGQTY is not null) and (isnull(Release.MNOZSTVI,0) = isnull(Release.ORIGQTY,0)) THEN 'POTVRZENO' WHEN isnull(Release.ORIGQTY,0) = 0 THEN 'NEPOTVRZENO' ELSE 'NEPOTVRZENO' END as ORIGQTYSTATUS, " & vbNewLine &
                                "                   CASE WHEN isnull(SKLAD_Produkty.Cena_Nakupni,0.00) = 0.00 THEN 100.00 ELSE  100.00 / (isnull(SKLAD_Produkty.Cena_Nakupni,0.00) * isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00)) *  (isnull(OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve,0.00) - (isnull(SKLAD_Produkty.Cena_Nakupni,0.00) * isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00))) END  as Obchodni_Marze_Procenta, " & vbNewLine &
                                "                   ObjInfo.Cislo_Objednavky + ' ' + '(' + ObjInfo.Poznamka + ')' as Objednavka_poznamka, " & vbNewLine &
                                "                   CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1)  THEN ISNULL(std_Produkty.Kod_Zbozi,'') ELSE SKLAD_Produkty.Kod_Zbozi END as Cislo_Skupiny, " & vbNewLine &
                                "                  " & Core.Translator.TSQLYesNo("(CASE WHEN OBJEDNAVKY.Termin > LastNotWaitedOrder.Termin THEN 1 ELSE 0 END)", "IsWaiting") & ", " & vbNewLine &
                                "                   CASE WHEN OBJEDNAVKY.Termin > LastNotWaitedOrder.Termin THEN 1 ELSE 0 END ID_IsWaiting,  " & vbNewLine &
                                "                   CASE WHEN ISNULL(DokladyOdb.Pocet, 0) > 0 THEN 1 ELSE 0 END HasDocumentAlready  " & vbNewLine &
                                "FROM				(SELECT ID, ID_Objednavka,ID_Produkt,ID_Vozidlo,Vychystano,Mnozstvi,Mnozstvi_Dodano,Cena_MJ_PoSleve,Cena_MJ, Cena_MJ_PoSleve_Cizi, Mnozstvi_Zruseno,Poznamka,ProformaDL, isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) - isnull(Mnozstvi_expedovat,0.0) as MnozstviZbyvaDodat, ID_TypPolozky, SortOrder, Cena_Celkem_PoSleve, ForceRelease FROM OBJEDNAVKY_Polozky with (nolock) WHERE ID IN (SELECT ID FROM @ItemsTable)) OBJEDNAVKY_Polozky " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					OBJEDNAVKY with (nolock) ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(SELECT	ID as IDStredisko, Number, Nazev FROM PROVOZOVNY_CIS_Strediska with (nolock))  PROVOZOVNY_CIS_Strediska ON OBJEDNAVKY.ID_Stredisko=PROVOZOVNY_CIS_Strediska.IDStredisko " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					SKLAD_Produkty ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					std_Produkty ON SKLAD_Produkty.ID_Parent = std_Produkty.ID and std_Produkty.ID > 0  " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					std_Kontakty std_Kontakty_1 ON SKLAD_Produkty.ID_Dodavatel = std_Kontakty_1.ID  " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=OBJEDNAVKY.ID_Kontakt " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					SYSTEM_Kontakty Prijemce ON Prijemce.ID=OBJEDNAVKY.ID_Prijemce " & vbNewLine &
                                "					" & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(SELECT ID_Produkt, MJ_FIFO  FROM SKLAD_Karty WHERE id_sklad = " & ATF.IDSklad & ") SKLAD_Karty " & vbNewLine &
                                "					ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt AND SKLAD_Karty.ID_Produkt > 0 " & vbNewLine &
                                "					" & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(select ID_Skupina, sum(MJ_FIFO) MJ_FIFO from @warehouseItemsTable wi where Price_GlobalPricing = 1 group by ID_Skupina) SklademGPC " & vbNewLine &
                                "					ON SklademGPC.ID_Skupina = SKLAD_Produkty.ID_Parent " & vbNewLine &
                                "					" & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(select ID_Produkt, MJ_FIFO from @warehouseItemsTable WarehouseNonGPC where Price_GlobalPricing = 0) SklademNonGPC " & vbNewLine &
                                "					ON SklademNonGPC.ID_Produkt = SKLAD_Produkty.ID " & vbNewLine &
                                "					" & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(SELECT Count(ID) as cid,ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby with (nolock) GROUP BY ID_PolozkaOdberatele) ObjDod " & vbNewLine &
                                "					ON ObjDod.ID_PolozkaOdberatele = OBJEDNAVKY_Polozky.ID " & vbNewLine &
                                "					" & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					DOPRAVA_CIS_SkupinyDoprav ON DOPRAVA_CIS_SkupinyDoprav.ID=OBJEDNAVKY.ID_Doprava " & vbNewLine &
                                "					LEFT JOIN OBJEDNAVKY ObjInfo ON OBJEDNAVKY.ID=ObjInfo.ID " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					PROVOZOVNY_CIS_Strediska StrediskoZdroj ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					PROVOZOVNY_CIS_Sklady SkladZdroj ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(SELECT sum(ORIGQTY) as ORIGQTY,sum(MNOZSTVI) as MNOZSTVI, Max(DATECOMMITED) as DATECOMMITED, IDPOLOZKA  FROM OBJEDNAVKY_Polozky_Release with (nolock)  GROUP BY IDPolozka) Release ON Release.IDPOLOZKA = OBJEDNAVKY_Polozky.ID " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(SELECT Sum(Mnozstvi - isnull(ClosedQty,0.000))  as Mnozstvi, IDPolozka  FROM OBJEDNAVKY_Polozky_Release with (nolock) WHERE IDSklad = " & ATF.IDSklad & "  GROUP BY IDPolozka) Uvolnovani ON Uvolnovani.IDPolozka = OBJEDNAVKY_Polozky.ID " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(SELECT Sum(Mnozstvi - isnull(ClosedQty,0.000)) as Mnozstvi, IDPolozka  FROM OBJEDNAVKY_Polozky_Release with (nolock) WHERE IDSklad = " & ATF.IDSklad & "  AND DateCommited IS NOT NULL GROUP BY IDPolozka) UvolnovaniCommited ON UvolnovaniCommited.IDPolozka = OBJEDNAVKY_Polozky.ID " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(SELECT Sum(Mnozstvi - isnull(ClosedQty,0.000)) as Mnozstvi, IDPolozka  FROM OBJEDNAVKY_Polozky_Release with (nolock) WHERE IDSklad != " & ATF.IDSklad & "  GROUP BY IDPolozka) UvolnovaniOstatni ON UvolnovaniOstatni.IDPolozka = OBJEDNAVKY_Polozky.ID " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					SHOP_EnhancedInfo_SPZ with (nolock) ON Objednavky_Polozky.ID_Vozidlo = SHOP_EnhancedInfo_SPZ.ID " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID=SKLAD_Produkty.ID_Parent  " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					GLOBAL_DPH_Sazby SazbyDPH ON SazbyDPH.ID=Skupiny.ID_SazbaDPH " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					SKLAD_CIS_ProduktoveSkupiny PSkupiny with (nolock) ON PSkupiny.ID=Skupiny.ID_Skupina " & vbNewLine &
                                "                  " & NETCore.Warehouse.Locations.DB.LeftJoinTable(Core.Setting.SettingForObjednavky.VRealizaciZobrazovatPozice, "SKLAD_Produkty.ID_Parent", "SKLAD_Produkty.ID") & vbNewLine & _
                                "					LEFT JOIN " & vbNewLine &
                                "					(SELECT * FROM @waitingTable ) LastNotWaitedOrder on LastNotWaitedOrder.ID_Kontakt = OBJEDNAVKY.ID_Kontakt " & vbNewLine &
                                "					LEFT JOIN " & vbNewLine &
                                "					(SELECT ID_Prijemce, count(ID) Pocet FROM DOKLADY WHERE ID_TypDokladu = 2 AND CAST(Datum as DATE) = CAST(GETDATE() as DATE) Group BY ID_Prijemce ) DokladyOdb on DokladyOdb.ID_Prijemce = CASE WHEN isnull(ObjInfo.ID_Prijemce,-1) = -2 THEN ObjInfo.ID_Kontakt ELSE ObjInfo.ID_Prijemce END " & vbNewLine &
                                "WHERE				SKLAD_Produkty.ID is not null " & vbNewLine &
                                "					 " & vbNewLine &
                                "ORDER BY			OBJEDNAVKY.Datum, OBJEDNAVKY_Polozky.ID Desc "

            ' The batch is sent as a single string because the three table variables exist only
            ' within one batch. Splitting it into separate commands would leave the final SELECT
            ' without @ItemsTable, @warehouseItemsTable and @WaitingTable. The row order comes
            ' from ORDER BY: oldest order date first, then the highest line ID first within each
            ' order. The computed columns give worked results for each line.
            ' Mnozstvi_Skladem_Skupina is group stock minus the product's own stock, so 50-20=30.
            ' MnozstviZbyvaDodat subtracts releases from other warehouses, so 4-1.5=2.5. ORIGQTY
            ' is clamped at zero: 5-3=2, but 2-3 gives 0. The margin with cost 10, quantity 4 and
            ' total 60 is 100/40*(60-40)=50, and when the cost is 0 the margin is 100.
            Grd.LoadDataAsync(strSQL, True, Me.ParentForm)

        Catch ex As Exception
            ' The exception is not rethrown, so Nacist returns normally and the grid keeps
            ' whatever it showed before. Passing the current method lets the handler report where
            ' the failure happened.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

End Class
