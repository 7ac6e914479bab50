' Searches the TecDoc web service for an article number and shows the hits in an Infragistics
' grid, each marked by whether it matches a local product group and how much of it is in stock.
' Hledat checks that Initialize was called, then runs Load_HledaniPodleKodu_Dily. That method
' stages the service results in SHOP_TecDocConnector under a per-search GUID, joins them in SQL
' against SKLAD_Produkty and warehouse cards, binds the result and removes the staged rows again.
' When ViewPrices is set, a child table of supplier products is related by GUID, and
' grd_InitializeRow fills its prices using IDPArtner and IDPrijemce, so these properties must be
' set before searching. The basket cell button raises ToBasket with the row's group ID, and the
' toolbar can open the selected group's card.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Catalogs

Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid


Public Class ctlTecDocReplacement
  Private iFormLoaded As Boolean = False
  ''' <summary>
  ''' Set only by Initialize; Hledat refuses to search while it is False.
  ''' </summary>
  Private iIsInitialized As Boolean = False
  ''' <summary>
  ''' Read when the search builds its data and when grid layout and rows are initialized, so it must
  ''' be set before a search: the child price table and band 1 exist only if it was True at that
  ''' time.
  ''' </summary>
  Private iViewPrices As Boolean = False
  ''' <summary>
  ''' Partner passed to the customer price, surcharge and VAT rate lookups in grd_InitializeRow;
  ''' stays -1 unless the host sets IDPArtner.
  ''' </summary>
  Private iIDParnter As Integer = -1
  ''' <summary>
  ''' Recipient passed to the customer price lookup together with the partner.
  ''' </summary>
  Private iIDPrijemce As Integer = -1

  Public Sub New()
    InitializeComponent()
    SetTlacitka()
  End Sub

  ''' <summary>
  ''' Je zobrazeni initializovano
  ''' </summary>
  Public ReadOnly Property IsInitialized() As Boolean
    Get
      Return iIsInitialized
    End Get
  End Property

  ''' <summary>
  ''' Zobrazovat ceny?
  ''' </summary>
  ''' <value>Boolean</value>
  ''' <returns>Boolean</returns>
  Public Property ViewPrices() As Boolean
    Get
      Return iViewPrices
    End Get
    Set(ByVal value As Boolean)
      iViewPrices = value
    End Set
  End Property

  ''' <summary>
  ''' ID Partnera pro vyhledani cen
  ''' </summary>
  ''' <value>Integer</value>
  ''' <returns>Integer</returns>
  Public Property IDPArtner() As Integer
    Get
      Return iIDParnter
    End Get
    Set(ByVal value As Integer)
      iIDParnter = value
    End Set
  End Property

  Public Property IDPrijemce() As Integer
    Get
      Return iIDPrijemce
    End Get
    Set(ByVal value As Integer)
      iIDPrijemce = value
    End Set
  End Property
