' Shows a searchable grid of product groups (SKLAD_Produkty rows at ID_Level 1) for the warehouse
' of the current session. For each group it shows stock, value, reservations, min/max limits and
' last purchase and sale dates, summed or taken over the cards of the group's products. Nacist
' builds the SQL from fixed text plus fragments chosen by the warehouse's location settings, lets
' the search bar rewrite it, and hands it to the grid's asynchronous loader, while the load start
' and end handlers lock and unlock the toolbars. The grid layout and row handlers then caption,
' format and colour the returned columns by their aliases, so they depend on the query's column
' names. Toolbar commands open, lock, unlock, export or import min/max data for the selected
' groups, and a private system event reloads the list.
Option Explicit On

Imports Ixleza.Controls
Imports Core
Imports Core.CurrentConnection
Imports Core.NETCore
Imports Core.NETCore.Events
Imports Core.NETCore.Warehouse
Imports Infragistics.Win.UltraWinGrid

Public Class frmList_Skupiny
  Inherits IForm

  ''' <summary>
  ''' Possible values of p_DoubleClickAction; the property starts as OdDblClickDoubleClick (2).
  ''' </summary>
  Enum AX_DoubleClickAction
    OdDblClickEdit = 1
    OdDblClickDoubleClick = 2
    OdDblClickEditAndDoubleClick = 3
  End Enum

  Enum crs_MetodaHledani
    crs_ZacatekPole = 1
    crs_KonecPole = 2
    crs_JakakoliCastPole = 3
    crs_PresnaHodnota = 4
  End Enum


  ''' <summary>
  ''' Becomes True only at the end of the constructor; IxlezaCaption1_OnSearch checks it, so a
  ''' search raised while the form is still being built does not start a load.
  ''' </summary>
  Public isInitialized As Boolean = False

  ''' <summary>
  ''' Subscribed through WithEvents; ThisDisposed detaches and disposes it so that a disposed form
  ''' no longer reloads on its events.
  ''' </summary>
  Private WithEvents SystemEvents As New FormPrivateEventsHandler(True)

#Region " Windows Form Designer generated code "

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

    IFormMainBar1.AddSearchColumn("Číslo skupiny/katalogové číslo", "Kod_Zbozi")
    IFormMainBar1.AddSearchColumn("Název položky", "Nazev_Polozky", False)

    ' Set last, after the search bar is configured; see IxlezaCaption1_OnSearch.
    isInitialized = True

  End Sub 'New

#End Region

#Region "PRIVATE EVENTS"

  ''' <summary>
  ''' Runs on Disposed. The handler is removed before the event source is disposed, so
  ''' peh_NewPrivateEvent is not called for a form whose controls are gone.
  ''' </summary>
  Private Sub ThisDisposed(sender As Object, e As EventArgs) Handles Me.Disposed
    RemoveHandler SystemEvents.PrivateEventHandled, AddressOf peh_NewPrivateEvent
    SystemEvents.Dispose()
  End Sub

  ''' <summary>
  ''' Reloads the list only for EventOnNewWearhousePositionAdded and ignores all other private
  ''' events; the IsDisposed check covers an event arriving after the form has closed.
  ''' </summary>
  Private Sub peh_NewPrivateEvent(IDEvent As NETCore.Events.Enums.EventsPrivate, EventText As String) Handles SystemEvents.PrivateEventHandled
    If Not IsDisposed Then
      If IDEvent = NETCore.Events.Enums.EventsPrivate.EventOnNewWearhousePositionAdded Then
        Nacist() : End If
    End If
  End Sub

#End Region

  ''' <summary>
  ''' Public entry point for a reload; same as calling Nacist.
  ''' </summary>
  Public Sub sRefresh()
    Nacist()
  End Sub

  ''' <summary>
  ''' Raised when the grid starts its asynchronous load; the search bar and toolbars are disabled so
  ''' their commands cannot be used until the load ends.
  ''' </summary>
  Private Sub BGLoader_AsyncOperationBegin() Handles Grd.OnAsyncLoadStart
    IFormMainBar1.Enabled = False
    UltraToolbarsManager1.Enabled = False
  End Sub

  ''' <summary>
  ''' Raised when the load finishes: columns are auto-sized to their content, the controls are
  ''' enabled again, and Set_Tlacitka re-evaluates Edit and Prevod because the reload may have
  ''' changed the selection.
  ''' </summary>
  Private Sub BGLoader_AsyncOperationEnd() Handles Grd.OnAsyncLoadEnd
    Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None, True)
    IFormMainBar1.Enabled = True
    UltraToolbarsManager1.Enabled = True
    Set_Tlacitka()

  End Sub

  ''' <summary>
  ''' Builds the list query in stages: the fixed column list, the position columns chosen by the
  ''' warehouse settings, the common joins, the matching position join, and then the remaining joins
  ''' and filter. The result passes through IFormMainBar1.SQL_GetTextQry before Grd.LoadDataAsync,
  ''' and the method returns as soon as the load has started.
  ''' </summary>
  Public Sub Nacist()

    Try

      ' The first two selected columns, ID and IDStatus, are hidden in Grd_InitializeLayout by
      ' index 0 and 1, so they must stay first and in this order.
      Dim SSQL As String = ""

      ' One row per group. Quantities come from the SKLAD_Karty subquery below, which sums the
      ' cards of the group's products in this warehouse; cards with MJ_FIFO 3 and 4 give
      ' MJ_Skladem 7. Stav compares stock with the group minimum, treating missing values as 0:
      ' with minimum 10, stock 5 gives "Pod minimem", 12 gives "Nad minimem" and 10 gives
      ' "Minimální zásoba". MJ_Dispozice has no ISNULL, so it is NULL when the group has no cards
      ' here. LastInDays and LastOutDays count whole days up to today and are NULL without a date.
      SSQL = "
 SELECT      SKLAD_Produkty.ID, " & _
"
             SKLAD_Produkty.Archivace as IDStatus, " & _
"
             SKLAD_Produkty.Kod_Zbozi, " & _
"
             SKLAD_Produkty.TecDoc_BrandName as Vyrobce, " & _
"
             SKLAD_CIS_Nazvy.Nazev as Nazev_Polozky, " & _
"
             SKLAD_Produkty.Nazev_2 as Nazev2, " & _
"
             SKLAD_CIS_Sortimenty.Nazev as Sortiment, " & _
"
             MJednotky.Val_2 as MJednotka_Zkratka, " & _
"
             isnull(SKLAD_Produkty_MinMax.MJ_Min,0.00) AS Skupiny_Minimum_MJ, " & _
"
             isnull(SKLAD_Produkty_MinMax.MJ_Max,0.00) AS Skupiny_Maximum_MJ, " & _
"
             isnull(SKLAD_Karty.Minimum_MJ,0.00) AS Karty_Minimum_MJ, " & _
"
             isnull(SKLAD_Karty.Maximum_MJ,0.00) AS Karty_Maximum_MJ, " & _
"
             ISNULL(SKLAD_Karty.MJ_FIFO, 0.00) AS MJ_Skladem," & _
"
             isnull(SKLAD_Karty.FIFO_Hodnota,0.00) as FIFO_Hodnota, " & _
" 				CASE" & _
"					WHEN isnull(SKLAD_Karty.MJ_FIFO,0) < isnull(SKLAD_Produkty_MinMax.MJ_Min,0) THEN '" & Translate("Pod minimem") & "'" & _
"					WHEN isnull(SKLAD_Karty.MJ_FIFO,0) > isnull(SKLAD_Produkty_MinMax.MJ_Min,0) THEN '" & Translate("Nad minimem") & "'" & _
"					WHEN isnull(SKLAD_Karty.MJ_FIFO,0) = isnull(SKLAD_Produkty_MinMax.MJ_Min,0) THEN '" & Translate("Minimální zásoba") & "'" & _
"				END as Stav," & _
"
             CASE 							WHEN SKLAD_Produkty.Archivace=1 THEN '" & Translate("Archivováno") & "'" & _
"							ELSE '" & Translate("Aktivní") & "'" & _
"						END as Status," & _
"				PosledniNakup.LastInDate," & _
"				PosledniProdej.LastOutDate," & _
"				DATEDIFF(day,PosledniNakup.LastInDate, GetDate())  as LastInDays, " & _
"				DATEDIFF(day,PosledniProdej.LastOutDate, GetDate())  as LastOutDays, " & _
"				SKLAD_Produkty.IdentifA as I1," & _
"				SKLAD_Produkty.IdentifB as I2 ," & _
"				SKLAD_Produkty.IdentifC as I3," & _
"
             PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko," & _
"
             PROVOZOVNY_CIS_Sklady.Name AS Sklad," & _
"
             ISNULL(ProdSkupiny.Nazev,'') AS Skupina," & _
"
             ISNULL(ProdPodskupiny.Nazev,'') AS Pod_skupina," & _
"
             ISNULL(SKLAD_Karty.MJ_Rezervace, 0.00) AS Rezervace," & _
"
             (SKLAD_Karty.MJ_FIFO - SKLAD_Karty.MJ_Rezervace) AS MJ_Dispozice," & _
"				SKLAD_Produkty.Kod_OE," & _
"
             Sklad_Produkty.CarovyKod," & _
"
             CASE WHEN isnull(SKLAD_Produkty_MinMax.HOLDMIN,0) = 0 THEN 'NE' ELSE 'ANO' END as Zamek_MinMax," & _
"
             Kontakty.jedodavatel_zkratka AS Dodavatel  "

      ' Position columns are added only when the warehouse keeps locations at product level. Every
      ' branch, including the fallbacks, yields columns named Pozice and PocetPozic, because
      ' Grd_InitializeLayout looks them up by name. The aliases PoziceSkupiny, RozsirenaPozice and
      ' DynamickaPozice are defined by the joins in the matching Select Case further down, so both
      ' blocks must stay in step.
      If Setting.SettingForSkladProdukty.LocationLevel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Setting.SettingForSkladProdukty.WHLocationLevel.Product Then
        Select Case Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

          Case Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Skupiny
            ' Single stored position text per group: PocetPozic is 1 when that text is non-empty
            ' and 0 when it is NULL or ''.
            SSQL &= vbLf & ", PoziceSkupiny.Pozice" & vbLf & _
                    ", CASE WHEN len(isnull(PoziceSkupiny.Pozice,'')) = 0 THEN 0 ELSE 1 END as PocetPozic "

          Case Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Roztirene
            ' Pozice is an SQL expression built by ExtendedPositionsWithPatternInOneLine over the
            ' product ID column; PocetPozic is the number of non-deleted group position rows, or 0
            ' when there are none.
            SSQL &= vbLf & ", " & NETCore.Warehouse.Locations.Location.ExtendedPositionsWithPatternInOneLine("SKLAD_Produkty.ID", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False) & " AS Pozice" & vbLf & _
                    ", CASE WHEN isnull(RozsirenaPozice.Pocet,0) = 0 THEN 0 ELSE RozsirenaPozice.Pocet END as PocetPozic "

          Case Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Dynamicke
            ' Pozice is built for on-stock dynamic positions; PocetPozic counts dynamic location
            ' rows with Qty above 0, giving 0 when none exist.
            SSQL &= vbLf & ", " & NETCore.Warehouse.Locations.Location.DynamicPositionsWithPatternInOneLine(NETCore.Warehouse.Locations.Location.OnStockTypes.OnStock, "SKLAD_Produkty.ID", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) & " AS Pozice" & vbLf & _
                    ", CASE WHEN isnull(DynamickaPozice.Pocet,0) = 0 THEN 0 ELSE DynamickaPozice.Pocet END as PocetPozic "

          ' For any other location type, Pozice is empty and PocetPozic is the text '-' instead of
          ' a number.
          Case Else
            SSQL &= vbLf & ", '' AS Pozice" & vbLf & ", '-' as PocetPozic "

        End Select
      Else
        ' The same placeholder columns are used when location is not kept at product level.
        SSQL &= vbLf & ", '' AS Pozice" & vbLf & ", '-' PocetPozic "
      End If

      ' The quantity, last-in and last-out subqueries are grouped by parent group, limited to the
      ' session warehouse and joined on the group's own ID, so each adds at most one row per
      ' group. SKLAD_Produkty_MinMax is also limited to this warehouse. PosledniNakup_Produkt
      ' finds the cards whose LastInDate equals the group's latest purchase date, and the
      ' Dodavatel column comes from that card's product supplier.
      SSQL &= "
 FROM        SKLAD_Produkty " & _
"
 LEFT JOIN   SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=SKLAD_Produkty.ID_Nazev" & _
"
 LEFT JOIN   SKLAD_CIS_Sortimenty ON SKLAD_CIS_Sortimenty.ID=SKLAD_Produkty.ID_Sortiment" & _
"
 LEFT JOIN   a_Ciselnik MJednotky ON MJednotky.ID=SKLAD_Produkty.ID_MJ_Zakladni" & _
"
 LEFT JOIN   (SELECT SUM(isnull(FIFO_Hodnota,0.00)) as FIFO_Hodnota , SUM(isnull(MJ_Rezervace,0.00)) as MJ_Rezervace ,SUM(isnull(MJ_FIFO,0.00)) as MJ_FIFO, SUM(isnull(Minimum_MJ,0.00)) as Minimum_MJ, sum(isnull(Maximum_MJ,0.00)) as Maximum_MJ, SKLAD_Karty.ID_Sklad, SKLAD_Produkty.ID_Parent as ID_Skupina FROM SKLAD_Karty with (nolock) LEFT JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " GROUP BY SKLAD_Produkty.ID_Parent, SKLAD_Karty.ID_Sklad) SKLAD_Karty" & _
"
                 ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Skupina" & _
"
 LEFT JOIN   (SELECT ID, ID_Skupina, ID_Sklad, MJ_Min, MJ_Max, HOLDMIN FROM SKLAD_Produkty_MinMax with (nolock) WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Produkty_MinMax" & _
"
                 ON SKLAD_Produkty_MinMax.ID_Skupina=SKLAD_Produkty.ID" & _
"
 LEFT JOIN   (SELECT MAX(LastInDate)  as LastInDate , SKLAD_Produkty.ID_Parent as ID_Skupina FROM SKLAD_Karty with (nolock) LEFT JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " GROUP BY SKLAD_Produkty.ID_Parent, SKLAD_Karty.ID_Sklad) PosledniNakup" & _
"
                 ON SKLAD_Produkty.ID=PosledniNakup.ID_Skupina" & _
"
 LEFT JOIN   (SELECT MAX(LastOutDate)  as LastOutDate , SKLAD_Produkty.ID_Parent as ID_Skupina FROM SKLAD_Karty with (nolock) LEFT JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " GROUP BY SKLAD_Produkty.ID_Parent, SKLAD_Karty.ID_Sklad) PosledniProdej" & _
"
                 ON SKLAD_Produkty.ID=PosledniProdej.ID_Skupina" & _
"
 LEFT JOIN   (SELECT Karty.ID, Karty.LastInDate, SKLAD_Produkty.ID_Parent as IDParent, Karty.ID_Produkt FROM SKLAD_Karty Karty LEFT JOIN SKLAD_Produkty ON SKLAD_Produkty.ID = Karty.ID_Produkt) PosledniNakup_Produkt ON PosledniNakup_Produkt.LastInDate = PosledniNakup.LastInDate AND PosledniNakup_Produkt.IDParent = PosledniNakup.ID_Skupina" & _
"
 LEFT JOIN   SKLAD_Produkty Produkty ON Produkty.ID = PosledniNakup_Produkt.ID_Produkt" & _
"
 LEFT JOIN   SYSTEM_Kontakty Kontakty ON Kontakty.ID = Produkty.ID_Dodavatel "

      ' Adds the join that defines the alias used by the position column chosen above. The
      ' conditions must match the first Select Case, or the query refers to an undefined alias.
      If Setting.SettingForSkladProdukty.LocationLevel(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = Setting.SettingForSkladProdukty.WHLocationLevel.Product Then
        Select Case Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

          Case Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Skupiny
            ' Supplies PoziceSkupiny.Pozice from the simplified group position table for this
            ' warehouse.
            SSQL &= vbNewLine & "           LEFT JOIN " & vbNewLine & _
                               "          (SELECT ID_Skupina, Pozice FROM SKLAD_Karty_Skupiny_PoziceZ with (nolock) WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") PoziceSkupiny ON PoziceSkupiny.ID_Skupina = SKLAD_Produkty.ID "

          Case Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Roztirene
            ' Counts position rows per group for this warehouse, skipping rows with Deleted = 1.
            SSQL &= vbNewLine & "           LEFT JOIN " & vbNewLine & _
                               "           (SELECT count(ID) as Pocet, ID_Skupina FROM SKLAD_Karty_Skupiny_Pozice WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " AND Deleted <> 1 GROUP BY ID_Skupina) RozsirenaPozice ON SKLAD_Produkty.ID = RozsirenaPozice.ID_Skupina"

          Case Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Dynamicke
            ' Counts dynamic location rows per group in this warehouse that have a positive Qty.
            SSQL &= vbNewLine & "           LEFT JOIN " & vbNewLine & _
                               "           (SELECT count(ID) as Pocet, ID_Skupina FROM SKLAD_Karty_Umisteni_Dynamicke WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " AND Qty > 0 GROUP BY ID_Skupina) DynamickaPozice ON SKLAD_Produkty.ID = DynamickaPozice.ID_Skupina"

          ' No join is added here because the fallback position columns are constants.
          Case Else
            SSQL &= vbNewLine & _
            ""

        End Select
      Else
        SSQL &= vbNewLine & _
        ""
      End If

      ' The centre and warehouse names are joined on the session IDs, not on the product, so every
      ' row shows the same values. The WHERE clause keeps only level-1 products that have cards in
      ' this warehouse or a min/max record for it; groups with neither are left out.
      SSQL &= "
 LEFT JOIN   PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
" " & _
"
 LEFT JOIN   PROVOZOVNY_CIS_Sklady ON PROVOZOVNY_CIS_Sklady.ID = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " " & _
"
 LEFT JOIN   (SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodskupiny ON  ProdPodskupiny.ID=Sklad_Produkty.ID_Podskupina" & _
"
	LEFT JOIN   (SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny ON  ProdSkupiny.ID=Sklad_produkty.ID_Skupina" & _
"
 WHERE       SKLAD_Produkty.ID_Level=1" & _
"
         AND (SKLAD_Karty.ID_Skupina is not null " & _
" OR SKLAD_Produkty_MinMax.ID is not null) "

      ' The search bar produces the statement that is actually run from the finished query, so any
      ' further SQL must be appended before this call.
      SSQL = IFormMainBar1.SQL_GetTextQry(SSQL)

      ' Starts the asynchronous load. OnAsyncLoadStart and OnAsyncLoadEnd bracket it, and
      ' InitializeLayout and InitializeRow run as the grid receives the data.
      Grd.LoadDataAsync(SSQL, True, ParentForm)

    Catch ex As Exception
      ' Reports any exception raised while building or starting the query, tagged with this
      ' method.
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
    Finally

    End Try

  End Sub

  ''' <summary>
  ''' Sets the grid's default look when its layout is initialised: whole-row and multi-row
  ''' selection, row filters, single-column sort on header click, and two-line headers so the CrLf
  ''' captions fit. Columns are addressed by the aliases from Nacist, so a renamed alias makes this
  ''' handler throw.
  ''' </summary>
  Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

    e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
    e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
    e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
    e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    e.Layout.Bands(0).ColHeadersVisible = True
    e.Layout.Bands(0).ColHeaderLines = 2
    e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

    ' Index 0 and 1 are ID and IDStatus from the query. Opening, locking and the archived style
    ' use them, but they are not displayed.
    e.Layout.Bands(0).Columns(0).Hidden = True
    e.Layout.Bands(0).Columns(1).Hidden = True
    ' These columns are loaded but hidden by default.
    e.Layout.Bands(0).Columns("Stredisko").Hidden = True
    e.Layout.Bands(0).Columns("Sklad").Hidden = True
    e.Layout.Bands(0).Columns("Skupina").Hidden = True
    e.Layout.Bands(0).Columns("Pod_skupina").Hidden = True
    e.Layout.Bands(0).Columns("Rezervace").Hidden = True
    e.Layout.Bands(0).Columns("MJ_Dispozice").Hidden = True
    e.Layout.Bands(0).Columns("CarovyKod").Hidden = True
    e.Layout.Bands(0).Columns("Dodavatel").Hidden = True
    e.Layout.Bands(0).Columns("Zamek_MinMax").Hidden = True

    e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & ControlChars.CrLf & "(kat. číslo)"
    e.Layout.Bands(0).Columns("Vyrobce").Header.Caption = "Výrobce"
    e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Název položky"
    e.Layout.Bands(0).Columns("Nazev2").Header.Caption = "Název dodatečný"
    e.Layout.Bands(0).Columns("Sortiment").Header.Caption = "Sortiment"
    e.Layout.Bands(0).Columns("Skupiny_Minimum_MJ").Header.Caption = "Min (MJ)" & ControlChars.CrLf & "Skupiny"
    e.Layout.Bands(0).Columns("Skupiny_Maximum_MJ").Header.Caption = "Max (MJ)" & ControlChars.CrLf & "Skupiny"
    e.Layout.Bands(0).Columns("Karty_Minimum_MJ").Header.Caption = "Min (MJ)" & ControlChars.CrLf & "Skl. karty"
    e.Layout.Bands(0).Columns("Karty_Maximum_MJ").Header.Caption = "Max (MJ)" & ControlChars.CrLf & "Skl. karty"
    e.Layout.Bands(0).Columns("MJ_Skladem").Header.Caption = "Skladem (MJ)" & ControlChars.CrLf & ""
    e.Layout.Bands(0).Columns("MJednotka_Zkratka").Header.Caption = "MJ"
    e.Layout.Bands(0).Columns("FIFO_Hodnota").Header.Caption = "Současná" & ControlChars.CrLf & "Hodnota"
    e.Layout.Bands(0).Columns("Stav").Header.Caption = "Stav" & ControlChars.CrLf & "zásoby"
    e.Layout.Bands(0).Columns("Status").Header.Caption = "Status" & ControlChars.CrLf & "karty"

    e.Layout.Bands(0).Columns("LastInDate").Header.Caption = "Poslední" & ControlChars.CrLf & "nákup"
    e.Layout.Bands(0).Columns("LastOutDate").Header.Caption = "Poslední" & ControlChars.CrLf & "prodej"
    e.Layout.Bands(0).Columns("LastInDays").Header.Caption = "Pos. nákup" & ControlChars.CrLf & "(dny)"
    e.Layout.Bands(0).Columns("LastOutDays").Header.Caption = "Pos. prodej" & ControlChars.CrLf & "(dny)"


    e.Layout.Bands(0).Columns("Pozice").Header.Caption = "Umístění" & ControlChars.CrLf & "ve skladu"
    e.Layout.Bands(0).Columns("Kod_OE").Header.Caption = "OE" & ControlChars.CrLf & "číslo"
    e.Layout.Bands(0).Columns("PocetPozic").Header.Caption = "Počet" & ControlChars.CrLf & "pozic"


    e.Layout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
    e.Layout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
    e.Layout.Bands(0).Columns("Skupina").Header.Caption = "Produktová" & ControlChars.CrLf & "skupina"
    e.Layout.Bands(0).Columns("Pod_skupina").Header.Caption = "Produktová" & ControlChars.CrLf & "podskupina"

    e.Layout.Bands(0).Columns("Rezervace").Header.Caption = "Rezervace" & ControlChars.CrLf & "(MJ)"
    e.Layout.Bands(0).Columns("MJ_Dispozice").Header.Caption = "Dispozice" & ControlChars.CrLf & "(MJ)"
    e.Layout.Bands(0).Columns("CarovyKod").Header.Caption = "Čárový" & ControlChars.CrLf & "kod"
    e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Poslední " & ControlChars.CrLf & "nákup (dodavatel)"
    e.Layout.Bands(0).Columns("Zamek_MinMax").Header.Caption = "Zámek" & ControlChars.CrLf & "min a max"



    ' Visible order of the main columns. FIFO_Hodnota is assigned twice, and the later value, 13,
    ' is the one that stays.
    e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
    e.Layout.Bands(0).Columns("Nazev_Polozky").Header.VisiblePosition = 3
    e.Layout.Bands(0).Columns("Nazev2").Header.VisiblePosition = 4

    e.Layout.Bands(0).Columns("FIFO_Hodnota").Header.VisiblePosition = 5

    e.Layout.Bands(0).Columns("MJ_Skladem").Header.VisiblePosition = 7
    e.Layout.Bands(0).Columns("Skupiny_Minimum_MJ").Header.VisiblePosition = 8
    e.Layout.Bands(0).Columns("Skupiny_Maximum_MJ").Header.VisiblePosition = 9
    e.Layout.Bands(0).Columns("Karty_Minimum_MJ").Header.VisiblePosition = 10
    e.Layout.Bands(0).Columns("Karty_Maximum_MJ").Header.VisiblePosition = 11
    e.Layout.Bands(0).Columns("MJednotka_Zkratka").Header.VisiblePosition = 12
    e.Layout.Bands(0).Columns("FIFO_Hodnota").Header.VisiblePosition = 13
    e.Layout.Bands(0).Columns("Stav").Header.VisiblePosition = 14
    e.Layout.Bands(0).Columns("Status").Header.VisiblePosition = 15

    ' Initial widths. Grd_Resize later replaces several of them with narrower ones, and
    ' BGLoader_AsyncOperationEnd auto-sizes the columns after each load.
    e.Layout.Bands(0).Columns("Kod_Zbozi").Width = 120
    e.Layout.Bands(0).Columns("Vyrobce").Width = 120
    e.Layout.Bands(0).Columns("Nazev_Polozky").Width = 250
    e.Layout.Bands(0).Columns("Nazev2").Width = 100

    e.Layout.Bands(0).Columns("MJ_Skladem").Width = 60
    e.Layout.Bands(0).Columns("Skupiny_Minimum_MJ").Width = 80
    e.Layout.Bands(0).Columns("Skupiny_Maximum_MJ").Width = 80
    e.Layout.Bands(0).Columns("Karty_Minimum_MJ").Width = 80
    e.Layout.Bands(0).Columns("Karty_Maximum_MJ").Width = 80
    e.Layout.Bands(0).Columns("MJednotka_Zkratka").Width = 30
    e.Layout.Bands(0).Columns("FIFO_Hodnota").Width = 70
    e.Layout.Bands(0).Columns("Stav").Width = 100
    e.Layout.Bands(0).Columns("Status").Width = 60
    e.Layout.Bands(0).Columns("LastInDate").Width = 70
    e.Layout.Bands(0).Columns("LastOutDate").Width = 70
    e.Layout.Bands(0).Columns("LastInDays").Width = 70
    e.Layout.Bands(0).Columns("LastOutDays").Width = 70

    e.Layout.Bands(0).Columns("MJ_Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("Skupiny_Minimum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("Skupiny_Maximum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("Karty_Minimum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("Karty_Maximum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("FIFO_Hodnota").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

    e.Layout.Bands(0).Columns("LastInDate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    e.Layout.Bands(0).Columns("LastOutDate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    e.Layout.Bands(0).Columns("LastInDays").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("LastOutDays").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

    e.Layout.Bands(0).Columns("PocetPozic").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center



    e.Layout.Bands(0).Columns("Stredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("Sklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("Skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("Pod_skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("Rezervace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("MJ_Dispozice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("CarovyKod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    e.Layout.Bands(0).Columns("Zamek_MinMax").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

    ' "#0.00" shows two decimals and at least one integer digit, so 3 appears as 3.00 and 0.5 as
    ' 0.50.
    e.Layout.Bands(0).Columns("MJ_Skladem").Format = "#0.00"
    e.Layout.Bands(0).Columns("Skupiny_Minimum_MJ").Format = "#0.00"
    e.Layout.Bands(0).Columns("Skupiny_Maximum_MJ").Format = "#0.00"
    e.Layout.Bands(0).Columns("Karty_Minimum_MJ").Format = "#0.00"
    e.Layout.Bands(0).Columns("Karty_Maximum_MJ").Format = "#0.00"
    e.Layout.Bands(0).Columns("FIFO_Hodnota").Format = "# ### ##0.00"

    ' Dates are shown as day.month.year, and the day counts as whole numbers.
    e.Layout.Bands(0).Columns("LastInDate").Format = "dd.MM.yyyy"
    e.Layout.Bands(0).Columns("LastOutDate").Format = "dd.MM.yyyy"
    e.Layout.Bands(0).Columns("LastInDays").Format = "#0"
    e.Layout.Bands(0).Columns("LastOutDays").Format = "#0"


    e.Layout.Bands(0).Columns("Stredisko").Format = ""
    e.Layout.Bands(0).Columns("Sklad").Format = ""
    e.Layout.Bands(0).Columns("Skupina").Format = ""
    e.Layout.Bands(0).Columns("Pod_skupina").Format = ""
    e.Layout.Bands(0).Columns("Rezervace").Format = "#0.00"
    e.Layout.Bands(0).Columns("MJ_Dispozice").Format = "#0.00"
    e.Layout.Bands(0).Columns("CarovyKod").Format = ""
    e.Layout.Bands(0).Columns("Zamek_MinMax").Format = ""

    e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"

    e.Layout.Bands(0).Columns("MJ_Skladem").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

    ' Adds a sum of FIFO_Hodnota below the grid, formatted as currency, giving the total value of
    ' the listed groups.
    Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "FIFO_Hodnota", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)

    ' Applied after all the defaults above, using a fixed layout key, so whatever it loads for
    ' that key takes precedence over them.
    CtlVzhled1.GridLayout.LoadVzhled(Grd, "SKLADKARTY_SEZNAM_PODKARTY_V2-GJEWRTE6549465")


  End Sub

  ''' <summary>
  ''' Styles each row as the grid creates it. Each named appearance is added to the layout's
  ''' collection only the first time, because of the Exists checks, and later rows reuse it.
  ''' </summary>
  Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    Try


      'Prvky, které uchovávají výrazy do gridu vynucené pro formatování:
      If Not Grd.DisplayLayout.Appearances.Exists("PodMin") Then
        Dim PodMin As New Infragistics.Win.Appearance("PodMin")
        PodMin.Image = My.Resources.Warning_16
        Grd.DisplayLayout.Appearances.Add(PodMin)
      End If

      If Not Grd.DisplayLayout.Appearances.Exists("NadMin") Then
        Dim NadMin As New Infragistics.Win.Appearance("NadMin")
        NadMin.Image = My.Resources.Warning_16
        Grd.DisplayLayout.Appearances.Add(NadMin)
      End If

      If Not Grd.DisplayLayout.Appearances.Exists("RovnoMin") Then
        Dim RovnoMin As New Infragistics.Win.Appearance("RovnoMin")
        RovnoMin.Image = My.Resources.ok_16_2
        Grd.DisplayLayout.Appearances.Add(RovnoMin)
      End If

      If Not Grd.DisplayLayout.Appearances.Exists("Archived") Then
        Dim ArchivedAppearance As New Infragistics.Win.Appearance("Archived")
        ArchivedAppearance.ForeColor = Color.DimGray
        ArchivedAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Appearances.Add(ArchivedAppearance)
      End If

      ' Repeats the Stav logic on the client. A minimum above stock puts PodMin on the Stav cell,
      ' a minimum below stock puts NadMin, and equal values put RovnoMin; minimum 10 with stock 4
      ' gives PodMin. The comparisons are late-bound on Object values, so a value that cannot be
      ' compared throws and ends in the empty Catch, leaving the cells as they were.
      If e.Row.Cells("Skupiny_Minimum_MJ").Value > e.Row.Cells("MJ_Skladem").Value Then
        e.Row.Cells("Stav").Appearance = Grd.DisplayLayout.Appearances("PodMin")
      ElseIf e.Row.Cells("Skupiny_Minimum_MJ").Value < e.Row.Cells("MJ_Skladem").Value Then
        e.Row.Cells("Stav").Appearance = Grd.DisplayLayout.Appearances("NadMin")
      ElseIf e.Row.Cells("Skupiny_Minimum_MJ").Value = e.Row.Cells("MJ_Skladem").Value Then
        e.Row.Cells("Stav").Appearance = Grd.DisplayLayout.Appearances("RovnoMin")
      End If

      'Pokud je zrušena aktivita produktu nebo skupiny, barva řádku se změní na šedou
      If Val(e.Row.Cells("IDStatus").Value & "") = 1 Then
        ' Applies when IDStatus is 1, which is the same test that gives Status the text
        ' "Archivováno". Val(value & "") turns NULL into 0, so such a row counts as active. The
        ' row is greyed and struck through, but the Kod_Zbozi cell is set back to no strikeout and
        ' crimson text.
        e.Row.Appearance = Grd.DisplayLayout.Appearances("Archived")
        e.Row.Cells("Kod_Zbozi").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
        e.Row.Cells("Kod_Zbozi").Appearance.ForeColor = Color.Crimson
      End If
    Catch
      'Nemá zalogovávat chybu, protože tu chybu způsobuje program sám, a bez této podmínky se chová správně (nechává buňky v původním stavu)

    End Try
  End Sub

  ''' <summary>
  ''' Re-applies fixed widths to the main columns on every resize, replacing the widths from
  ''' InitializeLayout, from the auto-size after loading, and any set by the user. Any exception
  ''' here is swallowed.
  ''' </summary>
  Private Sub Grd_Resize(sender As Object, e As EventArgs) Handles Grd.Resize

    Try

      Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 80
      Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Width = 200
      Grd.DisplayLayout.Bands(0).Columns("MJ_Skladem").Width = 60
      Grd.DisplayLayout.Bands(0).Columns("Skupiny_Minimum_MJ").Width = 60
      Grd.DisplayLayout.Bands(0).Columns("Skupiny_Maximum_MJ").Width = 60
      Grd.DisplayLayout.Bands(0).Columns("Karty_Minimum_MJ").Width = 60
      Grd.DisplayLayout.Bands(0).Columns("Karty_Maximum_MJ").Width = 60
      Grd.DisplayLayout.Bands(0).Columns("MJednotka_Zkratka").Width = 30
      Grd.DisplayLayout.Bands(0).Columns("FIFO_Hodnota").Width = 70
      Grd.DisplayLayout.Bands(0).Columns("Stav").Width = 100
      Grd.DisplayLayout.Bands(0).Columns("Status").Width = 60

    Catch
    End Try

  End Sub

  Public Event event_DoubleClick()
  ''' <summary>
  ''' Carries the Asc code of the character typed in the grid.
  ''' </summary>
  Public Event event_KeyPress(ByVal KeyID As Integer)


  ''' <summary>
  ''' Backed by iDoubleClickAction, whose starting value is OdDblClickDoubleClick.
  ''' </summary>
  Public Property p_DoubleClickAction As AX_DoubleClickAction
    Get
      Return iDoubleClickAction
    End Get
    Set(ByVal value As AX_DoubleClickAction)
      iDoubleClickAction = value
    End Set
  End Property

  Dim iDoubleClickAction As AX_DoubleClickAction = AX_DoubleClickAction.OdDblClickDoubleClick

  ''' <summary>
  ''' Forwards each key press in the grid to event_KeyPress listeners as a character code;
  ''' exceptions thrown by those listeners are swallowed here.
  ''' </summary>
  Private Sub Grd_Produkty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress
    Try
      RaiseEvent event_KeyPress(Asc(e.KeyChar))
    Catch
    End Try
  End Sub


  ''' <summary>
  ''' Enables Edit and Prevod only while at least one grid row is selected. It is called after each
  ''' load and after keyboard or mouse input in the grid, the points where the selection can change.
  ''' </summary>
  Private Sub Set_Tlacitka()

    If Grd.Selected.Rows.Count > 0 Then
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
      UltraToolbarsManager1.Tools("Prevod").SharedProps.Enabled = True
    Else
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Prevod").SharedProps.Enabled = False
    End If

  End Sub

  Private Sub Grd_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd.KeyDown
    Set_Tlacitka()
  End Sub

  Private Sub Grd_MouseUp(sender As Object, e As MouseEventArgs) Handles Grd.MouseUp
    Set_Tlacitka()
  End Sub

  Private Sub TxtFind_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
  End Sub

  ''' <summary>
  ''' Opens the group for a double-click on a row. LastElementEntered is the UI element the mouse
  ''' last entered, and a double-click anywhere without an enclosing row element opens nothing.
  ''' </summary>
  Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

    Dim Grid As Infragistics.Win.UltraWinGrid.UltraGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

    Dim curElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered

    Dim row As Infragistics.Win.UltraWinGrid.RowUIElement

    ' For a cell or other element inside a row, GetAncestor walks up to the enclosing
    ' RowUIElement; Nothing means the click was outside any row.
    If TypeOf curElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
      row = DirectCast(curElement, RowUIElement)
    Else
      row = DirectCast(curElement.GetAncestor(GetType(RowUIElement)), RowUIElement)
      If row Is Nothing Then
        Exit Sub
      End If
    End If

    ' With the RowSelect click action the clicked row is selected, and SelectedID("ID") supplies
    ' the group ID, which Val turns into a number for Skupina.Open.
    If Grd.Selected.Rows.Count > 0 Then
      SkladoveKarty.Skupina.Open(Val(Grd.SelectedID("ID")))
    End If

  End Sub

