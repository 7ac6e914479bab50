' Shows and maintains the DOKLADY_Prejimka rows of one document in a two-band grid. Band 0 lists
' those rows, and band 1 lists the DOKLADY_Prejimka_BarCodeDetails entries whose ID_Polozka
' matches a band 0 ID. The host first calls the parameterised Nacist to store the document,
' iIDDodavatel and the display type in private fields, and every later reload, edit, delete and
' print action reads those fields. Nacist builds both SQL queries, passes them through
' IxlezaCaptionSublist1 and hands them to Grd's asynchronous loader. The loader's start and end
' events disable and re-enable the search and toolbar, and the end event refreshes the tool states
' through SetTlacitka. Data-changing actions such as Delete, ResetToOK and the parameterless
' AktualizovatzDokladu finish by calling Nacist, so the grid is re-read from the database.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Doklady
Imports Core.NETCore.UI
Imports Core
Imports Ixleza.Controls.UI


''' <summary>
''' The grid rows are never edited in place; each change goes to the database first, and only a
''' following Nacist call makes it appear.
''' </summary>
Public Class Prijem_Prejimka

    ''' <summary>
    ''' Document ID used in every query and command of the control. It stays -1 until the first
    ''' Nacist(IDDoklad, ...) call, so a reload before that filters on ID_Doklad=-1.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    ''' <summary>
    ''' Passed on to Produkt.GetID, the label settings, the price update dialog, ImportObjednavek
    ''' and the barcode check-in form; it is never used in this control's own SQL.
    ''' </summary>
    Private iIDDodavatel As Integer = -1


    ''' <summary>
    ''' Chooses which DOKLADY_Polozky column is matched against iIDDoklad: zpDodaciList matches
    ''' ID_Doklad and zpDoklad matches ID_DodaciList (see AktualizovatzDokladu and
    ''' UpdateSkladKarty).
    ''' </summary>
    Private iTypZobrazeni As Doklady.Prijate.Enums.TypZobrazeniPolozek = Doklady.Prijate.Enums.TypZobrazeniPolozek.zpDodaciList
    ''' <summary>
    ''' Set from outside. When True, Add, Edit, Delete and the Doklad tool read
    ''' DOKLADY.PPPodepsano_IDUzivatel for the document and stop unless it equals the current user's
    ''' ID. A NULL value becomes 0 through Val, which blocks every user whose ID is not 0.
    ''' </summary>
    Public iLocked As Boolean = False
    ''' <summary>
    ''' Registers the four search columns of IxlezaCaptionSublist1. The same four names, Kod_Zbozi,
    ''' Nazev, Cizi_Kod and Cizi_Nazev, appear in both queries that Nacist builds.
    ''' </summary>
    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny (kat. číslo)", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev")
        IxlezaCaptionSublist1.AddSearchColumn("Cizí číslo", "Cizi_Kod")
        IxlezaCaptionSublist1.AddSearchColumn("Cizí název", "Cizi_Nazev")

    End Sub

#Region " Loading "

    ''' <summary>
    ''' Stores the document, iIDDodavatel and the display type for all later calls. With
    ''' PouzeNastavit True nothing is loaded, so the host can set the context now and start the
    ''' query later with the parameterless Nacist; otherwise the grid loads at once.
    ''' </summary>
    Public Overloads Sub Nacist(ByVal IDDoklad As Integer, ByVal TypZobrazeni As Doklady.Prijate.Enums.TypZobrazeniPolozek, ByVal IDDodavatel As Integer, Optional ByVal PouzeNastavit As Boolean = False)
        iIDDoklad = IDDoklad
        iIDDodavatel = IDDodavatel
        iTypZobrazeni = TypZobrazeni
        If PouzeNastavit Then
        Else
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Puts the given text into the sublist's SearchText before the reload, so the queries are
    ''' wrapped with that text already in place.
    ''' </summary>
    Public Overloads Sub Nacist(ByVal Hledat As String)
        IxlezaCaptionSublist1.SearchText = Hledat
        Nacist()
    End Sub

    ''' <summary>
    ''' Builds the band 0 query (SQLSelect + SQLFrom) and the band 1 query for iIDDoklad, wraps both
    ''' with SQL_GetTextQry and starts an asynchronous two-band load. The rows arrive later, and
    ''' Grd_OnAsyncLoadEnd finishes the work. Errors raised while building or starting the load go
    ''' to ErrorHandler.
    ''' </summary>
    Public Overloads Sub Nacist()
        Try
            Dim SQLHledani As String = ""
            Dim SQLSelect As String = ""
            Dim SQLFrom As String = ""
            Dim SumofPrevious As String

            ' Correlated subquery that gives the running total of MJ_Fakturace for the same
            ' product in the same document, over all rows whose ID is at most the current row's
            ' ID. For one product's rows with IDs 10, 11 and 12 and MJ_Fakturace 5, 3 and 2, it
            ' yields 5, 8 and 10. The MJ_NaPozici expression below splices it in several times.
            SumofPrevious = " ISNULL((SELECT SUM(ISNULL(DOKLADY_Prejimka2.MJ_Fakturace, 0)) AS x FROM DOKLADY_Prejimka AS DOKLADY_Prejimka2 WHERE DOKLADY_Prejimka2.ID_Produkt = DOKLADY_Prejimka.ID_Produkt AND DOKLADY_Prejimka2.ID_Doklad = DOKLADY_Prejimka.ID_Doklad AND DOKLADY_Prejimka2.ID <= DOKLADY_Prejimka.ID), 0) "


            SQLHledani = ""
            ' Column order matters: InitializeLayout hides the first eight band 0 columns by index
            ' (ID through Cena_IDZdroj), so a column inserted before Kod_Zbozi would shift which
            ' columns get hidden. The fragment ends with a comma because the Pozice column or the
            ' CASE expressions are appended directly after it.
            SQLSelect = "
SELECT       DOKLADY_Prejimka.ID, 
             DOKLADY_Prejimka.ID_Doklad,  
             DOKLADY_Prejimka.ID_Polozka,  
             DOKLADY_Prejimka.ID_Produkt,  
             DOKLADY_Prejimka.Ignorovat_A,  
             DOKLADY_Prejimka.Ignorovat_B,  
             DOKLADY_Prejimka.Ignorovat_C,  
             DOKLADY_Prejimka.Cena_IDZdroj,  
             DOKLADY_Prejimka.Poznamka ,  
             std_Produkty.Kod_Zbozi,  
             std_Produkty.TecDoc_BrandName Vyrobce,  
             std_Produkty.Nazev_Polozky as Nazev,  
             DOKLADY_Polozky.Cizi_Kod, 
             DOKLADY_Polozky.Cizi_Nazev, "

            ' Adds a Pozice column whose source depends on the location level and the location
            ' type of the session's warehouse. Each fragment ends with ', ' so the list stays
            ' valid when the CASE expressions follow; when no case adds text, the result simply
            ' has no Pozice column. Any table named here must be joined in SQLFrom, which is why
            ' the check further down repeats this one.
            If Core.Setting.SettingForSkladProdukty.LocationLevel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Core.Setting.SettingForSkladProdukty.WHLocationLevel.Conditions Then
                Select Case Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                    ' Pattern at Conditions level reads SKLAD_Karty_Skupiny_PoziceZ, a table that
                    ' only the matching Pattern case of the FROM block below joins.
                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Pattern
                        SQLSelect += "
          SKLAD_Karty_Skupiny_PoziceZ.Pozice, "
                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Extended
                        ' Extended and Dynamic take a finished SQL expression from the Location
                        ' helpers. It is keyed on Produkty.ID_Parent, the same column the Pattern
                        ' join matches against ID_Skupina.
                        SQLSelect += vbLf & " " & Warehouse.Locations.Location.ExtendedPositionsWithPatternInOneLine("Produkty.ID_Parent", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False) & " AS Pozice, "
                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Dynamic
                        SQLSelect += vbLf & " " & Warehouse.Locations.Location.DynamicPositionsWithPatternInOneLine(Warehouse.Locations.Location.OnStockTypes.PositionsOfCards, "Produkty.ID_Parent", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) & " AS Pozice, "

                    Case Else
                        SQLSelect += ""
                End Select

            Else
                ' Outside the Conditions level the position comes from SKLAD_Karty. Pattern uses
                ' Pozice_Zjednodusena, Extended asks the helper for an expression on
                ' SKLAD_Karty.ID, and Dynamic or any other type adds no Pozice column.
                Select Case Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Pattern
                        SQLSelect += "
          SKLAD_Karty.Pozice_Zjednodusena as Pozice, "
                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Extended
                        SQLSelect += vbLf & " " & Warehouse.Locations.Location.ExtendedPositionsWithPatternInOneLine("SKLAD_Karty.ID", False) & " AS Pozice, "
                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Dynamic
                        SQLSelect += ""

                    Case Else
                        SQLSelect += ""
                End Select
            End If


            ' MJ_NaPozici spreads LocationMoves.Summary over the product's rows in ID order. While
            ' the running total fits, a row shows its own MJ_Fakturace, and the row with the
            ' highest ID also takes any surplus. The first row that overflows shows only what is
            ' left, and later rows show 0. Example: rows with 5 and 3 and a Summary of 6 have
            ' running totals 5 and 8 and show 5 and 6-(8-3)=1. With a Summary of 10, the last row
            ' shows 10-(8-3)=5.
            SQLSelect = SQLSelect & "
             CASE WHEN ISNULL((SELECT TOP 1 Tisk1ksSkladovehoStitku FROM SKLAD_Produkty WHERE ID_Level=2 AND ID_Dodavatel=4 AND ID_Parent = DOKLADY_Prejimka.ID_Produkt), 0) = 1 THEN '1ks' ELSE 'Dle dodaných kusů' END as TiskSkladovehoStitku,  
             isnull(DOKLADY_Prejimka.MJ_Fakturace,0) as MJ_Fakturace,  
             isnull(DOKLADY_Prejimka.MJ_Objednano,0) as MJ_Objednano, 
             isnull(DOKLADY_Prejimka.MJ_Dodano,0) as MJ_Dodano,  
             isnull(DOKLADY_Prejimka.MJ_Rozdil,0) as MJ_Rozdil, 
             isnull(DOKLADY_Prejimka.MJ_RozdilObjednavka,0) as MJ_Neobjednano, 
             isnull(DOKLADY_Prejimka.MJ_Poskozeno,0) as MJ_Poskozeno, 
             CASE WHEN " & SumofPrevious & " <= ISNULL(LocationMoves.Summary, 0) 
             	 THEN CASE WHEN ROW_NUMBER ( ) OVER ( PARTITION BY DOKLADY_Prejimka.ID_Produkt ORDER BY DOKLADY_Prejimka.ID desc) = 1 
             			   THEN ISNULL(LocationMoves.Summary, 0) - (" & SumofPrevious & " - ISNULL(DOKLADY_Prejimka.MJ_Fakturace, 0))  
             			   ELSE ISNULL(DOKLADY_Prejimka.MJ_Fakturace, 0) 
             		  END 
             	 ELSE CASE WHEN isnull(LocationMoves.Summary, 0) >= " & SumofPrevious & " - ISNULL(DOKLADY_Prejimka.MJ_Fakturace, 0) 
             		       THEN isnull(LocationMoves.Summary, 0) - (" & SumofPrevious & " - ISNULL(DOKLADY_Prejimka.MJ_Fakturace, 0)) 
             			   ELSE 0 
             		  END 
             END as [MJ_NaPozici], 
             isnull(DOKLADY_Prejimka.Cena_Fakturace,0) as Cena_Fakturace,  
             isnull(DOKLADY_Prejimka.Cena_Cenik,0) as Cena_Cenik ,  
             isnull(DOKLADY_Prejimka.Cena_Rozdil,0) Cena_Rozdil ,  
             CASE WHEN isnull(Cena_Cenik,0.0)=0.0 THEN 100 ELSE (100 / Cena_Cenik) * (Cena_Cenik - Cena_Fakturace) END as Cena_Rozdil_Procenta ,  
             std_Uzivatele.Uzivatel  "
            ' All joins from DOKLADY_Prejimka are LEFT joins, so a row still appears when its
            ' product, user, DOKLADY_Polozky line or SKLAD_Karty card is missing. SKLAD_Karty is
            ' limited to the session's warehouse in the join condition rather than in WHERE, which
            ' keeps rows that have no card in that warehouse.
            SQLFrom = "
 FROM        DOKLADY_Prejimka with (nolock)   
             LEFT JOIN 
             std_Produkty with (nolock)  
             ON std_Produkty.ID = DOKLADY_Prejimka.ID_Produkt 
             LEFT OUTER JOIN 
             std_Uzivatele with (nolock) ON DOKLADY_Prejimka.ID_Uzivatel = std_Uzivatele.ID 
             LEFT OUTER JOIN 
             DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka = DOKLADY_Polozky.ID 
             LEFT JOIN 
             SKLAD_Produkty  Produkty with (nolock) ON DOKLADY_Polozky.ID_Produkt=Produkty.ID 
             LEFT JOIN 
             SKLAD_Karty with (nolock) ON Produkty.ID= SKLAD_Karty.ID_Produkt AND SKLAD_Karty.ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " "


            ' Must stay in step with the SELECT branch above. Only Pattern at Conditions level
            ' needs an extra join; the Extended and Dynamic fragments use aliases that are already
            ' joined.
            If Core.Setting.SettingForSkladProdukty.LocationLevel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Core.Setting.SettingForSkladProdukty.WHLocationLevel.Conditions Then
                Select Case Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Pattern
                        SQLFrom += "
          LEFT JOIN 
             SKLAD_Karty_Skupiny_PoziceZ with (nolock) ON SKLAD_Karty_Skupiny_PoziceZ.ID_Sklad = SKLAD_Karty.ID_Sklad AND SKLAD_Karty_Skupiny_PoziceZ.ID_Skupina = Produkty.ID_Parent "

                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Extended

                    Case Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Dynamic

                    Case Else
                        SQLFrom += ""
                End Select
            End If

            ' LocationMoves sums QtyAdd of the dynamic location moves per ID_Skupina and
            ' ID_Document, and is matched on the row's ID_Produkt and ID_Doklad. Moves whose
            ' location has no ID_Skupina are dropped. Without a match Summary is NULL, and the
            ' ISNULL calls in MJ_NaPozici treat it as 0.
            SQLFrom = SQLFrom & "
 LEFT JOIN   ( 
                 SELECT      Locations.ID_Skupina, SUM(Moves.QtyAdd) Summary, ID_Document 
                 FROM        SKLAD_Karty_Umisteni_Dynamicke_Pohyby Moves 
                 LEFT JOIN   SKLAD_Karty_Umisteni_Dynamicke Locations on Locations.ID = Moves.ID_Location 
                 WHERE       Locations.ID_Skupina IS NOT NULL 
                 GROUP BY    Locations.ID_Skupina, ID_Document 
             ) LocationMoves on LocationMoves.ID_Skupina = DOKLADY_Prejimka.ID_Produkt AND LocationMoves.ID_Document = DOKLADY_Prejimka.ID_Doklad "


            SQLFrom = SQLFrom & vbLf & " WHERE       DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad

            ' Band 1 query: the barcode detail rows joined to their DOKLADY_Prejimka row through
            ' ID_Polozka, limited to the same document. ID_Typ 1 and 2 become display texts, and
            ' any other value gives NULL in Typ. InitializeLayout hides its first seven columns by
            ' index, which include the four search column names registered in the constructor.
            Dim GridQuery2 As String = "SELECT  DOKLADY_Prejimka_BarCodeDetails.ID," & _
"							DOKLADY_Prejimka_BarCodeDetails.ID_Polozka, " & _
"							DOKLADY_Prejimka_BarCodeDetails.ID_Uzivatel, " & _
"					std_Produkty.Kod_Zbozi,  " & _
"					std_Produkty.Nazev_Polozky as Nazev,  " & _
"					DOKLADY_Polozky.Cizi_Kod  , " & _
"					DOKLADY_Polozky.Cizi_Nazev  , " & _
"					CASE WHEN DOKLADY_Prejimka_BarCodeDetails.ID_Typ=1 THEN 'Přejímka pomocí čárového kódu' WHEN DOKLADY_Prejimka_BarCodeDetails.ID_Typ=2 THEN 'Ruční úprava' END As Typ, " & _
"					DOKLADY_Prejimka_BarCodeDetails.Datum, " & _
"					DOKLADY_Prejimka_BarCodeDetails.Mnozstvi, " & _
"					v_UZIVATELE_Jmeno.Uzivatel " & _
"FROM       DOKLADY_Prejimka_BarCodeDetails with (nolock) " & _
"					JOIN DOKLADY_Prejimka with (nolock) ON DOKLADY_Prejimka_BarCodeDetails.ID_Polozka = DOKLADY_Prejimka.ID " & _
"					LEFT JOIN v_UZIVATELE_Jmeno with (nolock) ON DOKLADY_Prejimka_BarCodeDetails.ID_Uzivatel=v_UZIVATELE_Jmeno.ID " & _
"					LEFT JOIN std_Produkty with (nolock) ON std_Produkty.ID = DOKLADY_Prejimka.ID_Produkt " & _
"					LEFT JOIN DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID=DOKLADY_Prejimka.ID_Polozka " & _
            "WHERE     DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad


            ' Both queries go through SQL_GetTextQry of the same sublist whose SearchText the
            ' string overload sets; the grid runs the wrapped texts.
            Dim GridQuery1 As String = IxlezaCaptionSublist1.SQL_GetTextQry(SQLSelect & SQLFrom)
            GridQuery2 = IxlezaCaptionSublist1.SQL_GetTextQry(GridQuery2)

            ' Loads the two queries as parent and child bands, relating parent column ID to child
            ' column ID_Polozka. The call returns before the data arrives, and
            ' Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd bracket the load.
            Grd.LoadDataAsyncMultiBand(GridQuery1, GridQuery2, "ID", "ID_Polozka", True, Me.ParentForm)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout. It assumes both bands and every named column exist, so
    ''' a column renamed in either query must be renamed here too. It hides columns by index, then
    ''' sets captions, alignment, formats, the Poznamka preview line and the summaries, and last
    ''' applies the stored layout through the sublist.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Extended selection allows several rows. Delete, ResetToOK, SetReport, PrintStitek and
        ' the price update act on the whole selection, while Edit and the card tools use only the
        ' first selected row.
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
        e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand


        e.Layout.Bands(0).ColHeaderLines = 3
        ' Hides ID, ID_Doklad, ID_Polozka, ID_Produkt, Ignorovat_A, Ignorovat_B, Ignorovat_C and
        ' Cena_IDZdroj. They stay in each row, where InitializeRow and the tool handlers read
        ' them.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        e.Layout.Bands(0).Columns(7).Hidden = True
        e.Layout.Bands(0).Columns("Poznamka").Hidden = True
        ' TiskSkladovehoStitku shows '1ks' when the first SKLAD_Produkty row matching the query's
        ' filters for this product has Tisk1ksSkladovehoStitku = 1. It shows the other fixed text
        ' otherwise, including when no such row exists.
        e.Layout.Bands(0).Columns("TiskSkladovehoStitku").Width = 50

        ' Captions come from Translator by numeric key; Vyrobce, MJ_NaPozici and
        ' TiskSkladovehoStitku use fixed text instead.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(315)
        e.Layout.Bands(0).Columns("Vyrobce").Header.Caption = "Výrobce"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(316)
        e.Layout.Bands(0).Columns("MJ_Fakturace").Header.Caption = Translator.LocalizedString(317) & vbCrLf & Translator.LocalizedString(322)
        e.Layout.Bands(0).Columns("MJ_Objednano").Header.Caption = Translator.LocalizedString(318) & vbCrLf & Translator.LocalizedString(323)
        e.Layout.Bands(0).Columns("MJ_Dodano").Header.Caption = Translator.LocalizedString(319) & vbCrLf & Translator.LocalizedString(324)
        e.Layout.Bands(0).Columns("MJ_Rozdil").Header.Caption = Translator.LocalizedString(320) & vbCrLf & Translator.LocalizedString(325) & vbCrLf & Translator.LocalizedString(327)
        e.Layout.Bands(0).Columns("MJ_Neobjednano").Header.Caption = Translator.LocalizedString(321) & vbCrLf & Translator.LocalizedString(326) & vbCrLf & Translator.LocalizedString(328)

        e.Layout.Bands(0).Columns("MJ_Poskozeno").Header.Caption = Translator.LocalizedString(329) & vbCrLf & Translator.LocalizedString(330)
        e.Layout.Bands(0).Columns("MJ_NaPozici").Header.Caption = "Množství" & vbCrLf & "na pozici"
        e.Layout.Bands(0).Columns("Cena_Fakturace").Header.Caption = Translator.LocalizedString(331) & vbCrLf & Translator.LocalizedString(332)
        e.Layout.Bands(0).Columns("Cena_Cenik").Header.Caption = Translator.LocalizedString(333) & vbCrLf & Translator.LocalizedString(334)
        e.Layout.Bands(0).Columns("Cena_Rozdil").Header.Caption = Translator.LocalizedString(335) & vbCrLf & Translator.LocalizedString(336)
        e.Layout.Bands(0).Columns("Cena_Rozdil_Procenta").Header.Caption = Translator.LocalizedString(337) & vbCrLf & "(%)"


        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(338)
        e.Layout.Bands(0).Columns("Cizi_Kod").Header.Caption = Translator.LocalizedString(1523)
        e.Layout.Bands(0).Columns("TiskSkladovehoStitku").Header.Caption = "Tisk" & vbCrLf & "štítku"

        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("MJ_Objednano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJ_Neobjednano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJ_Fakturace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJ_Dodano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJ_Rozdil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJ_Poskozeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJ_NaPozici").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("Cena_Fakturace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cena_Cenik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cena_Rozdil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cena_Rozdil_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


        ' Quantity columns show one decimal, prices three, and Cena_Rozdil_Procenta two. The
        ' quantities were wrapped in ISNULL in the query, so NULLs arrive here as 0.
        e.Layout.Bands(0).Columns("MJ_Objednano").Format = "#0.0"
        e.Layout.Bands(0).Columns("MJ_Neobjednano").Format = "#0.0"
        e.Layout.Bands(0).Columns("MJ_Fakturace").Format = "#0.0"
        e.Layout.Bands(0).Columns("MJ_Dodano").Format = "#0.0"
        e.Layout.Bands(0).Columns("MJ_Rozdil").Format = "#0.0"
        e.Layout.Bands(0).Columns("MJ_Poskozeno").Format = "#0.0"
        e.Layout.Bands(0).Columns("MJ_NaPozici").Format = "#0.0"
        e.Layout.Bands(0).Columns("Cena_Fakturace").Format = "# ### ##0.000"
        e.Layout.Bands(0).Columns("Cena_Cenik").Format = "# ### ##0.000"
        e.Layout.Bands(0).Columns("Cena_Rozdil").Format = "# ### ##0.000"
        ' The query computes Cena_Rozdil_Procenta as (100 / Cena_Cenik) * (Cena_Cenik -
        ' Cena_Fakturace), or 100 when Cena_Cenik is 0 or NULL. With Cena_Cenik 200 and
        ' Cena_Fakturace 150, that is 0.5 * 50 = 25, shown as 25.00.
        e.Layout.Bands(0).Columns("Cena_Rozdil_Procenta").Format = "#0.00"

        ' Poznamka is hidden as a column but shown as a one-line crimson preview under each band 0
        ' row.
        e.Layout.Bands(0).AutoPreviewField = "Poznamka"
        e.Layout.Bands(0).AutoPreviewEnabled = True
        e.Layout.Bands(0).AutoPreviewMaxLines = 1
        e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
        e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White


        ' Hides ID, ID_Polozka, ID_Uzivatel, Kod_Zbozi, Nazev, Cizi_Kod and Cizi_Nazev of band 1.
        ' That leaves Typ, Datum, Mnozstvi and Uzivatel, which are ordered and formatted below
        ' while the band's headers stay hidden.
        e.Layout.Bands(1).Columns(0).Hidden = True
        e.Layout.Bands(1).Columns(1).Hidden = True
        e.Layout.Bands(1).Columns(2).Hidden = True
        e.Layout.Bands(1).Columns(3).Hidden = True
        e.Layout.Bands(1).Columns(4).Hidden = True
        e.Layout.Bands(1).Columns(5).Hidden = True
        e.Layout.Bands(1).Columns(6).Hidden = True

        e.Layout.Bands(1).Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Bands(1).Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None




        e.Layout.Bands(1).ColHeadersVisible = False
        e.Layout.Bands(1).Columns("Datum").Header.Caption = Translator.LocalizedString(1282)
        e.Layout.Bands(1).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(1283)
        e.Layout.Bands(1).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(1284)
        e.Layout.Bands(1).Columns("Typ").Header.Caption = Translator.LocalizedString(1285)

        ' Datum is shown to the second and Mnozstvi with no decimals, so a fractional detail
        ' quantity is rounded only in display.
        e.Layout.Bands(1).Columns("Datum").Format = "dd.MM.yyyy HH:mm:ss"
        e.Layout.Bands(1).Columns("Uzivatel").Format = ""
        e.Layout.Bands(1).Columns("Mnozstvi").Format = "#0"
        e.Layout.Bands(1).Columns("Typ").Format = ""

        e.Layout.Bands(1).Columns("Typ").Header.VisiblePosition = 1
        e.Layout.Bands(1).Columns("Uzivatel").Header.VisiblePosition = 2
        e.Layout.Bands(1).Columns("Datum").Header.VisiblePosition = 3
        e.Layout.Bands(1).Columns("Mnozstvi").Header.VisiblePosition = 4

        e.Layout.Bands(1).Columns("Typ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(1).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(1).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(1).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


        ' Only the three price columns get a sum row; the quantity columns have no totals.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Fakturace", Core.IxleZaGrid.SummaryField.SummaryFormat.NumberFormatol)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Cenik", Core.IxleZaGrid.SummaryField.SummaryFormat.NumberFormatol)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Rozdil", Core.IxleZaGrid.SummaryField.SummaryFormat.NumberFormatol)


        ' Applies the layout that the sublist's GridLayout keeps under this fixed key, after all
        ' the settings above.
        IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "ASDAsefreJKSDJKS34654-seassdfdf-sef-sdfwe-45gf-45-2-47")


    End Sub

    ''' <summary>
    ''' Colours band 0 cells by sign. A negative Cena_Rozdil is crimson and a positive one green,
    ''' with Cena_Rozdil_Procenta matching in bold; zero resets the percentage to black and not
    ''' bold. Band 1 rows are skipped because they lack these columns.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        ' Any exception while formatting a row is swallowed. That row keeps whatever styling was
        ' applied before the failure, and the grid goes on to the next row.
        Try
            If e.Row.Band.Index = 0 Then
                If e.Row.Cells("Cena_Rozdil").Value < 0 Then
                    e.Row.Cells("Cena_Rozdil").Appearance.ForeColor = Color.Crimson
                    e.Row.Cells("Cena_Rozdil_Procenta").Appearance.ForeColor = Color.Crimson
                    e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Name = "Tahoma"

                ElseIf e.Row.Cells("Cena_Rozdil").Value > 0 Then
                    e.Row.Cells("Cena_Rozdil").Appearance.ForeColor = Color.Green
                    e.Row.Cells("Cena_Rozdil_Procenta").Appearance.ForeColor = Color.Green
                    e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Name = "Tahoma"

                Else
                    e.Row.Cells("Cena_Rozdil_Procenta").Appearance.ForeColor = Color.Black
                    e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Name = "Tahoma"

                End If


                ' MJ_Rozdil and MJ_Neobjednano follow the same sign colouring. A nonzero value
                ' also gets the ok_16 image when its flag is 1: Ignorovat_A for MJ_Rozdil and
                ' Ignorovat_C for MJ_Neobjednano. Val(value & "") turns a DBNull flag into 0, so
                ' an unset flag never shows the image.
                If e.Row.Cells("MJ_Rozdil").Value < 0 Then
                    e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Crimson
                    e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Crimson
                    e.Row.Cells("MJ_Rozdil").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("MJ_Rozdil").Appearance.FontData.Name = "Tahoma"
                    If Val(e.Row.Cells("Ignorovat_A").Value & "") = 1 Then
                        e.Row.Cells("MJ_Rozdil").Appearance.Image = My.Resources.ok_16
                        e.Row.Cells("MJ_Rozdil").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    End If
                ElseIf e.Row.Cells("MJ_Rozdil").Value > 0 Then
                    e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Green
                    e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Green
                    e.Row.Cells("MJ_Rozdil").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("MJ_Rozdil").Appearance.FontData.Name = "Tahoma"
                    If Val(e.Row.Cells("Ignorovat_A").Value & "") = 1 Then
                        e.Row.Cells("MJ_Rozdil").Appearance.Image = My.Resources.ok_16
                        e.Row.Cells("MJ_Rozdil").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    End If
                Else
                    e.Row.Cells("MJ_Rozdil").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    e.Row.Cells("MJ_Rozdil").Appearance.FontData.Name = "Tahoma"
                End If

                If e.Row.Cells("MJ_Neobjednano").Value < 0 Then

                    e.Row.Cells("MJ_Neobjednano").Appearance.ForeColor = Color.Crimson
                    e.Row.Cells("MJ_Neobjednano").Appearance.ForeColor = Color.Crimson
                    e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Name = "Tahoma"
                    If Val(e.Row.Cells("Ignorovat_C").Value & "") = 1 Then
                        e.Row.Cells("MJ_Neobjednano").Appearance.Image = My.Resources.ok_16
                        e.Row.Cells("MJ_Neobjednano").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    End If
                ElseIf e.Row.Cells("MJ_Neobjednano").Value > 0 Then

                    e.Row.Cells("MJ_Neobjednano").Appearance.ForeColor = Color.Green
                    e.Row.Cells("MJ_Neobjednano").Appearance.ForeColor = Color.Green
                    e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Name = "Tahoma"
                    If Val(e.Row.Cells("Ignorovat_C").Value & "") = 1 Then
                        e.Row.Cells("MJ_Neobjednano").Appearance.Image = My.Resources.ok_16
                        e.Row.Cells("MJ_Neobjednano").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    End If
                Else
                    e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Name = "Tahoma"
                End If



                ' MJ_Poskozeno gets no colour, only the ok_16 image when it is nonzero and
                ' Ignorovat_B is 1.
                If e.Row.Cells("MJ_Poskozeno").Value <> 0 Then
                    If Val(e.Row.Cells("Ignorovat_B").Value & "") = 1 Then
                        e.Row.Cells("MJ_Poskozeno").Appearance.Image = My.Resources.ok_16
                        e.Row.Cells("MJ_Poskozeno").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    End If
                End If
            End If

        Catch

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Creates a DOKLADY_Prejimka row for one DOKLADY_Polozky line, but only if that line has
    ''' PrijmoutNaSklad = 1; otherwise nothing happens. The line's ID_Produkt is mapped through
    ''' Produkt.IDSkupina. Mnozstvi_Prijem and Cena_MJ_PoSleve_Cizi are parsed by Database.cSysnum
    ''' from their text form. This overload does not reload the grid, so the new row shows only
    ''' after a later Nacist.
    ''' </summary>
    Public Sub AktualizovatzDokladu(ByVal IDPolozkaDokladu As Integer)
        Dim Cmd As New SqlCommand, Readr As SqlDataReader = Nothing
        Dim IDTMP As Integer
        Dim CenaCizi As Double
        Cmd.Connection = Database.Connection
        Try
            Cmd.CommandText = "SELECT * from DOKLADY_Polozky with (nolock)  WHERE      PrijmoutNaSklad=1 AND    ID=" & IDPolozkaDokladu
            Readr = Cmd.ExecuteReader

            If Readr.Read Then
                ' Val(x & "") maps DBNull to 0, so a NULL ID or ID_Produkt reaches IDSkupina and
                ' CreateItem as 0.
                IDTMP = Val(Readr.Item("ID") & "")
                Dim IDProdukt As Integer = Produkty.Produkt.IDSkupina(Val(Readr.Item("ID_Produkt") & ""))
                Dim Mnozstvi As Double = Database.cSysnum(Readr.Item("Mnozstvi_Prijem") & "")

                CenaCizi = Database.cSysnum(Readr.Item("Cena_MJ_PoSleve_Cizi") & "")
                Doklady.Prijate.Prejimka.CreateItem(Me.iIDDoklad, IDTMP, IDProdukt, Mnozstvi, CenaCizi)

            End If

            Readr.Close()


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Readr, Cmd)

        End Try
    End Sub

    ''' <summary>
    ''' Passes every DOKLADY_Polozky line of the document marked PrijmoutNaSklad = 1 to
    ''' Prejimka.CreateItem, with the same values as the single-line overload, then reloads. Nothing
    ''' here checks for rows already created; each line is simply handed on.
    ''' </summary>
    Public Sub AktualizovatzDokladu()
        Dim Cmd As New SqlCommand, Readr As SqlDataReader = Nothing
        Dim IDTMP As Integer

        Dim CenaCizi As Double

        Cmd.Connection = Database.Connection
        Try
            ' Only these two display types set CommandText; zpDodaciList matches lines by
            ' ID_Doklad and zpDoklad by ID_DodaciList.
            If iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.zpDodaciList Then
                Cmd.CommandText = "SELECT * from DOKLADY_Polozky with (nolock) WHERE      PrijmoutNaSklad=1 AND            ID_Doklad=" & iIDDoklad
            ElseIf iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.zpDoklad Then
                Cmd.CommandText = "SELECT * from DOKLADY_Polozky with (nolock) WHERE      PrijmoutNaSklad=1 AND            ID_DodaciList=" & iIDDoklad
            End If
            Readr = Cmd.ExecuteReader
            While Readr.Read
                IDTMP = Val(Readr.Item("ID") & "")
                Dim IDProdukt As Integer = Produkty.Produkt.IDSkupina(Val(Readr.Item("ID_Produkt") & ""))
                Dim Mnozstvi As Double = Database.cSysnum(Readr.Item("Mnozstvi_Prijem") & "")

                CenaCizi = Database.cSysnum(Readr.Item("Cena_MJ_PoSleve_Cizi") & "")
                Doklady.Prijate.Prejimka.CreateItem(Me.iIDDoklad, IDTMP, IDProdukt, Mnozstvi, CenaCizi)
            End While
            Readr.Close()


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Readr, Cmd)

        End Try

        ' Runs outside the Try block, so the grid reloads, showing whatever rows were created,
        ' even when reading a line or a CreateItem call failed part way.
        Nacist()

    End Sub
#Region " Tlacitka "


    ''' <summary>
    ''' Dispatches toolbar tools by key. The first Select handles document-level actions, and the
    ''' second handles tools that act on the selected rows. No key appears in both lists, so each
    ''' click runs at most one action.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Doklad"
                ' Runs the PPPodepsano_IDUzivatel check only, without the PPPrijato lock test that
                ' MenuItem2_Click makes before the same update. If reading the value fails, the
                ' error is reported and AktualizovatzDokladu still runs, because only a mismatch
                ' leaves the Sub.
                If iLocked Then
                    Dim Cmd As New SqlCommand
                    Cmd.Connection = Database.Connection
                    Try
                        Dim User As Integer
                        Cmd.CommandText = "SELECT PPPodepsano_IDUzivatel from DOKLADY with (nolock) where ID=" & iIDDoklad
                        User = Val(Cmd.ExecuteScalar & "")
                        ' Example: a NULL PPPodepsano_IDUzivatel reads as 0, so for a current user
                        ' with ID 12 the message is shown and the update is skipped.
                        If User <> CurrentConnection.mdCurrent.User.ID Then
                            MsgboxTranslated(Translator.LocalizedString(899) & Users.User.JmenoUzivatele(User, ""), MsgBoxStyle.Information, Nothing, "")
                            Exit Sub
                        End If

                    Catch ex As Exception
                        ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    Finally
                        Database.Close(Cmd)
                    End Try
                End If

                AktualizovatzDokladu()


            Case "Add" : Add()
            Case "Edit" : Edit()
            Case "Delete" : Delete()
            Case "Print"
                ' Each print action first runs UpdateSkladKarty, so pending DOKLADY_Polozky lines
                ' have ID_SkladKarta filled before the protocol or the labels are produced.
                UpdateSkladKarty()
                Dim PsF_Print As New Tisk_PrejimProtokol(Me.iIDDoklad, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                PsF_Print.ShowDialog()
            Case "PrintDL"
                UpdateSkladKarty()
                Dim PsF_Print As New Tisk_PrejimProtokolProPripojeneDL(Me.iIDDoklad, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                PsF_Print.ShowDialog()
            Case "prn_Stitek"
                UpdateSkladKarty()
                ' The four label tools differ only in copies per row: one each, the row's
                ' MJ_Dodano, the row's MJ_Fakturace, or a count typed by the user (Rucne).
                PrintStitek(Printing.Enums.PocetKopiiProTisk.Jedna)

            Case "prn_stitek_kusydledokladu"
                UpdateSkladKarty()
                PrintStitek(Printing.Enums.PocetKopiiProTisk.PodleKusu, "MJ_Dodano")

            Case "prn_stitek_individual"
                UpdateSkladKarty()
                PrintStitek(Printing.Enums.PocetKopiiProTisk.Rucne)


            Case "prn_stitek_kusydlefakturovanych"
                UpdateSkladKarty()
                PrintStitek(Printing.Enums.PocetKopiiProTisk.PodleKusu, "MJ_Fakturace")

            Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "BarCodeCheckIn"
                ' Opens the check-in form with the same document, iIDDodavatel and display type,
                ' added to the main form rather than shown as a dialog.
                Dim FS As New FS_Prejimka_CarKod(iIDDoklad, iIDDodavatel, iTypZobrazeni)
                NETCore.UserInterface.MainForm.GetNew.AddForm(FS)
            Case "Reset"
                ' ResetItems runs without a reload, so the grid keeps showing the old values until
                ' the next Nacist.
                Doklady.Prijate.Prejimka.ResetItems(iIDDoklad)

            Case "SetOk" : ResetToOK()
            Case "SetReportID"
                ' Reloads only when SetReport returns True, which happens when the label dialog
                ' was not cancelled.
                If SetReport() Then Nacist()

            Case "CompareOrders"
                Dim FT As New ImportObjednavek(iIDDodavatel, Me.iIDDoklad)
                NETCore.UserInterface.FormManager.Show(FT, Me)

        End Select

        Select Case e.Tool.Key
            Case "KartaProduktu"
                ' The card tools use the first selected row's ID_Produkt, a column only band 0
                ' has; SetTlacitka enables them only when that row is in band 0. The value is
                ' mapped through Produkt.IDSkupina and then Produkt.GetID with iIDDodavatel before
                ' a card is opened.
                Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
                Dim IDProduktu As Integer = Produkty.Produkt.GetID(IDSkupina, iIDDodavatel, True)
                Produkty.Produkt.GetNew.Open(IDProduktu)
            Case "KartaSkupiny"
                Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
                Produkty.Skupina.GetNew.Open(IDSkupina)
            Case "SkladovaKarta"
                Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
                Dim IDProduktu As Integer = Produkty.Produkt.GetID(IDSkupina, iIDDodavatel, True)
                ' The SkladoveKarty card is looked up for that product in the session's warehouse.
                Dim IDKarta As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDProduktu, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                Warehouse.SkladoveKarty.Karta.GetNew.Open(IDKarta)
            Case "SkladovaSkupina"
                Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
                Warehouse.SkladoveKarty.Skupina.GetNew.Open(IDSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            Case "AktualizovatNakCeny"
                ' Collects the distinct ID_Polozka values of the selection, using "K_" & ID as the
                ' Collection key to skip repeats. Rows with ID_Polozka 7, 7 and 9 pass a
                ' collection holding 7 and 9 to frmAktualizaceCen.
                Dim Pocitadlo As New Collection
                Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each Row In Grd.Selected.Rows
                    If Not Pocitadlo.Contains("K_" & Row.Cells("ID_Polozka").Value) Then
                        Pocitadlo.Add(Row.Cells("ID_Polozka").Value, "K_" & Row.Cells("ID_Polozka").Value)
                    End If
                Next

                Dim Vysledek As New frmAktualizaceCen(Pocitadlo, iIDDodavatel, Me.iIDDoklad)
                Vysledek.ShowDialog()
            Case "ToBasket"
                ' Unlike btnKosik_Click, this path checks for itself that a band 0 row is selected
                ' before adding its product.
                If Grd.Selected.Rows.Count > 0 AndAlso Grd.Selected.Rows(0).Band.Index = 0 Then
                    NETCore.Manager.Manager.GetInterface.AddItemByProduct(CInt(Grd.Selected.Rows.Item(0).Cells("ID_Produkt").Value))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Lets the user choose label settings and stores them per product. The dialog starts from the
    ''' single selected row's own setting when its IDLabel is not -1, and from the default
    ''' otherwise. Returns False only on Cancel. It returns True even when nothing was saved because
    ''' no row was selected or the chosen IDLabel is -1.
    ''' </summary>
    Private Function SetReport() As Boolean
        Dim a As Integer = 0
        Dim Nastaveni As Produkty.Print.NastaveniSkladovyStitek
        If Grd.Selected.Rows.Count = 1 Then
            If Produkty.Print.GetNastaveniSkladovyStitek(Produkty.Produkt.GetID(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value), iIDDodavatel, True)).IDLabel <> -1 Then
                Nastaveni = Produkty.Print.GetNastaveniSkladovyStitek(Produkty.Produkt.GetID(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value), iIDDodavatel, True))
            Else
                Nastaveni = Produkty.Print.GetDefaultNastaveniSkladovyStitek
            End If
        Else
            Nastaveni = Produkty.Print.GetDefaultNastaveniSkladovyStitek
        End If

        Dim Vysledek As New Nastaveni_Tiskopisu(Nastaveni)
        Vysledek.ShowDialog()
        If Vysledek.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Return False
        End If

        ' Writes the chosen setting to each selected row's product through the indexed
        ' GetNastaveniSkladovyStitek property, raising progress per row: with three rows it
        ' reports 1, 2 and 3 of 3.
        If Grd.Selected.Rows.Count > 0 And Vysledek.NastaveniStitek.IDLabel <> -1 Then
            For a = 0 To Grd.Selected.Rows.Count - 1
                NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, a + 1, Translator.LocalizedString(1288))
                Produkty.Print.GetNastaveniSkladovyStitek(Produkty.Produkt.GetID(CInt(Grd.Selected.Rows(a).Cells("ID_Produkt").Value), iIDDodavatel, True)) = Vysledek.NastaveniStitek
            Next
            NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        End If
        Return True

    End Function

    ''' <summary>
    ''' Prints labels for the selected rows. PocetKopii sets the copies per row, and
    ''' AmountColumnName names the quantity column read in PodleKusu mode. The total is computed and
    ''' confirmed first, and nothing prints when it is 0 or less. Then either each row's own label
    ''' report is used, or one report and printer chosen in TiskStitek serve all rows.
    ''' </summary>
    Private Sub PrintStitek(ByVal PocetKopii As Printing.Enums.PocetKopiiProTisk, Optional ByVal AmountColumnName As String = "")
        Dim CustomReport As Boolean = True
        Dim PocetVytistenych As Integer = 0
        Dim PocetKs As Integer = 0
        Dim a As Integer = 0
        ' Total labels: PodleKusu sums the named column, so rows with 2, 5 and 1 give 8. Jedna
        ' counts rows. Rucne multiplies the typed count by the row count, so 4 copies for 3 rows
        ' give 12. Text that Val cannot read gives 0, so nothing prints.
        Select Case PocetKopii
            Case Printing.Enums.PocetKopiiProTisk.PodleKusu
                For a = 0 To Grd.Selected.Rows.Count - 1
                    PocetVytistenych += Database.cSysnum(Grd.Selected.Rows(a).Cells(AmountColumnName).Value)
                Next

            Case Printing.Enums.PocetKopiiProTisk.Jedna
                PocetVytistenych = Grd.Selected.Rows.Count

            Case Printing.Enums.PocetKopiiProTisk.Rucne
                PocetKs = CInt(Val(InputBox(Ixleza.Controls.TSaver.TranslateObject("Zadejte požadovaný počet kopií."), Ixleza.Controls.TSaver.TranslateObject("Tisk skladového štítku"), "", -1, -1)))
                PocetVytistenych = CInt(Val(Grd.Selected.Rows.Count.ToString & "") * PocetKs)
        End Select

        If PocetVytistenych > 0 Then
            If MsgboxTranslated(Ixleza.Controls.TSaver.TranslateObject("Dle vašeho výběru bude vytištěno: ") & PocetVytistenych & Ixleza.Controls.TSaver.TranslateObject(" kus/kusů štítků.") & vbCrLf & _
                   Ixleza.Controls.TSaver.TranslateObject("Přejete si zahájit tiskovou úlohu?"), _
                   MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.No Then
                Exit Sub
            End If
            Try
                ' A setting of False uses each row's product report. True matches Case
                ' CustomReport, whose value is True, and shows the report choice once.
                Select Case Setting.SettingForPrint.ShowReportSelectDialogForStockLabelPrint
                    Case False
                        If Grd.Selected.Rows.Count > 0 Then
                            Dim i, IDReport, IDProdukt As Integer
                            i = 0 : IDReport = -1
                            Dim PrinterName As String = ""

                            For i = 0 To Grd.Selected.Rows.Count - 1
                                ' An IDLabel above 0 picks the product's own report; otherwise the
                                ' default label setting's report is used.
                                If Produkty.Print.GetNastaveniSkladovyStitek(Produkty.Produkt.GetID(Grd.Selected.Rows(i).Cells("ID_Produkt").Value, iIDDodavatel, True)).IDLabel > 0 Then
                                    IDReport = Produkty.Print.GetNastaveniSkladovyStitek(Produkty.Produkt.GetID(Grd.Selected.Rows(i).Cells("ID_Produkt").Value, iIDDodavatel, True)).IDLabel
                                Else
                                    IDReport = Produkty.Print.GetDefaultNastaveniSkladovyStitek.IDLabel
                                End If
                                ' The report is opened only to test for a text object named
                                ' Kod_Cizi: an exception from that lookup sets czLabel False. The
                                ' report is closed again before anything prints.
                                Dim RD As CrystalDecisions.CrystalReports.Engine.ReportDocument = Printing.IO.GetReport(IDReport)
                                Dim obj As CrystalDecisions.CrystalReports.Engine.TextObject
                                Dim czLabel As Boolean = False
                                Try
                                    obj = RD.ReportDefinition.ReportObjects.Item("Kod_Cizi")
                                    czLabel = True
                                Catch ex As Exception
                                    czLabel = False
                                End Try
                                RD.Close()
                                RD = Nothing
                                ' Reports containing Kod_Cizi are filled from an ObsahStitku built
                                ' here and printed with PrintStitekOnLocal. Other reports go
                                ' through Printing.Print.Print with the row's ID_Polozka.
                                If (czLabel) Then
                                    PrinterName = Setting.SettingForPrint.DocumentSetting(IDReport).Printer
                                    Dim Obsah As New Printing.ObsahStitku
                                    Dim PocetKs_Str As String = ""
                                    ' Jednotky is the literal prefix "Q. 1" followed by the base
                                    ' unit's entry from the tcMerneJednotky list.
                                    Obsah.Jednotky = "Q. 1" & NETCore.Ciselniky.Ciselnik.GetItem(Produkty.Skupina.MernaJednotka_Zakladni(Grd.Selected.Rows(i).Cells("ID_Produkt").Value), Enums.EnumTypCiselniku.tcMerneJednotky)
                                    IDProdukt = Produkty.Produkt.IDSkupina(Grd.Selected.Rows(i).Cells("ID_Produkt").Value)
                                    Dim IDProduktZbozi As Integer = Produkty.Produkt.GetID(IDProdukt, iIDDodavatel, True)
                                    ' When the product code is not a 10-character code starting
                                    ' with "A" but CiziKodProduktu is, the product code is set to
                                    ' CiziKodProduktu first. Example: "X123" with a foreign code
                                    ' of "A123456789" gives a label code and barcode of
                                    ' "A123456789".
                                    If (Produkty.Produkt.KodProduktu(IDProduktZbozi).Length = 10 And Produkty.Produkt.KodProduktu(IDProduktZbozi).StartsWith("A")) = False AndAlso _
                                        (Produkty.Produkt.CiziKodProduktu(IDProduktZbozi).Length = 10 And Produkty.Produkt.CiziKodProduktu(IDProduktZbozi).StartsWith("A")) = True Then

                                        Produkty.Produkt.KodProduktu(IDProduktZbozi) = Produkty.Produkt.CiziKodProduktu(IDProduktZbozi)

                                    End If

                                    Obsah.KodSkupiny = Produkty.Skupina.KodSkupiny(IDProdukt)
                                    Obsah.Znacka = Produkty.Skupina.Znacka(IDProdukt)
                                    Obsah.KodProduktu = Produkty.Produkt.KodProduktu(IDProduktZbozi)
                                    Obsah.KodProduktuDodavatel = Core.NETCore.Partneri.Partner.ZkratkaDodavatele(iIDDodavatel)
                                    Obsah.BarCode = Obsah.KodProduktu
                                    Obsah.BarCodeText = Obsah.KodProduktu
                                    Obsah.Nazev = Produkty.Skupina.Nazev(IDProdukt, False, False)
                                    Obsah.Datum = Printing.Print.GenerateLabelCode(Doklady.Prijate.DodaciList.DatumZavedeni(iIDDoklad))
                                    Obsah.Umisteni = Printing.Labels.GetUmisteni(IDProduktZbozi)


                                    ' KodCizi is printed only when
                                    ' Partner.TisknoutCiziKodNaSkladovyStitek is True for
                                    ' iIDDodavatel. It is dropped when it equals KodSkupiny after
                                    ' trimming, so the same code is not printed twice.
                                    If Core.NETCore.Partneri.Partner.TisknoutCiziKodNaSkladovyStitek(iIDDodavatel) = True Then
                                        Obsah.KodCizi = Grd.Selected.Rows(i).Cells("Cizi_Kod").Value & ""
                                    Else
                                        Obsah.KodCizi = ""
                                    End If

                                    If Trim(Obsah.KodCizi) = Trim(Obsah.KodSkupiny) Then Obsah.KodCizi = ""

                                    ' The copy count is passed as text: the row's quantity column,
                                    ' 1, or the typed count.
                                    Select Case PocetKopii
                                        Case Printing.Enums.PocetKopiiProTisk.PodleKusu

                                            PocetKs_Str = Grd.Selected.Rows(i).Cells(AmountColumnName).Value
                                        Case Printing.Enums.PocetKopiiProTisk.Jedna

                                            PocetKs_Str = 1
                                        Case Printing.Enums.PocetKopiiProTisk.Rucne

                                            PocetKs_Str = PocetKs

                                        Case Else
                                            PocetKs_Str = 1
                                    End Select

                                    Printing.Print.PrintStitekOnLocal(IDReport, PrinterName, PocetKs_Str, Translator.LocalizedString(1290), Obsah, False)


                                Else
                                    ' Reports without Kod_Cizi take the printer, document name,
                                    ' quality and paper source from the report's DocumentSetting.
                                    PrinterName = Setting.SettingForPrint.DocumentSetting(IDReport).Printer
                                    Dim Vysledek As [Shared].Setting.Structures.PrintDocumentSetting = Setting.SettingForPrint.DocumentSetting(IDReport)
                                    Dim PocetKs_Str As String = ""

                                    Select Case PocetKopii
                                        Case Printing.Enums.PocetKopiiProTisk.PodleKusu

                                            PocetKs_Str = Grd.Selected.Rows(i).Cells(AmountColumnName).Value
                                        Case Printing.Enums.PocetKopiiProTisk.Jedna

                                            PocetKs_Str = 1
                                        Case Printing.Enums.PocetKopiiProTisk.Rucne

                                            PocetKs_Str = PocetKs

                                        Case Else
                                            PocetKs_Str = 1
                                    End Select

                                    Printing.Print.Print(IDReport, Vysledek.DocName, _
                                             Val(Grd.Selected.Rows(i).Cells("ID_Polozka").Value & ""), _
                                             CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, "", "", "", CurrentConnection.mdCurrent.User.UserName, _
                                             PrinterName, PocetKs_Str, Vysledek.Quality, Vysledek.PaperSource, Core.Enums.PrinterUseTCPServer.UseDefault)

                                End If
                            Next
                        End If
                    Case CustomReport
                        If Grd.Selected.Rows.Count > 0 Then
                            Dim i, IDReport As Integer : i = 0 : IDReport = -1
                            Dim PrinterName = ""
                            ' The report and printer are chosen once for all selected rows, and
                            ' cancelling the dialog leaves without printing.
                            Dim TiskStitekForm As New Prevod.TiskStitek()
                            If TiskStitekForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                IDReport = TiskStitekForm.IDReport
                                PrinterName = TiskStitekForm.Printer
                            Else
                                Exit Sub
                            End If
                            Dim SE As [Shared].Setting.Structures.PrintDocumentSetting

                            SE = Setting.SettingForPrint.DocumentSetting(IDReport)

                            For i = 0 To Grd.Selected.Rows.Count - 1
                                Dim PocetKs_Str As String = ""
                                Select Case PocetKopii
                                    Case Printing.Enums.PocetKopiiProTisk.PodleKusu
                                        PocetKs_Str = Grd.Selected.Rows(i).Cells(AmountColumnName).Value
                                    Case Printing.Enums.PocetKopiiProTisk.Jedna
                                        PocetKs_Str = 1
                                    Case Printing.Enums.PocetKopiiProTisk.Rucne
                                        PocetKs_Str = PocetKs
                                    Case Else
                                        PocetKs_Str = 1
                                End Select
                                Printing.Print.Print(IDReport, SE.DocName, Val(Grd.Selected.Rows(i).Cells("ID_Polozka").Value & ""), _
                                            CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, "", "", "", CurrentConnection.mdCurrent.User.UserName, PrinterName, PocetKs_Str, SE.Quality, SE.PaperSource, Core.Enums.PrinterUseTCPServer.UseDefault)
                            Next

                        End If
                    Case Else
                        Exit Sub
                End Select

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected rows after three gates: the PPPrijato lock must be off, the
    ''' PPPodepsano_IDUzivatel check must pass when iLocked is set, and the user must confirm. The
    ''' grid reloads afterwards unless the PPPodepsano_IDUzivatel check left the Sub early.
    ''' </summary>
    Private Sub Delete()
        Dim Cmd As New SqlCommand
        Cmd.Connection = Database.Connection

        If Doklady.LevelLock.LockState(iIDDoklad, Doklady.LevelLock.LevelLockLevels.PPPrijato) Then
            MsgboxTranslated(Translator.LocalizedString(898), MsgBoxStyle.Information, Nothing, "")
        Else
            If iLocked Then
                Try
                    Dim User As Integer
                    Cmd.CommandText = "SELECT PPPodepsano_IDUzivatel from DOKLADY with (nolock) where ID=" & iIDDoklad
                    User = Val(Cmd.ExecuteScalar & "")
                    If User <> CurrentConnection.mdCurrent.User.ID Then
                        MsgboxTranslated(Translator.LocalizedString(899) & Users.User.JmenoUzivatele(User, ""), MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Database.Close(Cmd)
                End Try
            End If

            If MsgboxTranslated("Opravdu si přejete smazat vybrané řádky?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                Try
                    ' For each selected ID, the DOKLADY_Prejimka row is deleted first, then the
                    ' barcode detail rows pointing at it through ID_Polozka. Each command runs on
                    ' its own, so an error ends the loop while earlier deletions stay done.
                    For Each ID As Integer In Grd.SelectedIDs
                        Cmd.CommandText = "DELETE DOKLADY_Prejimka where  ID=" & ID
                        Cmd.ExecuteNonQuery()

                        Cmd.CommandText = "DELETE DOKLADY_Prejimka_BarCodeDetails where  ID_Polozka=" & ID
                        Cmd.ExecuteNonQuery()


                    Next


                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Database.Close(Cmd)
                End Try
            End If

        End If
        Nacist()
    End Sub

    ''' <summary>
    ''' Sets MJ_Dodano to MJ_Fakturace (NULL counts as 0) and MJ_Rozdil to 0 for each selected row.
    ''' A row with MJ_Fakturace 10 and MJ_Dodano 8 ends with 10 and 0. No lock or
    ''' PPPodepsano_IDUzivatel check runs here.
    ''' </summary>
    Private Sub ResetToOK()
        Dim Cmd As New SqlCommand
        Dim IDPocitadlo As Integer
        Cmd.Connection = Database.Connection

        Try

            For Each IDPocitadlo In Grd.SelectedIDs
                Cmd.CommandText = "UPDATE DOKLADY_Prejimka SET MJ_Dodano = isnull(MJ_Fakturace,0),  MJ_Rozdil = 0.0 WHERE ID=" & IDPocitadlo
                Cmd.ExecuteNonQuery()
            Next

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Cmd)
        End Try
        Nacist()
    End Sub

    ''' <summary>
    ''' After the PPPrijato lock and PPPodepsano_IDUzivatel checks, opens AddPrejimka_Polozka with a
    ''' fresh ID from Database.NewID and True as the last argument. The grid reloads only when the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub Add()
        If Doklady.LevelLock.LockState(iIDDoklad, Doklady.LevelLock.LevelLockLevels.PPPrijato) Then
            MsgboxTranslated(Translator.LocalizedString(898), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If iLocked Then
            Dim Cmd As New SqlCommand
            Cmd.Connection = Database.Connection
            Try
                Dim User As Integer
                Cmd.CommandText = "SELECT PPPodepsano_IDUzivatel from DOKLADY with (nolock) where ID=" & iIDDoklad
                User = Val(Cmd.ExecuteScalar & "")
                If User <> CurrentConnection.mdCurrent.User.ID Then
                    MsgboxTranslated(Translator.LocalizedString(899) & Users.User.JmenoUzivatele(User, ""), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Database.Close(Cmd)
            End Try
        End If
        Dim Das As New AddPrejimka_Polozka(Database.NewID("DOKLADY_Prejimka"), Me.iIDDoklad, Me.iIDDodavatel, True)
        If Das.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
    End Sub

    ''' <summary>
    ''' Opens the first selected row's ID in AddPrejimka_Polozka with False, where Add passes True.
    ''' A band 1 selection is ignored because its ID is a barcode detail ID.
    ''' </summary>
    Private Sub Edit()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        If Grd.Selected.Rows(0).Band.Index <> 0 Then Exit Sub


        If Doklady.LevelLock.LockState(iIDDoklad, Doklady.LevelLock.LevelLockLevels.PPPrijato) Then
            MsgboxTranslated(Translator.LocalizedString(900), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If iLocked Then
            Dim Cmd As New SqlCommand
            Cmd.Connection = Database.Connection
            Try
                Dim User As Integer
                Cmd.CommandText = "SELECT PPPodepsano_IDUzivatel from DOKLADY with (nolock) where ID=" & iIDDoklad
                User = Val(Cmd.ExecuteScalar & "")
                If User <> CurrentConnection.mdCurrent.User.ID Then
                    MsgboxTranslated(Translator.LocalizedString(899) & Users.User.JmenoUzivatele(User, ""), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Database.Close(Cmd)
            End Try
        End If
        Dim Das As New AddPrejimka_Polozka(Grd.Selected.Rows(0).Cells("ID").Value, Me.iIDDoklad, Me.iIDDodavatel, False)
        If Das.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
    End Sub


    Private Sub AxFindBar1_Find(ByVal e As AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit()
    End Sub

    ''' <summary>
    ''' Runs the same update as the Doklad tool, gated by the PPPrijato lock instead of the
    ''' PPPodepsano_IDUzivatel check.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Doklady.LevelLock.LockState(iIDDoklad, Doklady.LevelLock.LevelLockLevels.PPPrijato) Then
            MsgboxTranslated(Translator.LocalizedString(902), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        AktualizovatzDokladu()

    End Sub


    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
    End Sub

#End Region

    ''' <summary>
    ''' Edits only when the double-click landed on a row. The last entered element is walked up to
    ''' its RowUIElement, and a click on a header or empty space has no such ancestor and exits.
    ''' Edit then works on the selection, not on the clicked row object.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim objSender As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim objElement As Infragistics.Win.UIElement = objSender.DisplayLayout.UIElement.LastElementEntered

        Dim objRowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement

        If Not TypeOf objElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            objRowUIElement = DirectCast(objElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If objRowUIElement Is Nothing Then
                Exit Sub
            End If
        Else
            objRowUIElement = objElement
        End If
        Edit()
    End Sub

    Private Sub Grd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress
        ' Enter arrives as character code 13, equal to Keys.Enter, and opens Edit for the
        ' selection.
        If Asc(e.KeyChar) = Keys.Enter Then
            Edit()
        End If


    End Sub

    ''' <summary>
    ''' Enables the row tools and buttons only when the first selected row is in band 0; with no
    ''' selection or a band 1 row, they are disabled. Add, the print tools and the other
    ''' document-level tools are left as they are.
    ''' </summary>
    Public Sub SetTlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("SetOk").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("KartaProduktu").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("KartaSkupiny").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("SkladovaKarta").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("SkladovaSkupina").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("AktualizovatNakCeny").SharedProps.Enabled = False

            btnAktProdukty.Enabled = False
            btnKartaProduktu.Enabled = False
            btnKartaSkupiny.Enabled = False
            btnKartaSkladova.Enabled = False
            btnSkladovaSkupina.Enabled = False
            btnKosik.Enabled = False

        ElseIf Grd.Selected.Rows(0).Band.Index = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("SetOk").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("KartaProduktu").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("KartaSkupiny").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("SkladovaKarta").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("SkladovaSkupina").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("AktualizovatNakCeny").SharedProps.Enabled = True

            btnAktProdukty.Enabled = True
            btnKartaProduktu.Enabled = True
            btnKartaSkupiny.Enabled = True
            btnKartaSkladova.Enabled = True
            btnSkladovaSkupina.Enabled = True
            btnKosik.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("SetOk").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("KartaProduktu").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("KartaSkupiny").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("SkladovaKarta").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("SkladovaSkupina").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("AktualizovatNakCeny").SharedProps.Enabled = False

            btnAktProdukty.Enabled = False
            btnKartaProduktu.Enabled = False
            btnKartaSkupiny.Enabled = False
            btnKartaSkladova.Enabled = False
            btnSkladovaSkupina.Enabled = False
            btnKosik.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Tool states are refreshed on key down and mouse down in the grid, and after every load.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown

        SetTlacitka()
    End Sub

    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Builds the same distinct ID_Polozka collection as the AktualizovatNakCeny tool and passes it
    ''' with iIDDodavatel and the document.
    ''' </summary>
    Private Sub btnAktProdukty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAktProdukty.Click
        Dim Pocitadlo As New Collection
        Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each Row In Grd.Selected.Rows
            If Not Pocitadlo.Contains("K_" & Row.Cells("ID_Polozka").Value) Then
                Pocitadlo.Add(Row.Cells("ID_Polozka").Value, "K_" & Row.Cells("ID_Polozka").Value)
            End If
        Next

        Dim Vysledek As New frmAktualizaceCen(Pocitadlo, iIDDodavatel, Me.iIDDoklad)
        Vysledek.ShowDialog()
    End Sub

    Private Sub btnSrovObjednavky_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSrovObjednavky.Click
        Dim FT As New ImportObjednavek(iIDDodavatel, Me.iIDDoklad)
        NETCore.UserInterface.FormManager.Show(FT, Me)
    End Sub

    ''' <summary>
    ''' Depends on SetTlacitka keeping this button disabled unless the first selected row is in band
    ''' 0, since only band 0 rows have ID_Produkt.
    ''' </summary>
    Private Sub btnKosik_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKosik.Click
        NETCore.Manager.Manager.GetInterface.AddItemByProduct(CInt(Grd.Selected.Rows.Item(0).Cells("ID_Produkt").Value))
    End Sub

    Private Sub btnKartaProduktu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKartaProduktu.Click
        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
        Dim IDProduktu As Integer = Produkty.Produkt.GetID(IDSkupina, iIDDodavatel, True)
        Produkty.Produkt.GetNew.Open(IDProduktu)
    End Sub

    Private Sub btnKartaSkupiny_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKartaSkupiny.Click
        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
        Produkty.Skupina.GetNew.Open(IDSkupina)
    End Sub

    Private Sub btnKartaSkladova_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKartaSkladova.Click
        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
        Dim IDProduktu As Integer = Produkty.Produkt.GetID(IDSkupina, iIDDodavatel, True)
        Dim IDKarta As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDProduktu, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
        Warehouse.SkladoveKarty.Karta.GetNew.Open(IDKarta)
    End Sub

    ''' <summary>
    ''' Gives pending DOKLADY_Polozky lines a SkladoveKarty card. It selects lines matched by
    ''' ID_Doklad or ID_DodaciList as iTypZobrazeni decides, marked PrijmoutNasklad = 1, not yet
    ''' PrijmutoNaSklad and without ID_SkladKarta. Lines that already have a card are not selected,
    ''' so a repeated call touches only lines still missing one.
    ''' </summary>
    Public Sub UpdateSkladKarty()
        Dim Cmd As New SqlClient.SqlCommand, Readr As SqlClient.SqlDataReader = Nothing
        Try
            If iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.zpDodaciList Then
                Cmd.CommandText = "SELECT ID, ID_Produkt FROM DOKLADY_Polozky WHERE ID_Doklad=" & iIDDoklad & " AND PrijmoutNasklad=1 AND isnull(PrijmutoNaSklad, 0) = 0 AND isnull(ID_SkladKarta,-1) =-1 "

            Else
                Cmd.CommandText = "SELECT ID, ID_Produkt FROM DOKLADY_Polozky WHERE ID_DodaciList=" & iIDDoklad & " AND PrijmoutNasklad=1 AND isnull(PrijmutoNaSklad, 0) = 0 AND isnull(ID_SkladKarta,-1) =-1 "

            End If

            Cmd.Connection = Database.Connection
            Readr = Cmd.ExecuteReader()
            While Readr.Read
                ' Lines with no ID_Produkt read as 0 and are skipped. A card ID of 0 or less from
                ' GetID leaves the line unchanged.
                If Val(Readr.Item("ID_Produkt") & "") > 0 Then
                    Dim IDKS As Integer = Warehouse.SkladoveKarty.Karta.GetID(Val(Readr.Item("ID_Produkt") & ""), CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                    If IDKS > 0 Then
                        UpdateItemSK(Readr.Item("ID"), IDKS)
                    End If
                End If
            End While
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Readr, Cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the card ID to one DOKLADY_Polozky row. Errors are caught here, so a failure on one
    ''' line does not stop UpdateSkladKarty from processing the rest.
    ''' </summary>
    Private Sub UpdateItemSK(ByVal ID As Integer, ByVal IDSkladKarta As Integer)
        Dim Cmd As New SqlClient.SqlCommand
        Try
            Cmd.CommandText = "UPDATE DOKLADY_Polozky SET ID_SkladKarta=" & IDSkladKarta & " WHERE ID=" & ID
            Cmd.Connection = Database.Connection
            Cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Cmd)
        End Try
    End Sub

    ''' <summary>
    ''' A search in the sublist triggers a full reload that uses its current text.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Runs when the asynchronous load ends. It re-enables the search and toolbar turned off at the
    ''' start, sizes both bands' columns to the visible rows, and refreshes tool states for the new
    ''' rows.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaptionSublist1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        Grd.DisplayLayout.Bands(1).PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
        Grd.DisplayLayout.Bands(0).PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Disables the search and every toolbar tool for as long as the load runs.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaptionSublist1.Enabled = False
        UltraToolbarsManager1.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens the SkladoveKarty.Skupina view for the first selected row's IDSkupina result in the
    ''' session's warehouse.
    ''' </summary>
    Private Sub btnSkladovaSkupina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkladovaSkupina.Click
        Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
        Warehouse.SkladoveKarty.Skupina.GetNew.Open(IDSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
    End Sub


End Class