#Region " Interface related functions - search code and items"
  ''' <summary>
  ''' Nacita vysledek hledani
  ''' </summary>
  ''' <param name="HledanyText">Hledany text</param>
  ''' <param name="PresnyVyraz">Jen presny vyraz?</param>
  Public Sub Hledat(ByVal HledanyText As String, ByVal PresnyVyraz As Boolean)
    ' Guard against searching before the host has called Initialize; shows a translated warning
    ' instead.
    If Not iIsInitialized Then
      Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedStringByKey("<LS:81#>"), MsgBoxStyle.Exclamation, Nothing, "")
      Exit Sub
    End If

    ' Number type 10 searches by article number, per the doc comment of the load method.
    Load_HledaniPodleKodu_Dily(HledanyText, 10, PresnyVyraz)
  End Sub

  ''' <summary>
  ''' Inicializace zobrazeni
  ''' </summary>
  Public Sub Initialize()
    ' Marks the control ready so that Hledat will run searches from now on.
    iIsInitialized = True
    iFormLoaded = True

    SetTlacitka()
  End Sub

  ''' <summary>
  ''' Nastavi tlacitka
  ''' </summary>
  Private Sub SetTlacitka()
  End Sub

#End Region

#Region " Data related - access "

  ''' <summary>
  ''' hledani podle kodu a oblasti hledani
  ''' </summary>
  ''' <param name="Kod">Kód</param>
  ''' <param name="IDOblast">'10 - Article number, ';' can be used as wildcard, -	11 - Customer reference number, 12 - All numbers</param>
  Public Sub Load_HledaniPodleKodu_Dily(ByVal Kod As String, ByVal IDOblast As Integer, ByVal HledatPresnyVyraz As Boolean)
    ' DoEvents before and after setting the wait cursor lets it be painted before the blocking web
    ' service and database calls start.
    Application.DoEvents()
    Me.Cursor = Cursors.WaitCursor
    Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
    Application.DoEvents()
    Dim SqlCommand1 As New SqlClient.SqlCommand
    Dim kniha As SqlClient.SqlDataAdapter = Nothing
    Dim kniha1 As SqlClient.SqlDataAdapter = Nothing

    ' This command runs only the reindex statement below; the grid queries use their own adapters
    ' on the same connection.
    SqlCommand1.Connection = Database.Connection
    Dim UUID As String = Nothing
    Try
      ' The TecDoc client is initialized lazily on the first search.
      If (Not TecDoc.Initialized) Then TecDoc.Init()

      Dim nSQL As String = "", Query As String = ""

      ' -1 means no search area; the method returns before calling the service.
      If IDOblast = -1 Then Exit Sub

      Dim RequestParameters2 As TecDocProxy.ArticleDirectSearchAllNumbers2Request = New TecDocProxy.ArticleDirectSearchAllNumbers2Request()
      Dim Response As New TecDocProxy.ArticleDirectSearchAllNumbersResponse()
      ' Provider, language and country come from the TecDoc settings; the number type, exact flag
      ' and searched code come from the caller.
      RequestParameters2.provider = CInt(Setting.SettingForTecDoc.Provider)
      RequestParameters2.lang = Setting.SettingForTecDoc.Lang
      RequestParameters2.country = Setting.SettingForTecDoc.Country
      RequestParameters2.numberType = IDOblast
      RequestParameters2.searchExact = HledatPresnyVyraz
      RequestParameters2.articleNumber = Kod
      Response = TecDoc.TecDocWebService.getArticleDirectSearchAllNumbers2(RequestParameters2)
      nSQL = ""
      ' A 413 status shows a translated message and resets both cursors here, because Exit Sub
      ' skips the cursor reset at the end of the method.
      If Response.status = 413 Then
        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedStringByKey("<LS:82#>"), MsgBoxStyle.Information, Nothing, "")
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Exit Sub
      End If

      ' A fresh GUID tags this search's staged rows, so the SQL below reads only them (SessionGUID
      ' filter) and ClearSession removes only them.
      UUID = Guid.NewGuid.ToString
      For Each m1 As TecDocProxy.ArticleDirectSearchAllNumbersRecord In Response.data.array
        ' Each hit is staged with its code stripped of spaces (for example "0 986 452 041" becomes
        ' "0986452041") next to the original article number; a missing brand number becomes -1 and
        ' a missing article ID becomes 0.
        Core.NETCore.Catalogs.Tecdoc.UI.InsertTecDocConnection(UUID, GetRawCode(m1.articleNo), m1.articleNo, CInt(m1.brandNo.GetValueOrDefault(-1)), m1.brandName, m1.articleName, CStr(m1.articleId.GetValueOrDefault()), CInt(m1.articleId.GetValueOrDefault()), -1, -1)
      Next

      ' DBCC DBREINDEX with '' rebuilds every index of the staging table, using a fill factor of
      ' 50, after the inserts.
      SqlCommand1.CommandText = "DBCC DBREINDEX (SHOP_TecDocConnector,'',50)"
      SqlCommand1.ExecuteNonQuery()

      ' With no matches the previous data source of the grid is emptied.
      If Response.data.array.Length > 0 Then
        nSQL &= "select * from "
        nSQL &= "(SELECT "
        nSQL &= "   '' as GUID, "
        ' Hits with a matching group get sortindex 1, so the final ORDER BY sortindex Desc lists
        ' them before unmatched ones.
        nSQL &= "CASE WHEN isnull(Skupiny.ID_Skupina,-1) > 0 THEN 1 ELSE 0 END as sortindex , "
        nSQL &= "articleId, "
        nSQL &= "articleLinkId, "
        nSQL &= "Skupiny.ID_Skupina, "
        nSQL &= "Kod, "
        nSQL &= "articleNo, "
        nSQL &= "brandName, "
        nSQL &= "genericArticleName, "
        nSQL &= "CASE WHEN isnull(Skupiny.ID_Skupina,-1) > 0 THEN 'V systému' ELSE 'Není v systému' END as State, "
        nSQL &= "Zustatek.ZustatekMJ as Skladem, "
        nSQL &= "'' as BasketButton "
        nSQL &= "FROM   "
        ' Only the rows staged under this search's GUID take part in the join.
        nSQL &= "   (SELECT * FROM SHOP_TecDocConnector with (nolock) WHERE SessionGUID='" + UUID + "') TecDoc "
        nSQL &= "LEFT JOIN "
        ' Level 1 products act as groups and are matched on the paired TecDoc code and the brand
        ' ID. A hit with no pair keeps NULL in ID_Skupina.
        nSQL &= "(SELECT Kod_Zbozi, ID as ID_Skupina,TecDoc_BrandID, TecDoc_Kod_Pair , TecDoc_BrandName FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny "
        nSQL &= "ON  Skupiny.TecDoc_Kod_Pair = TecDoc.Kod AND Skupiny.TecDoc_BrandID=TecDoc.brandID "
        nSQL &= "LEFT JOIN "
        ' Stock is the sum of MJ_FIFO over the cards of each group's child products in the
        ' session's current warehouse. A group without cards there gets NULL in Skladem.
        nSQL &= "(SELECT isnull(sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)),0.0) as ZustatekMJ , SKLAD_Produkty.ID_Parent FROM SKLAD_Produkty with (nolock) JOIN SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " GROUP BY SKLAD_Produkty.ID_Parent,SKLAD_Karty.ID_Sklad) Zustatek "
        nSQL &= "ON  "
        nSQL &= "Skupiny.ID_Skupina = Zustatek.ID_Parent "
        ' For example, matched hits of brands B and A come first, in the order A then B, and the
        ' unmatched hits follow, sorted by brand name again.
        nSQL &= " ) DTBL ORDER BY sortindex Desc, brandName Asc "

        Dim Data As New DataSet

        kniha = New SqlClient.SqlDataAdapter(nSQL, Database.Connection)
        ' TblTOP is the first table in the data set; the relation below refers to it as Tables(0).
        kniha.Fill(Data, "TblTOP")

        If iViewPrices Then
          Query = ""
          For Each row As DataRow In Data.Tables("TblTOP").Rows
            ' The GUID column came from SQL as an empty string. Each row gets a new 32-character
            ' upper-case GUID without dashes here, and that GUID is the key that joins it to its
            ' child price rows.
            row("GUID") = UCase(Replace(Guid.NewGuid().ToString(), "-", ""))
            ' Only rows with a group have products to price. Val of a NULL concatenated with ""
            ' gives 0, so unmatched rows are skipped.
            If Val(row("ID_Skupina") & "") > 0 Then
              Query &= "SELECT " + "   '" + UCase(Replace(CStr(row("GUID")), "-", "")) + "' as GUID, "
              Query &= "          " & row("ID_Skupina") & " as ID_Skupina "
              ' Every fragment ends with "UNION " (6 characters). The Mid call strips the last
              ' one, so two groups give "SELECT 'G1' as GUID, 5 as ID_Skupina UNION SELECT 'G2' as
              ' GUID, 7 as ID_Skupina".
              Query &= "UNION "
            End If
          Next
          If Query.Length > 0 Then
            Query = Mid(Query, 1, Query.Length - 6)
          Else
            ' With no matched group, an empty result with the same columns still lets TblSec and
            ' the relation be built, so band 1 exists for the layout code.
            Query = "SELECT '' as GUID, 0 as ID_Skupina WHERE 1=0"
          End If
          ' The price columns are zero placeholders; grd_InitializeRow fills them per product row.
          ' Level 2 products under each group are left-joined, and so is their supplier's short
          ' name.
          Query = "SELECT " & _
                  "   Skupiny.GUID, " & _
                  "          Skupiny.ID_Skupina ," & _
                  "          Produkty.ID," & _
                  "          Produkty.Kod_Zbozi," & _
                  "          SYSTEM_Kontakty.JeDodavatel_Zkratka as Zkratka," & _
                  "          0.00 as Priplatky ," & _
                  "          0.00 as Cena_Pult," & _
                  "          0.00 as Cena_Pult_sDPH," & _
                  "          0.00 as Sleva," & _
                  "          0.00 as Cena ," & _
                  "         0.00 as Cena_sDPH" & _
                  " FROM" & _
                  "     (" & Query & ") Skupiny " & _
                  "           LEFT JOIN" & _
                  "          (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON Produkty.ID_Parent=Skupiny.ID_Skupina" & _
                  "          LEFT JOIN " & _
                  "           SYSTEM_Kontakty with (nolock) ON Produkty.ID_Dodavatel=SYSTEM_Kontakty.ID "

          kniha1 = New SqlClient.SqlDataAdapter(Query, Database.Connection)

          kniha1.Fill(Data, "TblSec")
          ' The parent-child relation on GUID is what gives the grid its second band of products
          ' under each matched hit.
          Data.Relations.Add(Data.Tables(0).Columns("GUID"), Data.Tables(1).Columns("GUID"))

        End If

        ' Binding raises InitializeLayout, and InitializeRow for the rows, which hide columns and
        ' compute prices.
        grd.DataSource = Data
        ' All rows are expanded recursively, so the product rows under matched hits are shown
        ' without a click.
        grd.Rows.ExpandAll(True)
        grd.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.AllRowsInBand)
        ' The basket column gets a fixed 30-pixel width, a cell button shown always and the basket
        ' image.
        grd.DisplayLayout.Bands(0).Columns("BasketButton").Width = 30

        grd.DisplayLayout.Bands(0).Columns("BasketButton").LockedWidth = True
        grd.DisplayLayout.Bands(0).Columns("BasketButton").Style = ColumnStyle.NoEdit
        grd.DisplayLayout.Bands(0).Columns("BasketButton").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        grd.DisplayLayout.Bands(0).Columns("BasketButton").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        grd.DisplayLayout.Bands(0).Columns("BasketButton").CellAppearance.Cursor = Cursors.Hand
        grd.DisplayLayout.Bands(0).Columns("BasketButton").CellButtonAppearance.Image = My.Resources.ToBasket
        grd.DisplayLayout.Bands(0).Columns("BasketButton").CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        grd.DisplayLayout.Bands(0).Columns("BasketButton").CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
      Else
        If TypeOf grd.DataSource Is DataSet Then DirectCast(grd.DataSource, DataSet).Clear()
      End If
      ' After binding, the staged rows for this GUID are removed from the staging table.
      Core.NETCore.Catalogs.Tecdoc.UI.ClearSession(UUID)
    Catch ex As Exception
      ' UUID is still Nothing if the failure happened before any row was staged; then there is
      ' nothing to clear.
      If UUID IsNot Nothing Then
        ' A failure while clearing is swallowed, so the error handler reports the original
        ' exception.
        Try
          Core.NETCore.Catalogs.Tecdoc.UI.ClearSession(UUID)
        Catch
        End Try
      End If
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
    Finally
      Database.Close(kniha)
      Database.Close(kniha1)
      Database.Close(SqlCommand1)
    End Try

    ' Reached after normal completion and after a handled error, so both cursors return to
    ' default.
    Application.DoEvents()
    Me.Cursor = Cursors.Default
    Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
    Application.DoEvents()
  End Sub

