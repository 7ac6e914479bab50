' Shows in one grid the rows that tie up quantity of products for a product group, a single
' product or a partner: basket items, basket reservations and open order lines of type
' TypObjednavky.Odberatelská, merged by one UNION query. The constructor stores the three IDs and
' calls Nacist, which builds the query for the first positive ID, loads Grd and then sets the
' toolbar through Set_Tlacitka. Order-line rows carry the fixed value -2 in the OzveSe column, and
' that value decides which tools are enabled and whether an action goes to the basket routines or
' the order routines. Every action that changes data calls Nacist again, so the grid always shows
' the database state after the change.
Imports Core
Imports Core.NETCore.Produkty
Imports Core.NETCore.Manager.Kosik

Public Class Frm_Rezervace
    ''' <summary>
    ''' Only one of these three IDs drives a load. Nacist tests them in the order group, product,
    ''' partner, so if more than one is positive the earlier one wins. The value -1 marks an unset
    ''' ID, and any value of 0 or below is treated the same way.
    ''' </summary>
    Dim iIDSkupina As Integer = -1
    Dim iIDProdukt As Integer = -1
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' InitializeComponent has to run first because Nacist reads the ViewExpired tool and fills
    ''' Grd, and both are created there. The IDs are copied into the fields before Nacist runs,
    ''' because Nacist reads only the fields.
    ''' </summary>
    Public Sub New(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer, ByVal IDPartner As Integer)

        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        iIDSkupina = IDSkupina
        iIDProdukt = IDProdukt
        iIDPartner = IDPartner
        ' Loading in the constructor means the form already holds data when it is first shown.
        Nacist()
    End Sub
    ''' <summary>
    ''' Nacteni zaznamu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()
        ' Every branch builds the same eight output columns in the same order: ID, OzveSe, Typ,
        ' Datum, Mnozstvi, Odberatel, Stredisko, ValidTo. The UNION needs the same column count in
        ' each part, and Grd_InitializeLayout refers to these columns by name and hides the first
        ' two by position. If no ID is positive, no branch runs and SQLQuery keeps its initial
        ' value.
        Try

            Dim SQLQuery As String
            Dim ZahrnoutOdmitnute As Boolean
            SQLQuery = ""
            ' The state of the ViewExpired button is read again on every load. When it is checked,
            ' the reservation part of the query also accepts rows whose OzveSe equals
            ' BasketOperation.Rejected. This is why toggling the button only has to call Nacist.
            ZahrnoutOdmitnute = CType(UltraToolbarsManager1.Tools("ViewExpired"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked

            ' Group mode matches every product whose SKLAD_Produkty.ID_Parent equals the group ID,
            ' so the rows of all products in the group are listed together.
            If iIDSkupina > 0 Then
                Me.TextDescription = Skupina.KodSkupiny(iIDSkupina) & "-" & Skupina.Znacka(iIDSkupina)
                Me.IxlezaCaptionForm1.Description = Skupina.KodSkupiny(iIDSkupina) & "-" & Skupina.Znacka(iIDSkupina)
                ' The first part returns basket rows with OzveSe 0 or null, a positive
                ' Mnozstvi_Pozadavek, not deleted and without Nerezervovat; their ValidTo is NULL.
                ' The second part returns rows with OzveSe equal to Modified (or Rejected, see
                ' above), with quantity Mnozstvi_Pozadavek + Mnozstvi_Objednavka and ValidTo taken
                ' from Datum_Rezervace. The third part returns the order lines. Translated labels
                ' have single quotes doubled so that they stay valid inside the SQL string
                ' literal.
                SQLQuery = "SELECT         SKLAD_Kosik.ID as ID, " & _
                                    "						SKLAD_Kosik.OzveSe, " & _
                                    "						'" & Replace(Ixleza.Controls.TSaver.TranslateObject("Položka košíku"), "'", "''") & "' as Typ , " & _
                                    "						SKLAD_Kosik.Datum , " & _
                                    "						SKLAD_Kosik.Mnozstvi_Pozadavek as Mnozstvi ,  " & _
                                    "						v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                                    "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                    "						NULL as ValidTo " & _
                                    "FROM				SKLAD_Kosik with (nolock) " & _
                                    "						JOIN " & _
                                    "						SKLAD_Produkty with (nolock) ON SKLAD_Kosik.ID_Produkt = SKLAD_Produkty.ID " & _
                                    "						LEFT JOIN " & _
                                    "						v_KONTAKTY_Nazev ON SKLAD_Kosik.ID_Zakaznik=v_KONTAKTY_Nazev.ID " & _
                                    "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON SKLAD_Kosik.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                                    "WHERE          ISNULL(SKLAD_Kosik.ID_Stav, 0) <> 2 AND  " & _
                                    "						ISNULL(SKLAD_Kosik.Mnozstvi_Pozadavek, 0) > 0 AND " & _
                                    "						isnull(IS_Deleted,0)=0 AND " & _
                                    "						isnull(Nerezervovat,0)=0 AND  " & _
                                    "						isnull(OzveSe,0)=" & 0 & " AND  " & _
                                    "						SKLAD_Produkty.ID_Parent = " & iIDSkupina & " " & _
                                    "UNION          " & _
                                    "SELECT        SKLAD_Kosik.ID, " & _
                                    "						SKLAD_Kosik.OzveSe, " & _
                                    "						'" & Replace(Ixleza.Controls.TSaver.TranslateObject("Rezervace v košíku"), "'", "''") & "' as Typ , " & _
                                    "						SKLAD_Kosik.Datum , " & _
                                    "						isnull(SKLAD_Kosik.Mnozstvi_Pozadavek,0.0) + isnull(SKLAD_Kosik.Mnozstvi_Objednavka,0.0) as Mnozstvi ,  " & _
                                    "						v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                                    "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                    "						Datum_Rezervace as ValidTo " & _
                                    "FROM				SKLAD_Kosik with (nolock) " & _
                                    "						JOIN " & _
                                    "						SKLAD_Produkty with (nolock) ON SKLAD_Kosik.ID_Produkt = SKLAD_Produkty.ID " & _
                                    "						LEFT JOIN " & _
                                    "						v_KONTAKTY_Nazev ON SKLAD_Kosik.ID_Zakaznik=v_KONTAKTY_Nazev.ID " & _
                                    "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON SKLAD_Kosik.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                                    "WHERE           isnull(SKLAD_Kosik.ID_Stav, 0) <> 2 AND  " & _
                                    "						isnull(SKLAD_Kosik.Mnozstvi_Pozadavek,0.0) + isnull(SKLAD_Kosik.Mnozstvi_Objednavka,0.0) > 0 AND " & _
                                    "						isnull(IS_Deleted,0)=0 AND " & _
                                    "						(isnull(OzveSe,0)=" & NETCore.Manager.Enums.BasketOperation.Modified & IIf(ZahrnoutOdmitnute, " OR isnull(OzveSe,0)=" & NETCore.Manager.Enums.BasketOperation.Rejected & " ", "") & ") AND  " & _
                                    "						SKLAD_Produkty.ID_Parent = " & iIDSkupina & " " & _
                                    "UNION          " & _
                                    "SELECT         OBJEDNAVKY_Polozky.ID, " & _
                                    "						-2 as OzveSe, " & _
                                    "						'" & Replace(Ixleza.Controls.TSaver.TranslateObject("Objednávka"), "'", "''") & ": ' + OBJEDNAVKY.Cislo_Objednavky as Typ , " & _
                                    "						OBJEDNAVKY.Datum as Datum ,  " & _
                                    "						isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) as Mnozstvi, " & _
                                    "						CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN v_KONTAKTY_Nazev.Nazev ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')' END as Odberatel,  " & _
                                    "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                    "						NULL as ValidTo " & _
                                    "FROM				(SELECT * FROM OBJEDNAVKY with (nolock) WHERE ID_Typ=" & Core.NETCore.Objednavky.Enums.TypObjednavky.Odberatelská & ") OBJEDNAVKY " & _
                                    "						JOIN " & _
                                    "						OBJEDNAVKY_Polozky ON OBJEDNAVKY_Polozky.ID_Objednavka = OBJEDNAVKY.ID " & _
                                    "						JOIN " & _
                                    "						SKLAD_Produkty with (nolock) ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
                                    "						LEFT JOIN " & _
                                    "						v_KONTAKTY_Nazev ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
                                    "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON OBJEDNAVKY.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                                    "						LEFT JOIN " & _
                                    "						PROVOZOVNY_CIS_Strediska StrediskoZdroj ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj " & _
                                    "						LEFT JOIN " & _
                                    "						PROVOZOVNY_CIS_Sklady SkladZdroj ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj " & _
                                    "WHERE          (isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0)) > 0 AND isnull(Nerezervovat,0)=0 AND  " & _
                                    "						SKLAD_Produkty.ID_Parent = " & iIDSkupina & ""

            ElseIf iIDProdukt > 0 Then
                ' Product mode builds the form text from the product code, the group code and the
                ' group name. The caption instead joins the group code and Znacka with no
                ' separator between them.
                Me.TextDescription = Produkt.KodProduktu(iIDProdukt) & " (skupina: " & Skupina.KodSkupiny(Produkt.IDSkupina(iIDProdukt)) & ") - " & Skupina.Nazev(Produkt.IDSkupina(iIDProdukt), True, True)
                IxlezaCaptionForm1.Description = Produkt.KodProduktu(iIDProdukt) & " (" & Skupina.KodSkupiny(Produkt.IDSkupina(iIDProdukt)) & Skupina.Znacka(Produkt.IDSkupina(iIDProdukt)) & ")"
                ' This has the same three parts as the group query, with the filter changed to
                ' SKLAD_Produkty.ID equal to the product. When a column changes, keep all three
                ' branches in step so that the UNION and the grid layout still match.
                SQLQuery = "SELECT          SKLAD_Kosik.ID as ID, " & _
                                   "						SKLAD_Kosik.OzveSe, " & _
                                   "						'" & Replace(Ixleza.Controls.TSaver.TranslateObject("Položka košíku"), "'", "''") & "' as Typ , " & _
                                   "						SKLAD_Kosik.Datum , " & _
                                   "						SKLAD_Kosik.Mnozstvi_Pozadavek as Mnozstvi ,  " & _
                                   "						v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                                   "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                   "						NULL as ValidTo " & _
                                   "FROM				SKLAD_Kosik with (nolock) " & _
                                   "						JOIN " & _
                                   "						SKLAD_Produkty with (nolock) ON SKLAD_Kosik.ID_Produkt = SKLAD_Produkty.ID " & _
                                   "						LEFT JOIN " & _
                                   "						v_KONTAKTY_Nazev ON SKLAD_Kosik.ID_Zakaznik=v_KONTAKTY_Nazev.ID " & _
                                   "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON SKLAD_Kosik.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                                   "WHERE           ISNULL(SKLAD_Kosik.ID_Stav, 0) <> 2 AND  " & _
                                   "						ISNULL(SKLAD_Kosik.Mnozstvi_Pozadavek, 0) > 0 AND isnull(IS_Deleted,0)=0 AND isnull(Nerezervovat,0)=0 AND " & _
                                   "						isnull(OzveSe,0)=" & 0 & " AND  " & _
                                   "						SKLAD_Produkty.ID = " & iIDProdukt & " " & _
                                   "UNION				" & _
                                   "SELECT         SKLAD_Kosik.ID as ID, " & _
                                   "						SKLAD_Kosik.OzveSe, " & _
                                   "						'" & Replace(Ixleza.Controls.TSaver.TranslateObject("Rezervace v košíku"), "'", "''") & "' as Typ , " & _
                                   "						SKLAD_Kosik.Datum , " & _
                                   "						isnull(SKLAD_Kosik.Mnozstvi_Pozadavek,0.0) + isnull(SKLAD_Kosik.Mnozstvi_Objednavka,0.0) as Mnozstvi ,  " & _
                                   "						v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                                   "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                   "						Datum_Rezervace as ValidTo " & _
                                   "FROM				SKLAD_Kosik with (nolock) " & _
                                   "						JOIN " & _
                                   "						SKLAD_Produkty with (nolock) ON SKLAD_Kosik.ID_Produkt = SKLAD_Produkty.ID " & _
                                   "						LEFT JOIN " & _
                                   "						v_KONTAKTY_Nazev ON SKLAD_Kosik.ID_Zakaznik=v_KONTAKTY_Nazev.ID " & _
                                   "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON SKLAD_Kosik.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                                   "WHERE           isnull(SKLAD_Kosik.ID_Stav, 0) <> 2 AND  " & _
                                   "						isnull(SKLAD_Kosik.Mnozstvi_Pozadavek,0.0) + isnull(SKLAD_Kosik.Mnozstvi_Objednavka,0.0) > 0 AND " & _
                                   "						isnull(IS_Deleted,0)=0 AND " & _
                                   "						(isnull(OzveSe,0)=" & NETCore.Manager.Enums.BasketOperation.Modified & IIf(ZahrnoutOdmitnute, " OR isnull(OzveSe,0)=" & NETCore.Manager.Enums.BasketOperation.Rejected & " ", "") & ") AND  " & _
                                   "						SKLAD_Produkty.ID = " & iIDProdukt & " " & _
                                   "UNION          " & _
                                   "SELECT         OBJEDNAVKY_Polozky.ID, " & _
                                   "						-2 as OzveSe, " & _
                                   "						'" & Replace(Ixleza.Controls.TSaver.TranslateObject("Objednávka"), "'", "''") & ": ' + OBJEDNAVKY.Cislo_Objednavky as Typ , " & _
                                   "						OBJEDNAVKY.Datum as Datum ,  " & _
                                   "						isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) as Mnozstvi, " & _
                                   "						CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN v_KONTAKTY_Nazev.Nazev ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')' END as Odberatel,  " & _
                                   "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                   "						NULL as ValidTo " & _
                                   "FROM				(SELECT * FROM OBJEDNAVKY with (nolock) WHERE ID_Typ=" & Core.NETCore.Objednavky.Enums.TypObjednavky.Odberatelská & ") OBJEDNAVKY " & _
                                   "						JOIN " & _
                                   "						OBJEDNAVKY_Polozky ON OBJEDNAVKY_Polozky.ID_Objednavka = OBJEDNAVKY.ID " & _
                                   "						JOIN " & _
                                   "						SKLAD_Produkty with (nolock) ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
                                   "						LEFT JOIN " & _
                                   "						v_KONTAKTY_Nazev ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
                                   "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON OBJEDNAVKY.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                                   "						LEFT JOIN " & _
                                   "						PROVOZOVNY_CIS_Strediska StrediskoZdroj ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj " & _
                                   "						LEFT JOIN " & _
                                   "						PROVOZOVNY_CIS_Sklady SkladZdroj ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj " & _
                                   "WHERE          (isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0)) > 0 AND isnull(Nerezervovat,0)=0 AND " & _
                                   "						SKLAD_Produkty.ID = " & iIDProdukt & ""


            ElseIf iIDPartner > 0 Then
                ' Partner mode uses the partner name as both the form text and the caption
                ' description.
                Me.TextDescription = Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
                IxlezaCaptionForm1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
                ' The two basket parts filter on SKLAD_Kosik.ID_Zakaznik, while the order part
                ' filters on OBJEDNAVKY.ID_Kontakt. A partner therefore matches as the customer of
                ' a basket row or as the contact of an order, and is not filtered through the
                ' products.
                SQLQuery = "SELECT          SKLAD_Kosik.ID as ID, " & _
                                   "						SKLAD_Kosik.OzveSe, " & _
                                   "						'" & Replace(Ixleza.Controls.TSaver.TranslateObject("Položka košíku"), "'", "''") & "' as Typ , " & _
                                   "						SKLAD_Kosik.Datum , " & _
                                   "						SKLAD_Kosik.Mnozstvi_Pozadavek as Mnozstvi ,  " & _
                                   "						v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                                   "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                   "						NULL as ValidTo " & _
                                   "FROM				SKLAD_Kosik with (nolock) " & _
                                   "						JOIN " & _
                                   "						SKLAD_Produkty with (nolock) ON SKLAD_Kosik.ID_Produkt = SKLAD_Produkty.ID " & _
                                   "						LEFT JOIN " & _
                                   "						v_KONTAKTY_Nazev ON SKLAD_Kosik.ID_Zakaznik=v_KONTAKTY_Nazev.ID " & _
                                   "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON SKLAD_Kosik.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                                   "WHERE           ISNULL(SKLAD_Kosik.ID_Stav, 0) <> 2 AND  " & _
                                   "						ISNULL(SKLAD_Kosik.Mnozstvi_Pozadavek, 0) > 0 AND isnull(IS_Deleted,0)=0 AND isnull(Nerezervovat,0)=0 AND " & _
                                   "						isnull(OzveSe,0)=" & 0 & " AND  " & _
                                   "						SKLAD_Kosik.ID_Zakaznik = " & iIDPartner & " " & _
                                   "UNION				" & _
                                   "SELECT         SKLAD_Kosik.ID as ID, " & _
                                   "						SKLAD_Kosik.OzveSe, " & _
                                   "						'" & Replace(Ixleza.Controls.TSaver.TranslateObject("Rezervace v košíku"), "'", "''") & "' as Typ , " & _
                                   "						SKLAD_Kosik.Datum , " & _
                                   "						isnull(SKLAD_Kosik.Mnozstvi_Pozadavek,0.0) + isnull(SKLAD_Kosik.Mnozstvi_Objednavka,0.0) as Mnozstvi ,  " & _
                                   "						v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                                   "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                   "						Datum_Rezervace as ValidTo " & _
                                   "FROM				SKLAD_Kosik with (nolock) " & _
                                   "						JOIN " & _
                                   "						SKLAD_Produkty with (nolock) ON SKLAD_Kosik.ID_Produkt = SKLAD_Produkty.ID " & _
                                   "						LEFT JOIN " & _
                                   "						v_KONTAKTY_Nazev ON SKLAD_Kosik.ID_Zakaznik=v_KONTAKTY_Nazev.ID " & _
                                   "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON SKLAD_Kosik.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                                   "WHERE           isnull(SKLAD_Kosik.ID_Stav, 0) <> 2 AND  " & _
                                   "						isnull(SKLAD_Kosik.Mnozstvi_Pozadavek,0.0) + isnull(SKLAD_Kosik.Mnozstvi_Objednavka,0.0) > 0 AND " & _
                                   "						isnull(IS_Deleted,0)=0 AND " & _
                                   "						(isnull(OzveSe,0)=" & NETCore.Manager.Enums.BasketOperation.Modified & IIf(ZahrnoutOdmitnute, " OR isnull(OzveSe,0)=" & NETCore.Manager.Enums.BasketOperation.Rejected & " ", "") & ") AND  " & _
                                   "						SKLAD_Kosik.ID_Zakaznik = " & iIDPartner & " " & _
                                   "UNION          " & _
                                   "SELECT         OBJEDNAVKY_Polozky.ID, " & _
                                   "						-2 as OzveSe, " & _
                                   "						'" & Replace(Ixleza.Controls.TSaver.TranslateObject("Objednávka"), "'", "''") & ": ' + OBJEDNAVKY.Cislo_Objednavky as Typ , " & _
                                   "						OBJEDNAVKY.Datum as Datum ,  " & _
                                   "						isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0) as Mnozstvi, " & _
                                   "						CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN v_KONTAKTY_Nazev.Nazev ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')' END as Odberatel,  " & _
                                   "						PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
                                   "						NULL as ValidTo " & _
                                   "FROM				(SELECT * FROM OBJEDNAVKY with (nolock) WHERE ID_Typ=" & Core.NETCore.Objednavky.Enums.TypObjednavky.Odberatelská & ") OBJEDNAVKY " & _
                                   "						JOIN " & _
                                   "						OBJEDNAVKY_Polozky ON OBJEDNAVKY_Polozky.ID_Objednavka = OBJEDNAVKY.ID " & _
                                   "						JOIN " & _
                                   "						SKLAD_Produkty with (nolock) ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
                                   "						LEFT JOIN " & _
                                   "						v_KONTAKTY_Nazev ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
                                   "						LEFT JOIN PROVOZOVNY_CIS_Strediska ON OBJEDNAVKY.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
                                   "						LEFT JOIN " & _
                                   "						PROVOZOVNY_CIS_Strediska StrediskoZdroj ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj " & _
                                   "						LEFT JOIN " & _
                                   "						PROVOZOVNY_CIS_Sklady SkladZdroj ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj " & _
                                   "WHERE          (isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Dodano,0.0) - isnull(Mnozstvi_Zruseno,0.0)) > 0 AND isnull(Nerezervovat,0)=0 AND " & _
                                   "						OBJEDNAVKY.ID_Kontakt = " & iIDPartner & " "

            End If

            ' Row filtering on band 0 is switched on again after every load, right after the grid
            ' has received the new result set.
            Me.Grd.LoadData(SQLQuery, True)
            Me.Grd.DisplayLayout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            'Obsluha chyb
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally

            ' Set_Tlacitka sits in Finally, so the toolbar matches the current selection even when
            ' building or loading the query threw and the error handler took over.
            Set_Tlacitka()

        End Try

        ' This runs after the Try block, so the cursor of the form and of the main form is reset
        ' to default even after a handled error. DoEvents lets pending window messages run both
        ' before and after the reset.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub


    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick


    End Sub

    ''' <summary>
    ''' Whole rows are selected one at a time, and all columns are resized to fit the grid width.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeadersVisible = True
        ' Columns 0 and 1 are hidden by position, and they are ID and OzveSe only because of the
        ' SELECT order in Nacist. Reordering that list would hide different columns. The cells
        ' stay readable, though, and both Set_Tlacitka and the tool handlers read OzveSe.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True

        e.Layout.Bands(0).Columns("Typ").Header.Caption = "Typ" & vbCrLf & "rezervace"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Ze dne"
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství"
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = "Odběratel"

        e.Layout.Bands(0).Columns("Typ").Width = 180
        e.Layout.Bands(0).Columns("ValidTo").Width = 110
        e.Layout.Bands(0).Columns("Mnozstvi").Width = 70

        e.Layout.Bands(0).Columns("ValidTo").Header.Caption = "Platnost"
        ' Basket-item rows and order rows always select NULL as ValidTo, so they show this text.
        ' Reservation rows show it when Datum_Rezervace is null.
        e.Layout.Bands(0).Columns("ValidTo").NullText = "bez omezení"
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Datum shows only the date, and ValidTo adds hours and minutes. Mnozstvi always shows two
        ' decimals, so 5 appears as 5.00.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0.00"
        e.Layout.Bands(0).Columns("ValidTo").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Typ").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Typ").CellAppearance.FontData.Name = "Tahoma"

    End Sub

    ''' <summary>
    ''' Rows whose OzveSe equals BasketOperation.Rejected are drawn in gray. Such rows appear only
    ''' while ViewExpired is checked. Any exception while reading or comparing the cell is caught
    ''' here, and the row keeps its default appearance.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If e.Row.Cells("OzveSe").Value = NETCore.Manager.Enums.BasketOperation.Rejected Then
                e.Row.CellAppearance.ForeColor = System.Drawing.Color.Gray
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With no selection, all three tools are off. With one row, Delete is on, and OpenOrder and
    ''' MoveToToday exclude each other: an order row (OzveSe = -2) enables OpenOrder, and any other
    ''' row enables MoveToToday. With several rows, only Delete stays on. Nacist and every selection
    ''' change call this method.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("MoveToToday").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("OpenOrder").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        ElseIf Grd.Selected.Rows.Count = 1 Then
            If Grd.SelectedID("OzveSe") = -2 Then
                UltraToolbarsManager1.Tools("OpenOrder").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("MoveToToday").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("OpenOrder").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("MoveToToday").SharedProps.Enabled = True
            End If
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("MoveToToday").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("OpenOrder").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Closes the form without any further action.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Dispatches on the tool key. Aktualizovat and ViewExpired both just reload, and the reload
    ''' picks up the new ViewExpired state because Nacist reads it each time. The data-changing
    ''' cases ask for confirmation first and reload afterwards.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim id As Integer

        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "MoveToToday"
                ' Set_Tlacitka already disables this tool for order rows, but the OzveSe check is
                ' repeated here. Any non-negative OzveSe counts as a basket row, and order rows
                ' (-2) get an information message instead.
                If Grd.SelectedID("OzveSe") >= 0 Then
                    If Ixleza.Controls.UI.MsgboxTranslated("Přesunout rezervovanou položku do dnešního košíku zákazníka?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        NETCore.Manager.Kosik.PresunoutNaDnes(Grd.SelectedID)
                        Nacist()
                    End If
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Tato volba je platná pouze u položek košíku. Nelze ji použít v případě objednávky.", MsgBoxStyle.Information, Nothing, "")
                End If
            Case "OpenOrder"
                ' The selected ID is an order-line ID, so it is first mapped to its order. The
                ' order opens only when the mapped ID is positive.
                id = NETCore.Objednavky.Odberatele.Polozka.IDObjednavka(Grd.SelectedID)
                If id > 0 Then
                    NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(id)
                End If
            Case "ViewExpired"
                Nacist()
            Case "Delete"
                ' The action is routed by the kind of row. Basket rows (OzveSe ≥ 0) go to
                ' Kosik.Delete with the current session info, and order lines go to
                ' Polozka.Delete. Both paths confirm with the same prompt and then reload.
                If Grd.SelectedID("OzveSe") >= 0 Then
                    If Ixleza.Controls.UI.MsgboxTranslated("Odstranit vybranou položku?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        NETCore.Manager.Kosik.Delete(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Grd.SelectedID)
                        Nacist()
                    End If
                Else
                    If Ixleza.Controls.UI.MsgboxTranslated("Odstranit vybranou položku?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        NETCore.Objednavky.Odberatele.Polozka.Delete(Grd.SelectedID, False, False)
                        Nacist()
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' This does the same as the OpenOrder tool for order rows. For basket rows it shows a message
    ''' instead, because basket rows have no order to open.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Dim id As Integer
        If Grd.SelectedID("OzveSe") = -2 Then
            id = NETCore.Objednavky.Odberatele.Polozka.IDObjednavka(Grd.SelectedID)
            If id > 0 Then
                NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(id)
            End If
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Tato volba je platná pouze u objednávek. Nelze ji použít v případě položky košíku.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the enabled tools whenever the selected row changes, since the allowed actions
    ''' depend on that row's OzveSe value.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

End Class
