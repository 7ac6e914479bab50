' Shows the extra customer discounts stored in SYSTEM_Kontakty_Slevy as a grid overview and lets
' the user edit, delete, refresh or export them. Nacist builds one large SQL query, passes it
' through the main bar and hands it to the grid for asynchronous loading. The grid's load start
' and end events lock and then unlock the main bar and toolbar. Grd_InitializeLayout addresses
' columns by the aliases the query produces, so SQL aliases, captions, search columns and sort
' keys must stay in step. Selection changes decide which toolbar buttons are enabled, and each
' delete, and each edit confirmed with OK, ends with a fresh call to Nacist.
#Region "Imports"

Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Imports Core.NETCore.UI
Imports Core.NETCore
Imports Ixleza.Controls

#End Region

''' <summary>
''' No fields are declared in this class; the handlers share state only through the grid's current
''' selection and the enabled state of the main bar and toolbar.
''' </summary>
Public Class frmPrehledDodatecnychSlev
    Inherits IForm

#Region "Vzhled"

    ''' <summary>
    ''' Načtení přehledu slev do gridu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()

        ' Every branch of the query matches SYSTEM_Kontakty on both ID = ID_Zakaznik and
        ' CenovaSkupina = ID_Hladina, so a discount shows a customer only while that customer's
        ' current price level equals the level stored with the discount. Seven branches then drop
        ' rows with no such customer through SYSTEM_Kontakty.ID is not null. The first branch (all
        ' groups, all suppliers) has no such filter, so its rows are listed with an empty
        ' Odberatel when no customer matches.
        Try

            ' Group branches inner-join a lookup that adds a synthetic row with ID -1 labelled
            ' '<nezařazeno>', so a discount whose ID_Skupina is -1 still matches and shows that
            ' label instead of vanishing. Levels 1 and 2 of SKLAD_CIS_ProduktoveSkupiny feed the
            ' group and subgroup branches, and SKLAD_CIS_Sortimenty feeds the assortment ones.
            ' Around the union, KN re-reads the customer by IDOdberatel to add the price level
            ' name (CH.Nazev) and the owner's user name as Obchodnik. All three are left joins, so
            ' missing data gives NULL rather than dropping the row.
            Dim sSQL As String
            ' Eight SELECTs are combined with UNION, one per pairing of group type (ID_Skupina_Typ
            ' -1, 1, 2 or 3) with supplier scope (ID_Dodavatel -1 shown as the translated
            ' all-suppliers label, otherwise joined to v_KONTAKTY_Nazev for code and name). Every
            ' branch returns the same eight columns in the same order, as UNION requires, so a new
            ' column must be added to all eight. Translated labels are embedded as literals with
            ' single quotes doubled, so a translation such as l'article becomes 'l''article' and
            ' stays one SQL string.
            sSQL = "SELECT " & _
                          "	    DTBL.*, " & _
                          "			CH.Nazev, " & _
                          "			Uzivatele.Uzivatel as Obchodnik " & _
                          "FROM " & _
                          "	    (SELECT " & _
                          "			    Slevy_Zakladni.ID , " & _
                          "					v_KONTAKTY_Nazev.ID as IDOdberatel, " & _
                          "					v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                          "					'" & Replace(TSaver.TranslateObject("(Celá struktura skladu)"), "'", "''") & "' as Typ, " & _
                          "					'" & Replace(TSaver.TranslateObject("(Všechny skupiny)"), "'", "''") & "' as NazevSkupiny , " & _
                          "					'" & Replace(TSaver.TranslateObject("(Všichni dodavatelé)"), "'", "''") & "' as NezevDodavatele , " & _
                          "					Rabat_Procenta,  " & _
                          "					Marze_Procenta_Min  " & _
                          "	    FROM " & _
                          "				(SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Dodavatel=-1 AND ID_Skupina_Typ=" & -1 & ") Slevy_Zakladni " & _
                          "					LEFT JOIN " & _
                          "						SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Slevy_Zakladni.ID_Zakaznik AND SYSTEM_Kontakty.CenovaSkupina=Slevy_Zakladni.ID_Hladina " & _
                          "					LEFT JOIN " & _
                          "						v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                          " UNION" & _
                          "		SELECT " & _
                          "			    Slevy_Zakladni.ID , " & _
                          "					v_KONTAKTY_Nazev.ID as IDOdberatel, " & _
                          "					v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                          "					'" & Replace(TSaver.TranslateObject("(Celá struktura skladu)"), "'", "''") & "' as Typ, " & _
                          "					'" & Replace(TSaver.TranslateObject("(Všechny skupiny)"), "'", "''") & "' as NazevSkupiny , " & _
                          "					Dodavatele.Dodavatel_Zkratka + ' - ' + Dodavatele.Nazev as NezevDodavatele , " & _
                          "					Rabat_Procenta,  " & _
                          "					Marze_Procenta_Min  " & _
                          "	    FROM " & _
                          "				(SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Skupina_Typ=" & -1 & " ) Slevy_Zakladni " & _
                          "					JOIN " & _
                          "						(SELECT ID, Nazev, Dodavatel_Zkratka FROM v_KONTAKTY_Nazev with (nolock)) Dodavatele " & _
                          "						ON Slevy_Zakladni.ID_Dodavatel=Dodavatele.ID " & _
                          "					LEFT JOIN " & _
                          "						SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Slevy_Zakladni.ID_Zakaznik AND SYSTEM_Kontakty.CenovaSkupina=Slevy_Zakladni.ID_Hladina " & _
                          "					LEFT JOIN " & _
                          "						v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                          " WHERE" & _
                          "		SYSTEM_Kontakty.ID is not null" & _
                          " UNION" & _
                          "	SELECT " & _
                          "		    Slevy_Zakladni.ID , " & _
                          "					v_KONTAKTY_Nazev.ID as IDOdberatel, " & _
                          "					v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                          "					'" & Replace(TSaver.TranslateObject("Produktová skupina"), "'", "''") & "' as Typ, " & _
                          "					ProdSkupiny.Nazev as NazevSkupiny , " & _
                          "					Dodavatele.Dodavatel_Zkratka + ' - ' + Dodavatele.Nazev as NezevDodavatele , " & _
                          "					Rabat_Procenta,  " & _
                          "					Marze_Procenta_Min  " & _
                          "	    FROM " & _
                          "				(SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE  ID_Skupina_Typ=" & 1 & " ) Slevy_Zakladni " & _
                          "					JOIN " & _
                          "						(SELECT ID, Nazev, Dodavatel_Zkratka FROM v_KONTAKTY_Nazev with (nolock)) Dodavatele " & _
                          "						ON Slevy_Zakladni.ID_Dodavatel=Dodavatele.ID " & _
                          "					JOIN " & _
                          "						(SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny " & _
                          "						ON Slevy_Zakladni.ID_Skupina=ProdSkupiny.ID " & _
                          "					LEFT JOIN " & _
                          "						SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Slevy_Zakladni.ID_Zakaznik AND SYSTEM_Kontakty.CenovaSkupina=Slevy_Zakladni.ID_Hladina " & _
                          "					LEFT JOIN " & _
                          "						v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                          " WHERE" & _
                          "		SYSTEM_Kontakty.ID is not null" & _
                          " UNION" & _
                          "	SELECT        Slevy_Zakladni.ID , " & _
                          "					v_KONTAKTY_Nazev.ID as IDOdberatel, " & _
                          "					v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                          "					'" & Replace(TSaver.TranslateObject("Produktová podskupina"), "'", "''") & "' as Typ, " & _
                          "					ProdPodSkupiny.Nazev as NazevSkupiny , " & _
                          "					Dodavatele.Dodavatel_Zkratka + ' - ' + Dodavatele.Nazev as NezevDodavatele , " & _
                          "					Rabat_Procenta,  " & _
                          "					Marze_Procenta_Min  " & _
                          "	    FROM " & _
                          "				(SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE  ID_Skupina_Typ=" & 2 & " ) Slevy_Zakladni " & _
                          "					JOIN " & _
                          "						(SELECT ID, Nazev, Dodavatel_Zkratka FROM v_KONTAKTY_Nazev with (nolock)) Dodavatele " & _
                          "						ON Slevy_Zakladni.ID_Dodavatel=Dodavatele.ID " & _
                          "					JOIN " & _
                          "						(SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodSkupiny " & _
                          "						ON Slevy_Zakladni.ID_Skupina=ProdPodSkupiny.ID " & _
                          "					LEFT JOIN " & _
                          "						SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Slevy_Zakladni.ID_Zakaznik AND SYSTEM_Kontakty.CenovaSkupina=Slevy_Zakladni.ID_Hladina " & _
                          "					LEFT JOIN " & _
                          "						v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                          " WHERE" & _
                          "		SYSTEM_Kontakty.ID is not null" & _
                          " UNION" & _
                          "	SELECT        Slevy_Zakladni.ID , " & _
                          "					v_KONTAKTY_Nazev.ID as IDOdberatel, " & _
                          "					v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                          "					'" & Replace(TSaver.TranslateObject("Sortiment"), "'", "''") & "' as Typ, " & _
                          "					Sortimenty.Nazev as NazevSkupiny , " & _
                          "					Dodavatele.Dodavatel_Zkratka + ' - ' + Dodavatele.Nazev as NezevDodavatele , " & _
                          "					Rabat_Procenta,  " & _
                          "					Marze_Procenta_Min  " & _
                          "	    FROM " & _
                          "				(SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE  ID_Skupina_Typ=" & 3 & " ) Slevy_Zakladni " & _
                          "					JOIN " & _
                          "						(SELECT ID, Nazev, Dodavatel_Zkratka FROM v_KONTAKTY_Nazev with (nolock)) Dodavatele " & _
                          "						ON Slevy_Zakladni.ID_Dodavatel=Dodavatele.ID " & _
                          "					JOIN " & _
                          "						(SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_Sortimenty ) Sortimenty " & _
                          "						ON Slevy_Zakladni.ID_Skupina=Sortimenty.ID " & _
                          "					LEFT JOIN " & _
                          "						SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Slevy_Zakladni.ID_Zakaznik AND SYSTEM_Kontakty.CenovaSkupina=Slevy_Zakladni.ID_Hladina " & _
                          "					LEFT JOIN " & _
                          "						v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                          " WHERE" & _
                          "		SYSTEM_Kontakty.ID is not null" & _
                          " UNION" & _
                          "	SELECT " & _
                          "		    Slevy_Zakladni.ID , " & _
                          "					v_KONTAKTY_Nazev.ID as IDOdberatel, " & _
                          "					v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                          "					'" & Replace(TSaver.TranslateObject("Produktová skupina"), "'", "''") & "' as Typ, " & _
                          "					ProdSkupiny.Nazev as NazevSkupiny , " & _
                          "					'" & Replace(TSaver.TranslateObject("(Všichni dodavatelé)"), "'", "''") & "' as NezevDodavatele , " & _
                          "					Rabat_Procenta,  " & _
                          "					Marze_Procenta_Min  " & _
                          "	    FROM " & _
                          "				(SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Dodavatel=-1 AND ID_Skupina_Typ=" & 1 & " ) Slevy_Zakladni " & _
                          "					JOIN " & _
                          "						(SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny " & _
                          "						ON Slevy_Zakladni.ID_Skupina=ProdSkupiny.ID " & _
                          "					LEFT JOIN " & _
                          "						SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Slevy_Zakladni.ID_Zakaznik AND SYSTEM_Kontakty.CenovaSkupina=Slevy_Zakladni.ID_Hladina " & _
                          "					LEFT JOIN " & _
                          "						v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                          " WHERE" & _
                          "		SYSTEM_Kontakty.ID is not null" & _
                          " UNION" & _
                          "	SELECT        Slevy_Zakladni.ID , " & _
                          "					v_KONTAKTY_Nazev.ID as IDOdberatel, " & _
                          "					v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                          "					'" & Replace(TSaver.TranslateObject("Produktová podskupina"), "'", "''") & "' as Typ, " & _
                          "					ProdPodSkupiny.Nazev as NazevSkupiny , " & _
                          "					'" & Replace(TSaver.TranslateObject("(Všichni dodavatelé)"), "'", "''") & "' as NezevDodavatele , " & _
                          "					Rabat_Procenta,  " & _
                          "					Marze_Procenta_Min  " & _
                          "	    FROM " & _
                          "				(SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Dodavatel=-1 AND ID_Skupina_Typ=" & 2 & " ) Slevy_Zakladni " & _
                          "					JOIN " & _
                          "						(SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodSkupiny " & _
                          "						ON Slevy_Zakladni.ID_Skupina=ProdPodSkupiny.ID " & _
                          "					LEFT JOIN " & _
                          "						SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Slevy_Zakladni.ID_Zakaznik AND SYSTEM_Kontakty.CenovaSkupina=Slevy_Zakladni.ID_Hladina " & _
                          "					LEFT JOIN " & _
                          "						v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                          " WHERE" & _
                          "		SYSTEM_Kontakty.ID is not null" & _
                          " UNION" & _
                          "	SELECT        Slevy_Zakladni.ID , " & _
                          "					v_KONTAKTY_Nazev.ID as IDOdberatel, " & _
                          "					v_KONTAKTY_Nazev.Nazev as Odberatel, " & _
                          "					'" & Replace(TSaver.TranslateObject("Sortiment"), "'", "''") & "' as Typ, " & _
                          "					Sortimenty.Nazev as NazevSkupiny , " & _
                          "					'" & Replace(TSaver.TranslateObject("(Všichni dodavatelé)"), "'", "''") & "' as NezevDodavatele , " & _
                          "					Rabat_Procenta,  " & _
                          "					Marze_Procenta_Min  " & _
                          "	    FROM " & _
                          "				(SELECT * FROM SYSTEM_Kontakty_Slevy with (nolock) WHERE ID_Dodavatel=-1 AND ID_Skupina_Typ=" & 3 & " ) Slevy_Zakladni " & _
                          "					JOIN " & _
                          "						(SELECT -1 as ID, '<nezařazeno>' as Nazev UNION SELECT ID, Nazev FROM SKLAD_CIS_Sortimenty ) Sortimenty " & _
                          "						ON Slevy_Zakladni.ID_Skupina=Sortimenty.ID " & _
                          "					LEFT JOIN " & _
                          "						SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=Slevy_Zakladni.ID_Zakaznik AND SYSTEM_Kontakty.CenovaSkupina=Slevy_Zakladni.ID_Hladina " & _
                          "					LEFT JOIN " & _
                          "						v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                          " WHERE" & _
                          "		SYSTEM_Kontakty.ID is not null" & _
                          "				) DTBL " & _
                          "				LEFT JOIN " & _
                          "				SYSTEM_Kontakty KN on KN.ID=DTBL.IDOdberatel " & _
                          "				LEFT JOIN " & _
                          "				GLOBAL_CenoveHladiny CH ON CH.ID=KN.CenovaSkupina " & _
                          "				LEFT JOIN " & _
                          "				v_UZIVATELE_Jmeno Uzivatele ON Uzivatele.ID=KN.ID_Vlastnik "

            ' The main bar receives the finished query, and its returned text is used from here
            ' on; the wrapper below needs that text to remain a single SELECT exposing Odberatel,
            ' Typ, NazevSkupiny and NezevDodavatele.
            sSQL = IFormMainBar1.SQL_GetTextQry(sSQL)

            ' Sorting is applied in an outer SELECT because SQL Server rejects ORDER BY inside a
            ' derived table without TOP. Typ sorts on the translated label text, so the order of
            ' group types follows the current language rather than ID_Skupina_Typ.
            sSQL = "SELECT * FROM (" & sSQL & ") DTBL " & _
                     "ORDER BY Odberatel, Typ,NazevSkupiny,NezevDodavatele  "


            ' Loading runs asynchronously; the grid's OnAsyncLoadStart and OnAsyncLoadEnd events,
            ' handled below, lock the main bar and toolbar while it runs, so neither bar can start
            ' a second refresh or a delete mid-load.
            IxleZaGrid1.LoadDataAsync(sSQL, True, Me)

        Catch ex As Exception
            ' Exceptions raised while building or submitting the query stop here instead of
            ' reaching the constructor or toolbar handler that called Nacist; the current method
            ' is passed so the handler knows where the failure happened.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Metoda pro inicializace Layoutu gridu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        ' Clicking any cell selects its whole row, and with extended row selection below, several
        ' rows can be selected at once, which is what the multi-row branch of SetButtonLayout and
        ' the delete loop work with.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        'Nastavení výběru Rows
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Headers stay visible because the captions set below are the only labels the user sees
        ' for the query's aliases.
        e.Layout.Bands(0).ColHeadersVisible = True

        'Přenastavení nemenných položek
        e.Layout.Bands(0).Columns(0).Hidden = True
        ' Column 0, hidden above, is Slevy_Zakladni.ID: it comes first because DTBL.* leads the
        ' inner select list and the outer SELECT * keeps that order. IDOdberatel is hidden here
        ' and also listed in CtlVzhled1.HiddenColumns in New.
        e.Layout.Bands(0).Columns("IDOdberatel").Hidden = True

        ' Columns are addressed by the query's aliases, including the spelling NezevDodavatele;
        ' renaming an alias in Nacist without changing these keys, the search columns and the
        ' ORDER BY would make these lookups fail.
        e.Layout.Bands(0).Columns("Typ").Header.Caption = "Typ"
        e.Layout.Bands(0).Columns("Odberatel").Header.Caption = "Odběratel"
        e.Layout.Bands(0).Columns("NazevSkupiny").Header.Caption = "Název"
        e.Layout.Bands(0).Columns("NezevDodavatele").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("Rabat_Procenta").Header.Caption = "Sleva %"
        e.Layout.Bands(0).Columns("Marze_Procenta_Min").Header.Caption = "Min. marže %"
        ' vbNewLine splits the header text over two lines, keeping these columns narrow.
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Cenová" & vbNewLine & "hladina"
        e.Layout.Bands(0).Columns("Obchodnik").Header.Caption = "Obchodní" & vbNewLine & "zástupce"

        ' Positions 1 to 5 follow the hidden ID column; Marze_Procenta_Min, Nazev and Obchodnik
        ' get no explicit position here.
        e.Layout.Bands(0).Columns("Odberatel").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Typ").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("NazevSkupiny").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("NezevDodavatele").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Rabat_Procenta").Header.VisiblePosition = 5
        ' Only the discount column gets right alignment, bold text and a number format.
        e.Layout.Bands(0).Columns("Rabat_Procenta").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Rabat_Procenta").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        ' The format #0.00 always shows two decimals and at least one integer digit, so 5 displays
        ' as 5.00 and 0.5 as 0.50.
        e.Layout.Bands(0).Columns("Rabat_Procenta").Format = "#0.00"
        ' All defaults above are set before the user's saved layout for this grid is loaded, so
        ' the saved layout is applied last.
        e.Layout.Bands(0).Columns("Rabat_Procenta").Width = 60

        'Nahrání uživatelského vzhledu
        CtlVzhled1.GridLayout.LoadVzhled(IxleZaGrid1, "PREHLED_DOD_SLEV_KOMPLET_7_1_286")

    End Sub