#Region "CHANGE"
  ''' <summary>
  ''' Does nothing without a selection or unless the user answers Yes. When
  ''' SkladoveKarty.Karta.Delete returns True, the list is reloaded so the removed rows disappear.
  ''' </summary>
  Public Sub Delete()
    If Grd.Selected.Rows.Count = 0 Then Exit Sub
    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označené záznamy?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

    If SkladoveKarty.Karta.Delete(Grd.SelectedID("ID")) Then
      Nacist()
    End If

  End Sub

  ''' <summary>
  ''' Dispatches toolbar commands by tool key; keys with empty cases are ignored. Any exception is
  ''' shown to the user via Err.Description rather than going through ErrorHandler.
  ''' </summary>
  Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Try

      Select Case e.Tool.Key

        Case "WSWizard"
          ' Opens a new WHSWizard inside the main window via AddForm.
          NETCore.UserInterface.MainForm.GetNew.AddForm(New WHSWizard)

        Case "Add"

        Case "Delete"

        Case "Edit"


          If Grd.Selected.Rows.Count > 0 Then
            SkladoveKarty.Skupina.Open(Val(Grd.SelectedID("ID")))
          End If

        Case "Prevod"

        Case "Print"

        Case "Export"
          ' Export and Import each check an access right by number first and return when it is
          ' missing.
          If Not NETCore.Users.AccessRightManager.OveritOpravneni(161) Then Exit Sub
          Exporting.DataExporter.ExportGrid(Grd)

        Case "Aktualizovat"
          Nacist()


        Case "Import"
          If Not NETCore.Users.AccessRightManager.OveritOpravneni(366) Then Exit Sub

          ' Shown through FormManager with this form as owner.
          Dim ImportForm As New Import_MinMax
          NETCore.UserInterface.FormManager.Show(ImportForm, Me)

        Case "Uzamknout"

          ' For each selected row, assigns a MinMaxLock to LockMinMax for that group ID and the
          ' session warehouse, holding a locked flag, the current time, a fixed note and the
          ' current user's ID. No reload follows, so Zamek_MinMax shows the new state only after
          ' the next Nacist.
          If Grd.Selected.Rows.Count = 0 Then Exit Sub
          If Not NETCore.Users.AccessRightManager.OveritOpravneni(7809) Then Exit Sub

          For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            SkladoveKarty.Skupina.LockMinMax(Grd.Selected.Rows(i).Cells("ID").Value, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = _
                New SkladoveKarty.Skupina.MinMaxLock(True, Date.Now, "Locked by user", CurrentConnection.mdCurrent.User.ID, Nothing)
          Next

          Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno", MsgBoxStyle.Information)

        Case "Odemknout"

          ' Same loop as Uzamknout, with the flag False and an unlock note.
          If Grd.Selected.Rows.Count = 0 Then Exit Sub
          If Not NETCore.Users.AccessRightManager.OveritOpravneni(7809) Then Exit Sub

          For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            SkladoveKarty.Skupina.LockMinMax(Grd.Selected.Rows(i).Cells("ID").Value, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) = _
                New SkladoveKarty.Skupina.MinMaxLock(False, Date.Now, "Unlocked by user", CurrentConnection.mdCurrent.User.ID, Nothing)
          Next

          Ixleza.Controls.UI.MsgboxTranslated("Odemčeno", MsgBoxStyle.Information)

        Case "PrevodMinMax"

          ' Shows frmPrevodMinMax modally; the list is not reloaded afterwards.
          Dim rs As New frmPrevodMinMax()
          If rs.ShowDialog = Windows.Forms.DialogResult.OK Then
          End If

        Case "CopyLocationFromCards"

          CopyLocations()

        Case Else

      End Select

    Catch ex As Exception
      Ixleza.Controls.UI.MsgboxTranslated(Err.Description)

    End Try

  End Sub

  ''' <summary>
  ''' Copies each card's simplified position into its product group's position text. It first counts
  ''' the matching cards for the progress text, then reads them and appends "," plus the card
  ''' position to the group text when that text does not already contain it; group "A1" with card
  ''' "B2" becomes "A1,B2". Contains is a substring test, so card "A" counts as present in "A1".
  ''' Cards from all warehouses are processed, each into its own warehouse's group. Finally closes
  ''' the reader and command and hides the progress window on success, cancel and error alike.
  ''' </summary>
  Private Sub CopyLocations()

    Dim SqlCommand As New SqlClient.SqlCommand : SqlCommand.Connection = NETCore.Database.Connection
    Dim SqlReader As SqlClient.SqlDataReader = Nothing

    Try

      NETCore.UserInterface.UI.TaskShow(ParentForm, "Doplnění pozic", "Příprava... ")
      SqlCommand.CommandText = "SELECT count(*) FROM SKLAD_Karty WHERE isnull(Pozice_Zjednodusena,'') != '' "
      Dim ItemsCount As Integer = Val(SqlCommand.ExecuteScalar & "")
      Dim CurrentCount As Integer = 0

      SqlCommand.CommandText = "SELECT * FROM SKLAD_Karty WHERE isnull(Pozice_Zjednodusena,'') != '' "
      SqlReader = SqlCommand.ExecuteReader

      Do While SqlReader.Read

        ' Progress bar
        CurrentCount += 1
        Dim CancelTask As Boolean = False
        ' CancelTask is passed for TaskChange to set; when it returns True the loop ends, and the
        ' groups already updated keep their new text.
        NETCore.UserInterface.UI.TaskChange("Doplnění pozic", "Pozice pro kartu " & CurrentCount & " z " & ItemsCount & "... ", "", CancelTask)
        If CancelTask Then Exit Do

        ' Val(value & "") turns a NULL ID into 0 before the group is looked up.
        Dim IDSkupiny As Integer = Produkty.Produkt.IDSkupina(Val(SqlReader.Item("ID_Produkt") & ""))
        Dim IDSklad As Integer = Val(SqlReader.Item("ID_Sklad") & "")
        Dim Pozice As String = SkladoveKarty.Karta.UmisteniZjednodusene(SqlReader.Item("ID"))
        Dim ExistujiciPozice As String = SkladoveKarty.Skupina.UmisteniZjednodusene(IDSkupiny, IDSklad)
        If Not ExistujiciPozice.Contains(Pozice) Then
          ExistujiciPozice = ExistujiciPozice & "," & Pozice
          SkladoveKarty.Skupina.UmisteniZjednodusene(IDSkupiny, IDSklad) = ExistujiciPozice
        End If

      Loop

      SqlReader.Close()
      NETCore.UserInterface.UI.TaskHide()

      Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information)

    Catch ex As Exception
      NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
    Finally
      NETCore.Database.Close(SqlReader, SqlCommand)
      NETCore.UserInterface.UI.TaskHide()
    End Try

  End Sub

#End Region

  ''' <summary>
  ''' Reloads the list.
  ''' </summary>
  Private Sub AxFindBar1_Find(e As AXFindBar.FindEventRaiseBy)
    Nacist()
  End Sub

  ''' <summary>
  ''' Reloads on every search from the search bar, but only once the constructor has finished.
  ''' </summary>
  Private Sub IxlezaCaption1_OnSearch() Handles IFormMainBar1.OnSearch
    If Not isInitialized Then Exit Sub
    Nacist()
  End Sub


End Class
