' Shows the items of one customer order in a grid and lets the user add, edit, delete, import,
' flag and label-print them. The public Nacist overload must run first: it stores the order,
' customer, recipient, currencies and rate in fields that the query, the item dialogs and the
' currency buttons all read. The private Nacist builds the SQL in three parts, passes it through
' the caption sublist's search wrapper and loads it into Grd. Grd_InitializeRow turns status
' columns from that query into row icons. The toolbar handler routes each action, and Set_Tlacitka
' keeps button state in step with the selection and the currencies.
Imports Ixleza
Imports Core.Enums
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.NETCore.Objednavky
Imports Core.NETCore.Produkty
Imports Infragistics.Win.UltraWinGrid
Imports System.Text

Public Class Synaptic_Objednavky_Prijate_Polozky

    ''' <summary>
    ''' Picks which price columns the query returns: _Default reads the base price columns and the
    ''' base currency abbreviation, while _Custom reads the *_Cizi price columns and the foreign
    ''' currency abbreviation.
    ''' </summary>
    Public Enum ItemCurrencyView
        _Default = 1
        _Custom = 2
    End Enum


    ''' <summary>
    ''' Raised after a successful add, edit or delete, carrying Grd.Rows.Count as it stands after
    ''' the refresh. Import, the preparation reset and the flag toggles do not raise it.
    ''' </summary>
    Public Event OnEdit(ByVal ItemsCount As Integer)

    ''' <summary>
    ''' The -1 defaults stand until the public Nacist overload stores real values; the query filters
    ''' on iIDObjednavka as it stands.
    ''' </summary>
    Private iIDObjednavka As Integer = -1
    Private iIDOdberatel As Integer = -1
    Private iIDPrijemce As Integer = -1

    ''' <summary>
    ''' Read by the private Nacist to choose the price columns. Change it through the ZobrazenaMena
    ''' property so the buttons are updated too.
    ''' </summary>
    Private iZobrazenaMena As ItemCurrencyView = ItemCurrencyView._Default
    ''' <summary>
    ''' A foreign currency counts as present only when iIDMenaCizi is greater than zero; Nacist and
    ''' Set_Tlacitka both test that.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' The rate is not used in the query here; it is only passed to the add and edit dialogs.
    ''' </summary>
    Private iKurz As Double = 1.0
    ''' <summary>
    ''' Sets up the caption sublist before any data loads. Its hidden-column list and search columns
    ''' must name columns the query in Nacist actually returns.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()


        ' Semicolon-separated column names for the sublist layout helper. IDStav, ConfirmedQty,
        ' ObjDodav and Uzavreno stay in the data, and Grd_InitializeRow reads ConfirmedQty.
        IxlezaCaptionSublist1.GridLayout.HiddenColumns = "ID_Kontakt;ID_Sklad;ID_Stredisko;ID_TypDokladu;ID_DruhDokladu;PocetPriloh;VariabilniSymbol;Format;JeZauctovano;JePodepsano;IDStav;ConfirmedQty;ObjDodav;Uzavreno"
        ' These are the columns offered to the sublist search box. Nacist hands its query to this
        ' same sublist through SQL_GetTextQry, and the sublist's OnSearch event reloads the grid.
        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny/kat. číslo", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Název/popis položky", "Nazev_Polozky", False)

    End Sub

    ''' <summary>
    ''' Plain backing-field property; setting it does not reload the grid. Add passes this property
    ''' to its dialog, while Edit passes the field directly, and both hold the same value.
    ''' </summary>
    Public Property IDOdberatel() As Integer
        Get
            Return iIDOdberatel
        End Get
        Set(ByVal value As Integer)
            iIDOdberatel = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this does not reload anything. The grid shows another order only after the public
    ''' Nacist overload runs with the new ID.
    ''' </summary>
    Public Property IDObjednavka() As Integer
        Get
            Return iIDObjednavka
        End Get
        Set(ByVal value As Integer)
            iIDObjednavka = value
        End Set
    End Property

    ''' <summary>
    ''' The setter calls Set_Tlacitka, which only updates Edit/Delete enablement and MenaCizi
    ''' visibility. Captions and price columns change on the next Nacist call.
    ''' </summary>
    Public Property ZobrazenaMena() As ItemCurrencyView
        Get
            Return iZobrazenaMena
        End Get
        Set(ByVal value As ItemCurrencyView)
            iZobrazenaMena = value
            Set_Tlacitka()
        End Set
    End Property

    ''' <summary>
    ''' Stores the whole context and then chooses the currency view from it, so each call resets any
    ''' view the user picked earlier. For example, IDMenaCizi = 0 gives _Default, and the private
    ''' Nacist then disables the ZobrazenaMena tool; IDMenaCizi = 7 gives _Custom.
    ''' </summary>
    Public Sub Nacist(ByVal IDObjednavka As Integer, ByVal IDOdberatel As Integer, ByVal IDPrijemce As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double)
        iIDObjednavka = IDObjednavka
        iIDOdberatel = IDOdberatel
        iIDPrijemce = IDPrijemce
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iKurz = Kurz

        If iIDMenaCizi > 0 Then
            ZobrazenaMena = ItemCurrencyView._Custom
        Else
            ZobrazenaMena = ItemCurrencyView._Default
        End If

        Nacist()
    End Sub


    ''' <summary>
    ''' Relabels the currency tools, assembles the query from a common column block, a
    ''' currency-dependent block and a join/status block, then filters, search-wraps, orders and
    ''' loads it. Errors go to the shared handler. The Finally block runs Set_Tlacitka even after a
    ''' failure, so button state still matches the grid.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim strZobrazenaMena As String
            strZobrazenaMena = ""

            ' The base currency tool always carries the base currency abbreviation, whatever view
            ' is active.
            UltraToolbarsManager1.Tools("MenaZakladni").SharedProps.Caption = Core.NETCore.WorldRegions.Currency.Currency(iIDMena).Zkratka

            ' With a foreign currency, the ZobrazenaMena tool copies the caption of whichever
            ' currency tool matches the active view and stays enabled. Without one, it shows the
            ' base currency and is disabled.
            If iIDMenaCizi > 0 Then
                UltraToolbarsManager1.Tools("MenaCizi").SharedProps.Caption = Core.NETCore.WorldRegions.Currency.Currency(iIDMenaCizi).Zkratka
                If ZobrazenaMena = ItemCurrencyView._Custom Then
                    UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Caption = UltraToolbarsManager1.Tools("MenaCizi").SharedProps.Caption
                Else
                    UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Caption = UltraToolbarsManager1.Tools("MenaZakladni").SharedProps.Caption
                End If

                UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Caption = UltraToolbarsManager1.Tools("MenaZakladni").SharedProps.Caption
                UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Enabled = False
            End If

            strZobrazenaMena = UltraToolbarsManager1.Tools("ZobrazenaMena").SharedProps.Caption

            Dim SQLQuery As String
            ' Columns shared by both currency views. ID_Typ turns a null, 0 or 1 item type into 1
            ' and keeps any other type; for example, type 2 stays 2. Goods rows take code, maker,
            ' supplier and name from the parent group row (Skupiny); other types read them from
            ' the product row itself (Sluzby). Remaining quantity is ordered minus delivered minus
            ' cancelled: 10 ordered, 4 delivered and 6 cancelled leaves 0, so IDStav becomes 0,
            ' and any other remainder gives 1. ConfirmedQty is the summed release quantity minus
            ' the delivered quantity. The Img* columns are empty text placeholders that
            ' Grd_InitializeRow fills with images.
            SQLQuery = "SELECT      OBJEDNAVKY_Polozky.ID ,                     OBJEDNAVKY_Polozky.ID as ID_Polozka," & _
                "                    CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1) THEN " & 1 & " ELSE Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) END as  ID_Typ," & _
                "                     OBJEDNAVKY_Polozky.ID_Objednavka," & _
                "                     OBJEDNAVKY_Polozky.ID_Objednavka_Dodavatele," & _
                "                    OBJEDNAVKY_Polozky.ID_Produkt as    ID_Podprodukt," & _
                "                     SKLAD_Produkty.ID_Parent as         ID_Produkt   ," & _
                "                    SKLAD_Produkty.ID_Dodavatel as      ID_Dodavatel , " & _
                "					isnull(OBJEDNAVKY_Polozky.SortOrder,0) as SortGroup," & _
                "                    CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 0" & _
                " WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 1 ELSE 1 " & _
                " END as IDStav, " & _
                "					isnull(Uvolnovani.Mnozstvi,0.00) - ISNULL(OBJEDNAVKY_Polozky.Mnozstvi_Dodano, 0.0)  as ConfirmedQty," & _
                "                    CASE WHEN isnull(ObjDod.cid,0)=0 THEN 0 ELSE 1 END as ObjDodav ," & _
                "                    OBJEDNAVKY_Polozky.ID_MJednotka, " & _
                "                    ISNULL(OBJEDNAVKY_Polozky.ID_SkladKarta, -1) AS ID_SkladKarta , " & _
                "                    OBJEDNAVKY_Polozky.Uzavreno, " & _
                "                    CASE WHEN isnull(OBJEDNAVKY_Polozky.ProformaDL, 0) = 0 then 'NE' else 'ANO' END AS ProformaDL,  " & _
                "						'' as ImgUvolneno , " & _
                "					'' as ImgReleasePrepared , " & _
                "					'' as ImgReleaseCommited ,  " & _
                "                   CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1) THEN Skupiny.Kod_Zbozi ELSE Sluzby.Kod_Zbozi END as Kod_Zbozi,  " & _
                "					CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1) THEN Skupiny.TecDoc_BrandName  ELSE '' END as Vyrobce ,  " & _
                "                   CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1) THEN Dodavatele.JeDodavatel_Zkratka  ELSE '' END as Zkratka ,  " & _
                "                   CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1) THEN SKLAD_CIS_Nazvy.Nazev  ELSE Sluzby.Nazev_2 END as Nazev_Polozky, " & _
                "                    isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)           as Mnozstvi, " & _
                "                    isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)    as Mnozstvi_Dodano,  " & _
                "                   isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)   as Mnozstvi_Zruseno, " & _
                "                    isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0) as Mnozstvi_Expedovat ,  " & _
                "                   isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)     as Mnozstvi_Zbyva, " & _
                "                    MJednotky.Val_3  as MJ , "

            ' Only CenaMJ, CenaCelkem and Mena differ between the views; NC and the margin stay in
            ' base-price terms. The margin is 100 / (NC * qty) * (total - NC * qty), and an NC of
            ' zero yields 100. For example, NC 80, qty 2 and total 200 give a cost of 160, and 100
            ' / 160 * 40 = 25 %. Single quotes in the abbreviation are doubled so it stays one SQL
            ' string literal.
            Select Case iZobrazenaMena
                Case ItemCurrencyView._Default

                    SQLQuery = SQLQuery & _
                     "			isnull(SKLAD_Produkty.Cena_Nakupni,0.00) as NC ,  " & _
                     "					CASE WHEN isnull(SKLAD_Produkty.Cena_Nakupni,0.00) = 0.00 THEN 100.00 ELSE  100.00 / (isnull(SKLAD_Produkty.Cena_Nakupni,0.00) * isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00)) *  (isnull(OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve,0.00) - (isnull(SKLAD_Produkty.Cena_Nakupni,0.00) * isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00))) END  as Obchodni_Marze_Procenta ,  " & _
                     "                    OBJEDNAVKY_Polozky.Cena_MJ_PoSleve as CenaMJ," & _
                     "                    OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve as CenaCelkem," & _
                     "                    '" & Replace(Core.NETCore.WorldRegions.Currency.Currency(iIDMena).Zkratka, "'", "''") & "' as Mena, "
                Case ItemCurrencyView._Custom
                    SQLQuery = SQLQuery & _
                     "			isnull(SKLAD_Produkty.Cena_Nakupni,0.00) as NC ,  " & _
                     "					CASE WHEN isnull(SKLAD_Produkty.Cena_Nakupni,0.00) = 0.00 THEN 100.00 ELSE  100.00 / (isnull(SKLAD_Produkty.Cena_Nakupni,0.00) * isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00)) *  (isnull(OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve,0.00) - (isnull(SKLAD_Produkty.Cena_Nakupni,0.00) * isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00))) END  as Obchodni_Marze_Procenta ,  " & _
                     "                    OBJEDNAVKY_Polozky.Cena_MJ_PoSleve_Cizi as CenaMJ," & _
                     "                    OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve_Cizi as CenaCelkem," & _
                     "                    '" & Replace(Core.NETCore.WorldRegions.Currency.Currency(iIDMenaCizi).Zkratka, "'", "''") & "' as Mena, "
            End Select
            ' Join and status block. Stav repeats the IDStav test in text form and adds 'Částečně'
            ' when something remains and something was delivered. ReleasePrepared is '1.0' when
            ' nothing remains or the remainder is at most the prepared transport quantity, '0.5'
            ' when some but too little is prepared, and '0.0' otherwise. For example, remainder 5
            ' and prepared 3 give '0.5'. Because a NULL comparison is never true in SQL, an item
            ' with no Prepared row falls to '0.0' unless its remainder is zero. ReleaseCommited
            ' compares total release with committed release in the same way. These values are
            ' strings, and Grd_InitializeRow matches them as text. The NOLOCK hints read without
            ' shared locks, so uncommitted data can appear.
            SQLQuery = SQLQuery & _
                    "			CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 'Vyřízeno' " & _
                    "                        WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 'Částečně' " & _
                    "                        ELSE 'Nevyřízeno'" & _
                    "                    END as Stav," & _
                    "                    CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN '1.0' " & _
                    "                        WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)<=Prepared.Mnozstvi THEN '1.0' " & _
                    "                        WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)>Prepared.Mnozstvi AND Prepared.Mnozstvi > 0 THEN '0.5' " & _
                    "                        ELSE '0.0'" & _
                    "                    END as ReleasePrepared," & _
                    "                    CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN '1.0' " & _
                    "                        WHEN Uvolnovani.Mnozstvi <= UvolnovaniCommited.Mnozstvi THEN '1.0' " & _
                    "                        WHEN Uvolnovani.Mnozstvi > UvolnovaniCommited.Mnozstvi AND UvolnovaniCommited.Mnozstvi > 0 THEN '0.5' " & _
                    "                        ELSE '0.0'" & _
                    "                    END as ReleaseCommited," & _
                    "                    CASE WHEN isnull(ObjDod.cid,0)=0 THEN 'NE' ELSE 'ANO' END as ObjDodavText ," & _
                    "                   OBJEDNAVKY_Polozky.Poznamka, " & _
                    "                    CustomerInfo1, " & _
                    "                    CustomerInfo2, " & _
                    "                    CustomerInfo3, " & _
                    "                    CustomerCode, " & _
                    "                    CustomerCodeBrand, " & _
                    "                    " & Core.NETCore.Warehouse.Locations.DB.ColumnForSelect(True, "Pozice", "SKLAD_Produkty.ID_Parent", "OBJEDNAVKY_Polozky.ID_SkladKarta") & ", " & _
                    "					SHOP_EnhancedInfo_SPZ.SPZ as SPZ FROM" & _
                    "				OBJEDNAVKY_Polozky with (nolock)" & _
                    "                    LEFT JOIN" & _
                    "                    SKLAD_Produkty with (nolock)" & _
                    "                    ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID" & _
                    "                    LEFT JOIN" & _
                    "                    SKLAD_Produkty Skupiny with (nolock)" & _
                    "                    ON SKLAD_Produkty.ID_Parent = Skupiny.ID" & _
                    "                    LEFT JOIN " & _
                    "					SKLAD_CIS_Nazvy with (nolock) " & _
                    "					ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev" & _
                    "                    LEFT JOIN" & _
                    "                    SYSTEM_Kontakty Dodavatele with (nolock)" & _
                    "                    ON SKLAD_Produkty.ID_Dodavatel = Dodavatele.ID" & _
                    "                    LEFT JOIN" & _
                    "                    SKLAD_Produkty Sluzby with (nolock)" & _
                    "                    ON OBJEDNAVKY_Polozky.ID_Produkt = Sluzby.ID" & _
                    "                    LEFT  JOIN" & _
                    "                    (SELECT Count(ID) as cid, ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby GROUP BY ID_PolozkaOdberatele) ObjDod" & _
                    "                    ON ObjDod.ID_PolozkaOdberatele = OBJEDNAVKY_Polozky.ID " & _
                    "					LEFT OUTER JOIN " & _
                    "					a_Ciselnik  MJednotky with (nolock) ON OBJEDNAVKY_Polozky.ID_MJednotka = MJednotky.ID " & _
                    "					LEFT JOIN " & _
                    "					SHOP_EnhancedInfo_SPZ with (nolock) ON OBJEDNAVKY_Polozky.ID_Vozidlo = SHOP_EnhancedInfo_SPZ.ID " & _
                    "					LEFT JOIN " & _
                    "					(SELECT Sum(Mnozstvi) as Mnozstvi, IDPolozka  FROM OBJEDNAVKY_Polozky_Release with (nolock)  GROUP BY IDPolozka) Uvolnovani ON Uvolnovani.IDPolozka = OBJEDNAVKY_Polozky.ID " & _
                    "					LEFT JOIN " & _
                    "					(SELECT Sum(Mnozstvi) as Mnozstvi, IDPolozka  FROM OBJEDNAVKY_Polozky_Release with (nolock) WHERE DateCommited IS NOT NULL GROUP BY IDPolozka) UvolnovaniCommited ON UvolnovaniCommited.IDPolozka = OBJEDNAVKY_Polozky.ID " & _
                    "					LEFT JOIN " & _
                    "					(SELECT Sum(Mnozstvi) as Mnozstvi, IDPolozkaObjednavky FROM OBJEDNAVKY_Polozky_TransportPrepare with (nolock) GROUP BY IDPolozkaObjednavky) Prepared ON Prepared.IDPolozkaObjednavky = OBJEDNAVKY_Polozky.ID" & _
                    "                    " & Core.NETCore.Warehouse.Locations.DB.LeftJoinTable(True, "SKLAD_Produkty.ID_Parent", "SKLAD_Produkty.ID")

            ' The order ID is an Integer field, so it is appended as a plain number.
            SQLQuery = SQLQuery & _
                    " WHERE       OBJEDNAVKY_Polozky.ID_Objednavka=" & iIDObjednavka

            ' The search wrapper may add its own filtering around the query, so the ordering is
            ' applied to its result.
            SQLQuery = IxlezaCaptionSublist1.SQL_GetTextQry(SQLQuery) 'Obohacení o vyhledavaci textbox

            ' The derived table lets ORDER BY run on top of whatever the search wrapper returned.
            ' Rows are ordered by ID_Typ first, and within one type the highest IDs come first.
            SQLQuery = "SELECT * from (" & SQLQuery & ") DTBLORDER ORDER BY isnull(ID_Typ,0), ID Desc "

            'Sorting order by ID_Typ Diky tomu budou polozky seradeny podle poslednich pouzitych

            Grd.LoadData(SQLQuery, True)

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Set_Tlacitka()
        End Try
    End Sub


    ''' <summary>
    ''' Shapes band 0 after each data load: hides technical columns, then sets captions, formats,
    ''' alignment and widths. Next come sums, the saved layout, the note preview and the three
    ''' status image columns. Any exception is passed to the shared handler, and the rest of the
    ''' layout is skipped.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            With e.Layout.Bands(0)

                .ColHeaderLines = 2
                .ColHeadersVisible = True

                ' Hidden by position. Indexes 0 to 14 are ID through Uzavreno in SELECT order, so
                ' adding or moving a column at the start of the query changes what gets hidden
                ' here.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True
                .Columns(6).Hidden = True
                .Columns(7).Hidden = True
                .Columns(8).Hidden = True
                .Columns(9).Hidden = True
                .Columns(10).Hidden = True
                .Columns(11).Hidden = True
                .Columns(12).Hidden = True
                .Columns(13).Hidden = True
                .Columns(14).Hidden = True

                ' Hidden by name because they sit after position 14, or because they only feed
                ' icons (the Release* strings) or the row preview (Poznamka).
                .Columns("Poznamka").Hidden = True
                .Columns("CustomerInfo1").Hidden = True
                .Columns("CustomerInfo2").Hidden = True
                .Columns("CustomerInfo3").Hidden = True
                .Columns("CustomerCode").Hidden = True
                .Columns("CustomerCodeBrand").Hidden = True
                .Columns("ProformaDL").Hidden = True

                .Columns("Mnozstvi_Dodano").Hidden = True
                .Columns("Mnozstvi_Zruseno").Hidden = True
                .Columns("Mnozstvi_Expedovat").Hidden = True
                .Columns("SPZ").Hidden = True
                .Columns("NC").Hidden = True
                .Columns("ImgReleasePrepared").Hidden = True
                .Columns("ReleasePrepared").Hidden = True
                .Columns("ImgReleaseCommited").Hidden = True
                .Columns("ReleaseCommited").Hidden = True
                .Columns("Pozice").Hidden = True

                .Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & vbNewLine & "(kat. číslo)"
                .Columns("Vyrobce").Header.Caption = "Výrobce"
                .Columns("Zkratka").Header.Caption = "Dodavatel"
                .Columns("Nazev_Polozky").Header.Caption = "Název" & vbNewLine & "položky"
                .Columns("Mnozstvi").Header.Caption = "Objednáno" & vbNewLine & "(MJ)"
                .Columns("Mnozstvi_Dodano").Header.Caption = "Dodáno" & vbNewLine & "(MJ)"
                .Columns("Mnozstvi_Zruseno").Header.Caption = "Zrušeno" & vbNewLine & "(MJ)"
                .Columns("Mnozstvi_Zbyva").Header.Caption = "Zbývá" & vbNewLine & "(MJ)"
                .Columns("Mnozstvi_Expedovat").Header.Caption = "Expedovat" & vbNewLine & "(MJ)"
                .Columns("MJ").Header.Caption = "MJ"
                .Columns("CenaMJ").Header.Caption = "Cena MJ" & vbNewLine & "po slevě"
                .Columns("CenaCelkem").Header.Caption = "Cena celkem" & vbNewLine & "po slevě"
                .Columns("Mena").Header.Caption = "Měna"
                .Columns("ObjDodavText").Header.Caption = "Objednáno" & vbNewLine & "u  dodavatele"
                .Columns("Stav").Header.Caption = "Stav"
                .Columns("Poznamka").Header.Caption = "Poznámka"
                .Columns("ProformaDL").Header.Caption = "Tisknuta" & vbNewLine & "proforma"
                .Columns("CustomerInfo1").Header.Caption = "Info zákazníka" & vbNewLine & "1"
                .Columns("CustomerInfo2").Header.Caption = "Info zákazníka" & vbNewLine & "2"
                .Columns("CustomerInfo3").Header.Caption = "Info zákazníka" & vbNewLine & "3"
                .Columns("CustomerCode").Header.Caption = "Objednací číslo" & vbNewLine & "odběratele"
                .Columns("CustomerCodeBrand").Header.Caption = "Výrobce obj. čísla" & vbNewLine & "odběratele"
                .Columns("Pozice").Header.Caption = "Pozice"
                .Columns("NC").Header.Caption = "NC"
                .Columns("Obchodni_Marze_Procenta").Header.Caption = "Marže" & vbNewLine & "(%)"
                .Columns("ReleasePrepared").Header.Caption = ""
                .Columns("ReleaseCommited").Header.Caption = ""

                ' FORMATUJ SLOUPCE
                .Columns("CenaMJ").Format = "# ### ##0.00"
                .Columns("CenaCelkem").Format = "# ### ##0.00"
                .Columns("Kod_Zbozi").Format = ""
                .Columns("Zkratka").Format = ""
                .Columns("Nazev_Polozky").Format = ""
                .Columns("Mnozstvi").Format = "#0.00"
                .Columns("Mnozstvi_Dodano").Format = "#0.00"
                .Columns("Mnozstvi_Zruseno").Format = "#0.00"
                .Columns("Mnozstvi_Zbyva").Format = "#0.00"
                .Columns("Mnozstvi_Expedovat").Format = "#0.00"
                .Columns("MJ").Format = ""
                .Columns("Poznamka").Format = ""
                .Columns("Stav").Format = ""
                .Columns("ObjDodavText").Format = ""
                .Columns("ProformaDL").Format = ""
                .Columns("NC").Format = "# ### ##0.00"
                .Columns("Obchodni_Marze_Procenta").Format = "#0.0"

                .Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mnozstvi_Dodano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mnozstvi_Zruseno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mnozstvi_Zbyva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mnozstvi_Expedovat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Stav").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("ObjDodavText").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("CenaMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("SPZ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("ProformaDL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("NC").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Obchodni_Marze_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Columns("Kod_Zbozi").Width = 75
                .Columns("Vyrobce").Width = 75
                .Columns("Zkratka").Width = 55
                .Columns("Nazev_Polozky").Width = 120
                .Columns("Mnozstvi").Width = 60
                .Columns("Mnozstvi_Dodano").Width = 60
                .Columns("Mnozstvi_Zruseno").Width = 60
                .Columns("Mnozstvi_Zbyva").Width = 60
                .Columns("Mnozstvi_Expedovat").Width = 60

                .Columns("MJ").Width = 35
                .Columns("CenaMJ").Width = 60
                .Columns("CenaCelkem").Width = 60
                .Columns("Mena").Width = 35
                .Columns("ObjDodavText").Width = 35

                .Columns("Stav").Width = 65
                .Columns("Poznamka").Width = 100
                .Columns("ProformaDL").Width = 60
                .Columns("NC").Width = 60
                .Columns("Obchodni_Marze_Procenta").Width = 60

                ' MJ and Mena get fixed widths with no auto-size, so AutoFitStyle.ResizeAllColumns
                ' leaves them at 35 and stretches the other columns instead.
                With .Columns("MJ")
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .LockedWidth = True
                    .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                End With
                With .Columns("Mena")
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .LockedWidth = True
                    .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                End With

                ' BOLDOVAT SLOUPCE
                .Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Mnozstvi_Zbyva").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                ' Footer sums over all rows. The CenaMJ sum adds unit prices without weighting by
                ' quantity.
                Grd.SummariesAdd(SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.NumericSpaces)
                Grd.SummariesAdd(SummaryType.Sum, "CenaMJ", Core.IxleZaGrid.SummaryField.SummaryFormat.NumericSpaces)
                Grd.SummariesAdd(SummaryType.Sum, "CenaCelkem", Core.IxleZaGrid.SummaryField.SummaryFormat.NumericSpaces)

                ' Called after every default above has been set, so whatever it applies comes
                ' last.
                IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "OBJEDENAVKY_ODBERATELU_POLOZKY_OBJEDNAVKY-SD64-466-SDFGS")

                ' Poznamka is hidden as a column but shown as a one-line preview under each row.
                .AutoPreviewField = "Poznamka"
                .AutoPreviewEnabled = True
                .AutoPreviewMaxLines = 1
                .Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
                .Override.RowPreviewAppearance.BackColor = Color.White

            End With

            ' The release icon column is made visible, fixed at 30 pixels and placed at position
            ' 1. Its cell images come from the appearances assigned in Grd_InitializeRow.
            With e.Layout.Bands(0).Columns("ImgUvolneno")
                .Header.Caption = ""
                .Hidden = False
                .Header.Appearance.Image = My.Resources.gray_up_arrow_16
                .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Header.VisiblePosition = 1
                .Width = 30
                .MaxWidth = 30
                .MinWidth = 30
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End With

            ' Positions 2 and 3 put the two expedition icon columns right after ImgUvolneno; both
            ' were set hidden earlier in this method.
            With e.Layout.Bands(0).Columns("ImgReleasePrepared")
                .Header.Caption = "Expedice" & vbCrLf & "připravena"
                .Header.Appearance.Image = VariantType.Null
                .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Header.VisiblePosition = 2
                .Width = 65
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End With

            With e.Layout.Bands(0).Columns("ImgReleaseCommited")
                .Header.Caption = "Expedice" & vbCrLf & "potvrzena"
                .Header.Appearance.Image = VariantType.Null
                .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Header.VisiblePosition = 3
                .Width = 65
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End With

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Permission 389 must pass, or nothing happens. The row ID is reserved before the dialog
    ''' opens, so the same ID reaches the form and the later row refresh.
    ''' </summary>
    Private Sub Add()
        If AccessRightManager.OveritOpravneni(389) = False Then Exit Sub

        Dim _lID As Integer
        _lID = Database.NewID("OBJEDNAVKY_Polozky")


        Dim frm As Add_Polozka
        Dim dr As DialogResult
        frm = New Add_Polozka(_lID, iIDObjednavka, IDOdberatel, iIDPrijemce, True, iIDMena, iIDMenaCizi, iKurz)
        ' The result is captured before disposal, because the form object is gone by the time it
        ' is tested.
        dr = frm.ShowDialog()
        If Not frm Is Nothing Then
            frm.Dispose()
            frm = Nothing
        End If

        If dr = Windows.Forms.DialogResult.OK Then
            ' An empty grid is reloaded in full; otherwise only the new ID is fetched and added,
            ' which keeps the rest of the grid as it is.
            If Grd.Rows.Count = 0 Then Nacist() Else Grd.RefreshRows(_lID, Core.IxlezaGridAsyncUpdater.RowRefreshMode.AfterAdd, True)
            RaiseEvent OnEdit(Grd.Rows.Count)
        End If
        ' Retry saves and refreshes like OK, then opens the dialog again by calling Add
        ' recursively. Each round reserves a fresh ID, and the call depth grows by one per retry.
        If dr = Windows.Forms.DialogResult.Retry Then
            If Grd.Rows.Count = 0 Then Nacist() Else Grd.RefreshRows(_lID, Core.IxlezaGridAsyncUpdater.RowRefreshMode.AfterAdd, True)
            RaiseEvent OnEdit(Grd.Rows.Count)
            Add()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as Add but with the service dialog, and without the Retry loop.
    ''' </summary>
    Private Sub AddService()
        If AccessRightManager.OveritOpravneni(389) = False Then Exit Sub

        Dim _lID As Integer
        _lID = Database.NewID("OBJEDNAVKY_Polozky")


        Dim frm As AddPolozka_Sluzba
        Dim dr As DialogResult
        frm = New AddPolozka_Sluzba(_lID, iIDObjednavka, IDOdberatel, iIDPrijemce, True, iIDMena, iIDMenaCizi, iKurz)
        dr = frm.ShowDialog()
        If Not frm Is Nothing Then
            frm.Dispose()
            frm = Nothing
        End If

        If dr = Windows.Forms.DialogResult.OK Then
            If Grd.Rows.Count = 0 Then Nacist() Else Grd.RefreshRows(_lID, Core.IxlezaGridAsyncUpdater.RowRefreshMode.AfterAdd, True)
            RaiseEvent OnEdit(Grd.Rows.Count)
        End If

    End Sub

    ''' <summary>
    ''' Chooses the dialog from the selected row's ID_Typ: 0 and 1 open the goods dialog and 2 opens
    ''' the service dialog. Any other type does nothing. frm is declared without a type, so
    ''' ShowDialog and dispose are resolved at run time. Only the selected rows are refreshed after
    ''' OK.
    ''' </summary>
    Private Sub Edit()
        Try
            Dim frm
            frm = New Object
            Select Case Grd.SelectedID("ID_Typ")
                Case 0
                    frm = New Add_Polozka(Grd.SelectedID, iIDObjednavka, iIDOdberatel, iIDPrijemce, False, iIDMena, iIDMenaCizi, iKurz)
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Grd.Rows.Count = 0 Then Nacist() Else Grd.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.AfterEdit)
                        RaiseEvent OnEdit(Grd.Rows.Count)
                    End If
                    If Not frm Is Nothing Then
                        frm.dispose()
                        frm = Nothing
                    End If
                Case 1
                    frm = New Add_Polozka(Grd.SelectedID, iIDObjednavka, iIDOdberatel, iIDPrijemce, False, iIDMena, iIDMenaCizi, iKurz)
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Grd.Rows.Count = 0 Then Nacist() Else Grd.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.AfterEdit)
                        RaiseEvent OnEdit(Grd.Rows.Count)
                    End If
                    If Not frm Is Nothing Then
                        frm.dispose()
                        frm = Nothing
                    End If
                Case 2
                    frm = New AddPolozka_Sluzba(Grd.SelectedID, iIDObjednavka, iIDOdberatel, iIDPrijemce, False, iIDMena, iIDMenaCizi, iKurz)
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Grd.Rows.Count = 0 Then Nacist() Else Grd.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.AfterEdit)
                        RaiseEvent OnEdit(Grd.Rows.Count)
                    End If
                    If Not frm Is Nothing Then
                        frm.dispose()
                        frm = Nothing
                    End If

            End Select

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Asks once, then deletes each selected item by its ID converted to a string. The selected
    ''' rows are then refreshed in AfterEdit mode, and OnEdit is raised.
    ''' </summary>
    Private Sub Delete()
        Try
            If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané položky objednávky?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim rw As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each rw In Grd.Selected.Rows
                    Core.NETCore.Objednavky.Odberatele.Polozka.Delete(rw.Cells("ID").Value & "", False, False)
                Next
                Grd.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.AfterEdit)
                RaiseEvent OnEdit(Grd.Rows.Count)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Routes toolbar keys to actions. An exception in any branch goes to the shared handler, and
    ''' unknown keys are ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    Add()

                Case "AddService"
                    AddService()

                Case "Edit"
                    Edit()

                Case "Delete"
                    Delete()

                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

                ' An import triggers a full reload, because new rows may have IDs the grid has not
                ' seen.
                Case "Import"
                    Dim frm As Import_Polozky
                    frm = New Import_Polozky(iIDObjednavka, iIDOdberatel)
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    End If

                    If Not frm Is Nothing Then
                        frm.dispose()
                        frm = Nothing
                    End If

                Case "Aktualizovat"
                    Nacist()

                ' The currency buttons switch the view through the property and then reload,
                ' because the price columns are chosen inside the SQL.
                Case "MenaZakladni"
                    ZobrazenaMena = ItemCurrencyView._Default
                    Nacist()
                Case "MenaCizi"
                    ZobrazenaMena = ItemCurrencyView._Custom
                    Nacist()

                ' Builds a comma-separated ID list from the selected rows; IDs 12 and 15 give
                ' "12,15". CInt makes each entry a plain integer before it enters the SQL text.
                Case "RemovePrepareStat"
                    Dim cmd As SqlClient.SqlCommand

                    Dim bIsRemoving As Boolean
                    bIsRemoving = False


                    Dim rowId As Integer
                    Dim sb As StringBuilder
                    sb = New StringBuilder

                    For rowId = 0 To Grd.Selected.Rows.Count - 1
                        If sb.Length = 0 Then
                            sb.Append(CInt(Grd.Selected.Rows(rowId).Cells("ID").Value))
                        Else
                            sb.Append("," & CInt(Grd.Selected.Rows(rowId).Cells("ID").Value))
                        End If
                    Next

                    ' One command carries two statements. It sets the release expedition status
                    ' and status-change user to -1 for those items and deletes their transport
                    ' preparation rows.
                    If sb.Length > 0 Then
                        Dim lSQL As String
                        lSQL = "update OBJEDNAVKY_POLOZKY_RELEASE set IDUSEREXPEDITIONSTATUSCHANGE = -1, EXPEDITIONSTATUS = -1 where IDPOLOZKA in (" & sb.ToString & ")" & _
                            "   delete from OBJEDNAVKY_Polozky_TransportPrepare where IDPolozkaObjednavky in (" & sb.ToString & ")"
                        cmd = New SqlClient.SqlCommand(lSQL, Database.Connection)
                        cmd.ExecuteNonQuery()

                        Core.NETCore.Database.Close(cmd)

                        Ixleza.Controls.UI.MsgboxTranslated("Status objednávky nastaven na výchozí hodnoty.", MsgBoxStyle.Information)

                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Nebyly vybrány žádné polozky", MsgBoxStyle.Information)

                    End If


                    ' Reloads whether or not anything was changed, so the ReleasePrepared icons
                    ' reflect the removed preparations.
                    Nacist()


                ' The by-amount mode names Mnozstvi as the column whose value sets the copies per
                ' row; the one-copy mode passes no column.
                Case "PrintLabelsByAmount"
                    PrintLabel(Core.Printing.Enums.PocetKopiiProTisk._PodleStavuSkladu, "Mnozstvi")

                Case "PrintLabelsByOne"
                    PrintLabel(Core.Printing.Enums.PocetKopiiProTisk._1Kopie)

                ' Answering No leaves the whole handler through Exit Sub. After the flags are
                ' written, the grid is not reloaded here.
                Case "DoNotOrderTrue"
                    Dim i As Integer
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete označit 'Neobjednávat'" & vbCrLf & "na všech vybraných položkách?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.Objednavky.Odberatele.Polozka.DoNotOrderItem(Grd.Selected.Rows(i).Cells("ID").Value) = True
                    Next

                Case "DoNotOrderFalse"
                    Dim i As Integer
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odznačit 'Neobjednávat'" & vbCrLf & "na všech vybraných položkách?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.Objednavky.Odberatele.Polozka.DoNotOrderItem(Grd.Selected.Rows(i).Cells("ID").Value) = False
                    Next

                Case "DoNotReserveTrue"
                    Dim i As Integer
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete označit 'Nerezervovat (neblokovat sklad)'" & vbCrLf & "na všech vybraných položkách?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.Objednavky.Odberatele.Polozka.DoNotReserveItem(Grd.Selected.Rows(i).Cells("ID").Value) = True
                    Next

                Case "DoNotReserveFalse"
                    Dim i As Integer
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odznačit 'Nerezervovat (neblokovat sklad)'" & vbCrLf & "na všech vybraných položkách?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.Objednavky.Odberatele.Polozka.DoNotReserveItem(Grd.Selected.Rows(i).Cells("ID").Value) = False
                    Next


            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Selection changes only affect which buttons are enabled.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled only when at least one row is selected. MenaCizi is shown only
    ''' when a foreign currency exists and differs from the base; for example, iIDMena 3 with
    ''' iIDMenaCizi 3 hides it.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If

        If (iIDMena <> iIDMenaCizi) And iIDMenaCizi > 0 Then
            UltraToolbarsManager1.Tools("MenaCizi").SharedProps.Visible = True
        Else
            UltraToolbarsManager1.Tools("MenaCizi").SharedProps.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' A search always means a full reload, since the search text is applied inside the SQL.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Edit and delete requests from the grid itself go through the same methods as the toolbar.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    Private Sub Grd_OnDelete() Handles Grd.OnDelete
        Delete()
    End Sub

    ''' <summary>
    ''' Runs for every row. The named appearances are created only when missing, so all rows share
    ''' one instance per name. Three icon cells are then set from the row's ID_Typ. Type 2 rows
    ''' always get the released and yes icons; other types apart from 1 get no icon.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Grd.InitializeRow
        If Not Grd.DisplayLayout.Appearances.Exists("IsReleased") Then
            Dim app2 As New Infragistics.Win.Appearance("IsReleased")
            app2.Image = My.Resources.ok_16
            Grd.DisplayLayout.Appearances.Add(app2)
        End If
        If Not Grd.DisplayLayout.Appearances.Exists("IsNotReleased") Then
            Dim app5 As New Infragistics.Win.Appearance("IsNotReleased")
            app5.Image = My.Resources.gray_up_arrow_16
            Grd.DisplayLayout.Appearances.Add(app5)
        End If

        If Not Grd.DisplayLayout.Appearances.Exists("IsNotReleasedReject") Then
            Dim app6 As New Infragistics.Win.Appearance("IsNotReleasedReject")
            app6.Image = My.Resources.reject_16
            Grd.DisplayLayout.Appearances.Add(app6)
        End If

        Select Case CInt(e.Row.Cells("ID_Typ").Value)
            Case 1
                ' cSysnum(x & "") turns a null cell into 0. A goods row gets the released icon
                ' when the remaining qty equals ConfirmedQty, when both are positive, or when
                ' nothing remains. For example remaining 5 and confirmed 3 is released, while
                ' remaining 5 and confirmed 0 is not.
                If Database.cSysnum(e.Row.Cells("Mnozstvi_Zbyva").Value & "") = Database.cSysnum(e.Row.Cells("ConfirmedQty").Value & "") Then
                    e.Row.Cells("ImgUvolneno").Appearance = Grd.DisplayLayout.Appearances("IsReleased")
                ElseIf Not Database.cSysnum(e.Row.Cells("Mnozstvi_Zbyva").Value & "") = Database.cSysnum(e.Row.Cells("ConfirmedQty").Value & "") And Database.cSysnum(e.Row.Cells("Mnozstvi_Zbyva").Value & "") > 0.0 And Database.cSysnum(e.Row.Cells("ConfirmedQty").Value & "") > 0.0 Then
                    e.Row.Cells("ImgUvolneno").Appearance = Grd.DisplayLayout.Appearances("IsReleased")
                Else
                    If Database.cSysnum(e.Row.Cells("Mnozstvi_Zbyva").Value & "") = 0.0 Then
                        e.Row.Cells("ImgUvolneno").Appearance = Grd.DisplayLayout.Appearances("IsReleased")
                    Else
                        e.Row.Cells("ImgUvolneno").Appearance = Grd.DisplayLayout.Appearances("IsNotReleased")
                    End If
                End If
            ' Service rows are shown as released without looking at quantities.
            Case 2
                e.Row.Cells("ImgUvolneno").Appearance = Grd.DisplayLayout.Appearances("IsReleased")
        End Select


        ' A second set of shared appearances, used for the expedition prepared and committed
        ' icons.
        If Not Grd.DisplayLayout.Appearances.Exists("ReleaseNo") Then
            Dim app5 As New Infragistics.Win.Appearance("ReleaseNo")
            app5.Image = My.Resources.TrendDown16
            Grd.DisplayLayout.Appearances.Add(app5)
        End If

        If Not Grd.DisplayLayout.Appearances.Exists("ReleasePart") Then
            Dim app6 As New Infragistics.Win.Appearance("ReleasePart")
            app6.Image = My.Resources.TrendSame16
            Grd.DisplayLayout.Appearances.Add(app6)
        End If

        If Not Grd.DisplayLayout.Appearances.Exists("ReleaseYes") Then
            Dim app7 As New Infragistics.Win.Appearance("ReleaseYes")
            app7.Image = My.Resources.TrendUp16
            Grd.DisplayLayout.Appearances.Add(app7)
        End If

        Select Case CInt(e.Row.Cells("ID_Typ").Value)
            Case 1
                Dim IsRelease As String
                ' The SQL returns the status as text, so it is trimmed and matched as '0.0', '0.5'
                ' or '1.0'. Any other value, including an empty cell, leaves the cell without an
                ' icon.
                IsRelease = Trim(e.Row.Cells("ReleasePrepared").Value & "")
                Select Case IsRelease
                    Case "0.0"
                        e.Row.Cells("ImgReleasePrepared").Appearance = Grd.DisplayLayout.Appearances("ReleaseNo")
                    Case "0.5"
                        e.Row.Cells("ImgReleasePrepared").Appearance = Grd.DisplayLayout.Appearances("ReleasePart")
                    Case "1.0"
                        e.Row.Cells("ImgReleasePrepared").Appearance = Grd.DisplayLayout.Appearances("ReleaseYes")
                End Select
            Case 2
                e.Row.Cells("ImgReleasePrepared").Appearance = Grd.DisplayLayout.Appearances("ReleaseYes")
        End Select

        Select Case CInt(e.Row.Cells("ID_Typ").Value)
            Case 1
                Dim IsRelease As String
                ' Same mapping as the prepared status, applied to the committed release string.
                IsRelease = Trim(e.Row.Cells("ReleaseCommited").Value & "")
                Select Case IsRelease
                    Case "0.0"
                        e.Row.Cells("ImgReleaseCommited").Appearance = Grd.DisplayLayout.Appearances("ReleaseNo")
                    Case "0.5"
                        e.Row.Cells("ImgReleaseCommited").Appearance = Grd.DisplayLayout.Appearances("ReleasePart")
                    Case "1.0"
                        e.Row.Cells("ImgReleaseCommited").Appearance = Grd.DisplayLayout.Appearances("ReleaseYes")
                End Select
            Case 2
                e.Row.Cells("ImgReleaseCommited").Appearance = Grd.DisplayLayout.Appearances("ReleaseYes")
        End Select


    End Sub

    ''' <summary>
    ''' Requires a selection, opens the label dialog with the copy mode preselected and checks the
    ''' user's choices. It then passes them on to PrintStitek. A form ID of -1 or less, or the
    ''' placeholder printer name, stops the job with a message.
    ''' </summary>
    Private Sub PrintLabel(ByVal PocetKopii As Core.Printing.Enums.PocetKopiiProTisk, Optional ByVal AmountColumnName As String = "")
        If Grd.Selected.Rows.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nemáte výbran žádný řádek pro tisk.")
            Exit Sub
        End If

        'vypocita indexu pro tisk.
        Dim selectedPrinter As Tisk_Stitky.SelectedPrinter
        Dim stickersCodeData As Tisk_Stitky
        stickersCodeData = New Tisk_Stitky(203)
        Select Case PocetKopii
            Case Core.Printing.Enums.PocetKopiiProTisk._1Kopie
                ' Index 0 is one copy per label and index 1 is copies by quantity; the user can
                ' still change it in the dialog.
                stickersCodeData.cboKopie.SelectedIndex = 0
            Case Core.Printing.Enums.PocetKopiiProTisk._PodleStavuSkladu
                stickersCodeData.cboKopie.SelectedIndex = 1
        End Select

        If stickersCodeData.ShowDialog = DialogResult.OK Then
            If stickersCodeData.SelectedPrinterForActualPrint.IDTiskopis > -1 Then 'IDTisk Opis si nese v sobe ID
                selectedPrinter.IDTiskopis = stickersCodeData.SelectedPrinterForActualPrint.IDTiskopis
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Nevybrali jste tiskopis pro tisk. Úloha nemůže pokračovat.")
                Exit Sub
            End If

            If stickersCodeData.SelectedPrinterForActualPrint.NazevTiskarny <> "<---<není>--->" Then
                selectedPrinter.NazevTiskarny = stickersCodeData.SelectedPrinterForActualPrint.NazevTiskarny
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Nevybrali jste tiskárnu pro tisk. Úloha nemůže pokračovat.")
                Exit Sub
            End If

            ' The copy mode read back from the dialog, not the PocetKopii argument, decides how
            ' PrintStitek counts labels.
            selectedPrinter.Kopie = stickersCodeData.SelectedPrinterForActualPrint.Kopie
            selectedPrinter.PocetKopii = stickersCodeData.SelectedPrinterForActualPrint.PocetKopii
            PrintStitek(selectedPrinter, AmountColumnName)
        End If
    End Sub

    ''' <summary>
    ''' Works out the total label count and asks for confirmation. It then prints either through the
    ''' local label path with built label content, or through the form-based print per stock card.
    ''' </summary>
    Private Sub PrintStitek(ByVal selectedPrinter As Tisk_Stitky.SelectedPrinter, ByVal AmountColumnName As String)
        Const ReportPanelna As Boolean = True
        Const ReportNornal As Boolean = False


        Dim MnozstviNaTisk As Integer = 0
        Dim Mnozstvi As Integer = 0
        Dim i As Integer
        i = 0
        ' The confirmation count depends on the mode. By quantity sums the amount column over the
        ' selected rows, so 2, 5 and 1 give 8. A fixed count multiplies the number of selected
        ' rows by the copies, so 3 rows with 2 copies give 6.
        Select Case selectedPrinter.Kopie
            Case Tisk_Stitky.Copies.PodleStavuSkladu
                For i = 0 To Grd.Selected.Rows.Count - 1 Step 1
                    Mnozstvi += Database.cSysnum(Grd.Selected.Rows(i).Cells(AmountColumnName).Value)
                Next

            Case Tisk_Stitky.Copies.PevnyPocet
                MnozstviNaTisk = selectedPrinter.PocetKopii
                Mnozstvi = Val(Grd.Selected.Rows.Count.ToString & "") * MnozstviNaTisk
        End Select

        ' A total of zero prints nothing and shows no message.
        If Mnozstvi > 0 Then
            If Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.TranslateObject("Dle vašeho výběru bude vytištěno: ") & Mnozstvi & Ixleza.Controls.TSaver.TranslateObject(" kus/kusů štítků.") & vbNewLine & Ixleza.Controls.TSaver.TranslateObject("Přejete si zahájit tiskovou úlohu?"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            Try

                Dim reportID As Integer
                reportID = selectedPrinter.IDTiskopis

                Dim isCodePrint As Boolean
                isCodePrint = False


                Dim cReader As CrystalDecisions.CrystalReports.Engine.TextObject
                Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument

                ' Tries to load the report and find a text object named Kod_Cizi. Any exception,
                ' including a missing object, sets isCodePrint to False.
                Try
                    rptDoc = Core.Printing.IO.GetReport(reportID)
                    cReader = rptDoc.ReportDefinition.ReportObjects.Item("Kod_Cizi")
                    isCodePrint = True
                Catch ex As Exception
                    isCodePrint = False
                End Try

                Dim ReportType As Boolean
                ' True (ReportPanelna) when the select-dialog setting is on or the report has no
                ' Kod_Cizi object. False (ReportNornal) only when the setting is off and the
                ' object exists.
                ReportType = (Core.Setting.SettingForPrint.ShowReportSelectDialogForStockLabelPrint Or Not isCodePrint)

                Select Case ReportType
                    Case ReportNornal

                        If Grd.Selected.Rows.Count > 0 Then

                            Dim iPocet As Integer
                            iPocet = 0
                            Dim iIDTiskopis As Integer
                            Dim sTiskarnaOdchozi As String
                            iIDTiskopis = -1
                            sTiskarnaOdchozi = ""

                            ' Local path: builds an ObsahStitku for each selected row from
                            ' product, group and supplier data, then prints it once per copy.
                            For iPocet = 0 To Grd.Selected.Rows.Count - 1
                                iIDTiskopis = selectedPrinter.IDTiskopis
                                Dim iIDProdukt As Integer
                                Dim iDodavatel As Integer
                                iIDProdukt = Grd.Selected.Rows(iPocet).Cells("ID_Produkt").Value
                                iDodavatel = Grd.Selected.Rows(iPocet).Cells("ID_Dodavatel").Value

                                Dim iIDSkupina As Integer
                                iIDSkupina = Produkt.IDSkupina(iIDProdukt)

                                sTiskarnaOdchozi = selectedPrinter.NazevTiskarny

                                Dim oInfo As New Core.Printing.ObsahStitku()

                                oInfo.Jednotky = "Q. 1" & Ciselniky.Ciselnik.GetItem(Skupina.MernaJednotka_Zakladni(iIDProdukt), 3)


                                ' If the product code is not 10 characters starting with "A" but
                                ' the foreign code is, the foreign code is assigned through the
                                ' KodProduktu property. The code read below then picks up that
                                ' value.
                                If Not (Produkt.KodProduktu(iIDProdukt).Length = 10 And Produkt.KodProduktu(iIDProdukt).StartsWith("A")) Then
                                    If Produkt.CiziKodProduktu(iIDProdukt).Length = 10 And Produkt.CiziKodProduktu(iIDProdukt).StartsWith("A") Then
                                        Produkt.KodProduktu(iIDProdukt) = Produkt.CiziKodProduktu(iIDProdukt)
                                    End If
                                End If


                                oInfo.KodSkupiny = Skupina.KodSkupiny(iIDSkupina)
                                oInfo.KodProduktu = Produkt.KodProduktu(iIDProdukt)
                                oInfo.KodProduktuDodavatel = Core.NETCore.Partneri.Partner.ZkratkaDodavatele(iDodavatel)
                                oInfo.Znacka = Skupina.Znacka(iIDSkupina)
                                oInfo.Nazev = Skupina.Nazev(iIDSkupina, False, False)

                                ' The barcode and its printed text both use the product code
                                ' chosen above.
                                oInfo.BarCode = oInfo.KodProduktu
                                oInfo.BarCodeText = oInfo.KodProduktu

                                oInfo.Umisteni = Core.Printing.Labels.GetUmisteni(iIDProdukt)
                                ' The grid's Kod_Zbozi goes on the label only when the supplier
                                ' has the foreign-code flag set. It is then blanked if it matches
                                ' the group code, so the same code is not printed twice.
                                If Core.NETCore.Partneri.Partner.TisknoutCiziKodNaSkladovyStitek(iDodavatel) Then
                                    oInfo.KodCizi = CStr(Grd.Selected.Rows(iPocet).Cells("kod_Zbozi").Value)
                                Else
                                    oInfo.KodCizi = ""
                                End If

                                oInfo.Datum = Core.Printing.Print.GenerateLabelCode(Now.Date)

                                Dim DocumentSetting As Core.Shared.Setting.Structures.PrintDocumentSetting
                                DocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(iIDTiskopis)


                                If Trim(oInfo.KodCizi) = Trim(oInfo.KodSkupiny) Then
                                    oInfo.KodCizi = ""
                                End If

                                'ziskat mnozstvi
                                Dim mnozstviKusM As String
                                mnozstviKusM = ""

                                ' By quantity reads the Mnozstvi cell here, not AmountColumnName.
                                ' A fixed count uses the dialog's copies. The loop below prints
                                ' one label per unit, so Mnozstvi 3 means three print calls with
                                ' copies "1".
                                Select Case selectedPrinter.Kopie
                                    Case Tisk_Stitky.Copies.PodleStavuSkladu
                                        mnozstviKusM = Grd.Selected.Rows(iPocet).Cells("Mnozstvi").Value
                                    Case Tisk_Stitky.Copies.PevnyPocet
                                        mnozstviKusM = CStr(MnozstviNaTisk)
                                    Case Else
                                        mnozstviKusM = 1
                                End Select

                                Dim iIteration As Integer

                                For iIteration = 1 To CInt(mnozstviKusM)
                                    Core.Printing.Print.PrintStitekOnLocal(iIDTiskopis, sTiskarnaOdchozi, "1", _
                                                                     Translator.LocalizedString(1290), oInfo, False)
                                Next iIteration

                            Next iPocet

                        End If

                    ' Form path: looks up the document setting once for the chosen form. It then
                    ' makes one print call per selected row and passes the copy count as a string.
                    Case ReportPanelna
                        If Grd.Selected.Rows.Count > 0 Then


                            Dim iPocet As Integer
                            iPocet = 0
                            Dim iIDTiskopis As Integer
                            iIDTiskopis = -1
                            Dim sTiskarnaOdchozi As String
                            sTiskarnaOdchozi = ""
                            Dim iIDSkladkaarta As Integer
                            iIDSkladkaarta = -1

                            iIDTiskopis = selectedPrinter.IDTiskopis
                            sTiskarnaOdchozi = selectedPrinter.NazevTiskarny
                            Dim DocumentSetting As Core.Shared.Setting.Structures.PrintDocumentSetting
                            DocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(iIDTiskopis)


                            For iPocet = 0 To Grd.Selected.Rows.Count - 1

                                Dim MnozstviStr As String
                                MnozstviStr = ""

                                Select Case selectedPrinter.Kopie
                                    Case Tisk_Stitky.Copies.PodleStavuSkladu
                                        MnozstviStr = Grd.Selected.Rows(iPocet).Cells(AmountColumnName).Value
                                    Case Tisk_Stitky.Copies.PevnyPocet
                                        MnozstviStr = CStr(selectedPrinter.PocetKopii)
                                    Case Else
                                        MnozstviStr = 1
                                End Select

                                ' The query turns a null stock card into -1. In that case the card
                                ' is looked up from ID_Podprodukt in the session's current
                                ' warehouse.
                                iIDSkladkaarta = Grd.Selected.Rows(iPocet).Cells("ID_SkladKarta").Value
                                If iIDSkladkaarta < 0 Then
                                    iIDSkladkaarta = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(Val(Grd.Selected.Rows(iPocet).Cells("ID_Podprodukt").Value & ""), Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                                End If
                                Core.Printing.Print.Print(iIDTiskopis, _
                                        DocumentSetting.DocName, _
                                        iIDSkladkaarta, _
                                        "", _
                                        "", _
                                        "", _
                                        "", _
                                        Core.CurrentConnection.mdCurrent.User.UserName, _
                                        sTiskarnaOdchozi, _
                                        MnozstviStr, _
                                        DocumentSetting.Quality, _
                                        DocumentSetting.PaperSource, _
                                        Core.Enums.PrinterUseTCPServer.Default)

                            Next iPocet

                        End If
                    Case Else

                        Exit Sub

                End Select

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            End Try

        End If
    End Sub
End Class