#End Region
  ''' <summary>
  ''' Funkce vrati cistý kod
  ''' </summary>
  Private Function GetRawCode(ByVal Code As String) As String
    ' Removes every space from the code, for example "AB 12 34" becomes "AB1234".
    Return Trim(Replace(Code, " ", ""))
  End Function

#Region "GRID EVENTS AND ROUTINES"

  ''' <summary>
  ''' Keyboard and mouse events in the grid all call SetTlacitka.
  ''' </summary>
  Private Sub grd_KeyDown(sender As Object, e As KeyEventArgs) Handles grd.KeyDown
    SetTlacitka()
  End Sub

  Private Sub grd_KeyUp(sender As Object, e As KeyEventArgs) Handles grd.KeyUp
    SetTlacitka()
  End Sub

  Private Sub grd_MouseDown(sender As Object, e As MouseEventArgs) Handles grd.MouseDown
    SetTlacitka()
  End Sub

  Private Sub grd_MouseUp(sender As Object, e As MouseEventArgs) Handles grd.MouseUp
    SetTlacitka()
  End Sub

  ''' <summary>
  ''' Carries the ID_Skupina of the hit whose basket button was clicked, for the host to handle.
  ''' </summary>
  Public Event ToBasket(ByVal IDSkupina As Integer)
  ''' <summary>
  ''' Po kliknuti na Button ve vystupni tabulce
  ''' </summary>
  Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.ClickCellButton
    ' Only band 0 has the BasketButton column, and grd_InitializeRow hides it on rows without a
    ' group.
    RaiseEvent ToBasket(CInt(e.Cell.Row.Cells("ID_Skupina").Value))
  End Sub

  ''' <summary>
  ''' Inicializovat radek
  ''' </summary>
  Private Sub grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles grd.InitializeRow
    ' Any error while styling or pricing a row is swallowed, and that row keeps whatever values it
    ' had.
    Try
      If e.Row.Band.Index = 0 Then 'Pri expandu je TRUE pro Child Band, coz nechci, proto Index=0 je to poradi Hlavni Band
        ' Hits without a group are shown grey, except for a black article number, and have no
        ' basket button. Matched hits are black, with the article number in DarkSeaGreen.
        If Val(e.Row.Cells("ID_Skupina").Value & "") < 1 Then
          e.Row.CellAppearance.ForeColor = Color.Gray
          e.Row.Cells("articleNo").Appearance.ForeColor = Color.Black
          e.Row.Cells("BasketButton").Hidden = True
        Else
          e.Row.CellAppearance.ForeColor = Color.Black
          e.Row.Cells("articleNo").Appearance.ForeColor = Color.DarkSeaGreen
          e.Row.Cells("BasketButton").Hidden = False
        End If
      End If

      ' A Cena_Pult of 0 marks a child row as not yet priced, so the lookups run when a row's
      ' value is still the SQL placeholder.
      If ViewPrices = True AndAlso e.Row.Band.Index > 0 AndAlso Database.cSysnum(e.Row.Cells("Cena_Pult").Value & "") = 0 Then 'Pokud je to ten child band s cenama, tak to proveru pri prvnim nahrani

        Dim Price As InterfaceDefinition.RALMETEC.CatalogItemPrice

        ' The customer price for this product is looked up from the partner, the recipient and the
        ' product ID.
        Price = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDParnter, iIDPrijemce, e.Row.Cells("ID").Value, False)

        ' The surcharge is added to both the counter price and the selling price. For example, a
        ' counter price of 100 with a surcharge of 5 gives Cena_Pult 105.
        Dim Priplatky As Double = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Priplatky(CInt(e.Row.Cells("ID").Value), IDPArtner)
        e.Row.Cells("Priplatky").Value = Priplatky
        e.Row.Cells("Cena_Pult").Value = Price.CenaPultova + Priplatky
        e.Row.Cells("Sleva").Value = Price.RabatCelkem
        e.Row.Cells("Cena").Value = Price.CenaProdejni + Priplatky

        ' The VAT rate comes from the product's group and the partner.
        Dim dph As Core.NETCore.Accounting.VAT.SazbaDPH = Core.NETCore.Produkty.Skupina.DPHSazba(CInt(e.Row.Cells("ID").Value), iIDParnter)

        ' The prices with VAT are computed from the prices including the surcharge, at the rate
        ' found above.
        e.Row.Cells("Cena_Pult_sDPH").Value = CoreOld.NUMERIC_DPH_Vypocet(Price.CenaPultova + Priplatky, CInt(dph.Sazba)).Celkem
        e.Row.Cells("Cena_sDPH").Value = CoreOld.NUMERIC_DPH_Vypocet(Price.CenaProdejni + Priplatky, CInt(dph.Sazba)).Celkem

      End If

    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Runs when the data set is bound. The band 1 part runs only when ViewPrices is True, matching
  ''' the search that built the child table.
  ''' </summary>
  Private Sub grd_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles grd.InitializeLayout

    e.Layout.Bands(0).ColHeadersVisible = True
    e.Layout.Override.CellClickAction = CellClickAction.RowSelect
    e.Layout.Override.HeaderClickAction = HeaderClickAction.SelectExclusive
    e.Layout.Override.SelectTypeRow = SelectType.Single
    e.Layout.Bands(0).ColHeaderLines = 2
    e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
    ' OutlookGroupBy lets the user group hits by dragging column headers.
    e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy

    e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    e.Layout.Bands(0).Columns("articleId").Hidden = True
    e.Layout.Bands(0).Columns("articleLinkId").Hidden = True
    e.Layout.Bands(0).Columns("ID_Skupina").Hidden = True
    e.Layout.Bands(0).Columns("Kod").Hidden = True
    e.Layout.Bands(0).Columns("SortIndex").Hidden = True
    ' The internal keys are hidden; ID_Skupina stays in the row for the basket event and the
    ' toolbar.
    e.Layout.Bands(0).Columns("GUID").Hidden = True

    e.Layout.Bands(0).Columns("articleNo").Header.Caption = Translator.LocalizedStringByKey("<LS:83#>")
    e.Layout.Bands(0).Columns("brandName").Header.Caption = Translator.LocalizedStringByKey("<LS:84#>")
    e.Layout.Bands(0).Columns("genericArticleName").Header.Caption = Translator.LocalizedStringByKey("<LS:85#>")
    e.Layout.Bands(0).Columns("State").Header.Caption = Translator.LocalizedStringByKey("<LS:86#>")
    e.Layout.Bands(0).Columns("BasketButton").Header.Caption = ""
    e.Layout.Bands(0).Columns("Skladem").Header.Caption = Translator.LocalizedStringByKey("<LS:87#>") & vbNewLine & Translator.LocalizedStringByKey("<LS:88#>")
    e.Layout.Bands(0).Columns("articleNo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    e.Layout.Bands(0).Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    e.Layout.Bands(0).Columns("Skladem").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    e.Layout.Bands(0).Columns("Skladem").Format = "#0.0"

    If iViewPrices = True Then
      ' The price group is cleared before being added again, so that rebinding does not add the
      ' same group key twice.
      grd.DisplayLayout.Bands(1).Groups.Clear()
      grd.DisplayLayout.Bands(1).Groups.Add("GGPPRICES", Translator.LocalizedStringByKey("<LS:89#>"))
      grd.DisplayLayout.Bands(1).Groups("GGPPRICES").Width = 360

      ' CheckOnExpand shows an expander on a product row only if it has children once expanded.
      e.Layout.Bands(1).Override.ExpansionIndicator = ShowExpansionIndicator.CheckOnExpand

      e.Layout.Bands(1).Override.RowSpacingAfter = -1
      e.Layout.Bands(1).Override.RowSpacingBefore = -1
      e.Layout.Bands(1).Override.CellAppearance.FontData.SizeInPoints = 7
      e.Layout.Bands(1).Override.CellAppearance.FontData.Name = "Tahoma"

      e.Layout.Bands(1).Override.CellPadding = 0
      e.Layout.Bands(1).Override.CellSpacing = 0
      e.Layout.Bands(1).Override.DefaultRowHeight = 10
      e.Layout.Bands(1).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False


      e.Layout.InterBandSpacing = 0
      ' The first four child columns are GUID, ID_Skupina, ID and Kod_Zbozi, in the order of the
      ' price query's SELECT list.
      e.Layout.Bands(1).Columns(0).Hidden = True
      e.Layout.Bands(1).Columns(1).Hidden = True
      e.Layout.Bands(1).Columns(2).Hidden = True
      e.Layout.Bands(1).Columns(3).Hidden = True

      e.Layout.Bands(1).Columns("Zkratka").Group = grd.DisplayLayout.Bands(1).Groups("GGPPRICES")
      e.Layout.Bands(1).Columns("Priplatky").Group = grd.DisplayLayout.Bands(1).Groups("GGPPRICES")
      e.Layout.Bands(1).Columns("Cena_Pult").Group = grd.DisplayLayout.Bands(1).Groups("GGPPRICES")
      e.Layout.Bands(1).Columns("Sleva").Group = grd.DisplayLayout.Bands(1).Groups("GGPPRICES")
      e.Layout.Bands(1).Columns("Cena").Group = grd.DisplayLayout.Bands(1).Groups("GGPPRICES")
      e.Layout.Bands(1).Columns("Cena_Pult_sDPH").Group = grd.DisplayLayout.Bands(1).Groups("GGPPRICES")
      e.Layout.Bands(1).Columns("Cena_sDPH").Group = grd.DisplayLayout.Bands(1).Groups("GGPPRICES")

      e.Layout.Bands(1).Columns("Zkratka").Header.Caption = Translator.LocalizedStringByKey("<LS:90#>")
      e.Layout.Bands(1).Columns("Priplatky").Header.Caption = Translator.LocalizedStringByKey("<LS:91#>")
      e.Layout.Bands(1).Columns("Cena_Pult").Header.Caption = Translator.LocalizedStringByKey("<LS:92#>")
      e.Layout.Bands(1).Columns("Sleva").Header.Caption = Translator.LocalizedStringByKey("<LS:93#>")
      e.Layout.Bands(1).Columns("Cena").Header.Caption = Translator.LocalizedStringByKey("<LS:94#>")
      e.Layout.Bands(1).Columns("Cena_Pult_sDPH").Header.Caption = Translator.LocalizedStringByKey("<LS:95#>")
      e.Layout.Bands(1).Columns("Cena_sDPH").Header.Caption = Translator.LocalizedStringByKey("<LS:96#>")

      e.Layout.Bands(1).Columns("Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      e.Layout.Bands(1).Columns("Priplatky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
      e.Layout.Bands(1).Columns("Cena_Pult").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
      e.Layout.Bands(1).Columns("Sleva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
      e.Layout.Bands(1).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
      e.Layout.Bands(1).Columns("Cena_Pult_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
      e.Layout.Bands(1).Columns("Cena_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

      e.Layout.Bands(1).Columns("Zkratka").Format = ""
      e.Layout.Bands(1).Columns("Priplatky").Format = "# ### ##0.00"
      e.Layout.Bands(1).Columns("Cena_Pult").Format = "# ### ##0.00"
      e.Layout.Bands(1).Columns("Sleva").Format = "#0.00"
      e.Layout.Bands(1).Columns("Cena").Format = "# ### ##0.00"
      e.Layout.Bands(1).Columns("Cena_Pult_sDPH").Format = "# ### ##0.00"
      e.Layout.Bands(1).Columns("Cena_sDPH").Format = "# ### ##0.00"

      e.Layout.Bands(1).Columns("Zkratka").Width = 70
      e.Layout.Bands(1).Columns("Priplatky").Width = 70
      e.Layout.Bands(1).Columns("Cena_Pult").Width = 70
      e.Layout.Bands(1).Columns("Sleva").Width = 70
      e.Layout.Bands(1).Columns("Cena").Width = 70
      e.Layout.Bands(1).Columns("Cena_Pult_sDPH").Width = 70
      e.Layout.Bands(1).Columns("Cena_sDPH").Width = 70

      ' The visible order puts each price with VAT right after its price without VAT, for the
      ' counter price.
      e.Layout.Bands(1).Columns("Zkratka").Header.VisiblePosition = 1
      e.Layout.Bands(1).Columns("Priplatky").Header.VisiblePosition = 2
      e.Layout.Bands(1).Columns("Cena_Pult").Header.VisiblePosition = 3
      e.Layout.Bands(1).Columns("Cena_Pult_sDPH").Header.VisiblePosition = 4
      e.Layout.Bands(1).Columns("Sleva").Header.VisiblePosition = 5
      e.Layout.Bands(1).Columns("Cena").Header.VisiblePosition = 6
      e.Layout.Bands(1).Columns("Cena_sDPH").Header.VisiblePosition = 7
    End If

  End Sub

#End Region

  ''' <summary>
  ''' Kliknuti na button v toolbarech
  ''' </summary>
  Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Try

      ' The tool key selects the action.
      Dim koly As String = e.Tool.Key
      Select Case koly
        ' Opens the card of the first selected row's group. The grid allows only single row
        ' selection, and any error, such as having no selected row, is swallowed by the
        ' surrounding Try.
        Case "KartaSkupiny" : Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(grd.Selected.Rows(0).Cells("ID_Skupina").Value))

        Case "ShowDetail"

      End Select

    Catch ex As Exception

    End Try
  End Sub

End Class