#End Region

#Region "Nove XML"

    ''' <summary>
    ''' Konstruktor formuláře
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


        'globální vyhledávání
        ' pokud potřebujeme vyhledávat ve všech sloupcích je potřeba je vypsat
        ' jinak vyhledá v prvním
        IFormMainBar1.AddSearchColumn("Odběratel", "Odberatel")
        ' Each call pairs a caption with a column alias; the second argument must match an alias
        ' produced by Nacist.
        IFormMainBar1.AddSearchColumn("Typ skupiny", "Typ")
        IFormMainBar1.AddSearchColumn("Popis skupiny", "NazevSkupiny")
        IFormMainBar1.AddSearchColumn("Dodavatel", "NezevDodavatele")

        'přidání sloupců, které nebudeme chtít používat v následujících úpravách
        CtlVzhled1.HiddenColumns = "IDOdberatel"

        ' Loading starts from the constructor, after the search columns and hidden columns are
        ' registered, so the grid begins filling before the form is shown.
        Nacist()

    End Sub

    ''' <summary>
    ''' Reagovat na vyvolání hledání - kliknutí na tlačítko hledat
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub IxlezaCaptionSublist1_OnSearch()

        ' Searching re-runs the whole query through Nacist rather than filtering rows already in
        ' the grid.
        Nacist()

    End Sub

    ''' <summary>
    ''' Ukončení načítání položek
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub IxleZaGrid1_OnAsyncLoadEnd() Handles IxleZaGrid1.OnAsyncLoadEnd

        ' Re-enables both bars locked in OnAsyncLoadStart once all rows have arrived.
        IFormMainBar1.Enabled = True
        IToolbar1.Enabled = True
        ' Button states are recomputed because the reload replaced the rows, and the selection
        ' before the load may no longer apply.
        SetButtonLayout()

    End Sub

    ''' <summary>
    ''' Začala akce pro načtení položek do gridu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub IxleZaGrid1_OnAsyncLoadStart() Handles IxleZaGrid1.OnAsyncLoadStart

        ' Disabling both bars blocks Odstranit, Upravit, Aktualizovat and Export while rows are
        ' still arriving.
        IFormMainBar1.Enabled = False
        IToolbar1.Enabled = False

    End Sub

#End Region

    ''' <summary>
    ''' Nastavení tlačítka dle výběru
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetButtonLayout()

        ' Upravit needs exactly one row because Edit opens a single record by SelectedID, while
        ' Odstranit works on any non-empty selection because it loops over SelectedIDs. For
        ' example, three selected rows enable only Odstranit, and zero rows disable both.
        If IxleZaGrid1.Selected.Rows.Count = 0 Then
            IToolbar1.Tools("Upravit").SharedProps.Enabled = False
            IToolbar1.Tools("Odstranit").SharedProps.Enabled = False
        ElseIf IxleZaGrid1.Selected.Rows.Count = 1 Then
            IToolbar1.Tools("Upravit").SharedProps.Enabled = True
            IToolbar1.Tools("Odstranit").SharedProps.Enabled = True
        Else
            IToolbar1.Tools("Upravit").SharedProps.Enabled = False
            IToolbar1.Tools("Odstranit").SharedProps.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Úpravy hlavičkového toolbaru
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub IToolbar1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles IToolbar1.ToolClick

        ' Cases are matched on the tool's key; a key not listed here does nothing.
        Select Case e.Tool.Key
            Case "Odstranit"
                ' Each selected ID is deleted one at a time, and the grid is reloaded once after
                ' the whole loop rather than after each row.
                For Each iID As Integer In IxleZaGrid1.SelectedIDs
                    Ceny.Slevy.Zakaznika.Delete(iID)
                Next
                Nacist()
            Case "Upravit"
                ' Reached only while exactly one row is selected, because SetButtonLayout disables
                ' Upravit otherwise.
                Edit()
            Case "Aktualizovat"
                Call Nacist()
            Case "Export"
                ' Export is given the grid control itself, not the query text.
                Exporting.DataExporter.ExportGrid(IxleZaGrid1)
        End Select

    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the single selected discount and reloads only when the dialog
    ''' returns OK, so cancelling leaves the grid as it was.
    ''' </summary>
    Private Sub Edit()

        Dim frm As New frmUpravitSlevu(IxleZaGrid1.SelectedID)
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then Call Nacist()

    End Sub

    ''' <summary>
    ''' The grid's own edit request goes through the same Edit as the Upravit toolbar button.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit

        Edit()

    End Sub

    ''' <summary>
    ''' Every selection change re-evaluates which toolbar buttons apply to the selected rows.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange

        SetButtonLayout()

    End Sub

End Class
